''' <summary>
''' The add-in's jobs, run as a user runs them in the Outlook stand-in. They share one Outlook
''' session and run in the order declared here; the last one closes Outlook.
''' </summary>
<TestCaseOrderer("OutlookAddIn1.Tests.DeclarationOrderer", "OutlookAddIn1.Tests")>
Public Class OutlookTests
    Implements IClassFixture(Of OutlookSession)

    Private ReadOnly outlook As OutlookSession

    Public Sub New(ByVal outlook As OutlookSession)
        Me.outlook = outlook
    End Sub

    Private ReadOnly Property Explorer As HostWindow
        Get
            Return outlook.Host.ExplorerWindow
        End Get
    End Property

    ''' <summary>The search panel docked in a window.</summary>
    Private Function PanelIn(ByVal window As HostWindow) As UserControl1
        Return outlook.Ui(Function() window.Workspace.Controls.OfType(Of Panel).SelectMany(Function(frame) frame.Controls.OfType(Of UserControl1)).Single)
    End Function

    Private Function OpenPanel() As UserControl1
        outlook.Click(Explorer.MenuBar.Items, "ApplicationXtender>Search Panel")
        Return PanelIn(Explorer)
    End Function

    Private Function ApplicationsIn(ByVal panel As UserControl1) As String()
        Return outlook.Ui(Function() panel.txtApp.Items.Cast(Of String).ToArray)
    End Function

    ''' <summary>Answers the login dialog as jsmith with a password, and returns its data sources.</summary>
    Private Shared Function LogInAs(ByVal dialog As Form, ByVal password As String) As String()
        Dim login As frmLogin = CType(dialog, frmLogin)
        login.txtUserName.Text = "jsmith"
        login.txtPassword.Text = password
        login.OK_Button.PerformClick()
        Return login.txtDatasource.Items.Cast(Of String).ToArray
    End Function

    <Fact>
    Public Sub ExplorerShowsTheAddInMenu()
        Dim menu As ToolStripMenuItem = outlook.Ui(Function() Explorer.MenuBar.Items.OfType(Of ToolStripMenuItem).Single(Function(item) item.Text = "ApplicationXtender"))
        Assert.Equal({"Search Panel", "Settings", "About"}, outlook.Ui(Function() menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Text).ToArray))
    End Sub

    <Fact>
    Public Sub SearchPanelOpensThePaneLoggedOut()
        Dim panel As UserControl1 = OpenPanel()
        Assert.Equal("AppXtender Document Retrieval", outlook.Ui(Function() panel.Parent.Controls.OfType(Of ToolStrip).Single.Items(0).Text))
        Assert.True(panel.IsPrimary)
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.Empty(ApplicationsIn(panel))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheFailureAndStaysLoggedOut()
        Dim panel As UserControl1 = OpenPanel()
        Dim message As String = Nothing
        outlook.Click(panel.ToolStrip1.Items, "Log in/out", Sub(dialog) LogInAs(dialog, "wrong"), Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("Unable to login to AppXtender. Description = Invalid user name or password.", message)
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.Empty(ApplicationsIn(panel))
    End Sub

    <Fact>
    Public Sub LoginButtonLogsInListingTheApplicationsAndLogsOut()
        Dim panel As UserControl1 = OpenPanel()
        Dim dataSources As String() = Nothing
        outlook.Click(panel.ToolStrip1.Items, "Log in/out", Sub(dialog) dataSources = LogInAs(dialog, "secret"))
        Assert.Equal({"Main", "Archive"}, dataSources)
        Assert.Equal({"Invoices", "Contracts"}, ApplicationsIn(panel))
        Assert.True(ThisAddIn.IsLoggedIn)

        outlook.Click(panel.ToolStrip1.Items, "Log in/out")
        Assert.Empty(ApplicationsIn(panel))
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.False(outlook.Ui(Function() panel.cmdDoSearch.Enabled))
    End Sub

    <Fact>
    Public Sub SettingsOpensTheOptionsDialog()
        Dim url As String = Nothing
        outlook.Click(Explorer.MenuBar.Items, "ApplicationXtender>Settings", Sub(dialog)
                                                                                 url = CType(dialog, frmOptions).txtWxUrl.Text
                                                                                 CType(dialog, frmOptions).Cancel_Button.PerformClick()
                                                                             End Sub)
        Assert.Equal(outlook.Url, url)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBox()
        outlook.Click(Explorer.MenuBar.Items, "ApplicationXtender>About", Sub(dialog) CType(dialog, AboutBox1).OKButton.PerformClick())
    End Sub

    <Fact>
    Public Sub NewMailShowsTheRibbonWhoseFindOpensThePanelThere()
        outlook.Click(Explorer.MenuBar.Items, "File>New mail")
        Dim mail As HostWindow = outlook.Ui(Function() Application.OpenForms.OfType(Of HostWindow).Single(Function(window) window IsNot Explorer))
        Assert.Equal({"ApplicationXtender", "Find", "Settings", "Upload to AX"}, outlook.Ui(Function() mail.Ribbon.Items.Cast(Of ToolStripItem).Select(Function(item) item.Text).ToArray))
        Assert.Equal(1, Globals.ThisAddIn.InspectorWrappers.Count)

        outlook.Click(mail.Ribbon.Items, "Find")
        Assert.False(PanelIn(mail).IsPrimary)

        outlook.Ui(Sub() mail.Close())
        Assert.Empty(Globals.ThisAddIn.InspectorWrappers)
    End Sub

    <Fact>
    Public Sub ClosingTheExplorerSavesTheSettingsAndLogsOut()
        Dim key As String = outlook.Ui(Function()
                                           AxDatasource = "Main"
                                           AxUsername = "jsmith"
                                           AxPassword = "secret"
                                           CheckForLogin(False)
                                           Return ThisAddIn.WxSessionKey
                                       End Function)
        Assert.True(ThisAddIn.IsLoggedIn)
        IO.File.Delete(IO.Path.Combine(outlook.Folder, "config.ini"))

        outlook.Ui(Sub() Explorer.Close())

        Assert.Contains("WxURL:" & outlook.Url, IO.File.ReadAllLines(IO.Path.Combine(outlook.Folder, "config.ini")))
        Assert.False(ThisAddIn.IsLoggedIn)
        Dim server As New OutlookAddIn1.draritro.AxServicesInterface With {.Url = outlook.Url}
        Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() server.GetApplicationList(key, "Main"))
    End Sub
End Class
