Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Fait tourner le lecteur sur un seul fil d'interface, comme le programme, et répond à ses boîtes de message.
''' </summary>
Public Module Ecran
    Private fil As Thread
    Private porteur As Control
    Private ReadOnly verrou As New Object
    Private ReadOnly réponsesEnAttente As New Queue(Of DialogResult)
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Démarre le lecteur une seule fois: Form4, puis Form11 qui ouvre Form1.
    ''' </summary>
    Public Sub Demarrer()
        SyncLock verrou
            If fil IsNot Nothing Then Exit Sub
            Dim prêt As New ManualResetEvent(False)
            fil = New Thread(Sub()
                                 porteur = New Control()
                                 porteur.CreateControl()
                                 Dim h = porteur.Handle
                                 Dim minuteur As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler minuteur.Tick, AddressOf RepondreAuxMessages
                                 minuteur.Start()
                                 prêt.Set()
                                 Application.Run()
                             End Sub)
            fil.SetApartmentState(ApartmentState.STA)
            fil.IsBackground = True
            fil.Start()
            prêt.WaitOne()
        End SyncLock
        Lancer(Sub() lecteur_média.My.MyProject.Forms.Form4.Show())
        If Not Attendre(Function() lecteur_média.My.MyProject.Forms.Form1.Visible, 60) Then
            Throw New Exception("Form1 ne s'est pas ouverte: " & String.Join(" | ", Messages))
        End If
    End Sub

    Friend ReadOnly Property Fenetres As lecteur_média.My.MyProject.MyForms
        Get
            Return lecteur_média.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Exécute sur le fil d'interface et attend la fin.</summary>
    Public Sub Executer(action As Action)
        porteur.Invoke(action)
    End Sub

    Public Function Executer(Of T)(fonction As Func(Of T)) As T
        Return CType(porteur.Invoke(fonction), T)
    End Function

    ''' <summary>Exécute sur le fil d'interface sans attendre (pour ce qui ouvre une fenêtre modale).</summary>
    Public Sub Lancer(action As Action)
        porteur.BeginInvoke(action)
    End Sub

    Public Function Attendre(condition As Func(Of Boolean), Optional secondes As Integer = 15) As Boolean
        Dim fin = DateTime.Now.AddSeconds(secondes)
        Do
            If Executer(condition) Then Return True
            Thread.Sleep(100)
        Loop While DateTime.Now < fin
        Return False
    End Function

    ''' <summary>Les prochaines boîtes de message recevront ces réponses, dans l'ordre.</summary>
    Public Sub Repondre(ParamArray réponses As DialogResult())
        SyncLock réponsesEnAttente
            For Each r In réponses
                réponsesEnAttente.Enqueue(r)
            Next
        End SyncLock
    End Sub

    Public Function DernierMessage() As String
        SyncLock Messages
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End SyncLock
    End Function

    Public Sub OublierMessages()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Ferme chaque boîte de message ouverte: la réponse prévue, sinon Non pour une question et OK pour le reste.
    ''' </summary>
    Private Sub RepondreAuxMessages(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim type = f.GetType()
            Dim texte = CStr(type.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            Dim boutons = CType(type.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
            SyncLock Messages
                Messages.Add(texte)
            End SyncLock
            Dim réponse As DialogResult = If(boutons = MessageBoxButtons.YesNo OrElse boutons = MessageBoxButtons.YesNoCancel, DialogResult.No, DialogResult.OK)
            SyncLock réponsesEnAttente
                If réponsesEnAttente.Count > 0 Then réponse = réponsesEnAttente.Dequeue()
            End SyncLock
            f.DialogResult = réponse
        Next
    End Sub
End Module
