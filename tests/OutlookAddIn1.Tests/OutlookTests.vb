''' <summary>
''' The add-in's jobs, run as a user runs them in the Outlook stand-in. They share one Outlook
''' session and run in the order declared here; the last one closes Outlook.
''' </summary>
<TestCaseOrderer("OutlookAddIn1.Tests.DeclarationOrderer", "OutlookAddIn1.Tests")>
Public Class OutlookTests
    Implements IClassFixture(Of OutlookSession)

    ''' <summary>
    ''' xUnit makes one OutlookSession for the class and hands the same instance to every test.
    ''' Login state, globals, open windows and config.ini therefore carry over from test to test,
    ''' which is why tests that change shared settings put them back before they end.
    ''' </summary>
    Private ReadOnly outlook As OutlookSession

    ''' <summary>
    ''' xUnit constructs the class anew for each test and passes the shared session in each time.
    ''' </summary>
    Public Sub New(ByVal outlook As OutlookSession)
        Me.outlook = outlook
    End Sub

    Private ReadOnly Property Explorer As HostWindow
        Get
            ' Read through the session on each use; Host is assigned on the UI thread before the
            ' session constructor returns, so it is set by the time any test runs.
            Return outlook.Host.ExplorerWindow
        End Get
    End Property

    ''' <summary>The search panel docked in a window.</summary>
    Private Function PanelIn(ByVal window As HostWindow) As UserControl1
        ' Controls are read through Ui so they are touched only on their own thread. Single fails
        ' the test when no panel, or more than one, is docked in the window's workspace.
        Return outlook.Ui(Function() window.Workspace.Controls.OfType(Of Panel).SelectMany(Function(frame) frame.Controls.OfType(Of UserControl1)).Single)
    End Function

    Private Function OpenPanel() As UserControl1
        ' Click waits until the menu handler returns, and with no answers given, any modal dialog
        ' it shows fails the test.
        outlook.Click(Explorer.MenuBar.Items, "ApplicationXtender>Search Panel")
        Return PanelIn(Explorer)
    End Function

    Private Function ApplicationsIn(ByVal panel As UserControl1) As String()
        ' Lists the applications as strings in their order; the login tests check it is empty
        ' while logged out.
        Return outlook.Ui(Function() panel.txtApp.Items.Cast(Of String).ToArray)
    End Function

    ''' <summary>Answers the login dialog as jsmith with a password, and returns its data sources.</summary>
    Private Shared Function LogInAs(ByVal dialog As Form, ByVal password As String) As String()
        ' Runs as a Run answer, on the UI thread from the polling timer.
        Dim login As frmLogin = CType(dialog, frmLogin)
        login.txtUserName.Text = "jsmith"
        login.txtPassword.Text = password
        ' Clicking OK can open a message box while this answer is still running; Run's polling
        ' catches it and hands it to the next answer, which the wrong-password test relies on.
        login.OK_Button.PerformClick()
        ' The data sources are read from the combo box after OK, once the login has been
        ' attempted.
        Return login.txtDatasource.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>The explorer's panel, logged in as jsmith on Main, with an application chosen.</summary>
    Private Function PanelWith(ByVal application As String) As UserControl1
        ' Opens the panel through the menu, then logs in by setting the globals directly rather
        ' than through the login dialog, so no dialog appears.
        Dim panel As UserControl1 = OpenPanel()
        outlook.Ui(Sub()
                       ' All steps run in one UI call in this order: the credentials are set
                       ' before CheckForLogin, and the login comes before the application list is
                       ' loaded.
                       AxDatasource = "Main"
                       AxUsername = "jsmith"
                       AxPassword = "secret"
                       CheckForLogin(False)
                       Globals.ThisAddIn.LoadApplicationList(panel)
                       ' Setting the text picks the application; the criteria and result columns
                       ' follow from it, as the Contracts test shows.
                       panel.txtApp.Text = application
                   End Sub)
        Return panel
    End Function

    ''' <summary>Types values into the panel's criteria, in field order; the rest are left empty.</summary>
    Private Sub Fill(ByVal panel As UserControl1, ByVal ParamArray values() As String)
        outlook.Ui(Sub()
                       ' Text boxes are taken in the criteria panel's control order, which the
                       ' tests treat as field order. Fill(panel) blanks every box; Fill(panel, "",
                       ' "abc") leaves the first empty, puts abc in the second and blanks the
                       ' rest.
                       Dim boxes As List(Of TextBox) = panel.pnlCriteria.Controls.OfType(Of TextBox).ToList
                       For i As Integer = 0 To boxes.Count - 1
                           boxes(i).Text = If(i < values.Length, values(i), "")
                       Next
                   End Sub)
    End Sub

    ''' <summary>Clicks Search and returns the ids of the listed documents, in their order.</summary>
    Private Function Search(ByVal panel As UserControl1, ByVal ParamArray answers() As Action(Of Form)) As Integer()
        ' Run waits for the click handler to finish before the rows are read, so the result is the
        ' finished list; any unanswered dialog during the search fails the test.
        outlook.Run(Sub() panel.cmdDoSearch.PerformClick(), answers)
        Return Rows(panel)
    End Function

    Private Function Rows(ByVal panel As UserControl1) As Integer()
        ' Each row's Tag holds its document id, converted with CInt.
        Return outlook.Ui(Function() panel.lvResults.Items.Cast(Of ListViewItem).Select(Function(row) CInt(row.Tag)).ToArray)
    End Function

    ''' <summary>Raises a protected event of a control as the user's mouse would.</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal handler As String, ByVal e As EventArgs)
        ' Finds the protected OnXxx method by name through reflection and calls it with e, since
        ' Control offers no public way to raise a double-click or column click. A wrong name makes
        ' GetMethod return Nothing, and the Invoke call then throws.
        control.GetType.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Double-clicks the row of a document.</summary>
    Private Sub Open(ByVal panel As UserControl1, ByVal document As Integer, ByVal ParamArray answers() As Action(Of Form))
        outlook.Run(Sub()
                        ' Single fails unless exactly one listed row has the id; the row is
                        ' selected before the double-click so the handler finds it as the
                        ' selection.
                        panel.lvResults.Items.Cast(Of ListViewItem).Single(Function(row) CInt(row.Tag) = document).Selected = True
                        Raise(panel.lvResults, "OnDoubleClick", EventArgs.Empty)
                    End Sub, answers)
    End Sub

    ''' <summary>The temporary file a document is fetched into, removed beforehand.</summary>
    Private Shared Function Fetched(ByVal name As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name)
        ' Deleting first means a file left by an earlier run cannot satisfy the later checks;
        ' File.Delete does nothing when the file is absent.
        IO.File.Delete(path)
        Return path
    End Function

    <Fact>
    Public Sub ExplorerShowsTheAddInMenu()
        ' Single fails if the menu is missing or appears twice.
        Dim menu As ToolStripMenuItem = outlook.Ui(Function() Explorer.MenuBar.Items.OfType(Of ToolStripMenuItem).Single(Function(item) item.Text = "ApplicationXtender"))
        ' Captions are compared in order, so a reordered menu fails too.
        Assert.Equal({"Search Panel", "Settings", "About"}, outlook.Ui(Function() menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Text).ToArray))
    End Sub

    <Fact>
    Public Sub SearchPanelOpensThePaneLoggedOut()
        Dim panel As UserControl1 = OpenPanel()
        ' The panel's parent frame carries a toolstrip whose first item is the pane title.
        Assert.Equal("AppXtender Document Retrieval", outlook.Ui(Function() panel.Parent.Controls.OfType(Of ToolStrip).Single.Items(0).Text))
        Assert.True(panel.IsPrimary)
        ' Holds because no earlier test in the declared order has logged in yet.
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.Empty(ApplicationsIn(panel))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheFailureAndStaysLoggedOut()
        Dim panel As UserControl1 = OpenPanel()
        Dim message As String = Nothing
        ' Answers go in the order the windows appear: the login dialog first, then the failure
        ' message box that its OK opens.
        outlook.Click(panel.ToolStrip1.Items, "Log in/out", Sub(dialog) LogInAs(dialog, "wrong"), Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("Unable to login to AppXtender. Description = Invalid user name or password.", message)
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.Empty(ApplicationsIn(panel))
    End Sub

    <Fact>
    Public Sub LoginButtonLogsInListingTheApplicationsAndLogsOut()
        Dim panel As UserControl1 = OpenPanel()
        Dim dataSources As String() = Nothing
        ' Saving passwords is allowed only around this login and switched off again at once, so
        ' later tests start without it.
        AllowSavingPassword = True
        outlook.Click(panel.ToolStrip1.Items, "Log in/out", Sub(dialog) dataSources = LogInAs(dialog, "secret"))
        AllowSavingPassword = False
        Assert.Equal({"Main", "Archive"}, dataSources)
        ' Even with saving allowed, logging in from the panel writes no Password line to
        ' config.ini.
        Assert.DoesNotContain(IO.File.ReadAllLines(ConfigFile), Function(line) line.StartsWith("Password:"))
        Assert.Equal({"Invoices", "Contracts"}, ApplicationsIn(panel))
        Assert.True(ThisAddIn.IsLoggedIn)

        ' A second click on the same button logs out; with no answers, no dialog may appear.
        outlook.Click(panel.ToolStrip1.Items, "Log in/out")
        Assert.Empty(ApplicationsIn(panel))
        Assert.False(ThisAddIn.IsLoggedIn)
        Assert.False(outlook.Ui(Function() panel.cmdDoSearch.Enabled))
    End Sub

    <Fact>
    Public Sub SettingsOpensTheOptionsDialog()
        Dim url As String = Nothing
        ' Cancel leaves the saved settings untouched; the URL shown must equal the one the session
        ' wrote into config.ini.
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
    Public Sub ChoosingAnApplicationListsItsFieldsAsCriteria()
        ' Contracts has three fields; each becomes a criteria label and a result column, in the
        ' same order.
        Dim panel As UserControl1 = PanelWith("Contracts")
        Assert.Equal({"Party", "Value", "Signed"}, outlook.Ui(Function() panel.pnlCriteria.Controls.OfType(Of Label).Select(Function(label) label.Text).ToArray))
        Assert.Equal({"Party", "Value", "Signed"}, outlook.Ui(Function() panel.lvResults.Columns.Cast(Of ColumnHeader).Select(Function(column) column.Text).ToArray))
        Assert.True(outlook.Ui(Function() panel.cmdDoSearch.Enabled))
        Assert.Equal("Contracts", LastAxAppName)
    End Sub

    <Fact>
    Public Sub SearchListsTheDocumentsThatMatchTheCriteria()
        Dim panel As UserControl1 = PanelWith("Invoices")
        Fill(panel)
        ' Blank criteria match every invoice, 101 to 105; acme in the first field narrows this to
        ' 101 and 103.
        Assert.Equal({101, 102, 103, 104, 105}, Search(panel))
        Fill(panel, "acme")
        Assert.Equal({101, 103}, Search(panel))

        Dim message As String = Nothing
        ' The server refuses abc in the second field, Amount. Once the message box is dismissed,
        ' the list still shows the previous 101 and 103, so a failed search leaves the rows in
        ' place.
        Fill(panel, "", "abc")
        Assert.Equal({101, 103}, Search(panel, Sub(box) message = OutlookSession.Dismiss(box)))
        Assert.Equal("Search failed. Description = [abc] is not a number for field [Amount].", message)
    End Sub

    <Fact>
    Public Sub RangeCriteriaCompareAsTheFieldsType()
        Dim panel As UserControl1 = PanelWith("Invoices")
        Fill(panel)
        ' range(field, answer) blanks the criteria and clicks the field-th range button, counted
        ' from zero among the buttons. It then fills the range dialog through answer, confirms it
        ' with OK and searches.
        Dim range As Func(Of Integer, Action(Of frmRangeSearch), Integer()) =
            Function(field, answer)
                ' Starting blank keeps one call's criteria out of the next.
                Fill(panel)
                outlook.Run(Sub() panel.pnlCriteria.Controls.OfType(Of Button).ElementAt(field).PerformClick(),
                            Sub(dialog)
                                answer(CType(dialog, frmRangeSearch))
                                CType(dialog, frmRangeSearch).OK_Button.PerformClick()
                            End Sub)
                Return Search(panel)
            End Function
        ' Button 1 belongs to Amount: between 50 and 1500 gives 101, 102 and 104.
        Assert.Equal({101, 102, 104}, range(1, Sub(dialog)
                                                    dialog.optBetween.Checked = True
                                                    dialog.txtMin.Text = "50"
                                                    dialog.txtMax.Text = "1500"
                                                End Sub))
        ' The single-bound options read txtMin only: greater than 3000 leaves 103 and 105.
        Assert.Equal({103, 105}, range(1, Sub(dialog)
                                              dialog.optGreaterThan.Checked = True
                                              dialog.txtMin.Text = "3000"
                                          End Sub))
        ' Button 2 belongs to the third field; less than the given bound leaves 102 and 105.
        Assert.Equal({102, 105}, range(2, Sub(dialog)
                                              dialog.optLessThan.Checked = True
                                              dialog.txtMin.Text = "2024-01-01"
                                          End Sub))
    End Sub

    <Fact>
    Public Sub ClickingAColumnSortsByItsFieldsType()
        Dim panel As UserControl1 = PanelWith("Invoices")
        Fill(panel)
        Search(panel)
        ' The lambda captures the variable panel, not its value, so after panel is reassigned
        ' below, sort acts on the new panel.
        Dim sort As Func(Of Integer, Integer()) = Function(column)
                                                      ' The column click is raised on the UI thread, where
                                                      ' the list's handlers run.
                                                      outlook.Ui(Sub() Raise(panel.lvResults, "OnColumnClick", New ColumnClickEventArgs(column)))
                                                      Return Rows(panel)
                                                  End Function
        ' A first click on column 1 orders by amount ascending, putting 103, the largest, last;
        ' clicking it again gives the exact reverse.
        Assert.Equal({102, 104, 101, 105, 103}, sort(1))
        Assert.Equal({103, 105, 101, 104, 102}, sort(1))
        ' Moving to column 2 sorts by it ascending, so 102 and 105, the two the less-than range
        ' found, come first.
        Assert.Equal({102, 105, 103, 104, 101}, sort(2))

        ' The same sort lambda now works on the Contracts rows.
        panel = PanelWith("Contracts")
        Fill(panel)
        Search(panel)
        Assert.Equal({203, 202, 201}, sort(1))
    End Sub

    <Fact>
    Public Sub DoubleClickOpensThePageFileOrTheRenderedPdf()
        Dim panel As UserControl1 = PanelWith("Invoices")
        Fill(panel)
        Search(panel)
        Dim page As String = Fetched("104.txt")
        ' Mode 0 fetches the page as a text file named after the id into the temp folder and hands
        ' that file to the desktop opener.
        DocumentViewMode = 0
        Open(panel, 104)
        Assert.StartsWith("INVOICE 104", IO.File.ReadAllText(page))
        Assert.True(outlook.WasOpened(page))

        Dim pdf As String = Fetched("104.pdf")
        ' Mode 1 renders a PDF instead; text in a PDF is written as a string in parentheses, hence
        ' the second check.
        DocumentViewMode = 1
        Open(panel, 104)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf))
        Assert.Contains("(INVOICE 104)", IO.File.ReadAllText(pdf))
        Assert.True(outlook.WasOpened(pdf))
    End Sub

    <Fact>
    Public Sub CancelWhileRenderingDeliversNothing()
        Dim panel As UserControl1 = PanelWith("Invoices")
        Fill(panel)
        Search(panel)
        Dim pdf As String = Fetched("105.pdf")
        DocumentViewMode = 1
        ' The please-wait window is up while rendering runs; Run's timer answers it by clicking
        ' Button1, which cancels.
        Open(panel, 105, Sub(wait) CType(wait, frmPleaseWait).Button1.PerformClick())
        ' Neither file nor open request may follow; the second check waits the full five seconds
        ' before it can pass.
        Assert.False(IO.File.Exists(pdf))
        Assert.False(outlook.WasOpened(pdf))
    End Sub

    <Fact>
    Public Sub SessionEndsThirtySecondsAfterLoginAndASearchLogsInAgain()
        Dim panel As UserControl1 = PanelWith("Invoices")
        ' Backdating the login by 31 seconds puts it past the 30-second session; the loop gives
        ' the add-in up to five seconds to notice and log out.
        ThisAddIn.LoginTimestamp = Now.AddSeconds(-31)
        Dim deadline As Date = Now.AddSeconds(5)
        Do While ThisAddIn.IsLoggedIn AndAlso Now < deadline
            Threading.Thread.Sleep(100)
        Loop
        Assert.False(ThisAddIn.IsLoggedIn)

        Fill(panel)
        ' The search logs in again on its own and still finds all five invoices.
        Assert.Equal(5, Search(panel).Length)
        Assert.True(ThisAddIn.IsLoggedIn)
    End Sub

    <Fact>
    Public Sub WindowsLoginAtStartUpOutlivesTheFirstTimerTick()
        ' As at start-up with Windows security in config.ini: no login time yet, no service.
        outlook.Ui(Sub()
                       Logout()
                       ThisAddIn.LoginTimestamp = Nothing
                       AxDatasource = "Archive"
                       UseWindowsSecurity = True
                       WxWebService = Nothing
                       ConnectToWX()
                   End Sub)
        ' Waits past the first tick of the add-in's timer, which must not drop this login.
        Threading.Thread.Sleep(1500)
        Assert.True(ThisAddIn.IsLoggedIn)
        Dim mail As HostWindow = Nothing
        ' Under Archive the only application is Letters; MailPanel leaves the window in mail so it
        ' can be closed.
        Assert.Equal({"Letters"}, ApplicationsIn(MailPanel(mail)))
        ' Windows security is switched off again so the later tests log in with a password.
        outlook.Ui(Sub()
                       mail.Close()
                       Logout()
                       UseWindowsSecurity = False
                       IsWindowsSecurity = False
                   End Sub)
    End Sub

    <Fact>
    Public Sub NewMailShowsTheRibbonWhoseFindOpensThePanelThere()
        ' The Single below requires that no other mail window is left open, which is why the mail
        ' tests close their windows.
        outlook.Click(Explorer.MenuBar.Items, "File>New mail")
        Dim mail As HostWindow = outlook.Ui(Function() Application.OpenForms.OfType(Of HostWindow).Single(Function(window) window IsNot Explorer))
        Assert.Equal({"ApplicationXtender", "Find", "Settings", "Upload to AX"}, outlook.Ui(Function() mail.Ribbon.Items.Cast(Of ToolStripItem).Select(Function(item) item.Text).ToArray))
        ' The open mail window has one inspector wrapper, and closing the window removes it.
        Assert.Equal(1, Globals.ThisAddIn.InspectorWrappers.Count)

        outlook.Click(mail.Ribbon.Items, "Find")
        ' The panel opened from a mail window is not the primary one.
        Assert.False(PanelIn(mail).IsPrimary)

        outlook.Ui(Sub() mail.Close())
        Assert.Empty(Globals.ThisAddIn.InspectorWrappers)
    End Sub

    <Fact>
    Public Sub OpeningFromAMailWindowsPanelAttachesTheFileToThatMail()
        ' Logs in and picks Invoices through the explorer's panel; the returned panel is not
        ' needed.
        PanelWith("Invoices")
        outlook.Click(Explorer.MenuBar.Items, "File>New mail")
        Dim mail As HostWindow = outlook.Ui(Function() Application.OpenForms.OfType(Of HostWindow).Single(Function(window) window IsNot Explorer))
        outlook.Click(mail.Ribbon.Items, "Find")
        Dim panel As UserControl1 = PanelIn(mail)
        Fill(panel)
        Search(panel)
        Dim page As String = Fetched("102.txt")
        DocumentViewMode = 0
        Open(panel, 102)
        ' From a mail window's panel, the fetched file becomes an attachment of that mail instead
        ' of going to the opener.
        Assert.Equal({"102.txt"}, outlook.Ui(Function() mail.AttachmentList.Items.Cast(Of Microsoft.Office.Interop.Outlook.Attachment).Select(Function(attachment) attachment.FileName).ToArray))
        ' This check waits the full five seconds before passing.
        Assert.False(outlook.WasOpened(page))
        outlook.Ui(Sub() mail.Close())
    End Sub

    Private ReadOnly Property ConfigFile As String
        Get
            Return IO.Path.Combine(outlook.Folder, "config.ini")
        End Get
    End Property

    ''' <summary>Opens Settings and answers it; further answers go to the dialogs its buttons open.</summary>
    Private Sub Settings(ByVal answer As Action(Of frmOptions), ByVal ParamArray more() As Action(Of Form))
        ' The first answer goes to the options dialog; the rest answer, in order, the dialogs its
        ' buttons open while it is up.
        Dim answers As New List(Of Action(Of Form)) From {Sub(dialog) answer(CType(dialog, frmOptions))}
        answers.AddRange(more)
        outlook.Click(Explorer.MenuBar.Items, "ApplicationXtender>Settings", answers.ToArray)
    End Sub

    ''' <summary>The panel of a new mail window's Find, and the window, as ShowSearchPanel leaves them.</summary>
    Private Function MailPanel(ByRef mail As HostWindow) As UserControl1
        outlook.Click(Explorer.MenuBar.Items, "File>New mail")
        Dim window As HostWindow = outlook.Ui(Function() Application.OpenForms.OfType(Of HostWindow).Single(Function(form) form IsNot Explorer))
        outlook.Click(window.Ribbon.Items, "Find")
        ' mail is ByRef so the caller can close the window when done.
        mail = window
        Return PanelIn(window)
    End Function

    <Fact>
    Public Sub SettingsTestListsTheServersDataSourcesOrTheFailure()
        Dim sources As String() = Nothing
        Dim messages As New List(Of String)
        ' Each Test click shows a message box, answered in order by the two later arguments: the
        ' success first, then the failure.
        Settings(Sub(options)
                     options.txtWxUrl.Text = outlook.Url
                     options.cmdTestUrl.PerformClick()
                     ' The data sources are read after the good test and before the URL is
                     ' changed.
                     sources = options.txtAutoLogin_Datasource.Items.Cast(Of String).ToArray
                     options.txtWxUrl.Text = "http://localhost:1/appxtender/axservicesinterface.asmx"
                     options.cmdTestUrl.PerformClick()
                     ' Cancel keeps the bad URL out of config.ini.
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(box) messages.Add(OutlookSession.Dismiss(box)), Sub(box) messages.Add(OutlookSession.Dismiss(box)))
        Assert.Equal({"Main", "Archive"}, sources)
        Assert.Equal("Test was successful.", messages(0))
        Assert.StartsWith("Failed to connect to AppXtender Server. Description = ", messages(1))
    End Sub

    <Fact>
    Public Sub SavedLoginComesBackFromConfigAndOpeningThePanelLogsIn()
        Dim saved As String = Nothing
        ' The first box answers the URL test; the second reports the save that OK performs.
        Settings(Sub(options)
                     options.txtWxUrl.Text = outlook.Url
                     options.cmdTestUrl.PerformClick()
                     options.txtAutoLogin_Datasource.Text = "Main"
                     options.optAllowSavingLogin.Checked = True
                     options.optAutoLogin.Checked = True
                     options.txtAutoLogin_Username.Text = "jsmith"
                     options.txtAutoLogin_Password.Text = "secret"
                     options.OK_Button.PerformClick()
                 End Sub, Sub(box) OutlookSession.Dismiss(box), Sub(box) saved = OutlookSession.Dismiss(box))
        Assert.Equal("Settings where saved successfully.", saved)

        ' As at the next start: logged out, and the settings read from config.ini.
        outlook.Ui(Sub()
                       Logout()
                       AxDatasource = ""
                       AxUsername = ""
                       AxPassword = ""
                       AllowAutoLogin = False
                       LoadSettings(ConfigFile)
                   End Sub)
        ' The password comes back from config.ini, since it was cleared in memory just before.
        Assert.Equal("secret", AxPassword)
        Dim mail As HostWindow = Nothing
        ' Opening a panel with the saved auto-login settings logs in without any dialog.
        Dim panel As UserControl1 = MailPanel(mail)
        Assert.True(ThisAddIn.IsLoggedIn)
        Assert.Equal({"Invoices", "Contracts"}, ApplicationsIn(panel))
        outlook.Ui(Sub() mail.Close())
    End Sub

    <Fact>
    Public Sub MovedPaneComesBackFromConfigOnItsSide()
        Dim panel As UserControl1 = OpenPanel()
        ' The pane's own toolstrip offers Move>Left.
        outlook.Click(outlook.Ui(Function() panel.Parent.Controls.OfType(Of ToolStrip).Single.Items), "Move>Left")
        outlook.Ui(Sub()
                       SaveSettings()
                       ' Setting bottom in memory first proves that LoadSettings restored left
                       ' from the file.
                       LastDocPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionBottom
                       LoadSettings(ConfigFile)
                   End Sub)
        Assert.Equal(Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionLeft, LastDocPosition)
        Dim mail As HostWindow = Nothing
        ' Me. is needed because the local mailPanel has the same name as the function, and VB
        ' names are case-insensitive.
        Dim mailPanel As UserControl1 = Me.MailPanel(mail)
        ' A new mail window's pane docks on the remembered side.
        Assert.Equal(DockStyle.Left, outlook.Ui(Function() mailPanel.Parent.Dock))
        outlook.Ui(Sub() mail.Close())
    End Sub

    <Fact>
    Public Sub ImportReadsASettingsFileIntoTheDialog()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "outlook-tests.imoac")
        ' The import file uses the same Key:Value lines as config.ini.
        IO.File.WriteAllLines(file, {"WxURL:" & outlook.Url, "DataSource:Archive", "Username:archivist", "LoggingLevel:1", "DocumentViewMode:1"})
        Dim shown As String() = Nothing
        Settings(Sub(options)
                     options.cmdImport.PerformClick()
                     ' The dialog fields are read before Cancel; DocumentViewMode 1 shows as the
                     ' PDF option being checked.
                     shown = {options.txtWxUrl.Text, options.txtAutoLogin_Username.Text, options.optOpenAsPDF.Checked.ToString}
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(dialog) OutlookSession.ChooseFile(dialog, file))
        Assert.Equal({outlook.Url, "archivist", "True"}, shown)
        ' AxDatasource is Archive even after Cancel, so the import sets it without waiting for the
        ' dialog's OK.
        Assert.Equal("Archive", AxDatasource)

        ' A LoggingLevel that is not a number makes the import fail.
        IO.File.WriteAllLines(file, {"WxURL:" & outlook.Url, "LoggingLevel:high"})
        Dim saved As String = IO.File.ReadAllText(ConfigFile)
        Dim message As String = Nothing
        Settings(Sub(options)
                     options.cmdImport.PerformClick()
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(dialog) OutlookSession.ChooseFile(dialog, file), Sub(box) message = OutlookSession.Dismiss(box))
        Assert.StartsWith("Failed to import settings. Error = ", message)
        ' config.ini must be unchanged, character for character, after the failed import.
        Assert.Equal(saved, IO.File.ReadAllText(ConfigFile))
    End Sub

    <Fact>
    Public Sub ExportCopiesTheSavedSettingsOrAsksForASaveFirst()
        ' With no config.ini there is nothing to export: a message appears and the button is
        ' disabled.
        IO.File.Delete(ConfigFile)
        Dim message As String = Nothing
        Dim exportEnabled As Boolean = True
        Settings(Sub(options)
                     options.cmdExport.PerformClick()
                     exportEnabled = options.cmdExport.Enabled
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("You must save your settings before you can export them.", message)
        Assert.False(exportEnabled)

        ' Saving first gives the export a file to copy, and a GUID name gives it a target that
        ' does not exist yet.
        outlook.Ui(Sub() SaveSettings())
        Dim target As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".imoac")
        Settings(Sub(options)
                     options.cmdExport.PerformClick()
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(dialog) OutlookSession.ChooseFile(dialog, target), Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("A copy of the configuration has been exported.", message)
        Assert.Equal(IO.File.ReadAllText(ConfigFile), IO.File.ReadAllText(target))

        ' With the target now existing, an extra box with an OK button comes between the file
        ' choice and the export message; answering OK lets the copy overwrite the emptied file.
        IO.File.WriteAllText(target, "")
        Settings(Sub(options)
                     options.cmdExport.PerformClick()
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(dialog) OutlookSession.ChooseFile(dialog, target),
                 Sub(box) box.Controls.OfType(Of Button).Single(Function(button) button.Text = "OK").PerformClick(),
                 Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("A copy of the configuration has been exported.", message)
        Assert.Equal(IO.File.ReadAllText(ConfigFile), IO.File.ReadAllText(target))
    End Sub

    <Fact>
    Public Sub LicensingShowsTheLicensingDialog()
        Dim message As String = Nothing
        Settings(Sub(options)
                     options.cmdLicensing.PerformClick()
                     options.Cancel_Button.PerformClick()
                 End Sub, Sub(box) message = OutlookSession.Dismiss(box))
        Assert.Equal("No licence server answered.", message)
    End Sub

    <Fact>
    Public Sub SettingsOkSavesVerboseLoggingAndForceWindowsLogin()
        Settings(Sub(options)
                     options.optDebugLogging.Checked = True
                     options.optForceWindowsLogin.Checked = True
                     options.OK_Button.PerformClick()
                 End Sub, Sub(box) OutlookSession.Dismiss(box))
        ' The file is read before the globals are reset, so it still holds what OK saved.
        Dim saved As String() = IO.File.ReadAllLines(ConfigFile)
        ' Resetting the globals keeps later tests on password login and standard logging.
        outlook.Ui(Sub()
                       UseWindowsSecurity = False
                       LoggingLevel = EventLogLevel.Standard
                   End Sub)
        ' Debug logging is saved as level 2.
        Assert.Contains("LoggingLevel:2", saved)
        Assert.Contains("WindowsSecurity:True", saved)
    End Sub

    <Fact>
    Public Sub ClosingTheExplorerSavesTheSettingsAndLogsOut()
        ' Logs in directly and keeps the session key to check against the server after closing.
        Dim key As String = outlook.Ui(Function()
                                           Logout()
                                           AxDatasource = "Main"
                                           AxUsername = "jsmith"
                                           AxPassword = "secret"
                                           CheckForLogin(False)
                                           Return ThisAddIn.WxSessionKey
                                       End Function)
        Assert.True(ThisAddIn.IsLoggedIn)
        ' Deleting config.ini means it can only reappear through the save on close.
        IO.File.Delete(IO.Path.Combine(outlook.Folder, "config.ini"))

        ' Closing the explorer closes Outlook, so this test must run last; the session's Dispose
        ' skips the close once the window is disposed.
        outlook.Ui(Sub() Explorer.Close())

        Assert.Contains("WxURL:" & outlook.Url, IO.File.ReadAllLines(IO.Path.Combine(outlook.Folder, "config.ini")))
        Assert.False(ThisAddIn.IsLoggedIn)
        Dim server As New OutlookAddIn1.draritro.AxServicesInterface With {.Url = outlook.Url}
        ' A fresh proxy using the old key must be refused by the server, showing the session was
        ' ended there as well as in the add-in.
        Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() server.GetApplicationList(key, "Main"))
    End Sub
End Class
