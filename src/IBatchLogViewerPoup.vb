''' <summary>
''' Popup view contract; its presenter calls BindData after loading detail rows.
''' </summary>
Public Interface IBatchLogViewerPoup
    Sub BindData()
End Interface
