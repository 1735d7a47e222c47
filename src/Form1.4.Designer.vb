Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer20 As Timer
    Friend WithEvents Timer21 As Timer
    Friend WithEvents Timer22 As Timer
    Friend WithEvents Timer23 As Timer
    Friend WithEvents Timer9 As Timer
    Friend WithEvents Timer24 As Timer
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents AjouterUnFilmToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModifierUnFilmToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjoutterUnSériessaisonToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OutiAdministrationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CrypteLecteurMédiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConvertirEnM4vToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GestionDesUtilisateurToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LanceLecteurMédiaSYCNToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer25 As Timer
End Class
