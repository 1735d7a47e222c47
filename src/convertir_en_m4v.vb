Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Convertit une vidéo en .m4v, le format des films (film/pages/pageN/) et des épisodes des saisons que
''' upfilm2 et upséries mettent en ligne. La conversion est faite par FFmpeg (ffmpeg.exe à côté du lecteur
''' ou dans le PATH).
''' </summary>
Public Class convertir_en_m4v
    ''' <summary>
    ''' 1 while FFmpeg runs and 0 otherwise; the Closing handler reads it to refuse closing
    ''' mid-conversion.
    ''' </summary>
    Dim conversion As Integer = 0
    ''' <summary>
    ''' WithEvents lets the Exited handler attach to whatever Process is assigned here, a new one
    ''' per conversion.
    ''' </summary>
    Private WithEvents ffmpeg As Process

    Private Sub convertir_en_m4v_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Form1.BackColor
        Me.ForeColor = Form1.ForeColor
        Button1.BackColor = Me.BackColor
        Button1.ForeColor = Me.ForeColor
        Button2.BackColor = Me.BackColor
        Button2.ForeColor = Me.ForeColor

        ' An empty FileName marks that no video is chosen yet, which Button2_Click tests.
        OpenFileDialog1.FileName = ""
        Label1.Text = "Aucune vidéo sélectionner"
        ProgressBar1.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Label1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If OpenFileDialog1.FileName = "" Then
            MsgBox("Merci de choisir une vidéo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName) & ".m4v"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        Try
            ffmpeg = New Process
            ffmpeg.StartInfo.FileName = "ffmpeg"
            ' Both paths are quoted so spaces survive; -nostdin stops FFmpeg from reading console
            ' input, -y overwrites an existing output without a prompt the hidden process could
            ' not answer, and -f mp4 forces the MP4 container whatever extension is chosen.
            ffmpeg.StartInfo.Arguments = "-nostdin -y -i """ & OpenFileDialog1.FileName & """ -f mp4 """ & SaveFileDialog1.FileName & """"
            ' CreateNoWindow takes effect only when UseShellExecute is False.
            ffmpeg.StartInfo.UseShellExecute = False
            ffmpeg.StartInfo.CreateNoWindow = True
            ' Without EnableRaisingEvents the Exited event is never raised; SynchronizingObject
            ' then runs its handler on the form's thread, where controls may be touched.
            ffmpeg.EnableRaisingEvents = True
            ffmpeg.SynchronizingObject = Me
            ffmpeg.Start()
            ' The flag and the disabled buttons are set only after Start succeeds, so a missing
            ' FFmpeg leaves the form usable.
            conversion = 1
            Button1.Enabled = False
            Button2.Enabled = False
            ProgressBar1.Show()
            Me.Text = "Conversion: " & Path.GetFileName(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox("FFmpeg est introuvable: la vidéo n'a pas pu être convertie", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ffmpeg_Exited(sender As Object, e As EventArgs) Handles ffmpeg.Exited
        conversion = 0
        Button1.Enabled = True
        Button2.Enabled = True
        ProgressBar1.Hide()
        Me.Text = "Convertir en m4v"
        ' Success needs both a zero exit code and the output file on disk; And evaluates both.
        If ffmpeg.ExitCode = 0 And File.Exists(SaveFileDialog1.FileName) Then
            MsgBox("La vidéo a bien été convertie: " & SaveFileDialog1.FileName, MsgBoxStyle.Information)
        Else
            MsgBox("La conversion de la vidéo: " & OpenFileDialog1.FileName & " a échoué", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub convertir_en_m4v_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If conversion = 1 Then
            ' Cancelling keeps the form open until ffmpeg_Exited resets the flag.
            e.Cancel = True
            MsgBox("Merci de patienter une conversion est en cours", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
