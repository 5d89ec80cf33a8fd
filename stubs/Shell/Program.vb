' Stand-in for the host program (the shell): creates the root work item with the services and loads the module as the host does.
Imports System.IO
Imports Microsoft.Practices.CompositeUI
Imports TALMEBEX.CodeController.Interface.Services
Imports TALMEBEX.CodeController.Services
Imports TALMEBEX.ErrorMessageController.Interface.Services
Imports TALMEBEX.ErrorMessageController.Services
Imports TALMEBEX.Infrastructure.Interface.Services
Imports TALMEBEX.Infrastructure.Library.Services
Imports TALMEBEX.LoginController.Interface.Services
Imports TALMEBEX.LoginController.Services
Imports TALMEBEX.SystemAdminProxyService
Imports TALMEBEX.SystemParameterController.Interface.Services
Imports TALMEBEX.SystemParameterController.Services
Imports TALMEBEX.SystemWide.BatchLogViewer

Public Module Program

    ''' <summary>The sample data is the first argument, else SampleData.xml beside the program.</summary>
    <STAThread()>
    Public Sub Main(args As String())
        Application.EnableVisualStyles()
        Dim root = CreateRootWorkItem(If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleData.xml")))
        Dim window = root.BuildNew(Of ShellForm)()
        LoadModule(root)
        Application.Run(window)
    End Sub

    Public Function CreateRootWorkItem(sampleDataPath As String) As WorkItem
        Dim data = XElement.Load(sampleDataPath)
        Dim root As New WorkItem()
        root.Services.Add(Of IEntityTranslatorService)(New EntityTranslatorService())
        root.Services.Add(Of ILoginService)(New LoginService())
        root.Services.Add(Of ICodeService)(New CodeService(data))
        root.Services.Add(Of IErrorMessageService)(New ErrorMessageService(data))
        root.Services.Add(Of ISystemParameterService)(New SystemParameterService(data))
        root.Services.Add(Of ISystemAdminProxyService)(New SystemAdminProxy(data))
        Return root
    End Function

    ''' <summary>As the host's module loader does: builds the initializer, then calls Load.</summary>
    Public Sub LoadModule(root As WorkItem)
        root.BuildNew(Of ModuleInitializer)().Load()
    End Sub

End Module
