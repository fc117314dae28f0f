Imports System.IO
Imports ImageMentorLicensing
Imports XtenderSolutions.Services
Imports System.Net

''' <summary>
''' Holds the add-in's shared state, the settings read from and written to config.ini, and the
''' server connection, login, logout and logging routines that ThisAddIn and the forms call.
''' </summary>
Module Module1

#Region "CONSTANTS"
    ''' <summary>
    ''' Outlook DASL filter matching items flagged as having attachments.
    ''' </summary>
    Public Const AttachmentExpression As String = "urn:schemas:httpmail:hasattachment = 1"
#End Region

    ''' <summary>
    ''' Created once by ConnectToWX and used by CheckForLogin, Logout and LoadApplicationList, which
    ''' therefore need ConnectToWX to have run first.
    ''' </summary>
    Friend WxWebService As draritro.AxServicesInterface
    Friend myResults As UserControl1
    Friend MyResultsTaskPage As Microsoft.Office.Tools.CustomTaskPane
    Friend _Licensing As LicensingClient
    ''' <summary>
    ''' Replaced by the wxurl key of config.ini or by the settings dialog; ConnectToWX reads it only
    ''' while creating WxWebService, so a later change does not reach an existing instance.
    ''' </summary>
    Friend WxURL As String = "http://ChangeThis/appxtender/axservicesinterface.asmx"
    Friend AxDatasource As String = ""
    Friend AxUsername As String = ""
    Friend AxPassword As String = ""
    Friend LastAxAppName As String = ""
    ''' <summary>
    ''' The stored Windows-login setting; IsWindowsSecurity below records whether ConnectToWX
    ''' actually took a Windows-account route, and that flag is the one CheckForLogin and the panel
    ''' check.
    ''' </summary>
    Friend UseWindowsSecurity As Boolean = False
    Friend DocumentViewMode As Integer = 0
    ''' <summary>
    ''' The Allow flags come from config.ini and the settings dialog and enable the login form's
    ''' check boxes; the Do flags hold the user's choices from that form.
    ''' </summary>
    Friend AllowSavingPassword, AllowAutoLogin As Boolean
    Friend DoSavePassword, DoAutoLogin As Boolean
    Friend EnableAuditing As Boolean = False
    Friend EnableFullText As Boolean = False
    Friend IsWindowsSecurity As Boolean = False
    ''' <summary>
    ''' Saved by name and read back by Enum.Parse; HandleDockPositionChanged updates it while the
    ''' pane is moved.
    ''' </summary>
    Friend LastDocPosition As Microsoft.Office.Core.MsoCTPDockPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionBottom
    Friend LastDocWidth, LastDocHeight As Integer

    Public LoggingLevel As Integer = EventLogLevel.Standard

    Friend Sub ConnectToWX()
        ' Runs once: the instance is assigned before the Try, so even after a failed connection
        ' later calls skip all of this.
        If WxWebService Is Nothing Then
            WxWebService = New draritro.AxServicesInterface
            Try
                ' With Windows security the default network credentials are sent and WindowsLogin
                ' is tried at once; a non-empty returned string becomes the session key and starts
                ' the 30-second window that Timer1_Tick checks.
                If UseWindowsSecurity Then
                    'Will try windows login here...
                    LogItem("   - Logging into AX using Windows Account [" & System.Net.CredentialCache.DefaultNetworkCredentials.UserName & "].", EventLogLevel.Debugging)
                    ' Set before the attempt, so the WebException handler below knows the Windows
                    ' route was the one that failed and only reports it.
                    IsWindowsSecurity = True
                    WxWebService.Url = WxURL
                    WxWebService.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials
                    WxWebService.Discover()
                    Dim Login As String = WxWebService.WindowsLogin(ThisAddIn.WxSessionKey, AxDatasource, 1)
                    If Not Login Is Nothing AndAlso Login.Length > 0 Then
                        Dim License As String = WxWebService.GetLicenseInfo(Login, AxDatasource)
                        ThisAddIn.WxSessionKey = Login
                        IsWindowsSecurity = True
                        ThisAddIn.LoginTimestamp = Now
                        ThisAddIn.IsLoggedIn = True
                    End If
                Else
                    WxWebService.Url = WxURL
                    WxWebService.Discover()
                End If
            Catch wex As WebException
                If Not IsWindowsSecurity Then
                    'Try using default credentials...
                    Try
                        WxWebService.Url = WxURL
                        WxWebService.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials
                        WxWebService.Discover()
                        Dim Login As String = WxWebService.WindowsLogin(ThisAddIn.WxSessionKey, AxDatasource, 1)
                        If Not Login Is Nothing AndAlso Login.Length > 0 Then
                            Dim License As String = WxWebService.GetLicenseInfo(Login, AxDatasource)
                            ThisAddIn.WxSessionKey = Login
                            IsWindowsSecurity = True
                            ThisAddIn.LoginTimestamp = Now
                            ThisAddIn.IsLoggedIn = True
                        End If
                    Catch ex As Exception

                        MsgBox("Failed to connect to AppXtender Server. Description = " & ex.Message)

                    End Try
                Else
                    MsgBox("Failed to connect to AppXtender Server. Description = " & wex.Message)
                End If
            Catch ex As Exception
                MsgBox("Failed to connect to AppXtender Server. Description = " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while IsLoggedIn is True; otherwise it may show the login form, then logs in
    ''' and sets IsLoggedIn from the result. With ShowPrompts False no message is shown even on
    ''' failure.
    ''' </summary>
    Public Sub CheckForLogin(Optional ByVal ShowPrompts As Boolean = False)
        If ThisAddIn.IsLoggedIn Then Return

        Try
            ' The form appears only when prompting is allowed, no session key is held, and neither
            ' the Windows route nor auto-login applies; with auto-login on, the saved name and
            ' password are used without asking.
            If ShowPrompts AndAlso (ThisAddIn.WxSessionKey Is Nothing OrElse ThisAddIn.WxSessionKey = "") AndAlso (IsWindowsSecurity = False And DoAutoLogin = False) Then
                'Bring up the login form...
                Dim netLogin As New frmLogin
                netLogin.txtUserName.Text = AxUsername

                'Get a list of Datasources...
                Try
                    Dim datasources As New TransferObjects.AxStringArray

                    Dim tmpstr As String = WxWebService.GetDataSourceNameList
                    datasources = TransferObjects.SerializerHelper.FromXml(tmpstr, datasources.GetType)

                    netLogin.txtDatasource.Items.AddRange(datasources.Items.ToArray)

                    If Not AxDatasource Is Nothing AndAlso AxDatasource.Length > 0 Then
                        netLogin.txtDatasource.Text = AxDatasource
                    Else
                        ' With no saved data source the first name is chosen; an empty list makes
                        ' Items(0) throw, which the Catch reports while the form is still shown.
                        netLogin.txtDatasource.Text = netLogin.txtDatasource.Items(0)
                    End If
                Catch ex As Exception
                    MsgBox("Failed to get list of datasources from server. Description = " & ex.Message)
                    ThisAddIn.IsLoggedIn = False
                End Try

                If DoSavePassword Then
                    netLogin.optSaveLogin.Checked = True
                    netLogin.txtPassword.Text = AxPassword
                End If

                netLogin.txtPassword.Focus()
                netLogin.optAutoLogin.Enabled = AllowAutoLogin
                netLogin.optAutoLogin.Checked = DoAutoLogin
                netLogin.optSaveLogin.Enabled = AllowSavingPassword

                ' Cancel keeps the previous settings, but the login below is still tried with
                ' them.
                If netLogin.ShowDialog = DialogResult.OK Then
                    'Save the settings for next time...
                    AxDatasource = netLogin.txtDatasource.Text
                    AxUsername = netLogin.txtUserName.Text
                    AxPassword = netLogin.txtPassword.Text
                    DoAutoLogin = netLogin.optAutoLogin.Checked
                    DoSavePassword = netLogin.optSaveLogin.Checked
                    SaveSettings()
                End If

            End If

            If IsWindowsSecurity Then
                'We want to login with windows...
                LogItem("   - Logging in to [" & AxDatasource & "] using Windows logon.", EventLogLevel.Debugging)
                ThisAddIn.WxSessionKey = WxWebService.WindowsLogin(ThisAddIn.WxSessionKey, AxDatasource, 1)
            Else
                LogItem("   - Logging in to [" & AxDatasource & "] as [" & AxUsername & "].", EventLogLevel.Debugging)
                ThisAddIn.WxSessionKey = WxWebService.Login(ThisAddIn.WxSessionKey, AxDatasource, AxUsername, AxPassword, 1)
            End If

            ' Only Nothing counts as a failed login; an exception from either call lands in the
            ' Catch and also clears IsLoggedIn.
            If ThisAddIn.WxSessionKey Is Nothing Then
                If ShowPrompts Then MsgBox("Failed to login to AppXtender. Description = No session key returned.")
                ThisAddIn.IsLoggedIn = False
            Else
                ' The timestamp starts the 30-second window after which Timer1_Tick calls Logout.
                ThisAddIn.LoginTimestamp = Now
                ThisAddIn.IsLoggedIn = True
            End If
        Catch ex As Exception
            If ShowPrompts Then MsgBox("Unable to login to AppXtender. Description = " & ex.Message)
            ThisAddIn.IsLoggedIn = False
        End Try
    End Sub

    Public Sub Logout()
        If Not ThisAddIn.IsLoggedIn Then Exit Sub

        LogItem("   - Logging out of WX.", EventLogLevel.Debugging)

        ' If this call throws, IsLoggedIn stays True; the session key is kept here and cleared
        ' only by Application_Quit.
        WxWebService.Logout(ThisAddIn.WxSessionKey)

        ThisAddIn.IsLoggedIn = False
    End Sub

    ''' <summary>
    ''' EventLogLevel enumeration
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EventLogLevel
        ''' <summary>
        ''' Values 0, 1 and 2 in this order; an item is written when LoggingLevel is at least its
        ''' level, so Standard (1) keeps Basic and Standard items and drops Debugging ones.
        ''' </summary>
        Basic
        Standard
        Debugging
    End Enum

    Public Sub LogItem(ByVal strData As String, ByVal _LogLevel As EventLogLevel)
        If LoggingLevel >= _LogLevel Then
            Try

                ' Appends to one file per month in the assembly's folder, named from Format(Now,
                ' "yyyy_MM"), and TrimEnd keeps the separator single. Any write error is swallowed
                ' so logging does not interrupt the caller.
                Using w As New StreamWriter(My.Application.Info.DirectoryPath.TrimEnd("\"c) & "\" & Format(Now, "yyyy_MM") & ".log", True)
                    w.WriteLine(Format(Now, "MM/dd/yy hh:mm:ss") & vbTab & " - " & strData)
                    w.Close()
                End Using

            Catch
            End Try
        End If
    End Sub

    Public Sub CleanupLogFiles()
        LogItem("Checking for log files to cleanup.", EventLogLevel.Debugging)
        Try
            Dim files() As String = Directory.GetFiles(My.Application.Info.DirectoryPath, "*.log")

            For Each strFile In files
                Dim finfo As New FileInfo(strFile)

                ' A file last written more than three months ago is deleted; with LoggingLevel at
                ' Debugging the entry above has just refreshed the current month's file, so that
                ' file stays.
                If finfo.LastWriteTime < Now.AddMonths(-3) Then
                    Try
                        File.Delete(strFile)
                        LogItem("Removed log file: " & finfo.Name & ", Dated: " & finfo.LastWriteTime.ToLongDateString, EventLogLevel.Basic)
                    Catch ex As Exception
                        LogItem("Failed to delete old log file [" & strFile & "]. Description=" & ex.Message, EventLogLevel.Standard)
                    End Try
                End If
            Next

        Catch ex As Exception
            LogItem("Failed to run log file cleanup. Description=" & ex.Message & vbNewLine & "Stack: " & ex.StackTrace, EventLogLevel.Standard)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the "Key:Value" lines of a settings file into the settings; start-up reads config.ini
    ''' with it and Import the chosen file.
    ''' </summary>
    Friend Sub LoadSettings(ByVal path As String)
        Dim sSettingsString As String
        Dim strArray() As String
        Dim strKey As String
        ' The reader is closed by Using even when a parse throws; the exception then reaches the
        ' caller, which at start-up logs it.
        Using oReader As New System.IO.StreamReader(path)
            While Not oReader.EndOfStream
                sSettingsString = oReader.ReadLine.Trim
                ' Blank lines and lines starting with an apostrophe are comments.
                If sSettingsString.Length > 0 AndAlso Not sSettingsString.StartsWith("'") Then
                    ' Splitting into at most two parts keeps any further colons in the value:
                    ' "a:b:c" gives key "a" and value "b:c".
                    strArray = sSettingsString.Split(New Char() {":"c}, 2)
                    ' Keys match in any letter case and values are kept as written; unknown keys
                    ' are ignored, and a repeated key leaves the later line's value. A known key
                    ' without a colon makes strArray(1) throw.
                    strKey = strArray(0).ToLower
                    If strKey = "wxurl" Then
                        WxURL = strArray(1)
                    ElseIf strKey = "datasource" Then
                        AxDatasource = strArray(1)
                    ElseIf strKey = "username" Then
                        AxUsername = strArray(1)
                    ElseIf strKey = "password" Then
                        ' The password is stored encrypted in the file and decrypted
                        ' here with a fixed key.
                        AxPassword = modEncryption.DecryptString(strArray(1), "ENCRYPTION_KEY_PLACEHOLDER")
                    ElseIf strKey = "logginglevel" Then
                        ' Parse throws on a malformed value. That aborts the import at
                        ' this line: settings read before it are already assigned, and
                        ' the screen is not refreshed.
                        LoggingLevel = Integer.Parse(strArray(1))
                    ElseIf strKey = "windowssecurity" Then
                        UseWindowsSecurity = Boolean.Parse(strArray(1))
                    ElseIf strKey = "allowautologin" Then
                        AllowAutoLogin = Boolean.Parse(strArray(1))
                    ElseIf strKey = "allowsavingpassword" Then
                        AllowSavingPassword = Boolean.Parse(strArray(1))
                    ElseIf strKey = "lastaxappname" Then
                        LastAxAppName = strArray(1)
                    ElseIf strKey = "documentviewmode" Then
                        DocumentViewMode = Integer.Parse(strArray(1))
                    ElseIf strKey = "enableauditing" Then
                        EnableAuditing = Boolean.Parse(strArray(1))
                    ElseIf strKey = "dosavepassword" Then
                        DoSavePassword = Boolean.Parse(strArray(1))
                    ElseIf strKey = "doautologin" Then
                        DoAutoLogin = Boolean.Parse(strArray(1))
                    ElseIf strKey = "lastdocposition" Then
                        ' Written by name, as SaveSettings writes it.
                        LastDocPosition = CType([Enum].Parse(GetType(Microsoft.Office.Core.MsoCTPDockPosition), strArray(1)), Microsoft.Office.Core.MsoCTPDockPosition)
                    ElseIf strKey = "lastdocwidth" Then
                        LastDocWidth = Integer.Parse(strArray(1))
                    ElseIf strKey = "lastdocheight" Then
                        LastDocHeight = Integer.Parse(strArray(1))
                    End If

                End If
            End While
        End Using
    End Sub

    ''' <summary>
    ''' The module's own writer of config.ini, used by CheckForLogin; ThisAddIn.SaveSettings and the
    ''' settings dialog write the same keys in the same order, and all of them must match
    ''' LoadSettings' keys.
    ''' </summary>
    Public Function SaveSettings() As Boolean
        Try
            ' False overwrites the whole file, so a key not written here, such as Password when
            ' the condition below fails, is absent at the next load and keeps its default.
            Using sw As New StreamWriter(My.Application.Info.DirectoryPath.TrimEnd("\"c) & "\config.ini", False)
                sw.WriteLine("WxURL:" & WxURL)
                sw.WriteLine("DocumentViewMode:" & DocumentViewMode.ToString)
                sw.WriteLine("DataSource:" & AxDatasource)
                sw.WriteLine("LastAxAppName:" & LastAxAppName)
                sw.WriteLine("EnableAuditing:" & EnableAuditing.ToString)
                sw.WriteLine("LoggingLevel:" & LoggingLevel.ToString)
                sw.WriteLine("AllowAutoLogin:" & AllowAutoLogin.ToString)
                sw.WriteLine("LastDocPosition:" & LastDocPosition.ToString)
                sw.WriteLine("LastDocWidth:" & LastDocWidth.ToString)
                sw.WriteLine("LastDocHeight:" & LastDocHeight.ToString)
                sw.WriteLine("DoSavePassword:" & DoSavePassword.ToString)
                sw.WriteLine("DoAutoLogin:" & DoAutoLogin.ToString)
                sw.WriteLine("AllowSavingPassword:" & AllowSavingPassword.ToString)
                sw.WriteLine("WindowsSecurity:" & UseWindowsSecurity.ToString)
                sw.WriteLine("Username:" & AxUsername)
                ' And binds tighter than Or, so this reads (AllowSavingPassword And
                ' (DoSavePassword Or AllowAutoLogin)) Or DoAutoLogin; with AllowSavingPassword
                ' False and DoAutoLogin True the password is still written.
                If AllowSavingPassword And (DoSavePassword Or AllowAutoLogin) Or DoAutoLogin Then sw.WriteLine("Password:" & EncryptString(AxPassword, "ENCRYPTION_KEY_PLACEHOLDER"))
                sw.Flush()

                sw.Close()
            End Using
            ' Returns True only after every line is written; an exception is logged at Basic and
            ' gives False, which CheckForLogin does not check.
            Return True
        Catch ex As Exception
            LogItem("Exception occured in SaveSettings(). Description = " & ex.Message & vbNewLine & ex.StackTrace, EventLogLevel.Basic)
            Return False
        End Try
    End Function

End Module
