Imports System.Diagnostics.Process
Imports TALMEBEX.SystemWide
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Control
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

<SmartPart()> _
Public Class BatchLogView
    Inherits TALMEBEX.Infrastructure.Layout.BaseClass_Form
    Implements IBatchLogView


#Region "Private Members"

    Dim _presenter As BatchLogViewPresenter = Nothing
#End Region

#Region "Constructors"
    ''' <summary>
    '''  Constructor which does not take any parameters
    ''' </summary>
    ''' <remarks>Designer will use this to initially construct the form</remarks>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.TopLevel = False
    End Sub
#End Region

#Region "Presenter"

    ''' <summary>
    ''' ObjectBuilder builds a fresh presenter for each view and sets it here.
    ''' </summary>
    <CreateNew()> _
    Public WriteOnly Property Presenter() As BatchLogViewPresenter
        Set(ByVal value As BatchLogViewPresenter)
            ' presenter expects to see its parent view
            _presenter = value
            _presenter.View = Me
        End Set
    End Property
#End Region

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' The presenter must already be injected through Presenter, or this call fails.
        _presenter.OnViewReady()
        Me.grdBatchLog.SetGridStyle()
        MyBase.OnLoad(e)
        Me.DisplayDetail.Visible = False
        Me.StartRecordDetails.Visible = True
        ' Default search range is yesterday through today.
        dtmEndDate.Value = Date.Today
        dtmStartDate.Value = Date.Today.AddDays(-1)
        Me.cboBatchProcess.Focus()
    End Sub


#Region "Implementation of IBatchLogView"

    ''' <summary>
    ''' Binds control(s) to data
    ''' </summary>
    Public Sub BindData() Implements IBatchLogView.BindData
        ' Mono keeps the old position for a shorter list, and its grid then moves to a row that is gone.
        Me.bsBatchLogViewer.Position = 0
        Me.bsBatchLogViewer.DataSource = _presenter.BatchLogViewerEntity
        ' Mono drops the designer's DataMember while the data source is still a type.
        Me.bsBatchLogViewer.DataMember = "cFilteredBatchLogList"

    End Sub

    ''' <summary>
    ''' Sets the cursor
    ''' </summary>
    ''' <param name="theCursor"></param>
    Public Sub SetCursor(ByVal theCursor As Cursor) Implements IBatchLogView.SetCursor
        Me.Cursor = theCursor
    End Sub

    ''' <summary>
    ''' Sets focus to a control
    ''' </summary>
    Public Sub SetFocus() Implements IBatchLogView.SetFocus
        Me.txtFocus.Focus()
    End Sub

    ''' <summary>
    ''' grid binding source minimum
    ''' </summary>
    ''' <remarks>Each panel is toast after it is closed or else you can run into zombies. The dispose method is called from both Desktop and the Presenter before anything 
    ''' is garbage collected.
    ''' </remarks>
    Public Sub PrepareToClose() Implements IBatchLogView.PrepareToClose
        If Not (bsBatchLogViewer Is Nothing) Then
            ' Stops list change events so the grid gets no updates during teardown.
            bsBatchLogViewer.RaiseListChangedEvents = False
            bsBatchLogViewer = Nothing
        End If

        If (extBase IsNot Nothing) Then
            extBase.CleanUp()
            extBase.Dispose()
            extBase = Nothing
        End If
    End Sub

#End Region

    ''' <summary>
    '''  BQ Batch Process Code
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BindBatchProcess() Implements IBatchLogView.BindBatchProcess
        ' Display and value members are set before DataSource so items bind with them.
        Me.cboBatchProcess.DisplayMember = "LongDc"
        Me.cboBatchProcess.ValueMember = "AssignedCd"
        Me.cboBatchProcess.DataSource = _presenter.GetBatchCodes().cCodeList
    End Sub

    Private Sub btnLoadRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadRefresh.Click

        Dim strSelectedProcessCode As String = Nothing
        Dim StartDateNullable As Date? = Nothing
        Dim StartTimeNullable As Date? = Nothing
        Dim EndDateNullable As Date? = Nothing
        Dim EndTimeNullable As Date? = Nothing

        ' With no process chosen the code stays Nothing.
        If (Me.cboBatchProcess.SelectedValue <> String.Empty) Then
            strSelectedProcessCode = CType(Me.cboBatchProcess.SelectedValue, String)
            Me.DisplayDetail.Visible = False
            Me.StartRecordDetails.Visible = True

        Else
            Me.DisplayDetail.Visible = False
            Me.StartRecordDetails.Visible = True
        End If

        ' Date.MinValue counts as no date entered, leaving the nullable empty.
        If (dtmStartDate.Value <> Date.MinValue) Then
            StartDateNullable = dtmStartDate.Value
        End If

        ' Times are always passed; the pickers cannot be empty.
        StartTimeNullable = dtmStartTime.Value

        If (dtmEndDate.Value <> Date.MinValue) Then

            EndDateNullable = dtmEndDate.Value
        End If

        EndTimeNullable = dtmEndTime.Value

        Dim isGood As Boolean = True

        ' Select Case True runs the first Case whose condition is True, so order matters: the
        ' both-missing check must come first or only the start date would be reported.
        Select Case isGood
            Case Not (StartDateNullable.HasValue AndAlso StartDateNullable.Value <> Date.MinValue OrElse EndDateNullable.HasValue AndAlso EndDateNullable.Value <> Date.MinValue)  ' neither start nor end date entered
                _presenter.Validate("start Date", "End Date")
                grdBatchLog.Rows.Clear()

            Case Not (StartDateNullable.HasValue AndAlso StartDateNullable.Value <> Date.MinValue) ' start date missing
                _presenter.Validate("start Date", Nothing)
                grdBatchLog.Rows.Clear()

            Case Not (EndDateNullable.HasValue AndAlso EndDateNullable.Value <> Date.MinValue)  ' end date missing
                _presenter.Validate(Nothing, "End Date")
                grdBatchLog.Rows.Clear()

            Case Else
                If isGood = True Then
                    _presenter.SearchBatchLog(strSelectedProcessCode, StartDateNullable, StartTimeNullable, EndDateNullable, EndTimeNullable)
                End If

        End Select
    End Sub




    Private Sub grdBatchLog_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBatchLog.CellClick
        If (e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0) Then
            Dim batchLogViewerEntityOBJ As cBatchLogResult
            Select Case True

                ' Matched by header text, not name; the visible link column's header is "Details",
                ' while DisplayDetail's header differs and falls to the name check below.
                Case grdBatchLog.Columns(e.ColumnIndex).HeaderText = "Details"

                    ' The clicked row index is used as a position in cFilteredBatchLogList, so
                    ' grid rows must stay in list order.
                    batchLogViewerEntityOBJ = _presenter.BatchLogViewerEntity.cFilteredBatchLogList(e.RowIndex)
                    If Not batchLogViewerEntityOBJ Is Nothing Then
                        _presenter.BatchLogDetailPoup(batchLogViewerEntityOBJ.GroupId)
                    End If

                Case grdBatchLog.Columns(e.ColumnIndex).Name = "DisplayDetail"

                    ' A blank or whitespace-only cell opens nothing.
                    If (Len(Trim(grdBatchLog.Item(e.ColumnIndex, e.RowIndex).Value.ToString())) > 0) Then

                        ' The cell value is a file name under the Archive folder of the XML
                        ' location, e.g. location plus "\Archive\" plus "a.xml".
                        Dim fileName As String = _presenter.GetXMLFileLocation() + "\Archive\" + grdBatchLog.Item(e.ColumnIndex, e.RowIndex).Value.ToString()

                        Try

                            ' Opens the file with its associated program; any failure shows only
                            ' the generic message.
                            Process.Start(fileName)

                        Catch ex As Exception

                            MessageBox.Show("An error occured while attempting to open the file.")

                        End Try
                    End If

            End Select

        End If
    End Sub

End Class
