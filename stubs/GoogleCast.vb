' Remplace la bibliothèque GoogleCast (diffusion vers un appareil Chromecast). La fenêtre diffuser
' ne fait que créer le localisateur d'appareils, sans rien lui demander.

Namespace GoogleCast

    Public Class DeviceLocator
    End Class

End Namespace
