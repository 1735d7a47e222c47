Partial Class playliststore
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer10 As Timer
    Friend WithEvents Timer11 As Timer
    Friend WithEvents ImformationDeLaPlaylistSelectionnezToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer12 As Timer
    Friend WithEvents Timer13 As Timer
    Friend WithEvents Timer14 As Timer
    Friend WithEvents Timer15 As Timer
    Friend WithEvents Timer16 As Timer
    Friend WithEvents Timer17 As Timer
    Friend WithEvents Timer18 As Timer
    Friend WithEvents Timer19 As Timer
    Friend WithEvents Timer20 As Timer
    Friend WithEvents Timer21 As Timer
    Friend WithEvents Timer22 As Timer
    Friend WithEvents Timer23 As Timer
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents SignalezLaPlaylistSelectionnezToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents Timer24 As Timer
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents SupprimerLaPlaylistSelectionnezToolStripMenuItem5 As ToolStripMenuItem
End Class
