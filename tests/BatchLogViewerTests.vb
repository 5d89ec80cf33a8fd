Imports System.IO
Imports Microsoft.Practices.CompositeUI
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.Infrastructure.Interface.Services
Imports TALMEBEX.LoginController.Services
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Imports TALMEBEX.SystemWide.BatchLogViewer
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities

''' <summary>
''' xUnit builds a new instance of this class for each test, so every test gets its own ShellHost
''' with the module loaded and the window shown, and Dispose closes that window after the test.
''' </summary>
Public Class BatchLogViewerTests
    Implements IDisposable

    Private ReadOnly _host As New ShellHost()

    Public Sub Dispose() Implements IDisposable.Dispose
        _host.Dispose()
    End Sub

    ''' <summary>
    ''' Finds the view's batch log grid by name among all nested controls; Find throws unless
    ''' exactly one control has that name.
    ''' </summary>
    Private Function Grid(view As BatchLogView) As DataGridView
        Return ShellHost.Find(Of DataGridView)(view, "grdBatchLog")
    End Function

    ' Job 1
    <Fact>
    Public Sub LoadingTheModuleRegistersBothTranslators()
        ' The root work item is built without loading the module, so the translator service
        ' already exists but has no translator for the batch log entities, and translating throws.
        Dim root = Shell.Program.CreateRootWorkItem(ShellHost.SampleDataPath)
        Dim translator = root.Services.Get(Of IEntityTranslatorService)(True)
        Assert.Throws(Of InvalidOperationException)(Sub() translator.Translate(Of cBatchLogResult)(New BatchLogResult()))

        ' Only loading the module registers the translators, and the same service object fetched
        ' before is checked again, so registration has to go into the service held by the root
        ' work item.
        Shell.Program.LoadModule(root)

        Assert.NotNull(translator.Translate(Of cBatchLogResult)(New BatchLogResult()))
        ' The reverse direction, client entity to service entity, is registered as well.
        Assert.NotNull(translator.Translate(Of BatchLogResultDatasetEntity)(New cBatchLogResultDatasetEntity()))
    End Sub

    ' Job 2
    <Fact>
    Public Sub OpeningTheScreenListsTheProcessesAndDefaultsToYesterdayUntilToday()
        Dim view = _host.OpenScreen()

        ' The screen has to be shown in the shell's main workspace, not in a dialog.
        Assert.Same(_host.Window.MainWorkspace, view.Parent)
        Dim processes = ShellHost.Find(Of ComboBox)(view, "cboBatchProcess")
        ' The list starts with one item whose shown text is empty, then these three descriptions
        ' in this order; Legacy Claims Export, whose runs still appear in searches, is not
        ' offered.
        Assert.Equal({"", "EBT Clinic XML Export", "Eligibility Update", "Nightly Close"},
                     processes.Items.Cast(Of Object)().Select(Function(i) processes.GetItemText(i)).ToArray())
        ' Only the date parts are compared, so the time of day the pickers hold does not matter.
        Assert.Equal(Date.Today.AddDays(-1), ShellHost.Find(Of DateTimePicker)(view, "dtmStartDate").Value.Date)
        Assert.Equal(Date.Today, ShellHost.Find(Of DateTimePicker)(view, "dtmEndDate").Value.Date)
    End Sub

    ' Job 3: one row a run, newest first; a retired process's description comes from the single
    ' lookup, the others from the cached table; the disposition is the run's last record code.
    <Fact>
    Public Sub SearchListsEachRunNewestFirstWithProcessAndDisposition()
        Dim view = _host.OpenScreen()

        ' The bounds are given in UTC and entered as local times, so the result does not depend on
        ' the machine's time zone; the end bound is one minute before midnight.
        ShellHost.Search(view, #12/1/2026#, #12/3/2026 11:59:00 PM#)

        ' Newest first: two runs of the same process are listed as separate rows.
        Assert.Equal({"Nightly Close", "Legacy Claims Export", "EBT Clinic XML Export", "Eligibility Update", "EBT Clinic XML Export"},
                     ShellHost.Column(Grid(view), "ColBatchProcess"))
        ' The two EBT Clinic XML Export runs have different dispositions, so the column is worked
        ' out per run, not per process.
        Assert.Equal({"END", "END", "ERR", "END", "END"}, ShellHost.Column(Grid(view), "ColDisposition"))
        ' A search that finds runs within the maximum lists no message.
        Assert.Empty(_host.Messages)
        ' Exactly two status updates, in firing order: the loading text before the search and
        ' Ready after it.
        Assert.Equal({"Loading Batch Log ...", "Ready"}, _host.Statuses)
    End Sub

    <Fact>
    Public Sub SearchOfOneProcessListsOnlyItsRuns()
        Dim view = _host.OpenScreen()
        ' Selecting the process by its code restricts the search to that process.
        ShellHost.Find(Of ComboBox)(view, "cboBatchProcess").SelectedValue = "EBTXML"

        ShellHost.Search(view, #12/1/2026#, #12/4/2026 11:59:00 PM#)

        ' Only two runs remain, newest first, each identified by the detail of its start record.
        Assert.Equal({"ClinicExport_20261202.xml", "ClinicExport_20261201.xml"}, ShellHost.Column(Grid(view), "StartRecordDetails"))
    End Sub

    <Fact>
    Public Sub SearchReturningFewerRunsThanTheCurrentRowListsThem()
        Dim view = _host.OpenScreen()
        ShellHost.Search(view, #12/1/2026#, #12/3/2026 11:59:00 PM#)
        ' The current cell is put on the third row before a search that returns one row, so the
        ' grid has to cope with a current row beyond the new row count.
        Grid(view).CurrentCell = Grid(view).Rows(2).Cells("ColBatchProcess")
        ShellHost.Find(Of ComboBox)(view, "cboBatchProcess").SelectedValue = "ELIGUPD"

        ShellHost.Search(view, #12/1/2026#, #12/3/2026 11:59:00 PM#)

        Assert.Equal({"Eligibility Update"}, ShellHost.Column(Grid(view), "ColBatchProcess"))
    End Sub

    <Fact>
    Public Sub SearchPastTheMaximumKeepsTheNewestRunsAndSays9558()
        Dim view = _host.OpenScreen()

        ' That day holds six runs; only the five newest are listed, so run 1 is dropped, and the
        ' message says the maximum was exceeded.
        ShellHost.Search(view, #12/4/2026#, #12/4/2026 11:59:00 PM#)

        Assert.Equal({"Run 6 of the day", "Run 5 of the day", "Run 4 of the day", "Run 3 of the day", "Run 2 of the day"},
                     ShellHost.Column(Grid(view), "StartRecordDetails"))
        Assert.Equal({"Your query exceeded the maximum number of allowed records."}, _host.Messages)

        ' A later search within the limit clears the earlier message instead of adding to it.
        ShellHost.Search(view, #12/3/2026#, #12/3/2026 11:59:00 PM#)
        Assert.Empty(_host.Messages)
    End Sub

    <Fact>
    Public Sub MaximumOfZeroKeepsEveryRun()
        Dim data = XElement.Load(ShellHost.SampleDataPath)
        ' The maximum is set to zero in a copy of the sample data; the same day then lists all six
        ' runs with no message.
        data.<SystemParameter>.Single(Function(p) p.@Name = "System.BatchLogEntryMaximum").@IntegerValue = "0"
        ' The edited data goes to a temporary file because CreateRootWorkItem loads the sample
        ' data from a path.
        Dim dataPath = Path.GetTempFileName()
        data.Save(dataPath)
        ' A second host with its own window; the class's host still exists beside it and is
        ' disposed after the test.
        Using host As New ShellHost(dataPath)
            Dim view = host.OpenScreen()

            ShellHost.Search(view, #12/4/2026#, #12/4/2026 11:59:00 PM#)

            Assert.Equal(6, Grid(view).Rows.Count)
            Assert.Empty(host.Messages)
        End Using
        File.Delete(dataPath)
    End Sub

    <Fact>
    Public Sub SearchWithoutRunsSays9032()
        Dim view = _host.OpenScreen()

        ' No run starts within this window, so the grid is empty and a single message says nothing
        ' was found.
        ShellHost.Search(view, #11/1/2026#, #11/30/2026#)

        Assert.Equal(0, Grid(view).Rows.Count)
        Assert.Equal({"No items found."}, _host.Messages)
    End Sub

    <Fact>
    Public Sub ValidateSays9001ForEachMissingDate()
        ' The presenter is built directly, without opening the screen; each argument that is not
        ' Nothing adds one required message, in argument order, and Validate returns False.
        Dim presenter = _host.Root.BuildNew(Of BatchLogViewPresenter)()

        Assert.False(CBool(presenter.Validate("start Date", "End Date")))
        Assert.Equal({"Start Date is required.", "End Date is required."}, _host.Messages)
        presenter.Validate("start Date", Nothing)
        ' Each call replaces the message list rather than adding to it.
        Assert.Equal({"Start Date is required."}, _host.Messages)
        presenter.Validate(Nothing, "End Date")
        Assert.Equal({"End Date is required."}, _host.Messages)
    End Sub

    ' Job 4: the run of a retired process, so the dialog's description comes from the single lookup.
    <Fact>
    Public Sub DetailsShowsTheRunsRecordsInADialogThatCloseCloses()
        Dim view = _host.OpenScreen()
        ShellHost.Search(view, #12/1/2026#, #12/3/2026 11:59:00 PM#)
        ' The screen runs in the root's single child work item, whose state is checked while the
        ' dialog is open and after it closes.
        Dim controlled = _host.Root.WorkItems.Single()
        Dim records As String() = Nothing, header As String = Nothing, title As String = Nothing, stored As Object = Nothing

        ' The link cell of the second row, the Legacy Claims Export run, opens a modal dialog;
        ' ClickCell hands it to this callback because ShowDialog blocks until the dialog closes.
        ShellHost.ClickCell(Grid(view), "DataGridViewLinkColumn1", 1,
            Sub(dialog)
                title = dialog.Text
                records = ShellHost.Column(ShellHost.Find(Of DataGridView)(dialog, "grdBatchLogDetails"), "RecordCdDataGridViewTextBoxColumn")
                header = ShellHost.Find(Of Label)(dialog, "lblBatchCodeValue").Text & " " & ShellHost.Find(Of Label)(dialog, "lblBatchProcessValue").Text
                ' Read inside the callback because closing the dialog removes the detail data, as
                ' the check after the click shows.
                stored = controlled.State("BatchLogDetailData")
                ' If Close did not hide the dialog, the assert below fails inside the callback and
                ' ClickCell rethrows that failure after the click returns.
                ShellHost.Find(Of Button)(dialog, "btnClose").PerformClick()
                Assert.False(dialog.Visible)
            End Sub)

        Assert.Equal("Batch Log Detail", title)
        Assert.Equal({"STRT", "END"}, records)
        ' Code and description are joined by one space only to check both labels at once.
        Assert.Equal("OLDEXP Legacy Claims Export", header)
        Assert.NotNull(stored)
        Assert.Null(controlled.State("BatchLogDetailData"))
    End Sub

    ' Job 5
    <Theory>
    <InlineData("Close")>
    <InlineData("CloseYourView")>
    Public Sub CloseTopicsCloseTheScreenWhichOpensAgain(topic As String)
        Dim view = _host.OpenScreen()
        ' A search with no results first shows a message, so the check below can see that closing
        ' hides the message area.
        ShellHost.Search(view, #11/1/2026#, #11/30/2026#)

        ' Either topic, fired with True as the shell's Close menu item fires it, disposes the view
        ' and empties the main workspace.
        _host.Root.EventTopics.Fire(topic, _host.Window, New EventArgs(Of Boolean)(True))

        Assert.True(view.IsDisposed)
        Assert.Empty(_host.Window.MainWorkspace.Controls)
        ' ShellForm hides the message area only when ShowMessages carries Nothing, so closing must
        ' fire it that way.
        Assert.False(_host.Window.Messages.Visible)
        ' Firing the topic again with no screen open must not fail, and a new screen can then be
        ' opened in the main workspace.
        _host.Root.EventTopics.Fire(topic, _host.Window, New EventArgs(Of Boolean)(True))
        Assert.Same(_host.Window.MainWorkspace, _host.OpenScreen().Parent)
    End Sub

    ' Job 6
    <Fact>
    Public Sub TranslatorsConvertRecordsBothWays()
        Dim translator = _host.Root.Services.Get(Of IEntityTranslatorService)(True)
        ' The time is UTC, as the service holds it; the client record gives it converted to local
        ' time in LocalInsertDt.
        Dim inserted = New Date(2026, 12, 2, 1, 0, 0, DateTimeKind.Utc)
        Dim groupId = Guid.NewGuid()
        Dim fromService = New BatchLogResultDatasetEntity With {
            .BatchLogResultList = {New BatchLogResult With {.ID = 7, .BatchCd = "EBTXML", .RecordCd = "STRT", .InsertDt = inserted, .Detail = "a.xml", .SortOrder = 1, .GroupId = groupId}},
            .BatchLogResultDeletedList = {}, .ServiceMessages = {"note"}}

        Dim client = translator.Translate(Of cBatchLogResultDatasetEntity)(fromService)

        Dim record = client.cBatchLogResultList.Single()
        Assert.Equal({"EBTXML", "STRT", "a.xml"}, {record.BatchCd, record.RecordCd, record.Detail})
        Assert.Equal(inserted.ToLocalTime(), record.LocalInsertDt)
        ' OriginalValues holds each service field except the isNew and isChanged flags, in the
        ' order BatchLogResult declares them.
        Assert.Equal(New Object() {7, "EBTXML", "STRT", inserted, "a.xml", 1, groupId}, record.OriginalValues.Values.ToArray())
        Assert.Equal({"note"}, client.cServiceMessages)

        ' A record added on the client with isNew set; its InsertDt does not survive the way back,
        ' as the range check below shows.
        Dim added = New cBatchLogResult With {.isNew = True, .InsertDt = inserted}
        client.cBatchLogResultList.Add(added)
        Dim toService = translator.Translate(Of BatchLogResultDatasetEntity)(client)

        ' SessionID was never set on the entity translated in, so the value checked here comes
        ' from the login service during translation back.
        Assert.Equal(New LoginService().GetSessionID(), toService.SessionID)
        ' An existing record keeps its UTC InsertDt and its GroupId on the way back.
        Assert.Equal(inserted, toService.BatchLogResultList(0).InsertDt)
        Assert.Equal(groupId, toService.BatchLogResultList(0).GroupId)
        ' The new record gets the current UTC time, within the last minute, instead of the time it
        ' was given.
        Assert.InRange(toService.BatchLogResultList(1).InsertDt, Date.UtcNow.AddMinutes(-1), Date.UtcNow)
        Assert.True(toService.BatchLogResultList(1).isNew)
    End Sub
End Class
