''' <summary>
''' Démarre le lecteur comme Ecran (Form4, Form11 puis Form1), avec la ligne de commande reçue, dans un
''' dossier de données neuf (XDG_CONFIG_HOME). Trois secondes après l'ouverture de Form1, il écrit sur la
''' sortie « adresse|état|titre » du lecteur, vide le fichier de l'historique puis clique sur Fichier >
''' Quitter le lecteur: la fermeture réécrit l'historique et termine le programme par End. Avant, il clique un
''' à un les contrôles de CLICS (« Fenêtre.Contrôle;… », bouton ou élément de menu), chacun dès que sa
''' fenêtre est ouverte: un chemin qui finit par End (mise à jour) termine le programme de lui-même.
''' </summary>
Module Quitter
    Sub Main()
        Directory.CreateDirectory(variable.repertoire)
        File.WriteAllText(variable.startpage, "22" & vbCrLf)
        Dim tics As Integer = 0
        Dim clics As New Collections.Generic.Queue(Of String)(If(Environment.GetEnvironmentVariable("CLICS"), "").Split({";"c}, StringSplitOptions.RemoveEmptyEntries))
        Dim minuteur As New Timer With {.Interval = 500}
        AddHandler minuteur.Tick, Sub()
                                      Dim lecteur = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                      If lecteur Is Nothing OrElse Not lecteur.Visible Then Exit Sub
                                      tics += 1
                                      If tics < 6 Then Exit Sub
                                      If clics.Count > 0 Then
                                          Dim nom = clics.Peek().Split("."c)
                                          Dim fenetre = Application.OpenForms(nom(0))
                                          If fenetre Is Nothing OrElse Not fenetre.Visible Then Exit Sub
                                          clics.Dequeue()
                                          Dim cible As Object = fenetre.GetType().GetProperty(nom(1), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fenetre)
                                          fenetre.BeginInvoke(Sub() cible.PerformClick())
                                          Exit Sub
                                      End If
                                      minuteur.Stop()
                                      Dim media = CType(lecteur.Controls.Find("AxWindowsMediaPlayer1", True)(0), AxWMPLib.AxWindowsMediaPlayer)
                                      Console.WriteLine(media.URL & "|" & CInt(media.playState) & "|" & lecteur.Text)
                                      ' la fermeture réécrit l'historique depuis la liste du lecteur
                                      File.WriteAllText(variable.historique, "")
                                      Dim fichier = CType(lecteur.MainMenuStrip.Items("FichierToolStripMenuItem"), ToolStripMenuItem)
                                      fichier.DropDownItems("QuitterLeLecteurToolStripMenuItem").PerformClick()
                                  End Sub
        minuteur.Start()
        Call New Form4().Show()
        Application.Run()
    End Sub
End Module
