''' <summary>
''' Follows one mail inspector for the add-in, and removes itself from
''' Globals.ThisAddIn.InspectorWrappers when that inspector closes.
''' </summary>
Public Class InspectorWrapper
    Private ReadOnly inspector As Microsoft.Office.Interop.Outlook.Inspector
    Private WithEvents inspectorEvents As Microsoft.Office.Interop.Outlook.InspectorEvents_Event

    Public Sub New(ByVal inspector As Microsoft.Office.Interop.Outlook.Inspector)
        Me.inspector = inspector
        inspectorEvents = CType(inspector, Microsoft.Office.Interop.Outlook.InspectorEvents_Event)
    End Sub

    Private Sub inspectorEvents_Close() Handles inspectorEvents.Close
        LogItem("Detaching from inspector window.", EventLogLevel.Debugging)
        Globals.ThisAddIn.InspectorWrappers.Remove(inspector)
        inspectorEvents = Nothing
    End Sub
End Class
