Imports TALMEBEX.Infrastructure.Interface.BusinessEntities

Namespace [Interface].BusinessEntities
    ''' <summary>
    ''' A batch log search result on the client; cFilteredBatchLogList holds the runs shown.
    ''' </summary>
    Public Class cBatchLogResultDatasetEntity
        Public Property cBatchLogResultList As New ClientList(Of cBatchLogResult)
        Public Property cFilteredBatchLogList As New ClientList(Of cBatchLogResult)
        Public Property cBatchLogResultDeletedList As New ClientList(Of cBatchLogResult)
        Public Property cServiceMessages As New ClientList(Of String)
    End Class
End Namespace
