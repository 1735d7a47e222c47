Partial Class Drive
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ActualiserLesFichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartagerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ActualiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnvoyerUnFichierToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TéléchargerLeFichierSelectionnerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents LireLeFichierSelectionnerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SupprimerLeFichierSelectionnerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents FichierToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EnvoyerUnFichierToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents TéléchargerLeFichierSelectionnerToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents LireLeFichierSelectionnerToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SupprimerLeFichierSelectionnerToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents PartagerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents CréerUnQRCodelientPourAccéterAuFichierToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents PartagerLeFichierSelectionnerAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents CréerUnDosierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CréerUnDossierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents SupprimerLeDossierEtSontContenuSelectionnezToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DéplacerVersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ChromeTabcontrol1 As ChromeTabcontrol
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents AccpterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RefuserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParterLeFichierAvecUnAutreUtilisateurDeLecteurMédiaToolStripMenuItem As ToolStripMenuItem
End Class
