' Presents batch log search results. SearchBatchLog joins the entered dates and times, converts
' them to UTC, fetches matching log rows from the system admin proxy and translates them into a
' client entity. PopulateFilteredList then cuts that entity down to the STRT rows, newest first.
' Each of those rows takes its disposition from the last record of its GroupId and a process
' description from code type 172. Validate runs after binding and reads the truncation flag that
' PopulateFilteredList sets, so that order must be kept. Messages, status text and the detail
' popup leave this presenter only through global event broker topics.
#Region "Imports"

Imports System.Text
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports TALMEBEX.CodeController.Interface.BusinessEntities
Imports TALMEBEX.CodeController.Interface.Services
Imports TALMEBEX.ErrorMessageController.Interface.BusinessEntities
Imports TALMEBEX.ErrorMessageController.Interface.Services
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Interface.Services
Imports TALMEBEX.SystemAdminProxyService
Imports TALMEBEX.SystemParameterController.Interface.Services
Imports TALMEBEX.SystemParameterController.Interface.BusinessEntities
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Imports System.IO
#End Region

Public Class BatchLogViewPresenter
    Inherits Presenter(Of IBatchLogView)
    Private _systemAdminService As ISystemAdminProxyService
    Private _translator As IEntityTranslatorService
    ''' <summary>
    ''' Holds the last search result; PopulateFilteredList and BatchLogDetailPoup both read it, so a
    ''' search must run before either.
    ''' </summary>
    Private _batchLogViewerEntity As cBatchLogResultDatasetEntity
    ''' <summary>
    ''' Rebuilt on every Validate call with one line per message added.
    ''' </summary>
    Private _strErrorMsg As New StringBuilder
    Private _errorstopic As New ClientList(Of cErrorMessage)
    Private _codeService As ICodeService
    Private _systemParamService As ISystemParameterService
    ''' <summary>
    ''' Set by PopulateFilteredList when rows were cut to the configured maximum, and read by
    ''' Validate to add message 9558.
    ''' </summary>
    Private _maxCountExceeded As Boolean
    ''' <summary>
    ''' Filled once per PopulateFilteredList call and reused by BatchLogDetailPoup, so the popup
    ''' avoids one service lookup per row when the code is cached.
    ''' </summary>
    Private _batchCodeDesc As New Dictionary(Of String, String)

    ''' <summary>
    ''' These are published on global scope, so any subscriber to the named topic anywhere in the
    ''' shell receives them.
    ''' </summary>
    <EventPublication("ShowMessages", PublicationScope.Global)> _
    Public Event SendMessages As EventHandler(Of Infrastructure.Interface.EventArgs(Of ClientList(Of ErrorMessageController.Interface.BusinessEntities.cErrorMessage)))
    <EventPublication("StatusUpdate", PublicationScope.Global)> _
    Public Event ShowStatusMessage As EventHandler(Of Infrastructure.Interface.EventArgs(Of String))
    <EventPublication("Batch Log Viewer PopUp", PublicationScope.Global)> _
    Public Event LoadBatchLogDetailPoup As EventHandler(Of System.EventArgs)

    Public ReadOnly Property BatchLogViewerEntity() As cBatchLogResultDatasetEntity
        Get
            Return _batchLogViewerEntity
        End Get
    End Property

    ''' <summary>
    ''' The two services come in through the constructor; CodeService and SystemParamService below
    ''' are set by CompositeUI after construction.
    ''' </summary>
    Public Sub New(<ServiceDependency()> ByVal systemAdminService As ISystemAdminProxyService, <ServiceDependency()> ByVal translator As IEntityTranslatorService)
        _translator = translator
        _systemAdminService = systemAdminService
    End Sub

    <ServiceDependency()> Public WriteOnly Property CodeService() As ICodeService
        Set(ByVal value As ICodeService)
            _codeService = value
        End Set
    End Property

    <ServiceDependency()> Public WriteOnly Property SystemParamService() As ISystemParameterService
        Set(ByVal value As ISystemParameterService)
            _systemParamService = value
        End Set
    End Property

#Region " Oncreen Events "
    Public Overrides Sub OnViewReady()
        MyBase.OnViewReady()
        ' Fills the batch process choices before the base system message is shown.
        View.BindBatchProcess()
        ShowSystemMessage()
    End Sub
#End Region

    Public Function GetBatchCodes() As cCodeType
        Return _codeService.GetCodeList(172, True, True)
    End Function

    Private Function GetMaximumEntry() As Integer
        Return _systemParamService.GetSystemParameter("System.BatchLogEntryMaximum").IntegerValue
    End Function

    Public Function GetXMLFileLocation() As String
        Return _systemParamService.GetSystemParameter("Batch.EBT.ClinicXMLFile.Output.Path").CharacterValue
    End Function


    Public Sub SearchBatchLog(ByVal BatchCd As String, ByVal StartDt As Date?, ByVal StartTime As Date?, ByVal EndDt As Date?, ByVal EndTime As Date?)
        Dim batchLogDatasetEntity As BatchLogResultDatasetEntity
        Dim strEnd As String
        Dim strStart As String
        RaiseEvent ShowStatusMessage(Me, New Infrastructure.Interface.EventArgs(Of String)("Loading Batch Log ..."))
        Application.DoEvents()
        View.SetCursor(Cursors.WaitCursor)
        ' All four arguments must have values, or .Value throws. Only the date part of each Dt and
        ' the time-of-day part of each Time are used, and both are formatted and parsed back with
        ' the current culture.
        strStart = StartDt.Value.ToShortDateString & " " & StartTime.Value.ToLongTimeString
        strEnd = EndDt.Value.ToShortDateString & " " & EndTime.Value.ToLongTimeString

        StartTime = DateTime.Parse(strStart)
        EndTime = DateTime.Parse(strEnd)

        ' After the parse both values are always set. They are treated as local time and moved to
        ' UTC, and the date is recomputed from the UTC value. For example, 22:00 local in a zone
        ' five hours behind UTC becomes 03:00 on the next day, so StartDt moves forward a day.
        If StartTime.HasValue Then
            StartTime = StartTime.Value.ToUniversalTime
            StartDt = StartTime.Value.Date
        End If

        If EndTime.HasValue Then
            EndTime = EndTime.Value.ToUniversalTime
            EndDt = EndTime.Value.Date
        End If
        ' The service gets both the UTC date alone and the full UTC timestamp for each bound.
        batchLogDatasetEntity = _systemAdminService.SearchBatchLog(BatchCd, StartDt, StartTime, EndDt, EndTime)
        _batchLogViewerEntity = _translator.Translate(Of cBatchLogResultDatasetEntity)(batchLogDatasetEntity)
        ' Filtering must come before BindData so the view binds the reduced list, and before
        ' Validate, which reads its count and the truncation flag.
        PopulateFilteredList()
        View.BindData()
        ' Passing Nothing for both labels makes Validate check only for an empty result and for
        ' truncation.
        Me.Validate(Nothing, Nothing)
        RaiseEvent ShowStatusMessage(Me, New Infrastructure.Interface.EventArgs(Of String)("Ready"))
        Application.DoEvents()
        View.SetCursor(Cursors.Default)
    End Sub

    Public Sub PopulateFilteredList()
        ' Reset on every call so an earlier truncation does not raise message 9558 again.
        _maxCountExceeded = False
        Dim FilterList As Hashtable = New Hashtable
        ' Only rows whose RecordCd is STRT end up in cFilteredBatchLogList, one per batch run.
        FilterList.Add("RecordCd", "STRT") 'To get the Record List.
        _batchLogViewerEntity.cBatchLogResultList.FindIntheList(FilterList, _batchLogViewerEntity.cFilteredBatchLogList)
        If _batchLogViewerEntity.cFilteredBatchLogList.Count > 0 Then
            ' Newest first, so the truncation below keeps the most recent runs.
            _batchLogViewerEntity.cFilteredBatchLogList.SortList("InsertDt", System.ComponentModel.ListSortDirection.Descending)

            _batchCodeDesc = _codeService.GetCodeDescriptions(172)

            Dim GroupList As ClientList(Of cBatchLogResult) = New ClientList(Of cBatchLogResult)
            Dim LastBatchLogEntity As cBatchLogResult = Nothing
            Dim GroupCount As Integer = _batchLogViewerEntity.cFilteredBatchLogList.Count
            Dim MaxEntry As Nullable(Of Integer) = 0

            ' With 250 start rows and a maximum of 200, RemoveRange(200, 50) drops the 50 oldest
            ' and sets the flag.
            If GroupCount > Me.GetMaximumEntry() Then
                ' A maximum of zero or less leaves the list whole and leaves the flag False.
                If Integer.TryParse(Me.GetMaximumEntry(), MaxEntry) AndAlso MaxEntry > 0 Then
                    _batchLogViewerEntity.cFilteredBatchLogList.RemoveRange(MaxEntry, GroupCount - MaxEntry)
                    _maxCountExceeded = True
                End If
            End If
            For Each batchData As cBatchLogResult In _batchLogViewerEntity.cFilteredBatchLogList
                GroupList = New ClientList(Of cBatchLogResult)
                FilterList.Clear()
                FilterList.Add("GroupId", batchData.GroupId)
                ' Collects every row of this run's group from the full result, including its STRT
                ' row.
                _batchLogViewerEntity.cBatchLogResultList.FindIntheList(FilterList, GroupList)
                If GroupList.Count > 0 Then
                    LastBatchLogEntity = GroupList.Item(GroupList.Count - 1)
                End If
                If Not LastBatchLogEntity Is Nothing Then
                    ' The RecordCd of the group's last row becomes the run's disposition.
                    batchData.Disposition = LastBatchLogEntity.RecordCd
                    ' A code missing from the cached descriptions falls back to a single lookup
                    ' for that code.
                    If Not _batchCodeDesc Is Nothing AndAlso _batchCodeDesc.Count > 0 AndAlso _batchCodeDesc.ContainsKey(batchData.BatchCd) Then
                        batchData.BatchProcess = _batchCodeDesc.Item(batchData.BatchCd)
                    Else
                        batchData.BatchProcess = _codeService.GetCodeDescription(172, batchData.BatchCd)
                    End If
                End If
            Next
        End If
    End Sub
    Public Sub BatchLogDetailPoup(ByVal GroupId As Guid)

        ' Cleared first so the check below always stores the list built by this call.
        WorkItem.State("BatchLogDetailData") = Nothing
        Dim FilterBatchLogList As New ClientList(Of cBatchLogResult)
        Dim FilterList As New Hashtable
        FilterList.Clear()
        FilterList.Add("GroupId", GroupId)
        ' Reads the full unfiltered result, so the popup shows every record of the group.
        _batchLogViewerEntity.cBatchLogResultList.FindIntheList(FilterList, FilterBatchLogList)
        For Each resultDetail As cBatchLogResult In FilterBatchLogList
            If Not _batchCodeDesc Is Nothing AndAlso _batchCodeDesc.Count > 0 AndAlso _batchCodeDesc.ContainsKey(resultDetail.BatchCd) Then
                resultDetail.BatchProcess = _batchCodeDesc.Item(resultDetail.BatchCd)
            Else
                resultDetail.BatchProcess = _codeService.GetCodeDescription(172, resultDetail.BatchCd)
            End If
        Next

        If WorkItem.State("BatchLogDetailData") Is Nothing Then
            WorkItem.State("BatchLogDetailData") = FilterBatchLogList
        End If
        ' The event carries no data; the popup's list is passed only through WorkItem.State under
        ' BatchLogDetailData.
        RaiseEvent LoadBatchLogDetailPoup(Me, New System.EventArgs)

    End Sub
#Region "Validation"

    ''' <summary>
    ''' No return type is declared, so this returns a Boolean boxed as Object. It is True only when
    ''' no message was added.
    ''' Each argument is the label of a date that is missing, or Nothing when that date was entered.
    ''' </summary>
    Public Function Validate(ByVal StartDate As String, ByVal EndDate As String)
        Dim errorMsgSvc As IErrorMessageService = WorkItem.Services.Get(Of IErrorMessageService)(True)
        Dim PublicParamError As cErrorMessage
        Dim ValidationError As New ClientList(Of cErrorMessage)
        _strErrorMsg = New StringBuilder
        If Not String.IsNullOrEmpty(StartDate) AndAlso Not String.IsNullOrEmpty(EndDate) Then
            'Error Msg 9001. Start Date is required.
            PublicParamError = errorMsgSvc.GetErrorMessage(9001)
            ' The text of message 9001 holds a format placeholder that receives the field label.
            PublicParamError.PublicErrorDc = String.Format(PublicParamError.PublicErrorDc, "Start Date")
            ValidationError.Add(PublicParamError)
            _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)

            'Error Msg 9001. End Date is required.
            PublicParamError = errorMsgSvc.GetErrorMessage(9001)
            PublicParamError.PublicErrorDc = String.Format(PublicParamError.PublicErrorDc, "End Date")
            ValidationError.Add(PublicParamError)
            _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)

        ElseIf Not String.IsNullOrEmpty(StartDate) Then
            'Error Msg 9001. Start Date is required.
            PublicParamError = errorMsgSvc.GetErrorMessage(9001)
            PublicParamError.PublicErrorDc = String.Format(PublicParamError.PublicErrorDc, "Start Date")
            ValidationError.Add(PublicParamError)
            _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)
        ElseIf Not String.IsNullOrEmpty(EndDate) Then
            'Error Msg 9001. End Date is required.
            PublicParamError = errorMsgSvc.GetErrorMessage(9001)
            PublicParamError.PublicErrorDc = String.Format(PublicParamError.PublicErrorDc, "End Date")
            ValidationError.Add(PublicParamError)
            _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)
        Else
            ' Reached only when both labels are empty, which is the case when SearchBatchLog calls
            ' this method.
            If _batchLogViewerEntity.cFilteredBatchLogList.Count = 0 Then
                'Error Msg 9032. No Items Found.
                PublicParamError = errorMsgSvc.GetErrorMessage(9032)
                ValidationError.Add(PublicParamError)
                _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)
            End If
            If _maxCountExceeded Then
                'Error Msg 9558. Your query exceeded the maximum number of allowed records.
                PublicParamError = errorMsgSvc.GetErrorMessage(9558)
                ValidationError.Add(PublicParamError)
                _strErrorMsg.AppendLine(PublicParamError.PublicErrorDc)
            End If
        End If
        ' Sent even when the list is empty.
        ShowErrorMessages(ValidationError)
        Return (ValidationError.Count = 0)

    End Function
    Public Sub ShowErrorMessages(ByVal errors As ClientList(Of cErrorMessage))
        RaiseEvent SendMessages(Me, New Infrastructure.Interface.EventArgs(Of ClientList(Of cErrorMessage))(errors))
    End Sub

    Protected Overrides Sub PrepareToClose()
        MyBase.PrepareToClose()
        View.PrepareToClose()
    End Sub

    ''' <summary>
    ''' The view is closed and the system message removed before the view and then this presenter
    ''' are disposed.
    ''' </summary>
    Public Sub OnCloseView()
        MyBase.CloseView()
        RemoveSystemMessage()
        If TypeOf (View) Is IDisposable Then
            CType(View, IDisposable).Dispose()
        End If
        Me.Dispose()
    End Sub

#End Region
    Private Sub CloseMyView(ByVal e As Infrastructure.Interface.EventArgs(Of Boolean))
        OnCloseView()
    End Sub
    ''' <summary>
    ''' The CloseYourView and Close topics both lead to the same teardown, run on the UI thread.
    ''' </summary>
    <EventSubscription("CloseYourView", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnCloseMyView(ByVal sender As Object, ByVal e As Infrastructure.Interface.EventArgs(Of Boolean))
        CloseMyView(e)
    End Sub
    <EventSubscription("Close", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnClose(ByVal sender As Object, ByVal e As Infrastructure.Interface.EventArgs(Of Boolean))
        CloseMyView(e)
    End Sub
End Class
