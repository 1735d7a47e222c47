' Declares the field side of a Windows Forms form split across a partial class: controls drawn
' from standard WinForms, the Guna UI library and a circular progress bar library, plus a few
' numeric and untyped working fields. The imported namespaces let the rest of the class use their
' types without qualifying them.
Imports System.Threading
Imports WinFormAnimation
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and assigning a different control to a field moves those handlers onto the new
    ''' instance.
    ''' </summary>
    Friend WithEvents GunaLabel28 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Label44 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    ''' <summary>
    ''' Each progress bar is paired with the label declared just after it, and all of them are typed
    ''' by the library's namespace-qualified class name.
    ''' </summary>
    Friend WithEvents CircularProgressBar1 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label50 As Label
    Friend WithEvents CircularProgressBar2 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label52 As Label
    Friend WithEvents CircularProgressBar3 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label53 As Label
    Friend WithEvents CircularProgressBar4 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label51 As Label
    Friend WithEvents CircularProgressBar5 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label54 As Label
    Friend WithEvents CircularProgressBar6 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label55 As Label
    Friend WithEvents CircularProgressBar7 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label56 As Label
    Friend WithEvents CircularProgressBar8 As CircularProgressBar.CircularProgressBar
    Friend WithEvents Label58 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents PictureBox11 As PictureBox
    ''' <summary>
    ''' The two file dialogs are separate fields, so each keeps its own filter and last chosen file
    ''' between uses.
    ''' </summary>
    Friend WithEvents OpenFileDialog6 As OpenFileDialog
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents Button44 As Button
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents Button45 As Button
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents GunaGoogleSwitch16 As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents Label59 As Label
    Friend WithEvents Button47 As Button
    Friend WithEvents Button46 As Button
    Friend WithEvents OpenFileDialog7 As OpenFileDialog
    Friend WithEvents TabPage13 As TabPage
    Friend WithEvents Label24 As Label
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents Label62 As Label
    Friend WithEvents GunaLabel13 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaGoogleSwitch17 As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents GunaLabel29 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaGoogleSwitch18 As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents Label63 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents GunaGoogleSwitch19 As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents Label64 As Label
    Friend WithEvents Button48 As Button
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents GunaLabel30 As Guna.UI.WinForms.GunaLabel

    ''' <summary>
    ''' Both Double fields start at 0.0 until code assigns them.
    ''' </summary>
    Dim v As Double
    Dim TailleTotale As Double
    ''' <summary>
    ''' With no As clause these fields are Object (Option Strict must be Off), start as Nothing, and
    ''' members called on them resolve late-bound at run time.
    ''' </summary>
    Dim Dossiers
    Dim Fichiers
    Dim Dossier
End Class
