' Remplace le contrôle navigateur Microsoft.Web.WebView2, qui a besoin du moteur WebView2 de Windows.
' Il n'affiche rien : il garde l'adresse donnée et lève SourceChanged comme le vrai contrôle, après
' avoir créé son CoreWebView2 (et ses réglages) au premier chargement.
Imports System.ComponentModel

Namespace Microsoft.Web.WebView2.Core

    Public Class CoreWebView2SourceChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CoreWebView2Settings
        Public Property AreDefaultContextMenusEnabled As Boolean = True
        Public Property AreBrowserAcceleratorKeysEnabled As Boolean = True
    End Class

    Public Class CoreWebView2
        Public ReadOnly Property Settings As New CoreWebView2Settings
    End Class

End Namespace

Namespace Microsoft.Web.WebView2.WinForms

    Public Class CoreWebView2CreationProperties
    End Class

    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Public Event SourceChanged As EventHandler(Of Core.CoreWebView2SourceChangedEventArgs)

        Public Property AllowExternalDrop As Boolean = True
        Public Property CreationProperties As CoreWebView2CreationProperties
        Public Property DefaultBackgroundColor As Color = Color.White
        Public Property ZoomFactor As Double = 1
        Public ReadOnly Property CoreWebView2 As Core.CoreWebView2

        Private adresse As Uri

        Public Property Source As Uri
            Get
                Return adresse
            End Get
            Set(value As Uri)
                If _CoreWebView2 Is Nothing Then _CoreWebView2 = New Core.CoreWebView2
                adresse = value
                RaiseEvent SourceChanged(Me, New Core.CoreWebView2SourceChangedEventArgs)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
