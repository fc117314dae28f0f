' Stand-in for Outlook's object model (Microsoft.Office.Interop.Outlook) and Office's command bars
' (Microsoft.Office.Core): only the types and members that the add-in calls. They are backed by the
' windows of the Outlook stand-in in Host.vb.
Namespace Microsoft.Office.Interop.Outlook

    Public Delegate Sub ApplicationEvents_11_QuitEventHandler()
    Public Delegate Sub InspectorsEvents_NewInspectorEventHandler(ByVal Inspector As Inspector)
    Public Delegate Sub InspectorEvents_CloseEventHandler()

    Public Interface ApplicationEvents_11_Event
        Event Quit As ApplicationEvents_11_QuitEventHandler
    End Interface

    Public Interface InspectorEvents_Event
        Event Close As InspectorEvents_CloseEventHandler
    End Interface

    Public Class Application
        Implements ApplicationEvents_11_Event

        Public Event Quit As ApplicationEvents_11_QuitEventHandler Implements ApplicationEvents_11_Event.Quit
        Public ReadOnly Property Inspectors As New Inspectors
        Friend Explorer As Explorer
        ''' <summary>The explorer or inspector that the user last worked in.</summary>
        Friend Window As Object

        Public Function ActiveExplorer() As Explorer
            Return Explorer
        End Function

        Public Function ActiveWindow() As Object
            Return Window
        End Function

        ''' <summary>
        ''' Whenever the explorer was the last window worked in, this gives Nothing even if an
        ''' inspector is open, unlike Outlook, which returns the topmost open inspector.
        ''' </summary>
        Public Function ActiveInspector() As Inspector
            Return TryCast(Window, Inspector)
        End Function

        Friend Sub RaiseQuit()
            RaiseEvent Quit()
        End Sub
    End Class

    Public Class Explorer
        Public ReadOnly Property CommandBars As Microsoft.Office.Core.CommandBars
        Friend ReadOnly Frame As HostWindow

        Friend Sub New(ByVal frame As HostWindow)
            Me.Frame = frame
            CommandBars = New Microsoft.Office.Core.CommandBars(frame)
        End Sub
    End Class

    Public Class Inspectors
        Public Event NewInspector As InspectorsEvents_NewInspectorEventHandler

        Friend Sub Add(ByVal inspector As Inspector)
            RaiseEvent NewInspector(inspector)
        End Sub
    End Class

    Public Class Inspector
        Implements InspectorEvents_Event

        Public Event Close As InspectorEvents_CloseEventHandler Implements InspectorEvents_Event.Close
        Public ReadOnly Property CurrentItem As Object
        Friend ReadOnly Frame As HostWindow

        Friend Sub New(ByVal item As Object, ByVal frame As HostWindow)
            CurrentItem = item
            Me.Frame = frame
        End Sub

        Friend Sub RaiseClose()
            RaiseEvent Close()
        End Sub
    End Class

    Public Class MailItem
        Public ReadOnly Property Attachments As New Attachments
    End Class

    Public Class Attachments
        Inherits ComponentModel.BindingList(Of Attachment)

        ''' <summary>
        ''' Only the file name of Source is kept. Nothing is read from the path and a missing file
        ''' raises no error, unlike Outlook, which copies the file into the mail.
        ''' </summary>
        Public Overloads Function Add(ByVal Source As Object) As Attachment
            Dim attachment As New Attachment(CStr(Source))
            MyBase.Add(attachment)
            Return attachment
        End Function
    End Class

    ''' <summary>A file attached to a mail.</summary>
    Public Class Attachment
        Public ReadOnly Property FileName As String

        Friend Sub New(ByVal path As String)
            FileName = IO.Path.GetFileName(path)
        End Sub
    End Class

End Namespace

Namespace Microsoft.Office.Core

    Public Enum MsoControlType
        msoControlButton = 1
        msoControlPopup = 10
    End Enum

    Public Enum MsoCTPDockPosition
        msoCTPDockPositionLeft = 0
        msoCTPDockPositionTop = 1
        msoCTPDockPositionRight = 2
        msoCTPDockPositionBottom = 3
        msoCTPDockPositionFloating = 4
    End Enum

    Public Enum RibbonControlSize
        RibbonControlSizeRegular = 0
        RibbonControlSizeLarge = 1
    End Enum

    Public Delegate Sub _CommandBarButtonEvents_ClickEventHandler(ByVal Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

    Public Class CommandBars
        Public ReadOnly Property ActiveMenuBar As CommandBar

        Friend Sub New(ByVal frame As HostWindow)
            ActiveMenuBar = New CommandBar(New CommandBarControls(frame.MenuBar.Items, frame))
        End Sub
    End Class

    Public Class CommandBar
        Public ReadOnly Property Controls As CommandBarControls

        Friend Sub New(ByVal controls As CommandBarControls)
            Me.Controls = controls
        End Sub
    End Class

    ''' <summary>The controls of a menu bar or popup, shown as the window's menu items.</summary>
    Public Class CommandBarControls
        Private ReadOnly items As ToolStripItemCollection
        Private ReadOnly frame As HostWindow

        Friend Sub New(ByVal items As ToolStripItemCollection, ByVal frame As HostWindow)
            Me.items = items
            Me.frame = frame
        End Sub

        ''' <summary>Temporary controls are not kept past this session; the stand-in keeps none.</summary>
        Public Function Add(Optional ByVal Type As Object = MsoControlType.msoControlButton, Optional ByVal Temporary As Object = Nothing) As CommandBarControl
            Dim control As CommandBarControl
            ' Every type except a popup gives a button here, whereas Office creates a control of
            ' the type asked for.
            If CType(Type, MsoControlType) = MsoControlType.msoControlPopup Then
                control = New CommandBarPopup(frame)
            Else
                control = New CommandBarButton(frame)
            End If
            items.Add(control.Item)
            Return control
        End Function
    End Class

    Public Class CommandBarControl
        Friend ReadOnly Item As New ToolStripMenuItem
        Public Property Tag As String

        Public Property Caption As String
            Get
                Return Item.Text
            End Get
            Set(ByVal value As String)
                Item.Text = value
            End Set
        End Property
    End Class

    Public Class CommandBarPopup
        Inherits CommandBarControl

        Public ReadOnly Property Controls As CommandBarControls

        Friend Sub New(ByVal frame As HostWindow)
            Controls = New CommandBarControls(Item.DropDownItems, frame)
        End Sub
    End Class

    Public Class CommandBarButton
        Inherits CommandBarControl

        Public Event Click As _CommandBarButtonEvents_ClickEventHandler

        Friend Sub New(ByVal frame As HostWindow)
            AddHandler Item.Click, Sub()
                                       frame.MakeActive()
                                       Dim cancel As Boolean
                                       RaiseEvent Click(Me, cancel)
                                   End Sub
        End Sub
    End Class

End Namespace
