' Holds the field declarations and lifetime plumbing for a music-playing window: a menu, two tab
' controls with list boxes, picture boxes, Guna track bars, labels, two timers, a progress bar, a
' folder dialog and an embedded Windows Media Player control. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container. It also keeps a
' public user-name string, a private counter and a WebClient field. System.Net is imported for the
' WebClient type.
Imports System.Net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form25
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so handlers using Handles clauses attach automatically, and
    ''' Friend so other code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FenêtreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OuvrirLesOptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitterMusiqueStreamingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToutQuitterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MinimiserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents ListBox5 As ListBox
    Friend WithEvents ListBox6 As ListBox
    Friend WithEvents ListBox7 As ListBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents GunaTrackBar1 As Guna.UI.WinForms.GunaTrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' The embedded ActiveX Windows Media Player control.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents GunaMetroTrackBar1 As Guna.UI.WinForms.GunaMetroTrackBar
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents MisEnLigneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListBox8 As ListBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip

    ''' <summary>
    ''' Public, so code outside the form can read or set it, and it starts as an empty string rather
    ''' than Nothing, so string calls on it need no null check.
    ''' </summary>
    Public nomutilisateur As String = ""
    ''' <summary>
    ''' A class-level Dim is private to the form and starts at zero.
    ''' </summary>
    Dim listb2ab As Integer = 0
    ''' <summary>
    ''' Declared without New, so it stays Nothing until something assigns it, and WithEvents
    ''' handlers attach only at that moment.
    ''' </summary>
    Friend WithEvents téléchargerfr As WebClient

    ''' <summary>
    ''' InitializeComponent must run first, so the WithEvents fields hold live controls before any
    ''' handler can touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is disposed only when disposing is True and the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is always disposed, even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
