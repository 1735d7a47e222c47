Partial Class Drive
    Inherits System.Windows.Forms.Form

    Friend WithEvents ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DéplacerVersToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents RenomerLeFichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RenomerLeFichierToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
End Class
