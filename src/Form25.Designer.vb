Partial Class Form25
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupprimerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListBox9 As ListBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents PictureBox11 As PictureBox
End Class
