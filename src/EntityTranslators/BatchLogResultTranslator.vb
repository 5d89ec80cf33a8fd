' Maps one batch log row field by field between the client cBatchLogResult and the service
' BatchLogResult. Going to the service, the new and changed flags are kept and new rows are
' stamped with the current UTC time. Coming back, every loaded field is recorded in
' OriginalValues, and a local-time copy of the insert date is added. The stfp id and a user-name
' dictionary can be injected through the second constructor, or they are fetched from LoginService
' on demand.
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Imports TALMEBEX.Infrastructure.Library.EntityTranslators
Imports TALMEBEX.Infrastructure.Interface.Services
Imports TALMEBEX.LoginController.Interface.Services
Imports TALMEBEX.LoginController.Services

Namespace EntityTranslators
    Public Class BatchLogResultTranslator
        Inherits EntityMapperTranslator(Of cBatchLogResult, BatchLogResult)

        Private _stfpId As Guid
        ''' <summary>
        ''' Keyed by user id; Nothing means the names are not loaded yet.
        ''' </summary>
        Private _users As Dictionary(Of Guid, String)

        Public Sub New()
        End Sub

        Public Sub New(ByVal stfpId As Guid, ByVal users As Dictionary(Of Guid, String))
            _stfpId = stfpId
            _users = users
        End Sub

        Public Overridable Property StfpID() As Guid
            Get
                Return _stfpId
            End Get
            Set(ByVal value As Guid)
                _stfpId = value
            End Set
        End Property

        ''' <summary>
        ''' An unset id triggers a new LoginService lookup on every call, while a value set through
        ''' the constructor or StfpID is returned as is.
        ''' </summary>
        Private Function GetStfpID() As Guid
            Dim stfpId = Guid.Empty
            If _stfpId.Equals(New Guid) OrElse _stfpId.Equals(Guid.Empty) Then
                Dim svc As ILoginService = New LoginService()
                stfpId = svc.GetStfpID()
            Else
                stfpId = _stfpId
            End If
            Return stfpId
        End Function

        ''' <summary>
        ''' The names are loaded once and then reused, and a Nothing result is retried on the next
        ''' call. An unknown id yields String.Empty rather than an exception.
        ''' </summary>
        Private Function GetUserName(ByVal id As Guid) As String
            Dim userName = String.Empty

            If _users Is Nothing Then
                Dim svc As ILoginService = New LoginService()
                _users = svc.GetUserNames()
            End If

            If _users IsNot Nothing AndAlso _users.ContainsKey(id) Then
                userName = _users(id)
            End If

            Return userName
        End Function

        Protected Overrides Function BusinessToService(ByVal service As IEntityTranslatorService, ByVal value As cBatchLogResult) As BatchLogResult
            Dim entity As BatchLogResult = New BatchLogResult()
            entity.isNew = value.isNew
            entity.isChanged = value.isChanged
            entity.ID = value.ID
            entity.BatchCd = value.BatchCd
            entity.RecordCd = value.RecordCd
            ' New rows ignore any client InsertDt and take the current UTC time.
            If value.isNew Then
                entity.InsertDt = DateTime.UtcNow()
            Else
                entity.InsertDt = value.InsertDt
            End If
            entity.Detail = value.Detail
            entity.SortOrder = value.SortOrder
            entity.GroupId = value.GroupId

            Return entity
        End Function

        Protected Overrides Function ServiceToBusiness(ByVal service As IEntityTranslatorService, ByVal value As BatchLogResult) As cBatchLogResult
            Dim entity As cBatchLogResult = New cBatchLogResult()
            ' Clearing first makes the snapshot hold only the values loaded here, keyed by
            ' property name.
            entity.OriginalValues.Clear()

            entity.ID = value.ID
            entity.OriginalValues.Add("ID", value.ID)
            entity.BatchCd = value.BatchCd
            entity.OriginalValues.Add("BatchCd", value.BatchCd)
            entity.RecordCd = value.RecordCd
            entity.OriginalValues.Add("RecordCd", value.RecordCd)
            entity.InsertDt = value.InsertDt
            entity.OriginalValues.Add("InsertDt", value.InsertDt)
            ' LocalInsertDt is neither recorded in OriginalValues nor sent back by
            ' BusinessToService. For example, an InsertDt of 10:00 with Kind Utc or Unspecified
            ' becomes 12:00 on a UTC+2 machine.
            entity.LocalInsertDt = value.InsertDt.ToLocalTime()
            entity.Detail = value.Detail
            entity.OriginalValues.Add("Detail", value.Detail)
            entity.SortOrder = value.SortOrder
            entity.OriginalValues.Add("SortOrder", value.SortOrder)
            entity.GroupId = value.GroupId
            entity.OriginalValues.Add("GroupId", value.GroupId)

            Return entity
        End Function
    End Class
End Namespace
