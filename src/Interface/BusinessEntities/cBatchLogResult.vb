Namespace [Interface].BusinessEntities
    ''' <summary>
    ''' One batch log entry on the client. BatchProcess and Disposition are filled by the presenter
    ''' for display.
    ''' </summary>
    Public Class cBatchLogResult
        Public Property ID As Integer
        Public Property BatchCd As String
        Public Property RecordCd As String
        Public Property InsertDt As Date
        Public Property LocalInsertDt As Date
        Public Property Detail As String
        Public Property SortOrder As Integer
        Public Property GroupId As Guid
        Public Property isNew As Boolean
        Public Property isChanged As Boolean
        Public ReadOnly Property OriginalValues As New Dictionary(Of String, Object)
        Public Property BatchProcess As String
        ''' <summary>Record code of the run's last entry.</summary>
        Public Property Disposition As String

        Public ReadOnly Property FormattedInsertDt As String
            Get
                Return LocalInsertDt.ToString("MM/dd/yyyy hh:mm:ss tt")
            End Get
        End Property
    End Class
End Namespace
