Partial Class Form28
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem105 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem106 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem107 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem108 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem109 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem110 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem111 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem112 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem113 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem114 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem115 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem116 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem117 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem118 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem119 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem120 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem121 As ToolStripMenuItem
    Friend WithEvents Vitesse0ToolStripMenuItem As ToolStripMenuItem
End Class
