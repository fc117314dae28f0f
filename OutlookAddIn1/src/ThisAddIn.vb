' Runs the Outlook add-in's lifetime. At startup it reads config.ini, connects to the server,
' builds an ApplicationXtender menu and starts watching mail inspectors and Outlook's quit. Menu
' clicks return through ButtonClick, which dispatches on each button's Tag to open the about box,
' to edit and rewrite the settings, or to create or re-show the search task pane. ShowSearchPanel
' builds the pane, restores its saved size, may start an automatic login and then has
' LoadApplicationList fill the application list from the server's XML reply. Login state lives in
' shared fields that a one-second timer checks, logging out once a login is over 30 seconds old.
' Quit and Disposed both write the settings file in the same Key:Value layout.
Partial Public Class ThisAddIn
#Region "Declarations"
    ''' <summary>
    ''' The menu and its buttons are kept in fields so the COM objects, and the Click handlers
    ''' attached to them, stay referenced for as long as the add-in runs.
    ''' </summary>
    Private menuBar As Microsoft.Office.Core.CommandBar
    Private newMenuBar As Microsoft.Office.Core.CommandBarPopup
    Private buttonShowPanel As Microsoft.Office.Core.CommandBarButton
    Private buttonShowSettings As Microsoft.Office.Core.CommandBarButton
    Private buttonShowAbout As Microsoft.Office.Core.CommandBarButton
    ''' <summary>
    ''' Session key passed with each web-service call here and cleared on quit after Logout.
    ''' </summary>
    Friend Shared WxSessionKey As String
    ''' <summary>
    ''' Read by Timer1_Tick, which logs out once this moment lies more than 30 seconds in the past.
    ''' </summary>
    Friend Shared LoginTimestamp As DateTime
    ''' <summary>
    ''' Holds one wrapper per open inspector, but only for inspectors showing a mail item, as
    ''' filtered in Inspectors_NewInspector.
    ''' </summary>
    Private inspectorWrappersValue As New System.Collections.Generic.Dictionary(Of Microsoft.Office.Interop.Outlook.Inspector, InspectorWrapper)
    Private WithEvents inspector As Microsoft.Office.Interop.Outlook.Inspector
    Private WithEvents inspectorEvents As Microsoft.Office.Interop.Outlook.InspectorEvents_Event
    Private WithEvents inspectors As Microsoft.Office.Interop.Outlook.Inspectors
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on Timer1_Tick attaches as soon as Startup assigns
    ''' a new timer here.
    ''' </summary>
    Private WithEvents Timer1 As System.Timers.Timer
    ''' <summary>
    ''' Set False when the application list fails to load, so the next panel show may try to log in
    ''' again.
    ''' </summary>
    Friend Shared IsLoggedIn As Boolean = False
#End Region


#Region "Properties"
    ''' <summary>
    ''' Exposes the same dictionary instance, so callers that add or remove entries change the
    ''' add-in's own map.
    ''' </summary>
    Public ReadOnly Property InspectorWrappers As System.Collections.Generic.Dictionary(Of Microsoft.Office.Interop.Outlook.Inspector, InspectorWrapper)
        Get
            Return inspectorWrappersValue
        End Get
    End Property
#End Region


    ''' <summary>
    ''' Loads the settings, connects to the server, adds the add-in's menu to the explorer's menu bar
    ''' and follows new inspectors and Outlook's quit.
    ''' </summary>
    Private Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        LogItem("Starting Outlook Addin.", EventLogLevel.Debugging)
        ' The settings file sits beside the add-in's own files; TrimEnd stops a trailing backslash
        ' from doubling the separator.
        Dim settingsPath As String = My.Application.Info.DirectoryPath.TrimEnd("\"c) & "\config.ini"
        If System.IO.File.Exists(settingsPath) Then
            ' A missing file skips loading, and a read error is only logged, so startup goes on
            ' with whatever values the shared settings already hold.
            Try
                LoadSettings(settingsPath)
            Catch ex As Exception
                LogItem("Failed to load settings. Description = " & ex.Message, EventLogLevel.Standard)
            End Try
        End If
        CleanupLogFiles()
        _Licensing = New ImageMentorLicensing.LicensingClient("AxOutlookSearch-ImageMentor", 60, True)
        ConnectToWX()
        menuBar = Me.Application.ActiveExplorer().CommandBars.ActiveMenuBar
        ' Temporary:=True keeps Office from saving the popup with the menu bar, so it is rebuilt
        ' on each start rather than piling up.
        newMenuBar = CType(menuBar.Controls.Add(Microsoft.Office.Core.MsoControlType.msoControlPopup, Temporary:=True), Microsoft.Office.Core.CommandBarPopup)
        newMenuBar.Caption = "ApplicationXtender"
        ' These Tag strings must match the Case labels in ButtonClick, which dispatches on them.
        buttonShowPanel = AddMenuButton("Search Panel", "im_showpanel")
        buttonShowSettings = AddMenuButton("Settings", "im_showsettings")
        buttonShowAbout = AddMenuButton("About", "im_showabout")
        inspectors = Me.Application.Inspectors
        ' The inspectors collection is kept in a field because a COM event source that is only
        ' held locally can be collected, and its events would then stop arriving.
        AddHandler inspectors.NewInspector, AddressOf Inspectors_NewInspector
        ' The cast to ApplicationEvents_11_Event is needed because Application also has a Quit
        ' method, which hides the Quit event on the plain interface.
        AddHandler CType(Me.Application, Microsoft.Office.Interop.Outlook.ApplicationEvents_11_Event).Quit, AddressOf Application_Quit
        ' Interval of 1000 ms, so Timer1_Tick checks the login age about once a second until
        ' Application_Quit stops it.
        Timer1 = New System.Timers.Timer(1000)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Adds a temporary button under newMenuBar, so it must run after newMenuBar is set; every
    ''' button shares ButtonClick and only the Tag tells them apart.
    ''' </summary>
    Private Function AddMenuButton(ByVal caption As String, ByVal tag As String) As Microsoft.Office.Core.CommandBarButton
        Dim button As Microsoft.Office.Core.CommandBarButton = CType(newMenuBar.Controls.Add(Microsoft.Office.Core.MsoControlType.msoControlButton, Temporary:=True), Microsoft.Office.Core.CommandBarButton)
        button.Caption = caption
        button.Tag = tag
        AddHandler button.Click, AddressOf ButtonClick
        Return button
    End Function

    ''' <summary>
    ''' Writes the settings again after Application_Quit may already have done so; each call
    ''' rewrites the whole file, so the later write wins.
    ''' </summary>
    Private Sub ThisAddIn_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        LogItem("Disposing Outlook Addin.", EventLogLevel.Debugging)
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Inspectors holding anything other than a MailItem, such as appointments or contacts, get no
    ''' wrapper.
    ''' </summary>
    Public Sub Inspectors_NewInspector(ByVal newInspector As Microsoft.Office.Interop.Outlook.Inspector)
        If TypeOf newInspector.CurrentItem Is Microsoft.Office.Interop.Outlook.MailItem Then
            LogItem("Attaching to inspector window.", EventLogLevel.Debugging)
            inspectorWrappersValue.Add(newInspector, New InspectorWrapper(newInspector))
        End If
    End Sub


    ''' <summary>
    ''' Each call creates a new control and a new task pane, which is why ButtonClick calls it only
    ''' while myResults is Nothing.
    ''' </summary>
    Friend Sub ShowSearchPanel(ByVal isprimary As Boolean)
        LogItem("   - Creating control.", EventLogLevel.Debugging)
        myResults = New UserControl1
        MyResultsTaskPage = CustomTaskPanes.Add(myResults, "AppXtender Document Retrieval")
        MyResultsTaskPage.DockPosition = LastDocPosition
        myResults.IsPrimary = isprimary
        If MyResultsTaskPage.Visible = False Then
            MyResultsTaskPage.Visible = True
        End If
        ' Restores the saved size for the current dock: side docks use the width, top and bottom
        ' docks the height, and a floating pane needs both. For example, Left with LastDocWidth
        ' 300 sets the width to 300, while a width of 0 keeps the pane's default.
        Select Case LastDocPosition
            Case Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionLeft, _
                 Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionRight
                If LastDocWidth > 0 Then MyResultsTaskPage.Width = LastDocWidth
            Case Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionBottom, _
                 Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionTop
                If LastDocHeight > 0 Then MyResultsTaskPage.Height = LastDocHeight
            Case Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionFloating
                If LastDocHeight > 0 AndAlso LastDocWidth > 0 Then
                    MyResultsTaskPage.Width = LastDocWidth
                    MyResultsTaskPage.Height = LastDocHeight
                End If
        End Select
        ' Only the dock position is tracked after this; width and height are not updated by this
        ' handler.
        AddHandler MyResultsTaskPage.DockPositionChanged, AddressOf HandleDockPositionChanged
        ' An automatic login is tried only without Windows security, while logged out, and when
        ' either auto-login setting is on.
        If Not IsWindowsSecurity AndAlso Not IsLoggedIn Then
            If DoAutoLogin Or AllowAutoLogin Then
                CheckForLogin(False)
            End If
        End If
        LogItem("   - Showing interface.", EventLogLevel.Debugging)
        MyResultsTaskPage.Visible = True
        myResults.Visible = True
        ' Search starts disabled until the user picks an application from the list filled below.
        myResults.cmdDoSearch.Enabled = False
        LoadApplicationList(myResults)
    End Sub

    ''' <summary>
    ''' Lists the server's applications in the panel and shows the logout icon. Applications are
    ''' listed only with Windows security or an active login; otherwise the login icon stays on
    ''' key_go.
    ''' </summary>
    Friend Sub LoadApplicationList(ByVal panel As UserControl1)
        If IsWindowsSecurity OrElse IsLoggedIn Then
            Dim i As Integer
            LogItem("   - Getting AX applications.", EventLogLevel.Debugging)
            ' The key_delete icon marks the login button as a logout action while applications can
            ' be listed.
            panel.tbLogin.Image = My.Resources.key_delete
            If EnableFullText Then
                panel.pnlFullText.Enabled = True
            Else
                panel.pnlFullText.Enabled = False
            End If
            panel.txtApp.Enabled = True
            Try
                ' Both the combo items and the name-to-ID map are cleared, so reloading after a
                ' new login does not add entries twice.
                panel.txtApp.Items.Clear()
                panel.AppNamesToID.Clear()
                Dim xapp As New XtenderSolutions.Services.TransferObjects.AxApplicationArray
                ' The server returns the list as XML; it is deserialized into AxApplicationArray
                ' using the type of the empty instance created above.
                xapp = XtenderSolutions.Services.TransferObjects.SerializerHelper.FromXml(WxWebService.GetApplicationList(WxSessionKey, AxDatasource), xapp.GetType)
                LogItem("   - " & xapp.Items.Count.ToString & " applications found", EventLogLevel.Debugging)
                For i = 0 To xapp.Items.Count - 1
                    Dim xap As XtenderSolutions.Services.TransferObjects.AxApplication = CType(xapp.Items.Item(i), XtenderSolutions.Services.TransferObjects.AxApplication)
                    panel.txtApp.Items.Add(xap.Name)
                    panel.AppNamesToID.Add(xap.Name, CStr(xap.Id))
                    xap = Nothing
                Next
                xapp = Nothing
                ' Restores the previously chosen application by its name; a failure only shows a
                ' message and leaves the list loaded.
                If Not LastAxAppName Is Nothing Then
                    Try
                        panel.txtApp.Text = LastAxAppName
                    Catch ex As Exception
                        MsgBox("Failed to reconnect to last application [" & LastAxAppName & "]. Description = " & ex.Message)
                    End Try
                End If
            Catch ex As Exception
                MsgBox("Unable to load list of applications from AppXtender. Description = " & ex.Message)
                ' Any load failure marks the session as logged out, so the panel falls back to
                ' needing a login.
                IsLoggedIn = False
            End Try
        Else
            ' Without a session the login icon is reset and the application list is left as it
            ' was.
            panel.tbLogin.Image = My.Resources.key_go
            If EnableFullText Then
                panel.pnlFullText.Enabled = True
            Else
                panel.pnlFullText.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Overwrites config.ini with one Key:Value line per setting; the layout matches the write in
    ''' ButtonClick and must stay readable by LoadSettings.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            Using settingsfile As New System.IO.StreamWriter(My.Application.Info.DirectoryPath.TrimEnd("\"c) & "\config.ini", False)
                settingsfile.WriteLine("WxURL:" & WxURL)
                settingsfile.WriteLine("DocumentViewMode:" & DocumentViewMode.ToString)
                settingsfile.WriteLine("DataSource:" & AxDatasource)
                settingsfile.WriteLine("LastAxAppName:" & LastAxAppName)
                settingsfile.WriteLine("EnableAuditing:" & EnableAuditing.ToString)
                settingsfile.WriteLine("LoggingLevel:" & LoggingLevel.ToString)
                settingsfile.WriteLine("AllowAutoLogin:" & AllowAutoLogin.ToString)
                settingsfile.WriteLine("LastDocPosition:" & LastDocPosition.ToString)
                settingsfile.WriteLine("LastDocWidth:" & LastDocWidth.ToString)
                settingsfile.WriteLine("LastDocHeight:" & LastDocHeight.ToString)
                settingsfile.WriteLine("DoSavePassword:" & DoSavePassword.ToString)
                settingsfile.WriteLine("DoAutoLogin:" & DoAutoLogin.ToString)
                settingsfile.WriteLine("AllowSavingPassword:" & AllowSavingPassword.ToString)
                settingsfile.WriteLine("WindowsSecurity:" & UseWindowsSecurity.ToString)
                settingsfile.WriteLine("Username:" & AxUsername)
                ' The password is kept where the user chose to save it, where auto-login uses it,
                ' or where the user chose auto-login; otherwise the Password line is left out.
                If AllowSavingPassword And (DoSavePassword Or AllowAutoLogin) Or DoAutoLogin Then
                    settingsfile.WriteLine("Password:" & EncryptString(AxPassword, "ENCRYPTION_KEY_PLACEHOLDER"))
                End If
                settingsfile.Flush()
                settingsfile.Close()
            End Using
        Catch ex As Exception
            ' A failure only goes to the log, since no user is expected to be watching during
            ' shutdown.
            LogItem("Failed to save settings on shutdown. Description = " & ex.Message, EventLogLevel.Standard)
        End Try
    End Sub

    Public Sub ButtonClick(ByVal buttonControl As Microsoft.Office.Core.CommandBarButton, ByRef Cancel As Boolean)
        ' The Tag set in AddMenuButton selects the action; a tag with no matching Case does
        ' nothing.
        Dim tag As String = buttonControl.Tag
        Select Case tag
            Case "im_showabout"
                Using frmAbout As New AboutBox1
                    frmAbout.ShowDialog()
                End Using
            Case "im_showsettings"
                Using frmSettings As New frmOptions
                    frmSettings.txtWxUrl.Text = WxURL
                    frmSettings.txtAutoLogin_Datasource.Text = AxDatasource
                    frmSettings.txtAutoLogin_Username.Text = AxUsername
                    frmSettings.txtAutoLogin_Password.Text = AxPassword
                    frmSettings.optAllowSavingLogin.Checked = AllowSavingPassword
                    frmSettings.optAutoLogin.Checked = AllowAutoLogin
                    frmSettings.optEnableAuditing.Checked = EnableAuditing
                    frmSettings.optForceWindowsLogin.Checked = UseWindowsSecurity
                    ' Only the Debugging level checks the box; OK writes Debugging or Standard back.
                    If LoggingLevel = EventLogLevel.Debugging Then
                        frmSettings.optDebugLogging.Checked = True
                    Else
                        frmSettings.optDebugLogging.Checked = False
                    End If
                    ' View mode 0 selects the viewer option and 1 the PDF option; any other value
                    ' leaves both options as the form sets them.
                    Select Case DocumentViewMode
                        Case 0
                            frmSettings.optUseWxViewer.Checked = True
                        Case 1
                            frmSettings.optOpenAsPDF.Checked = True
                    End Select
                    ' Cancelling the dialog leaves every setting unchanged and writes nothing.
                    If frmSettings.ShowDialog = DialogResult.OK Then
                        WxURL = frmSettings.txtWxUrl.Text
                        ' The data source list is filled only by Test; without it the data source stays.
                        If frmSettings.txtAutoLogin_Datasource.Items.Count > 0 Then AxDatasource = frmSettings.txtAutoLogin_Datasource.Text
                        ' The password is always copied back, even when it will not be written to
                        ' the file, so it stays in use for the running session.
                        AxPassword = frmSettings.txtAutoLogin_Password.Text
                        AxUsername = frmSettings.txtAutoLogin_Username.Text
                        AllowSavingPassword = frmSettings.optAllowSavingLogin.Checked
                        AllowAutoLogin = frmSettings.optAutoLogin.Checked
                        EnableAuditing = frmSettings.optEnableAuditing.Checked
                        UseWindowsSecurity = frmSettings.optForceWindowsLogin.Checked
                        If frmSettings.optDebugLogging.Checked Then
                            LoggingLevel = EventLogLevel.Debugging
                        Else
                            LoggingLevel = EventLogLevel.Standard
                        End If
                        ' If neither option is checked, DocumentViewMode keeps its earlier value.
                        If frmSettings.optUseWxViewer.Checked Then
                            DocumentViewMode = 0
                        ElseIf frmSettings.optOpenAsPDF.Checked Then
                            DocumentViewMode = 1
                        End If
                        Try
                            ' The settings are written at once instead of waiting for quit, using
                            ' the same layout as SaveSettings, so edits survive a crash.
                            Using settingsfile As New System.IO.StreamWriter(My.Application.Info.DirectoryPath.TrimEnd("\"c) & "\config.ini", False)
                                settingsfile.WriteLine("WxURL:" & WxURL)
                                settingsfile.WriteLine("DocumentViewMode:" & DocumentViewMode.ToString)
                                settingsfile.WriteLine("DataSource:" & AxDatasource)
                                settingsfile.WriteLine("LastAxAppName:" & LastAxAppName)
                                settingsfile.WriteLine("EnableAuditing:" & EnableAuditing.ToString)
                                settingsfile.WriteLine("LoggingLevel:" & LoggingLevel.ToString)
                                settingsfile.WriteLine("AllowAutoLogin:" & AllowAutoLogin.ToString)
                                settingsfile.WriteLine("LastDocPosition:" & LastDocPosition.ToString)
                                settingsfile.WriteLine("LastDocWidth:" & LastDocWidth.ToString)
                                settingsfile.WriteLine("LastDocHeight:" & LastDocHeight.ToString)
                                settingsfile.WriteLine("DoSavePassword:" & DoSavePassword.ToString)
                                settingsfile.WriteLine("DoAutoLogin:" & DoAutoLogin.ToString)
                                settingsfile.WriteLine("AllowSavingPassword:" & AllowSavingPassword.ToString)
                                settingsfile.WriteLine("WindowsSecurity:" & UseWindowsSecurity.ToString)
                                settingsfile.WriteLine("Username:" & AxUsername)
                                ' Example: with AllowSavingPassword False and DoAutoLogin True,
                                ' the first part is False but the Or still writes the Password
                                ' line.
                                If AllowSavingPassword And (DoSavePassword Or AllowAutoLogin) Or DoAutoLogin Then
                                    settingsfile.WriteLine("Password:" & EncryptString(AxPassword, "ENCRYPTION_KEY_PLACEHOLDER"))
                                End If
                                settingsfile.Flush()
                                settingsfile.Close()
                            End Using
                            MsgBox("Settings where saved successfully.")
                        Catch ex As Exception
                            MsgBox("Failed to save settings. Description = " & ex.Message)
                        End Try

                    End If
                End Using
            ' The first click builds the pane; later clicks only re-show a pane that the user
            ' closed, keeping its control and its loaded list.
            Case "im_showpanel"
                If myResults Is Nothing Then
                    ShowSearchPanel(True)
                Else
                    MyResultsTaskPage.Visible = True
                    myResults.Visible = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Stops the timer, then saves, then logs out, so the timer cannot run its own Logout while
    ''' this one is under way.
    ''' </summary>
    Private Sub Application_Quit()
        Timer1.Stop()
        SaveSettings()
        ' With no login there is no session to end, and the web service is left as it is.
        If IsLoggedIn Then
            Try
                Logout()
                WxSessionKey = Nothing
                WxWebService.Dispose()
            Catch ex As Exception
                LogItem("Failed to logout of AX on shutdown. Description = " & ex.Message, EventLogLevel.Standard)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recording the new dock lets SaveSettings persist it and lets ShowSearchPanel restore it next
    ''' time.
    ''' </summary>
    Private Sub HandleDockPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        LastDocPosition = CType(sender, Microsoft.Office.Tools.CustomTaskPane).DockPosition
    End Sub


    ''' <summary>
    ''' The Elapsed event of System.Timers.Timer fires on a thread-pool thread, not on Outlook's UI
    ''' thread.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Elapsed
        If IsLoggedIn Then
            ' Logs out once the login is more than 30 seconds old: for a login at second 0, ticks
            ' up to second 30 do nothing and the tick at second 31 calls Logout.
            If LoginTimestamp < Now.AddSeconds(-30) Then
                Logout()
            End If
        End If
    End Sub
End Class
