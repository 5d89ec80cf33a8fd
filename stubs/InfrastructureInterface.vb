' Stand-in for the larger program's shared infrastructure interface: presenters, controllers, event arguments, constants, the translator contract and client lists.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports TALMEBEX.ErrorMessageController.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities

Namespace TALMEBEX.Infrastructure.Interface

    Public Class EventArgs(Of T)
        Inherits System.EventArgs

        Public Sub New(data As T)
            Me.Data = data
        End Sub

        Public ReadOnly Property Data As T
    End Class

    Public MustInherit Class Presenter(Of TView)
        Implements IDisposable

        ''' <summary>The shell's message area: a list shows it, Nothing removes it.</summary>
        <EventPublication("ShowMessages", PublicationScope.Global)>
        Public Event SystemMessages As EventHandler(Of EventArgs(Of ClientList(Of cErrorMessage)))

        Public Property View As TView
        <ServiceDependency()> Public Property WorkItem As WorkItem

        Public Overridable Sub OnViewReady()
        End Sub

        Protected Overridable Sub PrepareToClose()
        End Sub

        Public Sub CloseView()
            PrepareToClose()
            For Each workspace In WorkItem.Workspaces.Values
                workspace.Close(View)
            Next
        End Sub

        Public Sub ShowSystemMessage()
            RaiseEvent SystemMessages(Me, New EventArgs(Of ClientList(Of cErrorMessage))(New ClientList(Of cErrorMessage)))
        End Sub

        Public Sub RemoveSystemMessage()
            RaiseEvent SystemMessages(Me, New EventArgs(Of ClientList(Of cErrorMessage))(Nothing))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            WorkItem.EventTopics.Unregister(Me)
        End Sub
    End Class

    Public MustInherit Class WorkItemController
        <ServiceDependency()> Public Property WorkItem As WorkItem

        Public Overridable Sub Run()
        End Sub

        Protected Function ShowViewInWorkspace(Of TView As Class)(workspaceName As String) As TView
            Return ShowViewInWorkspace(Of TView)(New WindowSmartPartInfo(), workspaceName)
        End Function

        ''' <summary>Creates the view through the work item, so that its presenter is built and
        ''' injected, and shows it in the named workspace.</summary>
        Protected Function ShowViewInWorkspace(Of TView As Class)(smartPartInfo As WindowSmartPartInfo, workspaceName As String) As TView
            Dim view As TView = WorkItem.SmartParts.AddNew(Of TView)()
            WorkItem.Workspaces(workspaceName).Show(view, smartPartInfo)
            Return view
        End Function
    End Class

    Public Class ControlledWorkItem(Of TController As Class)
        Inherits WorkItem
        Private _controller As TController

        Public ReadOnly Property Controller As TController
            Get
                If _controller Is Nothing Then _controller = BuildNew(Of TController)()
                Return _controller
            End Get
        End Property
    End Class

End Namespace

Namespace TALMEBEX.Infrastructure.Interface.Constants
    Public Class CommandNames
    End Class

    Public Class EventTopicNames
    End Class

    Public Class UIExtensionSiteNames
    End Class

    Public Class WorkspaceNames
    End Class
End Namespace

Namespace TALMEBEX.Infrastructure.Interface.Services

    Public Interface IEntityTranslator
        Function CanTranslate(targetType As Type, sourceType As Type) As Boolean
        Function Translate(service As IEntityTranslatorService, targetType As Type, source As Object) As Object
    End Interface

    Public Interface IEntityTranslatorService
        Sub RegisterEntityTranslator(translator As IEntityTranslator)
        Function Translate(Of T)(source As Object) As T
    End Interface

End Namespace

Namespace TALMEBEX.Infrastructure.Interface.BusinessEntities

    Public Class ClientList(Of T)
        Inherits List(Of T)

        Public Sub New()
        End Sub

        Public Sub New(items As IEnumerable(Of T))
            MyBase.New(items)
        End Sub

        ''' <summary>Adds to result each item whose properties named by the filter's keys equal its values.</summary>
        Public Sub FindIntheList(filter As Hashtable, result As ClientList(Of T))
            For Each entry In Me
                If filter.Keys.Cast(Of String)().All(Function(name) Equals(GetType(T).GetProperty(name).GetValue(entry, Nothing), filter(name))) Then result.Add(entry)
            Next
        End Sub

        Public Sub SortList(propertyName As String, direction As ListSortDirection)
            Dim prop = GetType(T).GetProperty(propertyName)
            Dim sign = If(direction = ListSortDirection.Descending, -1, 1)
            Sort(Function(a, b) sign * Comparer.Default.Compare(prop.GetValue(a, Nothing), prop.GetValue(b, Nothing)))
        End Sub
    End Class

End Namespace
