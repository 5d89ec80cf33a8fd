' Converts a batch log dataset between its client form, cBatchLogResultDatasetEntity, and its
' service form, BatchLogResultDatasetEntity. Each direction builds a new entity and passes the
' current and deleted result lists to the translator service. That service converts the elements
' with the BatchLogResultTranslator that ModuleController registers. On the way to the service the
' dataset is stamped with a session id. On the way back the service messages are copied, but the
' session id is not.
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Imports TALMEBEX.Infrastructure.Library.EntityTranslators
Imports TALMEBEX.Infrastructure.Interface.Services
Imports TALMEBEX.LoginController.Services
Imports TALMEBEX.LoginController.Interface.Services

Namespace EntityTranslators
    Public Class BatchLogResultDatasetTranslator
		Inherits EntityMapperTranslator(Of cBatchLogResultDatasetEntity, BatchLogResultDatasetEntity)
		Private _sessionId As Guid

		Public Sub New()
		End Sub

		''' <summary>
		''' A non-empty id given here makes GetSessionID return it instead of asking LoginService.
		''' </summary>
		Public Sub New(ByVal sessionId As Guid)
			_sessionId = sessionId
		End Sub

		Public Overridable Property SessionID() As Guid
			Get
				Return _sessionId
			End Get
			Set(ByVal value As Guid)
				_sessionId = value
			End Set
		End Property

        ''' <summary>
        ''' An unset id, as left by the parameterless constructor, falls back to a new
        ''' LoginService's session id on every call. Nothing is cached, so a later SessionID
        ''' assignment takes effect at once.
        ''' </summary>
        Private Function GetSessionID() As Guid
            Dim id = Guid.Empty
            If _sessionId.Equals(New Guid) OrElse _sessionId.Equals(Guid.Empty) Then
                Dim svc As ILoginService = New LoginService()
                id = svc.GetSessionID()
            Else
                id = _sessionId
            End If
            Return id
        End Function


        Protected Overrides Function BusinessToService(ByVal service As IEntityTranslatorService, ByVal value As cBatchLogResultDatasetEntity) As BatchLogResultDatasetEntity
            Dim entity As BatchLogResultDatasetEntity = New BatchLogResultDatasetEntity()
            entity.SessionID = GetSessionID()
            ' ToArray is called on both client lists, so neither may be Nothing, or a
            ' NullReferenceException follows.
            entity.BatchLogResultList = service.Translate(Of BatchLogResult())(value.cBatchLogResultList.ToArray())
            entity.BatchLogResultDeletedList = service.Translate(Of BatchLogResult())(value.cBatchLogResultDeletedList.ToArray())
            Return entity
        End Function


		Protected Overrides Function ServiceToBusiness(ByVal service As IEntityTranslatorService, ByVal value As BatchLogResultDatasetEntity) As cBatchLogResultDatasetEntity
			Dim entity As cBatchLogResultDatasetEntity = New cBatchLogResultDatasetEntity()
			entity.cServiceMessages = New ClientList(Of String)(value.ServiceMessages)

			' Each translated array is wrapped in a new ClientList for the client entity.
			Dim BatchLogResults() = service.Translate(Of cBatchLogResult())(value.BatchLogResultList)
			entity.cBatchLogResultList = New ClientList(Of cBatchLogResult)(BatchLogResults)

			Dim BatchLogResultsDeleted() = service.Translate(Of cBatchLogResult())(value.BatchLogResultDeletedList)
            entity.cBatchLogResultDeletedList = New ClientList(Of cBatchLogResult)(BatchLogResultsDeleted)

			Return entity
		End Function
    End Class
End Namespace
