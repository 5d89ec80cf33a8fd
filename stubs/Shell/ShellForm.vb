' Stand-in for the host program's main window (the shell): its workspaces, status line, message area and menu.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports TALMEBEX.ErrorMessageController.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities

Public Class ShellForm
    Inherits Form
    Private ReadOnly _workItem As WorkItem
    Public ReadOnly MainWorkspace As New DeckWorkspace With {.Dock = DockStyle.Fill}
    Public ReadOnly Messages As New ListBox With {.Dock = DockStyle.Bottom, .Height = 60, .Visible = False}
    Public ReadOnly Status As New ToolStripStatusLabel("Ready")

    Public Sub New(<ServiceDependency()> workItem As WorkItem)
        _workItem = workItem
        Text = "Shell"
        ClientSize = New Drawing.Size(960, 720)
        Dim menu As New MenuStrip()
        menu.Items.Add("Batch Log Viewer", Nothing, Sub() _workItem.EventTopics.Fire("Batch Log Viewer", Me, EventArgs.Empty))
        menu.Items.Add("Close", Nothing, Sub() _workItem.EventTopics.Fire("Close", Me, New EventArgs(Of Boolean)(True)))
        Dim statusStrip As New StatusStrip()
        statusStrip.Items.Add(Status)
        Controls.AddRange(New Control() {MainWorkspace, Messages, statusStrip, menu})
        MainMenuStrip = menu
        workItem.Workspaces.Add("MainWorkspace", MainWorkspace)
        workItem.Workspaces.Add("ModalWindows", New WindowWorkspace(Me))
    End Sub

    <EventSubscription("StatusUpdate", Thread:=ThreadOption.UserInterface)>
    Public Sub OnStatusUpdate(sender As Object, e As EventArgs(Of String))
        Status.Text = e.Data
    End Sub

    ''' <summary>Lists the messages; Nothing removes the message area.</summary>
    <EventSubscription("ShowMessages", Thread:=ThreadOption.UserInterface)>
    Public Sub OnShowMessages(sender As Object, e As EventArgs(Of ClientList(Of cErrorMessage)))
        Messages.Items.Clear()
        Messages.Visible = e.Data IsNot Nothing
        If e.Data IsNot Nothing Then Messages.Items.AddRange(e.Data.Select(Function(m) m.PublicErrorDc).ToArray())
    End Sub
End Class
