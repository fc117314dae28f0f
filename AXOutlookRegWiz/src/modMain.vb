' Links the plugin's licensing to a license server in one of three ways: from command-line
' switches, by showing usage help for any other set of arguments, or through the interactive
' license dialog when no arguments are given. A licensing client is created first and gets a
' network-license feature on its first install. Success through the switches sets exit code 0, and
' any failure sets -1.
Imports ImageMentorLicensing

Public Module modMain
    Sub Main()
        Dim cmds() As String = System.Environment.GetCommandLineArgs()
        Dim sExternalIP As String
        Dim iPort As String
        Dim sKey As String

        Try
            Dim lic As New ImageMentorLicensing.LicensingClient("AxOutlookSearch-ImageMentor", 60, _
                True)
            If lic.IsFirstInstall Then
                lic.AddFeature("NetworkLicense", -1, DateTime.MinValue)
            End If

            ' GetCommandLineArgs puts the executable path at index 0, so a count of 3 means
            ' exactly two user arguments; the path matches no switch and is passed over.
            If cmds.Count = 3 Then
                For Each cmdParam As String In cmds
                    ' Splitting at the first colon only keeps later colons in the value, e.g.
                    ' "/server:host:1" gives "/server" and "host:1".
                    Dim cmdParts() As String = cmdParam.Split(New Char() {":"c}, 2)
                    Dim sCmdCheck As String = cmdParts(0).ToLower
                    If sCmdCheck = "/server" OrElse sCmdCheck = "/s" Then
                        sExternalIP = cmdParts(1)
                    ElseIf sCmdCheck = "/port" OrElse sCmdCheck = "/p" Then
                        iPort = cmdParts(1)
                    ElseIf sCmdCheck = "/key" OrElse sCmdCheck = "/k" Then
                        sKey = cmdParts(1)
                    End If

                Next
                lic.ConnectToServer(sExternalIP, iPort, sKey)
                System.Environment.ExitCode = 0
            ElseIf cmds.Count > 1 Then
                Dim sHelp As String = "This tool will allow you to connect the ""ApplicationXtender Outlook Search Plugin"" licensing to an Image Mentor License Server." & vbNewLine & vbNewLine
                sHelp &= "You can use this tool manually by just running it. Make sure to 'Run As Administrator'" & vbNewLine & vbNewLine
                sHelp &= "Or use the following Command Line Arguments:" & vbNewLine
                sHelp &= "   /server:? or /s:?  = Server IP or computer name hosting your licensing." & vbNewLine
                sHelp &= "   /port:? or /p:?    = Port number to use." & vbNewLine
                sHelp &= "   /key:? or /k:?     = Server passkey to connect to license server."
                MsgBox(sHelp, MsgBoxStyle.OkOnly, "ApplicationXtender Outlook Search Plugin Licensing Utility")
                System.Environment.ExitCode = -1
            Else
                lic.ShowLicenseDialog()
            End If

        Catch ex As Exception
            ' In the switch-driven run no message box is shown, and the exit code alone reports
            ' the failure.
            If cmds.Count <> 3 Then
                MsgBox("Failed to store licensing. Description: " & ex.Message)
            End If
            System.Environment.ExitCode = -1
        End Try

        System.Windows.Forms.Application.Exit()

    End Sub
End Module
