''' <summary>
''' Les serveurs locaux: le lecteur les joint par ses propres paramètres et noms d'hôtes.
''' </summary>
Public Class Serveurs
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    <Fact>
    Public Sub La_mise_a_jour_repond_depuis_les_fichiers_du_serveur_local()
        OublierMessages()
        Lancer(Sub() Fenetres.Form1.MisAJoursToolStripMenuItem.PerformClick())
        Assert.True(Attendre(Function() Messages.Any(Function(m) m.StartsWith("Le lecteur est à jour"))), String.Join(" | ", Messages))
        Assert.Contains("Le lecteur est à jour version: " & variable.vr, Messages)

        ' sans le fichier d'état, le serveur est indisponible
        Dim etat = Path.Combine(Environment.GetEnvironmentVariable("LECTEUR_SERVEUR"), "arbre/app/server temps.txt")
        File.Move(etat, etat & ".cache")
        Try
            OublierMessages()
            Lancer(Sub() Fenetres.Form1.MisAJoursToolStripMenuItem.PerformClick())
            Assert.True(Attendre(Function() DernierMessage() = "Le serveur de Lecteur média est indisponible !!!"), String.Join(" | ", Messages))
        Finally
            File.Move(etat & ".cache", etat)
        End Try
    End Sub
End Class
