' Handles four events (a menu click, a player state change, a timer tick and a list double-click)
' by reading the file whose path is held in notification and picking one of two routines from its
' first line. A first line equal to 1 selects one routine and 0 selects the other; any other
' number makes the handler do nothing. The file is read again on every event, so an edit to it
' takes effect at the next event without reopening the form.
Imports lecteur_média.variable
Imports System.IO
Partial Public Class Form12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to the control's events.
    ''' </summary>
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox6 As PictureBox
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
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents GunaMetroTrackBar1 As Guna.UI.WinForms.GunaMetroTrackBar
    Friend WithEvents Timer3 As Timer
    Friend WithEvents OuvrirUnePlaylistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PlaylistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CréerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModifierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupprimerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ExporterUnePlaylistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImporterUnePlaylistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents AjjouterLaMusiqueEnCoursAUnePlalistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PlaylistStoreToolStripMenuItem As ToolStripMenuItem

    Private Sub OuvrirUnDosierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirUnDosierToolStripMenuItem.Click
        ' ReadAllLines returns one element per line; if the file is empty the array has no
        ' elements and str(0) throws.
        Dim str() As String = File.ReadAllLines(notification)
        ' The String str(0) is compared with the number 1 through implicit conversion, so a line
        ' reading 1 or 01 matches, while text that is not numeric makes the conversion throw.
        If str(0) = 1 Then
            ouvrirfr()
        ElseIf str(0) = 0 Then
            ouvrirnfr()
        End If
    End Sub
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' Runs on each play-state change; its 0 branch calls the same langfr5 routine as the timer
        ' handler.
        Dim str() As String = File.ReadAllLines(notification)
        If str(0) = 1 Then
            langfr2()

        ElseIf str(0) = 0 Then
            langfr5()
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The file is read on every tick, so the timer interval sets how often the disk is read.
        Dim str() As String = File.ReadAllLines(notification)
        If str(0) = 1 Then
            langfr()
        ElseIf str(0) = 0 Then
            langfr5()
        End If
    End Sub
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        ' Uses the same 1/0 dispatch as the other handlers, here choosing langfr3 or langfr6 when
        ' the list is double-clicked.
        Dim str() As String = File.ReadAllLines(notification)
        If str(0) = 1 Then
            langfr3()
        ElseIf str(0) = 0 Then
            langfr6()
        End If
    End Sub

End Class
