''' <summary>
''' Le démarrage du lecteur: Form4, Form11 qui prépare le dossier des données, puis Form1.
''' </summary>
Public Class Demarrage
    Public Sub New()
        Ecran.Demarrer()
    End Sub

    <Fact>
    Public Sub Le_demarrage_cree_les_donnees_et_ouvre_le_lecteur()
        Assert.True(Executer(Function() Fenetres.Form1.Visible))
        Dim dossier = variable.repertoire
        For Each fichier In {variable.settings1, variable.settings2, variable.settings3, variable.théme, variable.lançer,
                             variable.compteco, variable.fichierconfigbackup, variable.historique, variable.interface1,
                             variable.dosparamètres & "/autostop.txt", variable.dosparamètres & "/widgets/lançer.txt",
                             variable.dosprofils & variable.nomprofils & "/default.txt"}
            Assert.True(File.Exists(fichier), fichier)
        Next
        Assert.Equal(5, File.ReadAllLines(variable.fichierconfigbackup).Length)
        Assert.Equal(7, File.ReadAllLines(variable.settings1).Length)
        ' le lecteur tourne: lançer vaut 1 jusqu'à une fermeture normale
        Assert.Equal("1", File.ReadAllLines(variable.lançer)(0))
        Assert.StartsWith(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"), dossier)
    End Sub
End Class
