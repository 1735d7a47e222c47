' Declares the WithEvents controls of a media-playback form and handles its open-music menu
' command. The handler reads the file at variable.notification, enables the track bar and
' AjoutterAuFavorisToolStripMenuItem, then uses the file's first line to choose between ouvrirfr
' and ouvrirn.
Imports System.IO

Partial Public Class Form8
    Inherits System.Windows.Forms.Form

    Friend WithEvents NormalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents VitesseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvanceRapiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AvanceNormalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllerÀToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MinutesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MinutesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MinutesToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents MinutesToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents MinutesToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents HeuresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InformationDuMédiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjoutterAuFavorisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AfficherLesFavorisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GunaMetroTrackBar1 As Guna.UI.WinForms.GunaMetroTrackBar
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Private Sub OuvrirUneMusiqueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirUneMusiqueToolStripMenuItem.Click
        ' File.ReadAllLines loads every line at once and throws if the path does not exist.
        Dim contenun() = File.ReadAllLines(variable.notification)
        ' These controls are enabled before the mode check, so they stay enabled even when neither
        ' open routine runs.
        GunaMetroTrackBar1.Enabled = True
        AjoutterAuFavorisToolStripMenuItem.Enabled = True
        ' The first line is parsed with CDbl: "1" calls ouvrirfr, "0" calls ouvrirn, and "2" calls
        ' neither; an empty file makes contenun(0) throw IndexOutOfRangeException, and non-numeric
        ' text makes CDbl throw InvalidCastException.
        If CDbl(contenun(0)) = 1 Then
            ouvrirfr()
        ElseIf CDbl(contenun(0)) = 0 Then
            ouvrirn()
        End If
    End Sub

End Class
