Imports System.Reflection

''' <summary>
''' Démarre le lecteur comme Ecran (Form4, puis Form11 ou Form84) dans le dossier de données de
''' XDG_CONFIG_HOME, pour les fenêtres qui finissent par End. Il écrit sur la sortie chaque message (réponse
''' OK) et chaque fenêtre dont il clique le bouton. « réparation » (lançer à 1): Form84 s'ouvre au démarrage
''' et son bouton lance la réparation, dont le minuteur est accéléré. « redémarrage »: dans Form1 ouverte,
''' il écrit si l'élément Test est là, passe les options au thème sombre et les ferme; Form152 s'ouvre et son
''' bouton redémarre. « restauration »: les options ouvertes, il restaure la première sauvegarde (réponse Oui).
''' Avant ce dernier clic, DISPLAY est vidé: le lecteur que rememarage relance s'arrête aussitôt.
''' </summary>
Module Fin
    Private Const membres = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    Private Function Membre(objet As Object, nom As String) As Object
        Return objet.GetType().GetProperty(nom, membres).GetValue(objet)
    End Function

    Private Function Fenetre(nom As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = nom AndAlso f.Visible)
    End Function

    Private Sub Dernier_clic(f As Form, bouton As String)
        Environment.SetEnvironmentVariable("DISPLAY", "")
        Console.WriteLine(f.Name & ": " & f.Text)
        f.BeginInvoke(Sub() CType(Membre(f, bouton), Button).PerformClick())
    End Sub

    Sub Main(arguments As String())
        Dim étape As Integer = 0
        Dim minuteur As New Timer With {.Interval = 300}
        AddHandler minuteur.Tick, Sub()
                                      For Each boite In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm").ToList()
                                          Console.WriteLine(boite.GetType().GetField("msgbox_text", membres).GetValue(boite))
                                          boite.DialogResult = If(arguments(0) = "restauration", DialogResult.Yes, DialogResult.OK)
                                      Next
                                      If étape > 2 OrElse (arguments(0) = "réparation" AndAlso étape > 0) OrElse (arguments(0) = "restauration" AndAlso étape > 1) Then Exit Sub
                                      Dim f As Form = Fenetre(If(arguments(0) = "réparation", "Form84", {"Form1", "Form3", "Form152"}(étape)))
                                      If f Is Nothing Then Exit Sub
                                      étape += 1
                                      If f.Name = "Form84" Then
                                          CType(Membre(f, "Timer2"), Timer).Interval = 10
                                          Dernier_clic(f, "Button1")
                                      ElseIf f.Name = "Form1" Then
                                          Console.WriteLine("Test: " & CType(Membre(f, "TestToolStripMenuItem"), ToolStripItem).Available)
                                          f.BeginInvoke(Sub() CType(Membre(f, "OuvrirLesOptionToolStripMenuItem"), ToolStripItem).PerformClick())
                                      ElseIf f.Name = "Form3" AndAlso arguments(0) = "restauration" Then
                                          For Each page In {"Buckup", "TabPage4"}
                                              Dim onglet = CType(Membre(f, page), TabPage)
                                              CType(onglet.Parent, TabControl).SelectedTab = onglet
                                          Next
                                          CType(Membre(f, "ListBox5"), ListBox).SelectedIndex = 0
                                          Dernier_clic(f, "Button28")
                                      ElseIf f.Name = "Form3" Then
                                          CType(Membre(f, "ComboBox3"), ComboBox).SelectedItem = "Sombre"
                                          f.BeginInvoke(Sub() f.Close())
                                      Else
                                          Dernier_clic(f, "Button1")
                                      End If
                                  End Sub
        minuteur.Start()
        ' l'instance par défaut de Form4, comme au démarrage du programme: Form84 la cache
        Dim formulaires = GetType(Form4).Assembly.GetType("lecteur_média.My.MyProject").GetProperty("Forms", membres Or BindingFlags.Static).GetValue(Nothing)
        CType(Membre(formulaires, "Form4"), Form).Show()
        Application.Run()
    End Sub
End Module
