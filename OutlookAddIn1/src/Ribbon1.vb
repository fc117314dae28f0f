''' <summary>
''' Handles ribbon clicks: one button opens a modal about dialog, and another asks the add-in to
''' show its search panel, logging and reporting any failure so no exception leaves the handler.
''' </summary>
Public Class Ribbon1

    Private Sub Ribbon1_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button3.Click

        ' Using disposes the dialog once the modal ShowDialog returns.
        Using aboutBox As New AboutBox1
            aboutBox.ShowDialog()
        End Using

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button1.Click

        Try

            Call Globals.ThisAddIn.ShowSearchPanel(False)

        Catch ex As Exception

            ' Only the log gets the stack trace; the message box shows just the message.
            Call LogItem("Exception occured showing Search Panel. Description = " & ex.Message & vbCrLf & ex.StackTrace, EventLogLevel.Basic)
            MsgBox("Failed to show search panel. Exception = " & ex.Message)

        End Try

    End Sub

End Class
