' Starts the WinForms shell on the Composite UI Application Block with Infragistics controls, and
' wires up its services, docked panels, menus and crash handling. Main loads an optional style,
' aligns the UI culture and calls Run, and the base shell application then drives the overrides
' here. AddBuilderStrategies and AddServices prepare the root WorkItem, and AfterShellCreated
' builds the visible layout. AfterShellCreated depends on AddServices, because both explorer-bar
' helpers fetch the batch update service registered there. The extension site names registered in
' AfterShellCreated are the strings AddMenuEntries targets, so renaming one means renaming the
' other.
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Practices.CompositeUI.WinForms

Public Class CabApplication
    Inherits IGFormShellApplication(Of WorkItem, Deklarit.Practices.CompositeUI.NetAdvantage.Shell.MainShell)

#Region " SUB MAIN "

    ' The main entry point for the application.
    <STAThread()> _
    Public Shared Sub Main(ByVal args() As String)
        ' The style library is optional: when the file is not beside the executable, the controls
        ' keep their default look and startup continues.
        If System.IO.File.Exists(Application.StartupPath & "\\DeklaritDefault.isl") Then
            Infragistics.Win.AppStyling.StyleManager.Load(Application.StartupPath & "\\DeklaritDefault.isl")
        End If

        ' Copies the formatting culture into the UI culture before anything is built, so resource
        ' strings read later follow the same language as dates and numbers.
        System.Threading.Thread.CurrentThread.CurrentUICulture = System.Threading.Thread.CurrentThread.CurrentCulture

        Dim app As New CabApplication()
        app.Run()
    End Sub

#End Region

#Region " Protected Methods "

    ''' <summary>
    ''' Adds builder strategies to mange WorkItem member initialization and invoking methods
    ''' that are attributed with OnStarted.
    ''' </summary>
    ''' <param name="builder"></param>
    ''' <remarks></remarks>
    Protected Overloads Overrides Sub AddBuilderStrategies(ByVal builder As Microsoft.Practices.ObjectBuilder.Builder)
        ' Calling the base first keeps the framework's own strategies; the two Deklarit strategies
        ' are then added to the Initialization stage on top of them.
        MyBase.AddBuilderStrategies(builder)
        builder.Strategies.AddNew(Of Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpStrategy)(Microsoft.Practices.ObjectBuilder.BuilderStage.Initialization)
        builder.Strategies.AddNew(Of Deklarit.Practices.CompositeUI.BuilderStrategies.LocalCommandStrategy)(Microsoft.Practices.ObjectBuilder.BuilderStage.Initialization)
    End Sub

    ''' <summary>
    '''  Adds a menu explorerbar workspace
    ''' </summary>
    ''' <remarks></remarks>
    Private Function AddLeftSideMenu() As UltraExplorerBarWorkspace

        ' AddNew creates the workspace and also registers it in the root WorkItem under the name
        ' LeftMenu, so it can later be looked up by that name.
        Dim menuWorkspace As UltraExplorerBarWorkspace = Me.RootWorkItem.Workspaces.AddNew(Of UltraExplorerBarWorkspace)("LeftMenu")
        Dim menuSmartPartInfo As New Infragistics.Practices.CompositeUI.WinForms.UltraDockSmartPartInfo

        ' Fetching the batch update service needs that service to exist already; it is added in
        ' AddServices, which the base class runs before AfterShellCreated calls this method.
        Me.RootWorkItem.Services.Get(Of Deklarit.Practices.CompositeUI.Services.IBatchUpdateService)().AddControl(New Deklarit.Practices.CompositeUI.NetAdvantage.UIElements.ExplorerBarBatchUpdateableControl(menuWorkspace))

        With menuSmartPartInfo
            .DefaultPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            .Description = Deklarit.Resources.Resources.MainMenu
            .Pinned = True
            ' The menu is 180 pixels wide and docked left, against 210 for the task panel on the
            ' right; it is pinned and has AllowClose off, so the user cannot close the pane.
            .PreferredSize = New System.Drawing.Size(180, 100)
            .DefaultLocation = Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft
            .Title = Deklarit.Resources.Resources.MainMenu
            .AllowClose = False
        End With

        With menuWorkspace
            .Dock = System.Windows.Forms.DockStyle.Fill
            ' Both image lists come from the shell form, so this can only run once the shell
            ' exists, as it does when called from AfterShellCreated.
            .ImageListLarge = Shell.ImageListExplorerBar
            .ImageListSmall = Shell.ImageListExplorerBar
            .Location = New System.Drawing.Point(0, 0)
            .Name = "leftSideMenu"
            .Size = New System.Drawing.Size(345, 150)
            .Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ListView
        End With

        'Add the workspace to the root workitem as a smart part
        Me.RootWorkItem.Workspaces.Item("Dock").Show(menuWorkspace, menuSmartPartInfo)

        Return menuWorkspace
    End Function

    ''' <summary>
    '''  Adds a taskpanel explorerbar workspace
    ''' </summary>
    ''' <remarks></remarks>
    Private Function AddTaskPanel() As UltraExplorerBarWorkspace

        ' Registered as TaskPanel and built the same way as the left menu, except for its width,
        ' its right-hand dock and its explorer bar style.
        Dim taskPanel As UltraExplorerBarWorkspace = Me.RootWorkItem.Workspaces.AddNew(Of UltraExplorerBarWorkspace)("TaskPanel")
        Dim taskPanelSmartPartInfo As New Infragistics.Practices.CompositeUI.WinForms.UltraDockSmartPartInfo

        Me.RootWorkItem.Services.Get(Of Deklarit.Practices.CompositeUI.Services.IBatchUpdateService)().AddControl(New Deklarit.Practices.CompositeUI.NetAdvantage.UIElements.ExplorerBarBatchUpdateableControl(taskPanel))

        With taskPanelSmartPartInfo
            .DefaultPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            .Description = Deklarit.Resources.Resources.Tasks
            .Pinned = True
            .PreferredSize = New System.Drawing.Size(210, 100)
            .Title = Deklarit.Resources.Resources.Tasks
            .DefaultLocation = Infragistics.Win.UltraWinDock.DockedLocation.DockedRight
            .AllowClose = False
        End With

        ' No Style is set here, unlike the left menu's ListView, so this bar keeps the default
        ' explorer bar style.
        With taskPanel
            .Dock = System.Windows.Forms.DockStyle.Fill
            .ImageListLarge = Shell.ImageListExplorerBar
            .ImageListSmall = Shell.ImageListExplorerBar
            .Location = New System.Drawing.Point(0, 0)
            .Name = "taskPanel"
            .Size = New System.Drawing.Size(345, 150)
        End With

        'Add the workspace to the root workitem as a smart part
        Me.RootWorkItem.Workspaces.Item("Dock").Show(taskPanel, taskPanelSmartPartInfo)

        Return taskPanel
    End Function

    Protected Overrides Sub AddServices()
        ' Base services are registered first, so the Remove calls below find and drop the default
        ' module enumerator and loader.
        MyBase.AddServices()

        ' Add module services
        RootWorkItem.Services.Remove(Of Microsoft.Practices.CompositeUI.Services.IModuleEnumerator)()
        ' Removing the defaults empties the two interface slots, so the replacements below can be
        ' added under the same interfaces.
        RootWorkItem.Services.Remove(Of Microsoft.Practices.CompositeUI.Services.IModuleLoaderService)()

        ' The module info store is added first, ahead of the enumerator and the loader that
        ' replace the removed defaults.
        RootWorkItem.Services.AddNew(Of Microsoft.Practices.SmartClient.Library.Services.ProfileCatalogModuleInfoStore, Microsoft.Practices.SmartClient.Library.Services.IModuleInfoStore)()
        RootWorkItem.Services.AddNew(Of Microsoft.Practices.SmartClient.Library.Services.XmlStreamDependentModuleEnumerator, Microsoft.Practices.CompositeUI.Services.IModuleEnumerator)()
        RootWorkItem.Services.AddNew(Of Microsoft.Practices.SmartClient.Library.Services.DependentModuleLoaderService, Microsoft.Practices.CompositeUI.Services.IModuleLoaderService)()

        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.NetAdvantage.Shell.ModalShellServiceTaskPane, Deklarit.Practices.CompositeUI.Services.IModalViewService)()

        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.Services.WorkWithPanelUICommandDefinitionService, Deklarit.Practices.CompositeUI.Services.IWorkWithUICommandDefinitionService)()

        ' The batch update service is needed by AddTaskPanel and AddLeftSideMenu, which run later
        ' from AfterShellCreated.
        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.Services.BatchUpdateService, Deklarit.Practices.CompositeUI.Services.IBatchUpdateService)()
        ' These three adapters turn command definitions into top menu items, toolbar buttons and
        ' vertical panel entries.
        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.NetAdvantage.MenuEntryAdapters.ToolStripMenuAdapter, Deklarit.Practices.CompositeUI.Services.IUICommandDefinitionMenuAdapterService)()
        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.NetAdvantage.MenuEntryAdapters.ToolStripToolbarAdapter, Deklarit.Practices.CompositeUI.Services.IUICommandDefinitionToolbarAdapterService)()
        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.NetAdvantage.MenuEntryAdapters.ToolStripExplorerBarAdapter, Deklarit.Practices.CompositeUI.Services.IUICommandDefinitionVerticalToolPanelAdapterService)()

        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.Services.MessageBoxUIMessageService, Deklarit.Practices.CompositeUI.Services.IUIMessageService)()

        ' Configuration source
        Dim configurationSource As Microsoft.Practices.EnterpriseLibrary.Common.Configuration.IConfigurationSource
        ' Create, called with no arguments, builds the default Enterprise Library source from the
        ' application's configuration. The line below adds it to the root WorkItem under
        ' IConfigurationSource, so other components can get it as a service.
        configurationSource = Microsoft.Practices.EnterpriseLibrary.Common.Configuration.ConfigurationSourceFactory.Create()

        ' Modify the configuration so that we can use it subsequently.
        RootWorkItem.Services.Add(GetType(Microsoft.Practices.EnterpriseLibrary.Common.Configuration.IConfigurationSource), configurationSource)

        ' Register the Null Authorization Service
        RootWorkItem.Services.AddNew(Of Deklarit.Practices.CompositeUI.Services.NullAuthorizationService, Deklarit.Practices.CompositeUI.Services.IAuthorizationService)()

    End Sub

    ''' <summary>
    ''' Registers various UI element sites once the Shell has been created.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub AfterShellCreated()
        MyBase.AfterShellCreated()

        ' Create menu and task panel workspaces and places them on the shell screen
        Dim taskPanel As UltraExplorerBarWorkspace = AddTaskPanel()
        Dim leftMenu As UltraExplorerBarWorkspace = AddLeftSideMenu()

        ' Register various UI element sites which may be extended after the shell has initialized.
        Me.RootWorkItem.UIExtensionSites.RegisterSite("TopMainMenu", Shell.MenuStrip)
        ' These four names are the extension sites that other code targets; TopMainMenu must be
        ' registered before AddMenuEntries runs.
        Me.RootWorkItem.UIExtensionSites.RegisterSite("MainMenu", leftMenu)

        Me.RootWorkItem.UIExtensionSites.RegisterSite("MainShellPanel", taskPanel)

        Me.RootWorkItem.UIExtensionSites.RegisterSite("MainStatus", Shell.StatusStrip)

        Dim registrationService As Microsoft.Practices.CompositeUI.Commands.ICommandAdapterMapService = RootWorkItem.Services.Get(Of Microsoft.Practices.CompositeUI.Commands.ICommandAdapterMapService)()

        ' The map already holds adapters for these two types; unregistering them first lets the
        ' Deklarit adapters below take their place.
        registrationService.UnRegister(GetType(Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem))
        registrationService.UnRegister(GetType(Infragistics.Win.UltraWinToolbars.ToolBase))

        ' Register the command adapters available for Netadvantage.
        registrationService.Register(GetType(Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem), GetType(Deklarit.Practices.CompositeUI.NetAdvantage.DeklaritExplorerBarCommandAdapter))
        registrationService.Register(GetType(Infragistics.Win.UltraWinToolbars.ToolBase), GetType(Deklarit.Practices.CompositeUI.NetAdvantage.DeklaritToolBaseCommandAdapter))
        ' Explorer bar groups and tree nodes get the Infragistics adapters, so commands can be
        ' bound to those elements as well.
        registrationService.Register(GetType(Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup), GetType(Infragistics.Practices.CompositeUI.WinForms.Commands.ExplorerBarGroupCommandAdapter))
        registrationService.Register(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode), GetType(Infragistics.Practices.CompositeUI.WinForms.Commands.TreeNodeCommandAdapter))

        ' Register IG UI element adapters
        Dim factoryCatalog As Microsoft.Practices.CompositeUI.UIElements.IUIElementAdapterFactoryCatalog = RootWorkItem.Services.Get(Of Microsoft.Practices.CompositeUI.UIElements.IUIElementAdapterFactoryCatalog)()
        factoryCatalog.RegisterFactory(New Infragistics.Practices.CompositeUI.WinForms.UIElements.TreeUIAdapterFactory)

        'Set the form text
        Shell.Text = "SteelManufacturingSystem"

        Shell.WindowState = FormWindowState.Maximized

        ' Runs after the sites are registered, because its definitions place commands in
        ' TopMainMenu.
        AddMenuEntries()

        ' Runs once at startup; the grid strings it sets apply to every grid shown after that.
        SetInfragisticsResources()

    End Sub

    ''' <summary>
    ''' Builds the main menu for the application.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddMenuEntries()

        ' Definitions are gathered into this list and handed to the adapter in one call; the File
        ' folder is added before the entry nested under it.
        Dim commands As New Generic.List(Of Deklarit.Practices.CompositeUI.UICommandDefinition)

        ' Add the file menu, you could add inserts in the File section by using '+FileExit
        Dim fileMenu As New Deklarit.Practices.CompositeUI.UICommandDefinition("File")
        fileMenu.Text = "File"
        fileMenu.Site = "TopMainMenu"
        ' This overwrites the literal set two lines above, so the localized resource text is what
        ' appears.
        fileMenu.Text = Deklarit.Resources.Resources.mnuFile
        ' IsFolder makes File a container for the entries whose site path names it.
        fileMenu.IsFolder = True
        commands.Add(fileMenu)

        'Add the exit application menu item
        Dim exitSub As New Deklarit.Practices.CompositeUI.UICommandDefinition("FileExit")
        exitSub.Text = Deklarit.Resources.Resources.mnuExit
        ' The site path TopMainMenu.File nests this item under the definition whose ID is File.
        exitSub.Site = "TopMainMenu.File"
        commands.Add(exitSub)

        Dim menuAdapter As New Deklarit.Practices.CompositeUI.NetAdvantage.MenuEntryAdapters.ToolStripMenuAdapter()
        ' A new adapter is created here instead of using the one registered as a service; it
        ' builds the listed items into the shell's menu.
        menuAdapter.AddElements(RootWorkItem, commands, Shell)

    End Sub

    ''' <summary>
    ''' Overrides the built in resources with company specific customisations
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetInfragisticsResources()

        ' The customizer is shared by the whole grid library, so each string set below replaces
        ' the grid's built-in text throughout the application.
        Dim cust As Infragistics.Shared.ResourceCustomizer = Infragistics.Win.UltraWinGrid.Resources.Customizer

        cust.SetCustomizedString("AddNewBoxDefaultPrompt", Deklarit.Resources.Resources.infragisticsAddNewBoxDefaultPrompt)
        cust.SetCustomizedString("DataErrorCellUpdateDateNotInMinMaxRange", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateDateNotInMinMaxRange)
        cust.SetCustomizedString("DataErrorCellUpdateEmptyValueNotAllowed", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateEmptyValueNotAllowed)
        cust.SetCustomizedString("DataErrorCellUpdateInvalidDataValue", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateInvalidDataValue)
        cust.SetCustomizedString("DataErrorCellUpdateInvalidDateFormat", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateInvalidDateFormat)
        cust.SetCustomizedString("DataErrorCellUpdateUnableToConvert", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateUnableToConvert)
        cust.SetCustomizedString("DataErrorCellUpdateUnableToUpdateValue", Deklarit.Resources.Resources.infragisticsDataErrorCellUpdateUnableToUpdateValue)
        cust.SetCustomizedString("DataErrorDeleteRowUnableToDelete", Deklarit.Resources.Resources.infragisticsDataErrorDeleteRowUnableToDelete)
        cust.SetCustomizedString("DataErrorMessageTitle", Deklarit.Resources.Resources.infragisticsDataErrorMessageTitle)
        cust.SetCustomizedString("DataErrorRowAddMessage", Deklarit.Resources.Resources.infragisticsDataErrorRowAddMessage)
        cust.SetCustomizedString("DataErrorRowUpdateUnableToUpdateRow", Deklarit.Resources.Resources.infragisticsDataErrorRowUpdateUnableToUpdateRow)
        cust.SetCustomizedString("DeleteMultipleRowsPrompt", Deklarit.Resources.Resources.infragisticsDeleteMultipleRowsPrompt)
        cust.SetCustomizedString("DeleteRowsMessageTitle", Deklarit.Resources.Resources.infragisticsDeleteRowsMessageTitle)
        cust.SetCustomizedString("DeleteSingleRowPrompt", Deklarit.Resources.Resources.infragisticsDeleteSingleRowPrompt)
        cust.SetCustomizedString("GroupByBoxDefaultPrompt", Deklarit.Resources.Resources.infragisticsGroupByBoxDefaultPrompt)
        cust.SetCustomizedString("RowFilterDialogBlanksItem", Deklarit.Resources.Resources.infragisticsRowFilterDialogBlanksItem)
        cust.SetCustomizedString("RowFilterDialogEmptyTextItem", Deklarit.Resources.Resources.infragisticsRowFilterDialogEmptyTextItem)
        cust.SetCustomizedString("RowFilterDropDownAllItem", Deklarit.Resources.Resources.infragisticsRowFilterDropDownAllItem)
        cust.SetCustomizedString("RowFilterDropDownBlanksItem", Deklarit.Resources.Resources.infragisticsRowFilterDropDownBlanksItem)
        cust.SetCustomizedString("RowFilterDropDownCustomItem", Deklarit.Resources.Resources.infragisticsRowFilterDropDownCustomItem)

    End Sub

    ''' <summary>
    ''' Displays a dialog with the unhandled exception details if possible otherwise a simple message.
    ''' Then calls Environment.Exit(0) to close the application.
    ''' </summary>
    ''' <param name="sender">Sender of the unhandled exception.</param>
    ''' <param name="e">UnhandledExceptionArgs containing details about the exception.</param>
    ''' <remarks></remarks>
    Public Overrides Sub OnUnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)

        ' ExceptionObject is typed Object, so it may not be an Exception at all; in that case only
        ' the generic message can be shown.
        If TypeOf e.ExceptionObject Is Exception Then
            Dim exception As Exception = CType(e.ExceptionObject, Exception)
            MessageBox.Show(BuildExceptionString(exception))
        Else
            MessageBox.Show("An Exception has occured, unable to get details")
        End If

        ' Ends the process at once with exit code 0, whether or not the details could be shown.
        Environment.Exit(0)

    End Sub

    ''' <summary>
    ''' Dialog prep - Create the exception data and add a top text.
    ''' </summary>
    ''' <param name="exception"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildExceptionString(ByVal exception As Exception) As String

        ' For an exception A wrapping B, which wraps C, the result is A's message and stack. Then
        ' B and C follow in turn, each starting with a line reading InnerException followed by
        ' that exception's message and stack.
        Dim exceptionString As String = String.Empty

        ' Add Exception message
        exceptionString &= exception.Message & Environment.NewLine & exception.StackTrace

        ' Loop through the inner exception(s)
        While (exception.InnerException IsNot Nothing)
            exceptionString &= BuildInnerExceptionString(exception.InnerException)
            ' The parameter itself is moved down the chain, so the loop stops at the innermost
            ' exception, whose InnerException is Nothing.
            exception = exception.InnerException
        End While

        Return exceptionString

    End Function

    ''' <summary>
    ''' Dialog prep - Format the exception data into something nice for the uers.
    ''' </summary>
    ''' <param name="innerException"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildInnerExceptionString(ByVal innerException As Exception) As String

        ' Each inner exception starts on a new line with the InnerException label, and its message
        ' and stack trace follow on the lines after it.
        Dim exceptionString As String = String.Empty

        'setup label string
        exceptionString &= Environment.NewLine & " InnerException "
        ' A StackTrace of Nothing concatenates as empty text, so an exception that was never
        ' thrown still formats.
        exceptionString &= Environment.NewLine & innerException.Message & Environment.NewLine & innerException.StackTrace

        Return exceptionString

    End Function

#End Region

End Class
