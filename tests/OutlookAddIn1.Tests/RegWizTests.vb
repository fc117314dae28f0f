''' <summary>
''' The licensing utility's three paths, each run as its own program with the README's command.
''' </summary>
Public Class RegWizTests

    ''' <summary>Mono reports an exit code of -1 as 255.</summary>
    Private Const Failed As Integer = 255

    ''' <summary>
    ''' Runs the utility with arguments; where a message box is expected, closes it by its title as
    ''' a user would. Returns the exit code.
    ''' </summary>
    Private Shared Function RunRegWiz(ByVal messageTitle As String, ByVal ParamArray args() As String) As Integer
        Dim program As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AXOutlookRegWiz.exe")
        Using utility As Process = Process.Start(New ProcessStartInfo("mono", """" & program & """ " & String.Join(" ", args)) With {.UseShellExecute = False})
            If messageTitle IsNot Nothing Then
                Process.Start(New ProcessStartInfo("xdotool", "search --sync --name """ & messageTitle & """ windowfocus --sync %1 key Return") With {.UseShellExecute = False}).WaitForExit(20000)
            End If
            If Not utility.WaitForExit(20000) Then
                utility.Kill()
                Throw New XunitException("The utility did not exit; a dialog was left open.")
            End If
            Return utility.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub NoArgumentsShowTheLicensingDialog()
        Assert.Equal(0, RunRegWiz("Licensing"))
    End Sub

    <Fact>
    Public Sub OneArgumentShowsTheHelpAndFails()
        Assert.Equal(Failed, RunRegWiz("ApplicationXtender Outlook Search Plugin Licensing Utility", "/help"))
    End Sub

    <Fact>
    Public Sub TwoArgumentsReachTheLicenceServerWhichRefuses()
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        server.Start()
        Try
            Dim port As Integer = CType(server.LocalEndpoint, Net.IPEndPoint).Port
            Assert.Equal(Failed, RunRegWiz(Nothing, "/s:localhost", "/port:" & port))
            Assert.True(server.Pending())

            Assert.Equal(Failed, RunRegWiz(Nothing, "/s:localhost", "/p"))
        Finally
            server.Stop()
        End Try
    End Sub
End Class
