' Wires the batch log viewer module into the composite UI application. ModuleInitializer receives
' the root WorkItem by injection, adds a child ControlledWorkItem that owns a ModuleController,
' and calls Run on it. Run registers the two batch log translators with the entity translator
' service. The controller then listens for two event-broker topics, each of which shows one view
' in a named workspace.
Imports TALMEBEX
Imports TALMEBEX.Infrastructure.Interface
Imports TALMEBEX.Infrastructure.Library
Imports TALMEBEX.Infrastructure.Library.UI
Imports TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities
Imports TALMEBEX.Infrastructure.Interface.BusinessEntities
Imports TALMEBEX.Services.SystemAdministration.BusinessObjects
Imports TALMEBEX.Infrastructure.Interface.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports TALMEBEX.LoginController.Services
Imports TALMEBEX.LoginController.Interface.Services
Imports TALMEBEX.SystemWide.BatchLogViewer.EntityTranslators

Public Class ModuleController
	Inherits WorkItemController

    ''' <summary>
    ''' The setup steps run in a fixed sequence, and RegisterEntityTranslators needs ILoginService
    ''' and IEntityTranslatorService to be present in the work item's services.
    ''' </summary>
    Public Overrides Sub Run()
        RegisterEntityTranslators()
        AddServices()
        ExtendMenu()
        ExtendToolStrip()
        AddViews()
    End Sub

    Private Sub AddServices()
    End Sub

    Private Sub ExtendMenu()

    End Sub

    Private Sub ExtendToolStrip()

    End Sub

    Private Sub AddViews()

    End Sub

    ''' <summary>
    ''' ThreadOption.UserInterface makes the event broker call this handler on the UI thread, so it
    ''' may create and show Windows Forms controls.
    ''' </summary>
    <EventSubscription("Batch Log Viewer", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnLoadBatchLogViewer(ByVal sender As Object, ByVal e As EventArgs)
        Dim bv As BatchLogView = Me.ShowViewInWorkspace(Of BatchLogView)("MainWorkspace")
        ' Once the view is displayed, it is taken back out of the work item's SmartParts
        ' collection.
        WorkItem.SmartParts.Remove(bv)
    End Sub

    <EventSubscription("Batch Log Viewer PopUp", Thread:=ThreadOption.UserInterface)> _
    Public Sub OnLoadBatchLogViewerPopup(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog info gives the window its title for the "ModalWindows" workspace.
        Dim wsInfo As WindowSmartPartInfo = New DialogSmartPartInfo()
        wsInfo.Title = "Batch Log Detail"
        Dim bv As BatchLogViewerPoup = Me.ShowViewInWorkspace(Of BatchLogViewerPoup)(wsInfo, "ModalWindows")
        WorkItem.SmartParts.Remove(bv)
    End Sub


    ''' <summary>
    ''' Both services are fetched with ensureExists set to True, so a missing service raises an
    ''' exception. The translators are built without ids, so they fall back to LoginService lookups
    ''' when they translate.
    ''' </summary>
    Private Sub RegisterEntityTranslators()
        'Register entity translators
        Dim loginSvc As ILoginService = WorkItem.Services.Get(Of ILoginService)(True)

        Dim stfpid As Guid = loginSvc.GetStfpID()
        Dim sessionId As Guid = loginSvc.GetSessionID()
        Dim entityTranslatorService As IEntityTranslatorService = WorkItem.Services.Get(Of IEntityTranslatorService)(True)
        entityTranslatorService.RegisterEntityTranslator(New BatchLogResultTranslator())
        entityTranslatorService.RegisterEntityTranslator(New BatchLogResultDatasetTranslator())
    End Sub
End Class

#Region "Module Initalizer"
Public Class ModuleInitializer
    Inherits ModuleInit

    Private _rootWorkItem As WorkItem


    ''' <summary>
    ''' ObjectBuilder calls this constructor and supplies the root WorkItem as a service dependency.
    ''' </summary>
    <InjectionConstructor()> _
    Public Sub New(<ServiceDependencyAttribute()> ByVal rootWorkItem As WorkItem)
        _rootWorkItem = rootWorkItem
    End Sub


    Public Overrides Sub Load()
        MyBase.Load()

        'Initialize module
        Dim wi As ControlledWorkItem(Of ModuleController) = _rootWorkItem.WorkItems.AddNew(Of ControlledWorkItem(Of ModuleController))()

        ' Creating the child work item does not run the controller, so Run is called explicitly.
        wi.Controller.Run()
    End Sub
End Class
#End Region

#Region "Constants"
Namespace Constants
    ''' <summary>
    ''' These classes add nothing of their own; they expose the shared infrastructure constants
    ''' under this module's Constants namespace.
    ''' </summary>
    Public Class CommandNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.CommandNames
    End Class 'CommandNames

    Public Class EventTopicNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.EventTopicNames
    End Class 'EventTopicNames

    Public Class UIExtensionSiteNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.UIExtensionSiteNames
    End Class 'UIExtensionSiteNames

    Public Class WorkspaceNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.WorkspaceNames
    End Class 'WorkspaceNames
End Namespace
#End Region
