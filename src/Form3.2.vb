' Form3's shared state lives here as mostly integer flags and counters that start at zero, plus a
' few text fields for profile and theme data and the paths for settings and sync files. The
' constructor builds the designer controls, and Dispose releases the designer's components before
' the base form cleans up.
Imports System.ComponentModel
Imports System.Net.NetworkInformation
Imports AxWMPLib
Imports GoogleCast
Imports GoogleCast.Channels
Imports GoogleCast.Models.Media
Imports Microsoft.Web.WebView2.WinForms
Imports WMPLib
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plain concatenation puts the settings file inside the folder only if variable.repertoire
    ''' ends with a path separator.
    ''' </summary>
    Dim settings1 As String = variable.repertoire + "settings1.txt"
    Dim thémetemps As Integer = 0
    Dim volume As Integer = 0
    Dim radiov As Integer = 0
    Dim mis As Integer = 0
    Dim profilnomtemps As String = ""
    Dim démarage As Integer = 0
    Dim notif As Integer = 1
    Dim théme2 As Integer = 0
    Dim letterchange As Integer = 0
    Dim lockop As Integer = 0
    Dim lockradio As Integer = 0
    Dim lockapp As Integer = 0
    Dim lockhistorique As Integer = 0
    Dim lockfilm As Integer = 0
    Dim rtf As String = 0
    Dim confirm As Integer = 0
    Dim minivolume As Integer = 0
    Dim plan As Integer = 0
    Dim miniradio As Integer = 0
    Dim kara As Integer = 0
    Dim playlistvolume As Integer = 0
    Dim vch As Integer = 0
    Dim vmp As Integer = 0
    Dim plans As Integer = 0
    Dim chh As Integer = 0
    Dim dlcn As Integer = 0
    Public chh2 As Integer = 0
    Dim marquerauto As Integer = 0
    Dim marquerautotemps As Integer = 0
    Dim closea As Integer = 0
    Public passeincor As Integer = 0
    Dim parchange As Integer = 0
    Dim marqueurtempsa As Integer = 0
    Dim couleurtemps As Integer = 0
    Dim misauto As Integer = 0
    Dim checkreini As Integer = 0
    Dim Chemin = (variable.repertoire.ToString())
    Public profpasstemps As String = ""
    Dim changernomprof As Integer = 0
    Dim ergister As Integer = 0
    Dim ergister2 As Integer = 0
    ''' <summary>
    ''' The trailing backslash lets file names be appended directly to this roaming AppData folder
    ''' path.
    ''' </summary>
    Dim dosSYNC As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\lecteur média SYNC\"
    Dim thémetempsperso As String = ""
    Dim dl As Integer = 0
    ''' <summary>
    ''' Field initializers run on every construction before InitializeComponent, so creating the
    ''' form waits for this lookup.
    ''' </summary>
    Dim MyIP As String = MyIP_WinHTTP()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
