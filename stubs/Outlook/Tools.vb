' Stand-in for the Office add-in runtime (Microsoft.Office.Tools, Microsoft.Office.Tools.Outlook,
' Microsoft.Office.Tools.Ribbon and Microsoft.VisualStudio.Tools.*): the base classes and
' attributes the add-in's designer files build on, with only the members they call. Task panes dock
' in the windows of the Outlook stand-in in Host.vb.
Imports Microsoft.Office.Core
Imports Microsoft.VisualStudio.Tools.Applications.Runtime

Namespace Microsoft.VisualStudio.Tools.Applications.Runtime

    ''' <summary>Marks the add-in's entry class, the one the host creates.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class StartupObjectAttribute
        Inherits Attribute

        Public Sub New(ByVal index As Integer)
        End Sub
    End Class

    ''' <summary>Hands the add-in the host's objects, such as the Outlook Application.</summary>
    Public Interface IHostItemProvider
        Function GetHostObject(ByVal primaryType As Type, ByVal primaryCookie As String) As Object
    End Interface

    ''' <summary>Cached data of a document; Outlook add-ins have none, so no host hands one in.</summary>
    Public Interface ICachedDataHost
        ReadOnly Property IsCacheInitialized As Boolean
        Sub FillCachedData(ByVal hostItem As Object)
        Sub StartCaching(ByVal hostItem As Object, ByVal memberName As String)
        Sub StopCaching(ByVal hostItem As Object, ByVal memberName As String)
        Function IsCached(ByVal hostItem As Object, ByVal memberName As String) As Boolean
        Function NeedsFill(ByVal hostItem As Object, ByVal memberName As String) As Boolean
    End Interface

End Namespace

Namespace Microsoft.VisualStudio.Tools.Office

    ''' <summary>What the host calls on an add-in, in this order, and OnShutdown when it closes.</summary>
    Public Interface IOfficeEntryPoint
        Sub Initialize(ByVal hostContext As IServiceProvider)
        Sub InitializeDataBindings()
        Sub FinishInitialization()
        Sub OnShutdown()
    End Interface

End Namespace

Namespace Microsoft.Office.Tools

    Public Class AddIn
        Inherits ComponentModel.Component
        Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint

        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler
        Protected HostContext As IServiceProvider
        Protected ItemProvider As IHostItemProvider
        Protected DataHost As ICachedDataHost

        Public Sub New(ByVal primaryCookie As String, ByVal identifier As String)
        End Sub

        Private Sub Start(ByVal hostContext As IServiceProvider) Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint.Initialize
            Me.HostContext = hostContext
            ItemProvider = CType(hostContext.GetService(GetType(IHostItemProvider)), IHostItemProvider)
            Initialize()
        End Sub

        Protected Overridable Sub Initialize()
        End Sub

        Protected Overridable Sub InitializeDataBindings() Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint.InitializeDataBindings
        End Sub

        Protected Overridable Sub FinishInitialization() Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint.FinishInitialization
        End Sub

        Protected Overridable Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnShutdown() Implements Microsoft.VisualStudio.Tools.Office.IOfficeEntryPoint.OnShutdown
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub

        Protected Function GetHostItem(Of T)(ByVal primaryType As Type, ByVal primaryCookie As String) As T
            Return CType(ItemProvider.GetHostObject(primaryType, primaryCookie), T)
        End Function

        Public Sub BeginInit()
        End Sub

        Public Sub EndInit()
        End Sub
    End Class

    Public Class CustomTaskPaneCollection
        Implements IDisposable

        Private ReadOnly itemProvider As IHostItemProvider
        Private ReadOnly panes As New List(Of CustomTaskPane)

        Public Sub New(ByVal itemProvider As IHostItemProvider, ByVal hostContext As IServiceProvider, ByVal primaryCookie As String, ByVal container As Object, ByVal identifier As String)
            Me.itemProvider = itemProvider
        End Sub

        Public Sub BeginInit()
        End Sub

        Public Sub EndInit()
        End Sub

        ''' <summary>Adds a hidden pane to the window the user is working in.</summary>
        Public Function Add(ByVal control As UserControl, ByVal title As String) As CustomTaskPane
            Dim window As Object = CType(itemProvider.GetHostObject(GetType(Microsoft.Office.Interop.Outlook.Application), "Application"), Microsoft.Office.Interop.Outlook.Application).ActiveWindow()
            Dim frame As HostWindow = If(TypeOf window Is Microsoft.Office.Interop.Outlook.Inspector, CType(window, Microsoft.Office.Interop.Outlook.Inspector).Frame, CType(window, Microsoft.Office.Interop.Outlook.Explorer).Frame)
            Dim pane As New CustomTaskPane(control, title, frame)
            panes.Add(pane)
            Return pane
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each pane In panes
                pane.Remove()
            Next
            panes.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' A pane with a title bar whose Move menu lets the user dock it on another side or float it.
    ''' </summary>
    Public Class CustomTaskPane
        Public Event DockPositionChanged As EventHandler
        Public ReadOnly Property Title As String
        Friend ReadOnly Frame As New Panel
        Private ReadOnly window As HostWindow
        Private floating As Form
        Private position As MsoCTPDockPosition = MsoCTPDockPosition.msoCTPDockPositionRight
        Private shown As Boolean
        Private paneWidth As Integer = 320
        Private paneHeight As Integer = 360

        Friend Sub New(ByVal control As UserControl, ByVal title As String, ByVal window As HostWindow)
            Me.Title = title
            Me.window = window
            Dim move As New ToolStripDropDownButton("Move")
            For Each value As MsoCTPDockPosition In [Enum].GetValues(GetType(MsoCTPDockPosition))
                move.DropDownItems.Add(value.ToString.Substring(18), Nothing, Sub() DockPosition = value)
            Next
            Dim bar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
            bar.Items.Add(New ToolStripLabel(title))
            bar.Items.Add(move)
            control.Dock = DockStyle.Fill
            Frame.Controls.Add(control)
            Frame.Controls.Add(bar)
            Place()
        End Sub

        Private ReadOnly Property Outer As System.Windows.Forms.Control
            Get
                Return If(CType(floating, System.Windows.Forms.Control), Frame)
            End Get
        End Property

        Public Property DockPosition As MsoCTPDockPosition
            Get
                Return position
            End Get
            Set(ByVal value As MsoCTPDockPosition)
                position = value
                Place()
                RaiseEvent DockPositionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                shown = value
                Place()
            End Set
        End Property

        ''' <summary>The width when docked left or right or floating.</summary>
        Public Property Width As Integer
            Get
                Return Outer.Width
            End Get
            Set(ByVal value As Integer)
                ' A width set while the pane is docked at the top or bottom is stored silently and
                ' applied after a later move, unlike Office, which throws when Width is set in
                ' those positions.
                paneWidth = value
                Place()
            End Set
        End Property

        ''' <summary>The height when docked at the top or bottom or floating.</summary>
        Public Property Height As Integer
            Get
                Return Outer.Height
            End Get
            Set(ByVal value As Integer)
                ' A height set while the pane is docked left or right is stored silently and
                ' applied after a later move, unlike Office, which throws when Height is set in
                ' those positions.
                paneHeight = value
                Place()
            End Set
        End Property

        ''' <summary>
        ''' Docks the pane on its side of the window's workspace, or floats it in a window of its own. A
        ''' hidden docked pane is taken out of the workspace.
        ''' </summary>
        Private Sub Place()
            Dim oldFloating As Form = floating
            Frame.Parent = Nothing
            Frame.Dock = DockStyle.None
            Frame.Size = New Size(paneWidth, paneHeight)
            If position = MsoCTPDockPosition.msoCTPDockPositionFloating Then
                If floating Is Nothing Then
                    floating = New Form With {.Text = Title, .Owner = window, .ShowInTaskbar = False, .FormBorderStyle = FormBorderStyle.SizableToolWindow}
                    AddHandler floating.FormClosing, Sub(sender, e)
                                                         e.Cancel = True
                                                         Visible = False
                                                     End Sub
                End If
                Frame.Dock = DockStyle.Fill
                floating.ClientSize = Frame.Size
                floating.Controls.Add(Frame)
                floating.Visible = shown
                oldFloating = Nothing
            Else
                floating = Nothing
                Frame.Dock = {DockStyle.Left, DockStyle.Top, DockStyle.Right, DockStyle.Bottom}(position)
                If shown Then
                    window.Workspace.Controls.Add(Frame)
                    window.Content.BringToFront()
                End If
            End If
            If oldFloating IsNot Nothing Then oldFloating.Dispose()
        End Sub

        Friend Sub Remove()
            Frame.Parent = Nothing
            If floating IsNot Nothing Then floating.Dispose()
        End Sub
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Outlook

    Public Interface IFormRegion
    End Interface

    Public Class OutlookAddIn
        Inherits AddIn

        Public Sub New(ByVal primaryCookie As String, ByVal identifier As String)
            MyBase.New(primaryCookie, identifier)
        End Sub

        ''' <summary>The stand-in shows no form regions, so every window's collection is empty.</summary>
        Public Function GetFormRegions() As IList(Of IFormRegion)
            Return New List(Of IFormRegion)
        End Function

        Public Function GetFormRegions(Of T As {FormRegionReadOnlyCollection, New})(ByVal explorer As Microsoft.Office.Interop.Outlook.Explorer) As T
            Return New T
        End Function

        Public Function GetFormRegions(Of T As {FormRegionReadOnlyCollection, New})(ByVal inspector As Microsoft.Office.Interop.Outlook.Inspector) As T
            Return New T
        End Function
    End Class

    Public Class FormRegionReadOnlyCollection
        Inherits ObjectModel.ReadOnlyCollection(Of IFormRegion)

        Public Sub New()
            MyBase.New(New List(Of IFormRegion))
        End Sub

        Public Sub New(ByVal list As IList(Of IFormRegion))
            MyBase.New(list)
        End Sub

        Public Function FindFirst(Of T As IFormRegion)() As T
            Return Me.OfType(Of T).FirstOrDefault
        End Function
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Ribbon

    Public Enum RibbonControlIdType
        Custom
        Office
    End Enum

    Public Class RibbonControlId
        Public Property ControlIdType As RibbonControlIdType
        Public Property OfficeId As String
    End Class

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonComponent
        Inherits ComponentModel.Component

        Public Property Name As String
        Public Property Label As String

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(ByVal performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class OfficeRibbon
        Inherits RibbonComponent

        ''' <summary>The ribbons the host has loaded into open windows.</summary>
        Friend Shared ReadOnly Loaded As New List(Of OfficeRibbon)
        ''' <summary>The inspector whose window shows this ribbon.</summary>
        Friend Context As Object
        Public Event Load As EventHandler(Of RibbonUIEventArgs)
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Friend Sub RaiseLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs)
        End Sub
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent

        Public ReadOnly Property ControlId As New RibbonControlId
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent

        Public ReadOnly Property Items As New List(Of RibbonControl)
    End Class

    Public Class RibbonControl
        Inherits RibbonComponent
    End Class

    Public Class RibbonButton
        Inherits RibbonControl

        Public Event Click As EventHandler(Of RibbonControlEventArgs)
        Public Property Image As Image
        Public Property ShowImage As Boolean
        Public Property ControlSize As RibbonControlSize

        Friend Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class

    ''' <summary>The loaded ribbons, all of them or those of one inspector window.</summary>
    Public Class RibbonReadOnlyCollection
        Private context As Object

        Protected Function GetRibbon(Of T As OfficeRibbon)() As T
            Return OfficeRibbon.Loaded.OfType(Of T).FirstOrDefault(Function(ribbon) context Is Nothing OrElse ribbon.Context Is context)
        End Function

        Protected Function GetRibbonContextCollection(Of T As {RibbonReadOnlyCollection, New})(ByVal context As Object) As T
            Dim collection As New T
            CType(collection, RibbonReadOnlyCollection).context = context
            Return collection
        End Function
    End Class

End Namespace
