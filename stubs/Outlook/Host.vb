' Stand-in for Outlook itself, the program that loads the add-in: an explorer window with a menu bar
' and a New mail command that opens an inspector window for a new mail. It starts the add-in as the
' add-in runtime does and raises the events that Outlook raises: NewInspector, an inspector's Close,
' and Quit when the explorer closes, followed by the add-in's shutdown.
Imports System.Reflection
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.VisualStudio.Tools.Applications.Runtime
Imports Microsoft.VisualStudio.Tools.Office

Public Class OutlookHost
    Implements IServiceProvider, IHostItemProvider

    Public ReadOnly Application As New Application
    Public ReadOnly ExplorerWindow As HostWindow
    Private addIn As IOfficeEntryPoint
    Private ribbonTypes As Type() = {}

    Public Sub New()
        ExplorerWindow = New HostWindow(Me, "Inbox - Outlook", True)
        Application.Explorer = New Explorer(ExplorerWindow)
        ExplorerWindow.Item = Application.Explorer
        Application.Window = Application.Explorer
        ExplorerWindow.MenuBar.Items.Add(New ToolStripMenuItem("File", Nothing,
            New ToolStripMenuItem("New mail", Nothing, Sub() NewMail()),
            New ToolStripMenuItem("Exit", Nothing, Sub() ExplorerWindow.Close())))
        AddHandler ExplorerWindow.FormClosed, AddressOf Quit
    End Sub

    ''' <summary>Starts Outlook with the add-in whose assembly path is the first argument.</summary>
    Public Shared Sub Main(ByVal args() As String)
        Dim path As String = IO.Path.GetFullPath(If(args.Length > 0, args(0), "OutlookAddIn1.dll"))
        ' As the add-in runtime does, the add-in's own folder serves the assemblies it depends on.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, Function(sender, e)
                                                                 Dim dependency As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), New AssemblyName(e.Name).Name & ".dll")
                                                                 Return If(IO.File.Exists(dependency), Assembly.LoadFrom(dependency), Nothing)
                                                             End Function
        Dim host As New OutlookHost
        host.LoadAddIn(Assembly.LoadFrom(path))
        System.Windows.Forms.Application.Run(host.ExplorerWindow)
    End Sub

    ''' <summary>Creates the add-in's entry class and starts it, which raises its Startup.</summary>
    Public Sub LoadAddIn(ByVal assembly As Assembly)
        Dim types As Type() = assembly.GetTypes
        addIn = CType(Activator.CreateInstance(types.First(Function(t) t.IsDefined(GetType(StartupObjectAttribute), False))), IOfficeEntryPoint)
        ribbonTypes = types.Where(Function(t) t.IsSubclassOf(GetType(OfficeRibbon))).ToArray
        addIn.Initialize(Me)
        addIn.InitializeDataBindings()
        addIn.FinishInitialization()
    End Sub

    ''' <summary>Opens an inspector window for a new mail, with the add-in's mail ribbons.</summary>
    Public Function NewMail() As HostWindow
        Dim window As New HostWindow(Me, "Untitled - Message", False)
        Dim inspector As New Inspector(New MailItem, window)
        window.Item = inspector
        window.AttachmentList.DataSource = CType(inspector.CurrentItem, MailItem).Attachments
        window.AttachmentList.DisplayMember = "FileName"
        Application.Inspectors.Add(inspector)
        window.Show()
        window.MakeActive()
        For Each ribbonType In ribbonTypes
            Dim ribbon As OfficeRibbon = CType(Activator.CreateInstance(ribbonType), OfficeRibbon)
            If ribbon.RibbonType.Contains("Microsoft.Outlook.Mail") Then
                window.ShowRibbon(ribbon)
            Else
                ribbon.Dispose()
            End If
        Next
        AddHandler window.FormClosed, Sub()
                                          Application.Window = Application.Explorer
                                          inspector.RaiseClose()
                                          For Each ribbon In OfficeRibbon.Loaded.Where(Function(r) r.Context Is inspector).ToList
                                              OfficeRibbon.Loaded.Remove(ribbon)
                                              ribbon.Dispose()
                                          Next
                                      End Sub
        Return window
    End Function

    Private Sub Quit()
        Application.RaiseQuit()
        If addIn Is Nothing Then Return
        addIn.OnShutdown()
        CType(addIn, IDisposable).Dispose()
    End Sub

    Private Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
        Return If(serviceType Is GetType(IHostItemProvider), Me, Nothing)
    End Function

    Private Function GetHostObject(ByVal primaryType As Type, ByVal primaryCookie As String) As Object Implements IHostItemProvider.GetHostObject
        Return Application
    End Function
End Class

''' <summary>
''' An Outlook window: the explorer, with its menu bar, or an inspector, with the ribbon, the mail's
''' body and its attachments. Task panes dock in its workspace around the content.
''' </summary>
Public Class HostWindow
    Inherits Form

    Public ReadOnly MenuBar As New MenuStrip
    Public ReadOnly Ribbon As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
    Public ReadOnly AttachmentList As New ListBox With {.Dock = DockStyle.Bottom, .Height = 60}
    Public ReadOnly Workspace As New Panel With {.Dock = DockStyle.Fill}
    Friend ReadOnly Content As New Panel With {.Dock = DockStyle.Fill}
    ''' <summary>The Explorer or Inspector this window shows.</summary>
    Friend Item As Object
    Private ReadOnly host As OutlookHost

    Friend Sub New(ByVal host As OutlookHost, ByVal title As String, ByVal isExplorer As Boolean)
        Me.host = host
        Text = title
        Size = New Size(900, 600)
        Workspace.Controls.Add(Content)
        Controls.Add(Workspace)
        If isExplorer Then
            Controls.Add(MenuBar)
            MainMenuStrip = MenuBar
        Else
            Content.Controls.Add(New TextBox With {.Multiline = True, .Dock = DockStyle.Fill})
            Content.Controls.Add(AttachmentList)
            Content.Controls.Add(New Label With {.Text = "Attachments:", .Dock = DockStyle.Bottom, .Height = 16})
            Controls.Add(Ribbon)
        End If
    End Sub

    ''' <summary>Makes this the window the user works in, where new task panes go.</summary>
    Friend Sub MakeActive()
        host.Application.Window = Item
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        MakeActive()
    End Sub

    Friend Sub ShowRibbon(ByVal addInRibbon As OfficeRibbon)
        addInRibbon.Context = Item
        OfficeRibbon.Loaded.Add(addInRibbon)
        For Each group In addInRibbon.Tabs.SelectMany(Function(tab) tab.Groups)
            Ribbon.Items.Add(New ToolStripLabel(group.Label))
            For Each button In group.Items.OfType(Of RibbonButton)
                Ribbon.Items.Add(New ToolStripButton(button.Label, If(button.ShowImage, button.Image, Nothing), Sub()
                                                                                                                  MakeActive()
                                                                                                                  button.PerformClick()
                                                                                                              End Sub))
            Next
        Next
        addInRibbon.RaiseLoad()
    End Sub
End Class
