' Shows batch log detail rows in a grid inside a popup, with the work done by a presenter. Setting
' the write-only Presenter property stores the presenter and links it back to this view. On load
' the presenter is told the view is ready, and BindData fills the grid's binding source from the
' presenter's BatchLogResult. Closing goes through the presenter.
Imports System.Windows.Forms
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports TALMEBEX.Infrastructure.Layout
Imports TALMEBEX.Infrastructure.Library.Constants.ModuleConstants
Imports TALMEBEX.Infrastructure.Control
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
<SmartPart()> _
Partial Public Class BatchLogViewerPoup
    Inherits BaseClass_Simple_Popup
    Implements IBatchLogViewerPoup

    Private _presenter As BatchLogViewerPoupPresenter = Nothing

#Region "Constructor"
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' A form must have TopLevel set to False before it can be placed as a child inside another
        ' container.
        Me.TopLevel = False
    End Sub
#End Region

#Region "Properties"
    <CreateNew()> _
    Public WriteOnly Property Presenter() As BatchLogViewerPoupPresenter
        Set(ByVal value As BatchLogViewerPoupPresenter)
            ' Set the private field.
            _presenter = value
            ' Assign this View to the Presenter.
            _presenter.View = Me
        End Set
    End Property
#End Region

#Region "Window Events"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The presenter must already be set through the Presenter property, or this call fails
        ' with a null reference.
        _presenter.OnViewReady()
        Me.grdBatchLogDetails.SetGridStyle()
        MyBase.OnLoad(e)
    End Sub

#End Region

#Region "Public Methods"

    Public Sub BindData() Implements IBatchLogViewerPoup.BindData
        Me.bsBatchLogDetails.DataSource = _presenter.BatchLogResult
    End Sub

#End Region
#Region " Datagrid "
    Private Sub grdBatchLogDetails_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdBatchLogDetails.CellFormatting

        ' Only the second column (index 1) gets its text as a tooltip, and only when the text is
        ' not empty.
        If e.ColumnIndex = 1 Then
            If Not e.Value Is Nothing AndAlso Not String.IsNullOrEmpty(CStr(e.Value)) Then
                Me.grdBatchLogDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = CStr(e.Value)
            End If
        End If

    End Sub

    Private Sub grdBatchLogDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdBatchLogDetails.Click
        If Me.grdBatchLogDetails.RowCount > 0 Then
            ' Runs only when the grid has at least one row.
            Me.grdBatchLogDetails.CurrentCell.ToolTipText = CStr(Me.grdBatchLogDetails.CurrentCell.Value)
        End If
    End Sub

#End Region
#Region " Button Events "
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        _presenter.OnCloseView()
    End Sub

#End Region

End Class
