' Stand-in for the composite UI block: work items with their services, state, views, child work items and workspaces.
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.ObjectBuilder

Namespace Microsoft.Practices.CompositeUI

    <AttributeUsage(AttributeTargets.Parameter Or AttributeTargets.Property)>
    Public Class ServiceDependencyAttribute
        Inherits Attribute
    End Class

    Public Class ModuleInit
        Public Overridable Sub Load()
        End Sub
    End Class

    ''' <summary>Holds services, state, views and child work items; children find services and
    ''' workspaces through their parents up to the root.</summary>
    Public Class WorkItem
        Private _eventTopics As EventTopicBroker
        Private ReadOnly _workspaces As New Dictionary(Of String, IWorkspace)

        Public Sub New()
            Services = New ServiceCollection(Me)
            SmartParts = New ManagedObjectCollection(Of Object)(Me)
            WorkItems = New ManagedObjectCollection(Of WorkItem)(Me)
        End Sub

        Public Property Parent As WorkItem
        Public ReadOnly Property Services As ServiceCollection
        Public ReadOnly Property State As New Hashtable
        Public ReadOnly Property SmartParts As ManagedObjectCollection(Of Object)
        Public ReadOnly Property WorkItems As ManagedObjectCollection(Of WorkItem)

        Public ReadOnly Property Workspaces As Dictionary(Of String, IWorkspace)
            Get
                ' A child returns the root's dictionary itself, so a workspace added through a
                ' child lands at the root; in CAB each work item has its own collection, searched
                ' upward on lookup.
                Return If(Parent Is Nothing, _workspaces, Parent.Workspaces)
            End Get
        End Property

        ''' <summary>The root's broker, shared by every work item below it.</summary>
        Public ReadOnly Property EventTopics As EventTopicBroker
            Get
                If Parent IsNot Nothing Then Return Parent.EventTopics
                If _eventTopics Is Nothing Then _eventTopics = New EventTopicBroker()
                Return _eventTopics
            End Get
        End Property

        Public Function BuildNew(Of T)() As T
            Return CType(Builder.BuildNew(GetType(T), Me), T)
        End Function
    End Class

    Public Class ServiceCollection
        Private ReadOnly _owner As WorkItem
        Private ReadOnly _services As New Dictionary(Of Type, Object)

        Public Sub New(owner As WorkItem)
            _owner = owner
        End Sub

        ''' <summary>
        ''' A repeated type replaces the earlier service here; CAB's ServiceCollection.Add throws an
        ''' ArgumentException instead.
        ''' </summary>
        Public Sub Add(Of T)(service As T)
            _services(GetType(T)) = service
        End Sub

        Public Function [Get](Of T)(ensureExists As Boolean) As T
            Return CType([Get](GetType(T), ensureExists), T)
        End Function

        Public Function [Get](serviceType As Type, ensureExists As Boolean) As Object
            If _services.ContainsKey(serviceType) Then Return _services(serviceType)
            If _owner.Parent IsNot Nothing Then Return _owner.Parent.Services.Get(serviceType, ensureExists)
            ' CAB throws its ServiceMissingException here, not InvalidOperationException.
            If ensureExists Then Throw New InvalidOperationException("No service of type " & serviceType.FullName & " is registered.")
            Return Nothing
        End Function
    End Class

    ''' <summary>Objects a work item builds and holds; one removed gets no more event topics.</summary>
    Public Class ManagedObjectCollection(Of T As Class)
        Inherits ObjectModel.Collection(Of T)
        Private ReadOnly _owner As WorkItem

        Public Sub New(owner As WorkItem)
            _owner = owner
        End Sub

        Public Function AddNew(Of TItem As T)() As TItem
            Dim item As TItem = _owner.BuildNew(Of TItem)()
            Dim child = TryCast(item, WorkItem)
            If child IsNot Nothing Then child.Parent = _owner
            Add(item)
            Return item
        End Function

        Protected Overrides Sub RemoveItem(index As Integer)
            _owner.EventTopics.Unregister(Me(index))
            MyBase.RemoveItem(index)
        End Sub
    End Class

End Namespace

Namespace Microsoft.Practices.CompositeUI.SmartParts
    <AttributeUsage(AttributeTargets.Class)>
    Public Class SmartPartAttribute
        Inherits Attribute
    End Class
End Namespace
