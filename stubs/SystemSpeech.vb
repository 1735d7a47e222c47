' Remplace System.Speech.Synthesis (synthèse vocale du .NET Framework), absent de Mono.
' Le texte est lu pour de vrai par espeak-ng (paquet Debian espeak-ng), en voix française.
' Quand FichierSortie est renseigné, espeak-ng écrit la voix dans ce fichier .wav au lieu de la jouer.

Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer
        Public Shared Property FichierSortie As String = ""

        ' Volume de 0 à 100 et vitesse de -10 à 10, comme le vrai synthétiseur
        Public Property Volume As Integer = 100
        Public Property Rate As Integer = 0

        Private ReadOnly lectures As New List(Of Process)

        Public Sub SpeakAsync(ByVal textToSpeak As String)
            ' espeak-ng : -a amplitude de 0 à 200, -s mots par minute (175 par défaut)
            Dim arguments As String = "-v fr -a " & (Volume * 2) & " -s " & (175 + Rate * 9) & " --stdin"
            If FichierSortie <> "" Then arguments &= " -w """ & FichierSortie & """"
            Dim infos As New ProcessStartInfo("espeak-ng", arguments)
            infos.UseShellExecute = False
            infos.RedirectStandardInput = True
            Dim lecture As Process = Process.Start(infos)
            ' Le texte part en UTF-8, quelle que soit la langue du système
            Dim octets As Byte() = Text.Encoding.UTF8.GetBytes(textToSpeak)
            lecture.StandardInput.BaseStream.Write(octets, 0, octets.Length)
            lecture.StandardInput.Close()
            lectures.Add(lecture)
        End Sub

        Public Sub SpeakAsyncCancelAll()
            For Each lecture As Process In lectures
                If Not lecture.HasExited Then lecture.Kill()
            Next
            lectures.Clear()
        End Sub
    End Class

End Namespace
