' Stand-in for the composite UI block's event broker: joins published events to subscriber methods by topic name.
Imports System.Runtime.ExceptionServices

Namespace Microsoft.Practices.CompositeUI.EventBroker

    Public Enum ThreadOption
        Publisher
        UserInterface
    End Enum

    Public Enum PublicationScope
        [Global]
    End Enum

    <AttributeUsage(AttributeTargets.Event)>
    Public Class EventPublicationAttribute
        Inherits Attribute

        ''' <summary>
        ''' The scope argument is dropped, so every publication reaches all subscribers under the
        ''' root's broker; CAB's attribute keeps the scope, and a WorkItem or Descendants scope
        ''' narrows who receives the event.
        ''' </summary>
        Public Sub New(topic As String, scope As PublicationScope)
            Me.Topic = topic
        End Sub

        Public ReadOnly Property Topic As String
    End Class

    <AttributeUsage(AttributeTargets.Method)>
    Public Class EventSubscriptionAttribute
        Inherits Attribute

        Public Sub New(topic As String)
            Me.Topic = topic
        End Sub

        Public ReadOnly Property Topic As String
        Public Property Thread As ThreadOption
    End Class

    ''' <summary>Subscribers are called with (sender, e) in the order they were registered;
    ''' UserInterface ones on the thread that created the broker.</summary>
    Public Class EventTopicBroker
        Private ReadOnly _ui As New Control()
        Private ReadOnly _subscriptions As New List(Of Subscription)
        Private ReadOnly _publications As New List(Of Publication)

        Public Sub New()
            _ui.CreateControl()
        End Sub

        ''' <summary>Joins the item's subscriptions and publications; a component leaves when disposed.</summary>
        Public Sub Register(item As Object)
            Dim component = TryCast(item, ComponentModel.IComponent)
            If component IsNot Nothing Then AddHandler component.Disposed, Sub() Unregister(item)
            For Each method In item.GetType().GetMethods()
                For Each a As EventSubscriptionAttribute In method.GetCustomAttributes(GetType(EventSubscriptionAttribute), True)
                    _subscriptions.Add(New Subscription With {.Target = item, .Method = method, .Topic = a.Topic, .Thread = a.Thread})
                Next
            Next
            For Each ev In item.GetType().GetEvents()
                For Each a As EventPublicationAttribute In ev.GetCustomAttributes(GetType(EventPublicationAttribute), True)
                    Dim p As New Publication With {.Broker = Me, .Source = item, .EventInfo = ev, .Topic = a.Topic}
                    p.Handler = [Delegate].CreateDelegate(ev.EventHandlerType, p, GetType(Publication).GetMethod("Raise"))
                    ev.AddEventHandler(item, p.Handler)
                    _publications.Add(p)
                Next
            Next
        End Sub

        Public Sub Unregister(item As Object)
            _subscriptions.RemoveAll(Function(s) s.Target Is item)
            For Each p In _publications.Where(Function(x) x.Source Is item).ToList()
                p.EventInfo.RemoveEventHandler(item, p.Handler)
                _publications.Remove(p)
            Next
        End Sub

        Public Sub Fire(topic As String, sender As Object, e As EventArgs)
            For Each s In _subscriptions.Where(Function(x) x.Topic = topic).ToList()
                If Not _subscriptions.Contains(s) Then Continue For
                If s.Thread = ThreadOption.UserInterface AndAlso _ui.InvokeRequired Then
                    _ui.Invoke(New Action(Sub() Invoke(s, sender, e)))
                Else
                    Invoke(s, sender, e)
                End If
            Next
        End Sub

        Private Shared Sub Invoke(s As Subscription, sender As Object, e As EventArgs)
            Try
                s.Method.Invoke(s.Target, New Object() {sender, e})
            Catch ex As TargetInvocationException
                ' The first subscriber that throws stops the rest, and its exception is rethrown
                ' as is; CAB calls every subscriber and then throws one EventTopicException
                ' holding all their exceptions.
                ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
        End Sub

        Private Class Subscription
            Public Target As Object
            Public Method As MethodInfo
            Public Topic As String
            Public Thread As ThreadOption
        End Class

        Private Class Publication
            Public Broker As EventTopicBroker
            Public Source As Object
            Public EventInfo As EventInfo
            Public Topic As String
            Public Handler As [Delegate]

            Public Sub Raise(sender As Object, e As EventArgs)
                Broker.Fire(Topic, sender, e)
            End Sub
        End Class
    End Class

End Namespace
