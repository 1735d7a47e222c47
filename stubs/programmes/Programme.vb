Imports System.IO
''' <summary>
''' Remplaçant des programmes que le lecteur lance et qui ne font pas partie de ce dépôt (rememarage,
''' widgets.exe, widget restart, utilitaires, SYNC lecteur média.exe, lecteur média update.exe, wordpad.exe,
''' les actions du système). Copié sous chacun de ces noms, il note dans "programmes lancés.txt", à côté de
''' lui, son nom et ses arguments; sous le nom rememarage il relance le lecteur qui est dans son dossier.
''' </summary>
Module Programme
    Sub Main(arguments As String())
        Dim lieu As String = Reflection.Assembly.GetEntryAssembly().Location.Replace("\", "/")
        ' Lancé par un chemin Windows (« C:\Program Files (x86)\... », ouvert grâce à MONO_IOMAP), Mono le met à la suite
        ' du dossier courant: le chemin reprend à la racine après la lettre du lecteur
        Dim lecteur As Integer = lieu.IndexOf(":/")
        If lecteur > 0 Then lieu = lieu.Substring(lecteur + 1)
        Dim chemin As String = Path.GetFullPath(lieu)
        Dim dossier As String = Path.GetDirectoryName(chemin)
        Dim nom As String = Path.GetFileName(chemin)
        File.AppendAllText(Path.Combine(dossier, "programmes lancés.txt"), nom & " " & String.Join(" ", arguments) & vbLf)
        If nom.StartsWith("rememarage") Then
            Process.Start(Path.Combine(dossier, "lecteur média.exe"))
        End If
    End Sub
End Module
