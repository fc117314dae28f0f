Imports System.Threading

''' <summary>
''' The Outlook stand-in with the add-in loaded, run on a UI thread of its own against the document
''' server stand-in, for the tests to drive as a user would. The add-in loads once a process, so the
''' tests of one run share it.
''' </summary>
Public Class OutlookSession
    Implements IDisposable

    Public Host As OutlookHost
    Public ReadOnly Server As DocumentServer
    Public ReadOnly Url As String
    ''' <summary>Where the add-in keeps config.ini and its logs.</summary>
    Public ReadOnly Folder As String = OutlookAddIn1.My.Application.Info.DirectoryPath

    ''' <summary>Where the stand-in for the desktop's file opener (xdg-open) records what it opens.</summary>
    Private ReadOnly openerRecord As String

    Public Sub New()
        Dim opener As String = IO.Path.Combine(IO.Path.GetTempPath(), "outlook-tests-opener")
        IO.Directory.CreateDirectory(opener)
        openerRecord = IO.Path.Combine(opener, "opened")
        IO.File.Delete(openerRecord)
        IO.File.WriteAllText(IO.Path.Combine(opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & openerRecord & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(opener, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Server = New DocumentServer(port, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml"))
        Server.Start()
        Url = "http://localhost:" & port & "/appxtender/axservicesinterface.asmx"
        IO.File.WriteAllText(IO.Path.Combine(Folder, "config.ini"), "WxURL:" & Url & vbCrLf)
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 Host = New OutlookHost
                                 Host.LoadAddIn(GetType(ThisAddIn).Assembly)
                                 Dim handle As IntPtr = Host.ExplorerWindow.Handle
                                 ready.Set()
                                 Application.Run(Host.ExplorerWindow)
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs work on the UI thread and waits for it.</summary>
    Public Function Ui(Of T)(ByVal work As Func(Of T)) As T
        Return CType(Host.ExplorerWindow.Invoke(work), T)
    End Function

    Public Sub Ui(ByVal work As Action)
        Host.ExplorerWindow.Invoke(work)
    End Sub

    ''' <summary>
    ''' Runs work on the UI thread as the user's action and waits until it is done, answering each
    ''' window it shows with the next of answers. A modal dialog beyond them is closed and fails the
    ''' test.
    ''' </summary>
    Public Sub Run(ByVal work As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim handled As New HashSet(Of Form)
        Dim unexpected As String = Nothing
        Dim finished As Boolean = False
        ' Mono does not tick a timer again while its Tick runs, and an answer that clicks a button
        ' opening another dialog is still running then: so each tick first starts the next poll.
        Dim poll As Action = Nothing
        poll = Sub()
                   Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler timer.Tick, Sub()
                                              timer.Dispose()
                                              If finished Then Return
                                              poll()
                                              Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(form) form.Visible AndAlso Not TypeOf form Is HostWindow AndAlso Not handled.Contains(form) AndAlso (form.Modal OrElse pending.Count > 0))
                                              If dialog Is Nothing Then Return
                                              handled.Add(dialog)
                                              If pending.Count > 0 Then
                                                  pending.Dequeue()(dialog)
                                              Else
                                                  unexpected = dialog.Text & ": " & Dismiss(dialog)
                                              End If
                                          End Sub
                   timer.Start()
               End Sub
        Ui(Sub()
               poll()
               Try
                   work()
               Finally
                   finished = True
               End Try
           End Sub)
        If unexpected IsNot Nothing Then Throw New XunitException("Unexpected dialog " & unexpected)
        If pending.Count > 0 Then Throw New XunitException(pending.Count & " expected dialog(s) not shown")
    End Sub

    ''' <summary>Clicks the menu or ribbon item at a path of captions such as "File>New mail".</summary>
    Public Sub Click(ByVal items As ToolStripItemCollection, ByVal path As String, ByVal ParamArray answers() As Action(Of Form))
        Run(Sub()
                Dim item As ToolStripItem = Nothing
                For Each caption In path.Split(">"c)
                    item = items.Cast(Of ToolStripItem).First(Function(i) i.Text = caption)
                    If TypeOf item Is ToolStripDropDownItem Then items = CType(item, ToolStripDropDownItem).DropDownItems
                Next
                item.PerformClick()
            End Sub, answers)
    End Sub

    ''' <summary>Answers an open or save file dialog with a path.</summary>
    Public Shared Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        dialog.Controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown AndAlso box.Text = "").Text = path
        dialog.Controls.OfType(Of Button).First(Function(button) button.Text = "Open" OrElse button.Text = "Save").PerformClick()
    End Sub

    ''' <summary>Closes a dialog and returns its message, where it is a message box.</summary>
    Public Shared Function Dismiss(ByVal dialog As Form) As String
        dialog.Close()
        ' Mono's message box keeps its text in the field msgbox_text.
        Dim text As Reflection.FieldInfo = dialog.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(text Is Nothing, "", CStr(text.GetValue(dialog)))
    End Function

    ''' <summary>Whether the desktop was asked to open a file, waiting a few seconds for it.</summary>
    Public Function WasOpened(ByVal path As String) As Boolean
        Dim deadline As Date = Now.AddSeconds(5)
        Do Until IO.File.Exists(openerRecord) AndAlso IO.File.ReadAllLines(openerRecord).Contains(path)
            If Now > deadline Then Return False
            Thread.Sleep(100)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Host.ExplorerWindow.IsDisposed Then Ui(Sub() Host.ExplorerWindow.Close())
        Server.Stop()
    End Sub
End Class

''' <summary>Runs a class's tests in the order they are declared.</summary>
Public Class DeclarationOrderer
    Implements ITestCaseOrderer

    Public Function OrderTestCases(Of TTestCase As ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(test) test.TestMethod.Method.ToRuntimeMethod().MetadataToken)
    End Function
End Class
