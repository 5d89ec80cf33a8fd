' Stand-in for the system administration server behind ISystemAdminProxyService, with its business objects, searching the sample data's BatchLog elements.
Imports System.Globalization
Imports TALMEBEX.LoginController.Services
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects

Namespace TALMEBEX.Services.SystemAdministration.BusinessObjects
    Public Class BatchLogResult
        Public Property isNew As Boolean
        Public Property isChanged As Boolean
        Public Property ID As Integer
        Public Property BatchCd As String
        Public Property RecordCd As String
        Public Property InsertDt As Date
        Public Property Detail As String
        Public Property SortOrder As Integer
        Public Property GroupId As Guid
    End Class

    Public Class BatchLogResultDatasetEntity
        Public Property SessionID As Guid
        Public Property BatchLogResultList As BatchLogResult()
        Public Property BatchLogResultDeletedList As BatchLogResult()
        Public Property ServiceMessages As String()
    End Class
End Namespace

Namespace TALMEBEX.SystemAdminProxyService
    Public Interface ISystemAdminProxyService
        Function SearchBatchLog(batchCd As String, startDt As Date?, startTime As Date?, endDt As Date?, endTime As Date?) As BatchLogResultDatasetEntity
    End Interface

    Public Class SystemAdminProxy
        Implements ISystemAdminProxyService
        Private ReadOnly _data As XElement

        Public Sub New(data As XElement)
            _data = data
        End Sub

        ''' <summary>Every entry of each run whose "STRT" entry lies between startTime and endTime
        ''' (UTC) and, when batchCd is given, is of that process; each run's entries in SortOrder.</summary>
        Public Function SearchBatchLog(batchCd As String, startDt As Date?, startTime As Date?, endDt As Date?, endTime As Date?) As BatchLogResultDatasetEntity Implements ISystemAdminProxyService.SearchBatchLog
            Dim entries = _data.<BatchLog>.Select(AddressOf ToResult).ToList()
            Dim runs = entries.Where(Function(e) e.RecordCd = "STRT" AndAlso e.InsertDt >= startTime.Value AndAlso e.InsertDt <= endTime.Value AndAlso
                (String.IsNullOrEmpty(batchCd) OrElse e.BatchCd = batchCd)).Select(Function(e) e.GroupId)
            Return New BatchLogResultDatasetEntity With {
                .SessionID = New LoginService().GetSessionID(),
                .BatchLogResultList = runs.SelectMany(Function(g) entries.Where(Function(e) e.GroupId = g).OrderBy(Function(e) e.SortOrder)).ToArray(),
                .BatchLogResultDeletedList = New BatchLogResult() {},
                .ServiceMessages = New String() {}}
        End Function

        Private Shared Function ToResult(x As XElement) As BatchLogResult
            Return New BatchLogResult With {.ID = CInt(x.@ID), .BatchCd = x.@BatchCd, .RecordCd = x.@RecordCd, .Detail = x.@Detail,
                .InsertDt = Date.Parse(x.@InsertDt, CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal),
                .SortOrder = CInt(x.@SortOrder), .GroupId = New Guid(x.@GroupId)}
        End Function
    End Class
End Namespace
