' Stand-in for the larger program's shared infrastructure library: entity translators, the translator service and the dialog view info.
Imports Microsoft.Practices.CompositeUI.WinForms
Imports TALMEBEX.Infrastructure.Interface.Services

Namespace TALMEBEX.Infrastructure.Library.EntityTranslators

    ''' <summary>Translates between one business type and one service type, in either direction.</summary>
    Public MustInherit Class EntityMapperTranslator(Of TBusiness, TService)
        Implements IEntityTranslator

        Public Function CanTranslate(targetType As Type, sourceType As Type) As Boolean Implements IEntityTranslator.CanTranslate
            Return (targetType Is GetType(TBusiness) AndAlso sourceType Is GetType(TService)) OrElse
                (targetType Is GetType(TService) AndAlso sourceType Is GetType(TBusiness))
        End Function

        Public Function Translate(service As IEntityTranslatorService, targetType As Type, source As Object) As Object Implements IEntityTranslator.Translate
            If targetType Is GetType(TBusiness) Then Return ServiceToBusiness(service, CType(source, TService))
            Return BusinessToService(service, CType(source, TBusiness))
        End Function

        Protected MustOverride Function BusinessToService(service As IEntityTranslatorService, value As TBusiness) As TService
        Protected MustOverride Function ServiceToBusiness(service As IEntityTranslatorService, value As TService) As TBusiness
    End Class

End Namespace

Namespace TALMEBEX.Infrastructure.Library.Services

    ''' <summary>Finds the registered translator for a pair of types; arrays go element by element.</summary>
    Public Class EntityTranslatorService
        Implements IEntityTranslatorService
        Private ReadOnly _translators As New List(Of IEntityTranslator)

        Public Sub RegisterEntityTranslator(translator As IEntityTranslator) Implements IEntityTranslatorService.RegisterEntityTranslator
            _translators.Add(translator)
        End Sub

        Public Function Translate(Of T)(source As Object) As T Implements IEntityTranslatorService.Translate
            Return CType(Translate(GetType(T), source), T)
        End Function

        Private Function Translate(targetType As Type, source As Object) As Object
            If source Is Nothing Then Return Nothing
            If targetType.IsArray AndAlso TypeOf source Is Array Then
                Dim items = CType(source, Array)
                Dim result = Array.CreateInstance(targetType.GetElementType(), items.Length)
                For i = 0 To items.Length - 1
                    result.SetValue(Translate(targetType.GetElementType(), items.GetValue(i)), i)
                Next
                Return result
            End If
            Dim translator = _translators.FirstOrDefault(Function(x) x.CanTranslate(targetType, source.GetType()))
            If translator Is Nothing Then Throw New InvalidOperationException("No translator from " & source.GetType().FullName & " to " & targetType.FullName & " is registered.")
            Return translator.Translate(Me, targetType, source)
        End Function
    End Class

End Namespace

Namespace TALMEBEX.Infrastructure.Library.UI
    Public Class DialogSmartPartInfo
        Inherits WindowSmartPartInfo
    End Class
End Namespace
