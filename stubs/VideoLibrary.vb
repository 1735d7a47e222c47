' Remplace la bibliothèque VideoLibrary (téléchargement de vidéos YouTube). Le téléchargement se
' fait pour de vrai : GetBytes récupère par HTTP les octets de l'adresse donnée, et le nom de la
' vidéo est la dernière partie de cette adresse.
Imports System.Net

Namespace VideoLibrary

    Public Class YouTube
        Public Shared ReadOnly Property [Default] As New YouTube

        Public Function GetVideo(ByVal url As String) As YouTubeVideo
            Return New YouTubeVideo(url)
        End Function
    End Class

    Public Class YouTubeVideo
        Private ReadOnly adresse As Uri

        Friend Sub New(ByVal url As String)
            adresse = New Uri(url)
        End Sub

        Public ReadOnly Property FullName As String
            Get
                Return Uri.UnescapeDataString(adresse.Segments(adresse.Segments.Length - 1))
            End Get
        End Property

        Public Function GetBytes() As Byte()
            Using client As New WebClient
                Return client.DownloadData(adresse)
            End Using
        End Function
    End Class

End Namespace
