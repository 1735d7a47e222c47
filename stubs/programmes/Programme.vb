Imports System.IO
''' <summary>
''' Remplaçant des programmes que le lecteur lance et qui ne font pas partie de ce dépôt (rememarage,
''' widgets.exe, widget restart, utilitaires, SYNC lecteur média.exe, lecteur média update.exe, wordpad.exe,
''' les actions du système). Copié sous chacun de ces noms, il note dans "programmes lancés.txt", à côté de
''' lui, son nom et ses arguments; sous le nom rememarage il relance le lecteur qui est dans son dossier.
''' </summary>
Module Programme
    Sub Main(arguments As String())
        Dim chemin As String = Path.GetFullPath(Reflection.Assembly.GetEntryAssembly().Location.Replace("\", "/"))
        Dim dossier As String = Path.GetDirectoryName(chemin)
        Dim nom As String = Path.GetFileName(chemin)
        File.AppendAllText(Path.Combine(dossier, "programmes lancés.txt"), nom & " " & String.Join(" ", arguments) & vbLf)
        If nom.StartsWith("rememarage") Then
            Process.Start(Path.Combine(dossier, "lecteur média.exe"))
        End If
    End Sub
End Module
