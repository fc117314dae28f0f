''' <summary>
''' Options dialog that tests a service URL, fills a datasource list from that service, and imports
''' or exports a settings file. The test button tries the URL without credentials or with the
''' current user's network credentials, parses the returned XML list of datasource names into a
''' drop-down, and locks the username and password boxes when network credentials worked. Load shows
''' the current datasource as a label and hides the drop-down; a successful test swaps them. Import
''' loads a chosen file into the shared settings through LoadSettings, copies it over config.ini and
''' refreshes the controls. Export copies config.ini out, so it needs settings saved first.
''' </summary>
Public Class frmOptions

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only the result is set before closing; the entered values stay in the controls for the
        ' code that opened the dialog.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdTestUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestUrl.Click
        Dim testWxService As draritro.AxServicesInterface = Nothing

        ' The form is disabled while the blocking service calls run; each exit path below restores
        ' it and the cursor.
        Cursor = Cursors.WaitCursor
        Enabled = False
        ' Swaps the datasource label shown by Load for the editable drop-down, which this test
        ' then fills.
        Me.lblDatasource.Visible = False
        Me.lblDatasourceHelp.Visible = False
        Me.txtAutoLogin_Datasource.Visible = True

        ' Set only when Discover succeeded with the current user's default network credentials; it
        ' later locks the username and password fields.
        Dim bFoundNetLogin As Boolean = False
        Dim stringDatasources As String
        Try
            testWxService = New draritro.AxServicesInterface
            Try
                ' Without forced Windows login the first attempt sends no credentials; a
                ' WebException then falls to the retry below.
                If Not optForceWindowsLogin.Checked Then
                    testWxService.Url = txtWxUrl.Text
                    testWxService.Discover()
                Else
                    testWxService.Url = txtWxUrl.Text
                    testWxService.Credentials = Net.CredentialCache.DefaultNetworkCredentials
                    testWxService.Discover()
                    bFoundNetLogin = True
                End If
            Catch wex As Net.WebException
                ' The retry with default network credentials runs only when
                ' Module1.IsWindowsSecurity is False; otherwise the WebException is swallowed and
                ' the datasource call below is still made.
                If Not Module1.IsWindowsSecurity Then
                    Try
                        testWxService.Url = txtWxUrl.Text
                        testWxService.Credentials = Net.CredentialCache.DefaultNetworkCredentials
                        testWxService.Discover()
                        bFoundNetLogin = True
                    Catch wxex2 As Exception
                        MsgBox("Failed to connect to AppXtender Server. Description = " & wxex2.Message)
                        Enabled = True
                        Cursor = Cursors.Default
                        Exit Sub
                    End Try
                End If
            Catch ex As Exception
                ' Errors other than WebException end the test here; the Finally block still
                ' disposes the service object.
                MsgBox("Failed to connect to AppXtender Server. Description = " & ex.Message)
                Enabled = True
                Cursor = Cursors.Default
                Exit Sub
            End Try

            'Switch list view
            stringDatasources = testWxService.GetDataSourceNameList

            'Populate datasources
            Me.txtAutoLogin_Datasource.Items.Clear()
            ' The new instance only supplies the target type; FromXml deserializes the service's
            ' XML string into an AxStringArray that replaces it.
            Dim stringArray As New XtenderSolutions.Services.TransferObjects.AxStringArray
            stringArray = XtenderSolutions.Services.TransferObjects.SerializerHelper.FromXml(stringDatasources, stringArray.GetType)
            ' With no names returned, Count - 1 is -1, so the loop does not run and the drop-down
            ' stays empty.
            For i As Integer = 0 To stringArray.Items.Count - 1

                Me.txtAutoLogin_Datasource.Items.Add(stringArray.Items(i))

            Next

            'Set to default datasource
            If Not AxDatasource = "" Then
                ' An empty saved datasource leaves the drop-down text unset.
                Me.txtAutoLogin_Datasource.Text = AxDatasource
            End If

            If bFoundNetLogin Then
                ' Network credentials worked, so the stored username and password are cleared and
                ' locked.
                Me.txtAutoLogin_Username.Text = ""
                Me.txtAutoLogin_Username.Enabled = False
                Me.txtAutoLogin_Password.Text = ""
                Me.txtAutoLogin_Password.Enabled = False

            Else
                Me.txtAutoLogin_Username.Enabled = True
                Me.txtAutoLogin_Password.Enabled = True
            End If
            stringDatasources = Nothing
            MsgBox("Test was successful.")
        Catch ex As Exception
            MsgBox("Test failed. Details: " & ex.Message)
        Finally
            If Not IsNothing(testWxService) Then
                ' Runs on success and on every failure path, including the early Exit Sub returns
                ' above.
                testWxService.Dispose()
            End If
        End Try
        Enabled = True
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        'Prompt to load from server
        If _Licensing.ConnectedToServer Then
            ' When connected to the licensing server, Yes hands the import to the server dialog
            ' and skips the file import, No falls through to the local file browse, and Cancel
            ' does nothing.
            Select Case MsgBox("Would you like to import settings from the server?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If _Licensing.ShowOpenDialog = Windows.Forms.DialogResult.OK Then
                    End If
                    Exit Sub
                Case MsgBoxResult.No
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        Using oFileBrowse As New OpenFileDialog
            With oFileBrowse
                .Filter = "Settings Files|*.imoac|All Files|*.*"
                .Title = "Select Configuration File"
                .AutoUpgradeEnabled = True
            End With
            ' Cancelling the browse leaves the settings and config.ini untouched.
            If oFileBrowse.ShowDialog = _
            System.Windows.Forms.DialogResult.OK Then
                Try
                    ' The chosen file is parsed first and replaces config.ini in the install
                    ' folder only then, so a file that fails to parse leaves config.ini as it was.
                    LoadSettings(oFileBrowse.FileName)


                    ' TrimEnd avoids a doubled separator when DirectoryPath ends in a backslash,
                    ' so "C:\App\" still gives "C:\App\config.ini"; an existing config.ini is
                    ' overwritten.
                    System.IO.File.Copy(oFileBrowse.FileName, My.Application.Info.DirectoryPath.TrimEnd("\") + "\config.ini", True)

                    'Update Screen
                    txtWxUrl.Text = WxURL
                    txtAutoLogin_Datasource.Text = AxDatasource
                    txtAutoLogin_Username.Text = AxUsername
                    txtAutoLogin_Password.Text = AxPassword
                    optAllowSavingLogin.Checked = AllowSavingPassword
                    optAutoLogin.Checked = AllowAutoLogin
                    optEnableAuditing.Checked = EnableAuditing
                    optForceWindowsLogin.Checked = UseWindowsSecurity
                    ' Only the Debugging level maps to verbose logging. Any other level unchecks it.
                    If LoggingLevel = EventLogLevel.Debugging Then
                        optDebugLogging.Checked = True
                    Else
                        optDebugLogging.Checked = False
                    End If
                    ' Only modes 0 and 1 have a button; any other value leaves both view options
                    ' as they were.
                    Select Case DocumentViewMode
                        Case 0 : optUseWxViewer.Checked = True
                        Case 1 : optOpenAsPDF.Checked = True
                    End Select

                Catch ex As Exception
                    ' If LoadSettings succeeded but the copy failed, the shared settings already
                    ' hold the imported values while the controls keep their earlier ones.
                    MsgBox("Failed to import settings. Error = " & ex.Message)
                End Try
            End If
        End Using
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        'Prompt to save to server
        If _Licensing.ConnectedToServer Then
            Select Case MsgBox("Would you like to export local settings to the server?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If _Licensing.ShowSaveDialog = Windows.Forms.DialogResult.OK Then
                    End If
                    Exit Sub
                Case MsgBoxResult.No
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        ' Export copies config.ini as it is on disk, so unsaved edits on this form are not
        ' included; without the file, the button is disabled.
        If Not System.IO.File.Exists(My.Application.Info.DirectoryPath.TrimEnd("\") + "\config.ini") Then
            MsgBox("You must save your settings before you can export them.")
            cmdExport.Enabled = False
        Else
            Using oSaveFile As New SaveFileDialog
                With oSaveFile
                    .Filter = "Settings Files|*.imoac|All Files|*.*"
                    .Title = "Save Configurations As"
                    ' With AddExtension, .imoac is appended when the typed name has none, matching
                    ' the import filter.
                    .DefaultExt = ".imoac"
                    .AddExtension = True
                    .AutoUpgradeEnabled = True
                    .OverwritePrompt = True
                End With
                If oSaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' The overwrite flag is safe to pass because OverwritePrompt already asked
                        ' the user about an existing target.
                        System.IO.File.Copy(My.Application.Info.DirectoryPath.TrimEnd("\") + "\config.ini", oSaveFile.FileName, True)
                        MsgBox("A copy of the configuration has been exported.")
                    Catch ex As Exception
                        MsgBox("Failed to export settings. Description = " & ex.Message)
                    End Try
                End If
            End Using
        End If
    End Sub

    Private Sub optOpenAsPDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOpenAsPDF.CheckedChanged

    End Sub

    Private Sub optAutoLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAutoLogin.CheckedChanged
        ' The auto-login fields are usable only while auto-login is checked.
        pnlAutoLogin.Enabled = optAutoLogin.Checked
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtInstallPath.Text = My.Application.Info.DirectoryPath
        ' Until a test fills the drop-down, the datasource shows as a read-only label, "{Default}"
        ' when none is saved.
        If Not AxDatasource = "" Then
            Me.lblDatasource.Text = AxDatasource
        Else
            Me.lblDatasource.Text = "{Default}"
        End If
        Me.lblDatasource.Visible = True
        Me.lblDatasourceHelp.Visible = True
        Me.txtAutoLogin_Datasource.Visible = False
    End Sub

    Private Sub cmdLicensing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicensing.Click
        _Licensing.ShowLicenseDialog()
    End Sub

    Private Sub optForceWindowsLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optForceWindowsLogin.CheckedChanged
    End Sub

End Class
