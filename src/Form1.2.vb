' Holds the main form's shared state. On construction it reads a file and keeps that file's first
' line. It also keeps counters, progress through the current series and episode, ARGB colour parts
' as separate integers, and two settings file paths built under a base folder. New builds the
' designer controls, and Dispose releases the component container before the base form cleans up.
Imports Microsoft.Win32
Imports lecteur_média.classmedia
Imports Guna.UI2.WinForms
Imports lecteur_média.TmdbApi
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel.TypeConverter.StandardValuesCollection
Imports System.Diagnostics
Imports libvideo
Imports libvideo.MediaTypes
Imports GoogleCast
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Microsoft.Web.WebView2
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Spin
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports static_vb.SystemMonitor
Imports Timer = System.Windows.Forms.Timer
Imports Screen = System.Windows.Forms.Screen

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    Dim tree As Integer = 0
    Public min As Integer = 0
    Public minmax As Integer = 0
    ''' <summary>
    ''' This initializer runs before InitializeComponent in New. If the file is missing or
    ''' unreadable, the exception escapes construction. An empty file makes the next line fail on
    ''' index 0.
    ''' </summary>
    Dim lines428 As String() = File.ReadAllLines(compteco)
    Dim tcon = lines428(0)
    Dim rdm As Integer = 0
    Dim dostempfilm As String = ""
    Dim mediastart As String = ""
    Public seriesencours As String = ""
    Public seriesencourssaison As Integer = 0
    Public seriesencourssaisonnbep As Integer = 0
    Dim seriesencourstime As String = ""
    Public series1ep As Integer = 0
    ''' <summary>
    ''' Each colour is four integers (alpha, red, green, blue), all starting at 0, so an unassigned
    ''' colour is fully transparent black.
    ''' </summary>
    Public colorbackA As Integer = 0
    Public colorbackR As Integer = 0
    Public colorbackG As Integer = 0
    Public colorbackB As Integer = 0
    Public themeforecoloA As Integer = 0
    Public themeforecoloR As Integer = 0
    Public themeforecoloG As Integer = 0
    Public themeforecoloB As Integer = 0
    Public trackparcolorA As Integer = 0
    Public trackparcolorR As Integer = 0
    Public trackparcolorG As Integer = 0
    Public trackparcolorB As Integer = 0
    Public trackparproA As Integer = 0
    Public trackparproR As Integer = 0
    Public trackparproG As Integer = 0
    Public trackparproB As Integer = 0
    ''' <summary>
    ''' The paths are concatenated once, when the form is constructed.
    ''' </summary>
    Public settingseries As String = repertoire & "\paramètres\séries.txt"
    Public settingfilm As String = repertoire & "\paramètres\film.txt"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
