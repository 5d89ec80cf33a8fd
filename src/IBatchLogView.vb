' View contract for binding batch log data and batch processes, setting focus and cursor, and
' preparing to close.
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports System.Windows.Forms

Public Interface IBatchLogView
    Sub BindData()
    Sub SetFocus()
    Sub SetCursor(ByVal theCursor As System.Windows.Forms.Cursor)
    Sub PrepareToClose()
    Sub BindBatchProcess()
End Interface
