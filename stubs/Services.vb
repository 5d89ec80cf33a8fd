' Stand-ins for the other modules' services (sign-in, codes, error messages, system parameters), reading the sample data.
Imports System.Globalization
Imports TALMEBEX.CodeController.Interface.BusinessEntities
Imports TALMEBEX.CodeController.Interface.Services
Imports TALMEBEX.ErrorMessageController.Interface.BusinessEntities
Imports TALMEBEX.ErrorMessageController.Interface.Services
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports TALMEBEX.LoginController.Interface.Services
Imports TALMEBEX.SystemParameterController.Interface.BusinessEntities
Imports TALMEBEX.SystemParameterController.Interface.Services

Namespace TALMEBEX.LoginController.Interface.Services
    Public Interface ILoginService
        Function GetStfpID() As Guid
        Function GetSessionID() As Guid
        Function GetUserNames() As Dictionary(Of Guid, String)
    End Interface
End Namespace

Namespace TALMEBEX.LoginController.Services
    ''' <summary>Sign-in is not rebuilt: the user running the program is the one user, with one
    ''' session for the run.</summary>
    Public Class LoginService
        Implements ILoginService
        Private Shared ReadOnly _stfpId As Guid = Guid.NewGuid()
        Private Shared ReadOnly _sessionId As Guid = Guid.NewGuid()

        Public Function GetStfpID() As Guid Implements ILoginService.GetStfpID
            Return _stfpId
        End Function

        Public Function GetSessionID() As Guid Implements ILoginService.GetSessionID
            Return _sessionId
        End Function

        Public Function GetUserNames() As Dictionary(Of Guid, String) Implements ILoginService.GetUserNames
            Return New Dictionary(Of Guid, String) From {{_stfpId, Environment.UserName}}
        End Function
    End Class
End Namespace

Namespace TALMEBEX.CodeController.Interface.BusinessEntities
    Public Class cCode
        Public Property AssignedCd As String
        Public Property LongDc As String
    End Class

    Public Class cCodeType
        Public Property cCodeList As New ClientList(Of cCode)
    End Class
End Namespace

Namespace TALMEBEX.CodeController.Interface.Services
    Public Interface ICodeService
        Function GetCodeList(codeType As Integer, includeBlank As Boolean, activeOnly As Boolean) As cCodeType
        Function GetCodeDescriptions(codeType As Integer) As Dictionary(Of String, String)
        Function GetCodeDescription(codeType As Integer, code As String) As String
    End Interface
End Namespace

Namespace TALMEBEX.CodeController.Services
    ''' <summary>Code tables from the sample data's Code elements; a code with Active="false" is retired.</summary>
    Public Class CodeService
        Implements ICodeService
        Private ReadOnly _data As XElement

        Public Sub New(data As XElement)
            _data = data
        End Sub

        Private Function Codes(codeType As Integer, activeOnly As Boolean) As IEnumerable(Of XElement)
            Return _data.<Code>.Where(Function(c) c.@CodeType = codeType.ToString() AndAlso (Not activeOnly OrElse c.@Active <> "false"))
        End Function

        Public Function GetCodeList(codeType As Integer, includeBlank As Boolean, activeOnly As Boolean) As cCodeType Implements ICodeService.GetCodeList
            Dim result As New cCodeType
            If includeBlank Then result.cCodeList.Add(New cCode With {.AssignedCd = "", .LongDc = ""})
            For Each c In Codes(codeType, activeOnly)
                result.cCodeList.Add(New cCode With {.AssignedCd = c.@AssignedCd, .LongDc = c.@LongDc})
            Next
            Return result
        End Function

        ''' <summary>The active codes of the table, code -> long description.</summary>
        Public Function GetCodeDescriptions(codeType As Integer) As Dictionary(Of String, String) Implements ICodeService.GetCodeDescriptions
            Return Codes(codeType, True).ToDictionary(Function(c) c.@AssignedCd, Function(c) c.@LongDc)
        End Function

        ''' <summary>Any code of the table, retired ones too; Nothing when there is none.</summary>
        Public Function GetCodeDescription(codeType As Integer, code As String) As String Implements ICodeService.GetCodeDescription
            Return Codes(codeType, False).Where(Function(c) c.@AssignedCd = code).Select(Function(c) c.@LongDc).FirstOrDefault()
        End Function
    End Class
End Namespace

Namespace TALMEBEX.ErrorMessageController.Interface.BusinessEntities
    Public Class cErrorMessage
        Public Property PublicErrorDc As String
    End Class
End Namespace

Namespace TALMEBEX.ErrorMessageController.Interface.Services
    Public Interface IErrorMessageService
        Function GetErrorMessage(number As Integer) As cErrorMessage
    End Interface
End Namespace

Namespace TALMEBEX.ErrorMessageController.Services
    Public Class ErrorMessageService
        Implements IErrorMessageService
        Private ReadOnly _data As XElement

        Public Sub New(data As XElement)
            _data = data
        End Sub

        ''' <summary>A new object on each call; Nothing for an unknown number.</summary>
        Public Function GetErrorMessage(number As Integer) As cErrorMessage Implements IErrorMessageService.GetErrorMessage
            Return _data.<ErrorMessage>.Where(Function(m) m.@Number = number.ToString()).Select(Function(m) New cErrorMessage With {.PublicErrorDc = m.@PublicErrorDc}).FirstOrDefault()
        End Function
    End Class
End Namespace

Namespace TALMEBEX.SystemParameterController.Interface.BusinessEntities
    Public Class cSystemParameter
        Public Property IntegerValue As Integer
        Public Property CharacterValue As String
    End Class
End Namespace

Namespace TALMEBEX.SystemParameterController.Interface.Services
    Public Interface ISystemParameterService
        Function GetSystemParameter(name As String) As cSystemParameter
    End Interface
End Namespace

Namespace TALMEBEX.SystemParameterController.Services
    Public Class SystemParameterService
        Implements ISystemParameterService
        Private ReadOnly _data As XElement

        Public Sub New(data As XElement)
            _data = data
        End Sub

        ''' <summary>Nothing for an unknown name.</summary>
        Public Function GetSystemParameter(name As String) As cSystemParameter Implements ISystemParameterService.GetSystemParameter
            Return _data.<SystemParameter>.Where(Function(p) p.@Name = name).Select(Function(p) New cSystemParameter With {
                .IntegerValue = Integer.Parse(If(p.@IntegerValue, "0"), CultureInfo.InvariantCulture), .CharacterValue = p.@CharacterValue}).FirstOrDefault()
        End Function
    End Class
End Namespace
