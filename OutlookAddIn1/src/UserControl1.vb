Imports XtenderSolutions.Services.TransferObjects

''' <summary>
''' The Document Retrieval panel. ThisAddIn.ShowSearchPanel creates it in a task pane and fills the
''' application list through ThisAddIn.LoadApplicationList. Choosing an application lists its index
''' fields as criteria; Search lists the documents that match them, and a double-click opens one.
''' </summary>
Public Class UserControl1
    ''' <summary>
    ''' How long the server may take to render a document as a PDF.
    ''' </summary>
    Private Const RenderTimeoutSeconds As Integer = 30

    ''' <summary>
    ''' Application names as listed in txtApp, mapped to their ids on the server.
    ''' </summary>
    Friend AppNamesToID As New System.Collections.Generic.Dictionary(Of String, String)

    ''' <summary>
    ''' The chosen application's index fields, in the order of the result columns.
    ''' </summary>
    Private fields As New System.Collections.Generic.List(Of AxField)
    Private sortColumn As Integer = -1
    Private sortOrder As SortOrder = SortOrder.None

    ''' <summary>
    ''' True for the explorer's panel, False for a mail window's panel.
    ''' </summary>
    Public Property IsPrimary As Boolean

    Private ReadOnly Property ApplicationId As Integer
        Get
            Return CInt(AppNamesToID(txtApp.Text))
        End Get
    End Property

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

    ''' <summary>
    ''' Records the chosen application and lists its index fields as criteria, each with a button for
    ''' a range, and as the result columns.
    ''' </summary>
    Private Sub txtApp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtApp.SelectedIndexChanged
        If txtApp.SelectedIndex < 0 Then Return
        LastAxAppName = txtApp.Text
        Try
            CheckForLogin(False)
            Dim list As AxFieldArray = CType(SerializerHelper.FromXml(WxWebService.GetApplicationFields(ThisAddIn.WxSessionKey, AxDatasource, ApplicationId), GetType(AxFieldArray)), AxFieldArray)
            fields = list.Items
            pnlCriteria.Controls.Clear()
            lvResults.Items.Clear()
            lvResults.Columns.Clear()
            sortColumn = -1
            For Each field In fields
                Dim criterion As New TextBox With {.Tag = field, .Dock = DockStyle.Fill}
                Dim range As New Button With {.Text = "...", .Tag = criterion, .Size = New Size(28, 22)}
                AddHandler range.Click, AddressOf cmdRange_Click
                pnlCriteria.Controls.Add(New Label With {.Text = field.Name, .AutoSize = True, .Anchor = AnchorStyles.Left})
                pnlCriteria.Controls.Add(criterion)
                pnlCriteria.Controls.Add(range)
                lvResults.Columns.Add(field.Name, 90)
            Next
            cmdDoSearch.Enabled = True
        Catch ex As Exception
            MsgBox("Failed to get the fields of application [" & txtApp.Text & "]. Description = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a range on a field through frmRangeSearch: written ">min", "<min" or "min..max".
    ''' </summary>
    Private Sub cmdRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim criterion As TextBox = CType(CType(sender, Button).Tag, TextBox)
        Using range As New frmRangeSearch
            If range.ShowDialog = DialogResult.OK Then
                If range.optGreaterThan.Checked Then
                    criterion.Text = ">" & range.txtMin.Text
                ElseIf range.optLessThan.Checked Then
                    criterion.Text = "<" & range.txtMin.Text
                Else
                    criterion.Text = range.txtMin.Text & ".." & range.txtMax.Text
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The filled criteria: a plain value asks for equal values, and the range forms of
    ''' cmdRange_Click for greater, less or between.
    ''' </summary>
    Private Function Criteria() As AxQueryFieldArray
        Dim query As New AxQueryFieldArray
        For Each box In pnlCriteria.Controls.OfType(Of TextBox)()
            Dim text As String = box.Text.Trim
            If text = "" Then Continue For
            Dim criterion As New AxQueryField With {.Name = CType(box.Tag, AxField).Name, .Operator = AxQueryOperator.Equal, .Value = text}
            If text.StartsWith(">") Then
                criterion.Operator = AxQueryOperator.GreaterThan
                criterion.Value = text.Substring(1).Trim
            ElseIf text.StartsWith("<") Then
                criterion.Operator = AxQueryOperator.LessThan
                criterion.Value = text.Substring(1).Trim
            ElseIf text.Contains("..") Then
                Dim bounds() As String = text.Split(New String() {".."}, 2, StringSplitOptions.None)
                criterion.Operator = AxQueryOperator.Between
                criterion.Value = bounds(0).Trim
                criterion.MaxValue = bounds(1).Trim
            End If
            query.Items.Add(criterion)
        Next
        Return query
    End Function

    ''' <summary>
    ''' Lists the documents that match the criteria, one row each; a failed search leaves the list as
    ''' it was.
    ''' </summary>
    Private Sub cmdDoSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoSearch.Click
        Try
            CheckForLogin(False)
            Dim result As AxDocumentArray = CType(SerializerHelper.FromXml(WxWebService.QueryDocuments(ThisAddIn.WxSessionKey, AxDatasource, ApplicationId, SerializerHelper.ToXml(Criteria())), GetType(AxDocumentArray)), AxDocumentArray)
            LogItem("   - " & result.Items.Count.ToString & " documents found", EventLogLevel.Debugging)
            lvResults.Items.Clear()
            For Each document In result.Items
                lvResults.Items.Add(New ListViewItem(document.Values.ToArray) With {.Tag = document.Id})
            Next
        Catch ex As Exception
            MsgBox("Search failed. Description = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the results by the clicked column, as numbers or dates where its field is one; a second
    ''' click on the same column reverses the order.
    ''' </summary>
    Private Sub lvResults_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvResults.ColumnClick
        If e.Column = sortColumn AndAlso sortOrder = SortOrder.Ascending Then
            sortOrder = SortOrder.Descending
        Else
            sortOrder = SortOrder.Ascending
        End If
        sortColumn = e.Column
        lvResults.ListViewItemSorter = New ListViewComparer(e.Column, sortOrder) With {
            .NumericFields = fields.Select(Function(field) field.FieldType = AxFieldType.Number).ToArray,
            .DateFields = fields.Select(Function(field) field.FieldType = AxFieldType.Date).ToArray}
    End Sub

    ''' <summary>
    ''' Fetches the double-clicked document into the temporary folder: its page file as stored, or a
    ''' PDF rendered by the server (DocumentViewMode 1). The explorer's panel opens it; a mail
    ''' window's panel attaches it to that mail.
    ''' </summary>
    Private Sub lvResults_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvResults.DoubleClick
        If lvResults.SelectedItems.Count = 0 Then Return
        Dim documentId As Integer = CInt(lvResults.SelectedItems(0).Tag)
        Try
            CheckForLogin(False)
            Dim file As AxFile
            If DocumentViewMode = 1 Then
                file = RenderAsPdf(documentId)
                If file Is Nothing Then Return
            Else
                file = CType(SerializerHelper.FromXml(WxWebService.GetImageFile(ThisAddIn.WxSessionKey, AxDatasource, ApplicationId, documentId, 1), GetType(AxFile)), AxFile)
            End If
            Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), file.FileName)
            System.IO.File.WriteAllBytes(path, file.Data)
            LogItem("   - Document " & documentId & " saved as [" & path & "].", EventLogLevel.Debugging)
            If IsPrimary Then
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    ' Mono's shell execute does not reach the desktop's opener, so it is asked directly.
                    Process.Start("xdg-open", """" & path & """")
                Else
                    Process.Start(path)
                End If
            Else
                CType(Globals.ThisAddIn.Application.ActiveInspector().CurrentItem, Microsoft.Office.Interop.Outlook.MailItem).Attachments.Add(path)
            End If
        Catch ex As Exception
            MsgBox("Failed to open document. Description = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Has the server render the document as a PDF, waiting in frmPleaseWait, whose bar counts
    ''' towards the timeout. Returns Nothing when the user cancels or the time runs out.
    ''' </summary>
    Private Function RenderAsPdf(ByVal documentId As Integer) As AxFile
        Dim jobId As String = WxWebService.RenderPageVersion(ThisAddIn.WxSessionKey, AxDatasource, ApplicationId, documentId, 1)
        Using wait As New frmPleaseWait
            wait.Show()
            wait.JobId = jobId
            Dim started As Date = Now
            Do Until wait.Canceled
                Dim elapsed As Double = (Now - started).TotalSeconds
                If elapsed >= RenderTimeoutSeconds Then
                    MsgBox("The server did not render the document within " & RenderTimeoutSeconds & " seconds.")
                    Exit Do
                End If
                wait.ProgressBar1.Value = CInt(elapsed * 100 / RenderTimeoutSeconds)
                If WxWebService.GetRenderingStatus(ThisAddIn.WxSessionKey, jobId) = "Done" Then
                    Return CType(SerializerHelper.FromXml(WxWebService.GetRenderImageStream(ThisAddIn.WxSessionKey, jobId), GetType(AxFile)), AxFile)
                End If
                For i As Integer = 1 To 5
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Next
            Loop
        End Using
        Return Nothing
    End Function

End Class
