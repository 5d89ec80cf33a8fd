Imports System.IO
Imports System.Reflection
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.SystemWide.BatchLogViewer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The module hosted as the shell hosts it: root work item with the stand-in services, the shell
''' window, the module loaded through ModuleInitializer. Search times are given in UTC, as the
''' sample data holds them, and entered in the screen as local times.
''' </summary>
Public Class ShellHost
    Implements IDisposable

    ''' <summary>
    ''' Read from the directory of the test assembly unless a host is given another path.
    ''' </summary>
    Public Shared ReadOnly SampleDataPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleData.xml")
    Public ReadOnly Root As WorkItem
    Public ReadOnly Window As Shell.ShellForm
    ''' <summary>
    ''' Every StatusUpdate text, in firing order, for the life of this host.
    ''' </summary>
    Public ReadOnly Statuses As New List(Of String)

    ''' <summary>
    ''' Same order as the shell's Main: the window, which adds the workspaces to the root work item,
    ''' is built before the module is loaded.
    ''' </summary>
    Public Sub New(Optional sampleDataPath As String = Nothing)
        Root = Shell.Program.CreateRootWorkItem(If(sampleDataPath, ShellHost.SampleDataPath))
        Window = Root.BuildNew(Of Shell.ShellForm)()
        Shell.Program.LoadModule(Root)
        ' Subscribes OnStatusUpdate; it names no thread option, unlike ShellForm's subscription.
        Root.EventTopics.Register(Me)
        Window.Show()
    End Sub

    <EventSubscription("StatusUpdate")>
    Public Sub OnStatusUpdate(sender As Object, e As EventArgs(Of String))
        Statuses.Add(e.Data)
    End Sub

    Public ReadOnly Property Messages As String()
        Get
            ' The shell's message list holds each message's public text as a string.
            Return Window.Messages.Items.Cast(Of String)().ToArray()
        End Get
    End Property

    Public Function OpenScreen() As BatchLogView
        Root.EventTopics.Fire("Batch Log Viewer", Window, EventArgs.Empty)
        ' Lets window messages queued while opening run before the view is looked up.
        Application.DoEvents()
        Return Window.MainWorkspace.Controls.OfType(Of BatchLogView)().Last()
    End Function

    Public Shared Function Find(Of T As Control)(container As Control, name As String) As T
        ' Searches all nested controls; Single throws when no control, or more than one, has the
        ' name.
        Return CType(container.Controls.Find(name, True).Single(), T)
    End Function

    Public Shared Sub Search(view As BatchLogView, fromUtc As Date, toUtc As Date)
        ' The given times are treated as UTC whatever their Kind, then converted, since the
        ' pickers take local times.
        Dim localFrom = DateTime.SpecifyKind(fromUtc, DateTimeKind.Utc).ToLocalTime()
        Dim localTo = DateTime.SpecifyKind(toUtc, DateTimeKind.Utc).ToLocalTime()
        ' Date and time go to separate pickers: the date pickers get the local date at midnight,
        ' the time pickers the full local value.
        Find(Of DateTimePicker)(view, "dtmStartDate").Value = localFrom.Date
        Find(Of DateTimePicker)(view, "dtmStartTime").Value = localFrom
        Find(Of DateTimePicker)(view, "dtmEndDate").Value = localTo.Date
        Find(Of DateTimePicker)(view, "dtmEndTime").Value = localTo
        Find(Of Button)(view, "btnLoadRefresh").PerformClick()
        ' Lets messages queued by the search run before the caller reads the grid.
        Application.DoEvents()
    End Sub

    ''' <summary>The grid's shown values of one column, row by row.</summary>
    Public Shared Function Column(grid As DataGridView, name As String) As String()
        ' FormattedValue is the text as shown, so lookups and formatting done by the grid are part
        ' of what is compared.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToArray()
    End Function

    ''' <summary>Clicks a cell as a user does; a modal dialog it opens is handed to whileOpen.</summary>
    Public Shared Sub ClickCell(grid As DataGridView, columnName As String, row As Integer, Optional whileOpen As Action(Of Form) = Nothing)
        Dim failure As Exception = Nothing
        ' A modal dialog keeps the click call from returning until it closes, so a timer, whose
        ' tick still runs in the dialog's message loop, hands the open dialog to whileOpen.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' Takes the first modal form; if none is open when the timer
                                   ' ticks, whileOpen is not called.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   Try
                                       whileOpen(dialog)
                                   Catch ex As Exception
                                       ' Kept and rethrown after the click returns, since an
                                       ' exception thrown from a timer tick would not reach the
                                       ' test.
                                       failure = ex
                                   End Try
                                   ' Closes the dialog if whileOpen left it open, so the click
                                   ' call can return.
                                   If dialog.Visible Then dialog.Close()
                               End Sub
        If whileOpen IsNot Nothing Then timer.Start()
        ' Calls the grid's protected OnCellClick by reflection to raise CellClick as a user's
        ' click would, without mouse input.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(grid.Columns(columnName).Index, row)})
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the window disposes its controls too, including the views in its main
        ' workspace.
        Window.Dispose()
    End Sub
End Class
