''' <summary>
''' Envoi du fichier glissé sur la liste du drive: Drive.ListBox1_DragDrop le met dans
''' Drive.OpenFileDialog1, puis l'envoi se fait comme celui du fichier choisi (Drive4).
''' </summary>
Public Class drive6
    Inherits Drive4
End Class
