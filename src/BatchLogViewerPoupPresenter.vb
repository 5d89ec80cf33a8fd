' Presenter for a popup that shows a list of batch log results. When the view is ready, it takes
' the list stored in WorkItem state under "BatchLogDetailData", if there is one, and then calls
' BindData on the view. The "CloseYourView" and "Close" events both lead to OnCloseView.
' OnCloseView clears that state entry, or calls RemoveSystemMessage if the entry was empty, and
' then disposes the view and the presenter.
Imports TALMEBEX
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports Microsoft.Practices.CompositeUI.EventBroker

Public Class BatchLogViewerPoupPresenter
    Inherits Presenter(Of IBatchLogViewerPoup)

    Private _batchLogResult As New ClientList(Of cBatchLogResult)

    Public ReadOnly Property BatchLogResult() As ClientList(Of cBatchLogResult)
        Get
            Return _batchLogResult
        End Get
    End Property

    Public Overrides Sub OnViewReady()
        MyBase.OnViewReady()

        ' With no state entry, the list created with the field stays in use, so BindData gets an
        ' empty list.
        If WorkItem.State("BatchLogDetailData") IsNot Nothing Then
            _batchLogResult = CType(WorkItem.State("BatchLogDetailData"), ClientList(Of cBatchLogResult))
        End If

        View.BindData()
    End Sub

    Public Sub OnCloseView()
        MyBase.CloseView()

        If WorkItem.State("BatchLogDetailData") Is Nothing Then
            RemoveSystemMessage()
        Else
            ' Clearing the entry means a later OnViewReady in this WorkItem finds no data.
            WorkItem.State("BatchLogDetailData") = Nothing
        End If

        If TypeOf (View) Is IDisposable Then
            CType(View, IDisposable).Dispose()
        End If

        Dispose()
    End Sub

    Private Sub CloseMyView(ByVal e As EventArgs(Of Boolean))
        OnCloseView()
    End Sub

    <EventSubscription("CloseYourView", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnCloseMyView(ByVal sender As Object, ByVal e As EventArgs(Of Boolean))
        CloseMyView(e)
    End Sub

    ''' <summary>
    ''' Both subscriptions pass the Boolean argument along, but it is never read.
    ''' </summary>
    <EventSubscription("Close", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnClose(ByVal sender As Object, ByVal e As Infrastructure.Interface.EventArgs(Of Boolean))
        CloseMyView(e)
    End Sub
End Class
