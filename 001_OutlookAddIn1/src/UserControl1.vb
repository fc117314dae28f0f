''' <summary>
''' The Document Retrieval panel. ThisAddIn.ShowSearchPanel creates it in a task pane and fills the
''' application list through ThisAddIn.LoadApplicationList.
''' </summary>
Public Class UserControl1
    ''' <summary>
    ''' Application names as listed in txtApp, mapped to their ids on the server.
    ''' </summary>
    Friend AppNamesToID As New System.Collections.Generic.Dictionary(Of String, String)

    ''' <summary>
    ''' True for the explorer's panel, False for a mail window's panel.
    ''' </summary>
    Public Property IsPrimary As Boolean

    ''' <summary>
    ''' Logs in when logged out, showing the login dialog, and lists the applications; logs out when
    ''' logged in.
    ''' </summary>
    Private Sub tbLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLogin.Click
        If ThisAddIn.IsLoggedIn Then
            Try
                Logout()
            Catch ex As Exception
                LogItem("Failed to logout of AX. Description = " & ex.Message, EventLogLevel.Standard)
                MsgBox("Failed to logout of AppXtender. Description = " & ex.Message)
                Return
            End Try
            tbLogin.Image = My.Resources.key_go
            txtApp.Items.Clear()
            AppNamesToID.Clear()
            cmdDoSearch.Enabled = False
        Else
            ConnectToWX()
            CheckForLogin(True)
            Globals.ThisAddIn.LoadApplicationList(Me)
        End If
    End Sub

End Class
