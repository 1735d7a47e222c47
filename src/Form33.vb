Imports System.IO
''' <summary>
''' Titres bloqués par le contrôle parental (Form22): optas 0 les films (doscontroleparantal & "film\"),
''' 1 les séries (doscontroleparantal & "Séries\"). Débloquer supprime le fichier du titre.
''' </summary>
Public Class Form33
    ''' <summary>
    ''' optas chooses the folder that dossier returns: 1 means series and any other value means
    ''' films. It must be set before the form is shown, because Load reads it for the title and the
    ''' list.
    ''' </summary>
    Public optas As Integer = 0

    ''' <summary>
    ''' The returned path ends with a backslash, so a bare file name from the list can be appended
    ''' directly to rebuild the full path.
    ''' </summary>
    Function dossier() As String
        If optas = 1 Then
            Return variable.doscontroleparantal & "\Séries\"
        Else
            Return variable.doscontroleparantal & "\film\"
        End If
    End Function

    Private Sub Form33_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim théme As String() = File.ReadAllLines(variable.théme)
        ' The first line of the theme file selects the colours: 2 gives a fixed dark grey, 3 uses
        ' the custom colours held on Form1, and any other value keeps the designer colours.
        If théme(0) = 2 Then
            Me.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.BackColor = Color.FromArgb(64, 64, 64)
            ListBox1.ForeColor = Color.White
        ElseIf théme(0) = 3 Then
            Me.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.BackColor = Color.FromArgb(Form1.colorbackA, Form1.colorbackR, Form1.colorbackG, Form1.colorbackB)
            ListBox1.ForeColor = Color.FromArgb(Form1.themeforecoloA, Form1.themeforecoloR, Form1.themeforecoloG, Form1.themeforecoloB)
        End If
        If optas = 1 Then
            Me.Text = "Séries bloquées"
        Else
            Me.Text = "Films bloqués"
        End If
        liste()
    End Sub

    Sub liste()
        ListBox1.Items.Clear()
        ' Only file names are listed, and Button1_Click joins them back onto dossier(). An empty
        ' folder gives an empty list, and a missing folder makes GetFiles throw.
        For Each scfil In Directory.GetFiles(dossier())
            Dim scf As New FileInfo(scfil)
            ListBox1.Items.Add(scf.Name)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Merci de sélectionnez un titre", vbExclamation) : Exit Sub
        End If
        Dim nom As String = ListBox1.SelectedItem
        ' Deleting the file is what unblocks the title. The list is reloaded before the message so
        ' the removed name is already gone.
        File.Delete(dossier() & nom)
        liste()
        MsgBox(nom & " a bien été débloquer", vbInformation)
    End Sub
End Class
