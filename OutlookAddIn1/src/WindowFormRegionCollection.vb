''' <summary>
''' Wraps an Outlook window's read-only form-region collection so that its FormRegion1 instance can
''' be looked up by type.
''' </summary>
<System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class WindowFormRegionCollection
    Inherits Microsoft.Office.Tools.Outlook.FormRegionReadOnlyCollection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    Friend ReadOnly Property FormRegion1() As FormRegion1
        Get
            ' Searched again on every read, because nothing is cached.
            Return Me.FindFirst(Of FormRegion1)()
        End Get
    End Property

End Class
