' Starts a StrataFrame Windows Forms application. Main attaches shared handlers to the framework's
' startup events and then passes control to RunApplication. The framework calls those handlers to
' set up data connections, register the startup form and localization, and decide whether the
' gateway comes back after the main form closes.
Imports MicroFour.StrataFrame.Application
Imports MicroFour.StrataFrame.Messaging
Imports MicroFour.StrataFrame.UI
Imports MicroFour.StrataFrame.Data

Public NotInheritable Class AppMain

    <STAThread()> _
    Public Shared Sub Main()
       
        System.Windows.Forms.Application.EnableVisualStyles()

        ' The handlers must be attached before RunApplication, so they are in place when the
        ' framework raises these events.
        AddHandler StrataFrameApplication.ShowGateway, AddressOf ShowGateway
        AddHandler StrataFrameApplication.InitializingApplication, AddressOf InitApplication
        AddHandler StrataFrameApplication.SetDataSources, AddressOf SetDataSources
        AddHandler StrataFrameApplication.UnhandledExceptionFound, AddressOf UnhandledExceptionFound
        AddHandler StrataFrameApplication.ShowLoginAndInitializeForm, AddressOf ShowLoginAndInitMainForm

        StrataFrameApplication.RunApplication()

        End

    End Sub

    Private Shared Sub SetDataSources()

        ' The key and defaults are set, and the required item added, before SetConnections runs
        ' and uses them.
        ConnectionManager.ApplicationKey = "BoundControlTest"
        ConnectionManager.ApplicationDefaultTitle = "BoundControlTest Connection"
        ConnectionManager.ApplicationDefaultDescription = "This application connection is used by BoundControlTest"

        ConnectionManager.AddRequiredDataSourceItem("", "SQL Connection", DataSourceTypeOptions.SqlServer, _
                                        "MyDatabase", "This connection is used by WindowsApplication1.")

        ConnectionManager.SetConnections()

    End Sub

    Private Shared Sub ShowGateway(ByVal e As ShowGatewayEventArgs)
        ' False keeps the gateway from showing again once the main form closes.
        e.ShowGatewayAfterMainFormClose = False
    End Sub

    Private Shared Sub ShowLoginAndInitMainForm(ByVal e As ShowLoginAndInitFormEventArgs)
 
    End Sub

    Private Shared Sub InitApplication(ByVal e As InitializingApplicationEventArgs)

        'Add any forms which are always used
        e.Forms.Add(GetType(Form1))

        Localization.MessageKeyType = MessageKeyDataType.String
        ' The locale comes from the active language looked up under the same key string used for
        ' the connections.
        Localization.MessageLocaleID = Localization.GetActiveLanguage("BoundControlTest")

    End Sub

    Private Shared Sub UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)


    End Sub


End Class
