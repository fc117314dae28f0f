' Stand-in for the document server's transfer-object library: the objects the add-in and the
' document-server stand-in pass to each other as XML, and the helper that turns them into XML and
' back. Only the types and members that their callers use.
Namespace XtenderSolutions.Services.TransferObjects

    Public NotInheritable Class SerializerHelper
        Private Sub New()
        End Sub

        Public Shared Function ToXml(ByVal value As Object) As String
            Using writer As New IO.StringWriter
                Dim serializer As New Xml.Serialization.XmlSerializer(value.GetType)
                serializer.Serialize(writer, value)
                Return writer.ToString
            End Using
        End Function

        Public Shared Function FromXml(ByVal xml As String, ByVal type As Type) As Object
            Using reader As New IO.StringReader(xml)
                Return New Xml.Serialization.XmlSerializer(type).Deserialize(reader)
            End Using
        End Function
    End Class

    Public Class AxStringArray
        Public Items As New List(Of String)
    End Class

    Public Class AxApplication
        Public Id As Integer
        Public Name As String
    End Class

    Public Class AxApplicationArray
        Public Items As New List(Of AxApplication)
    End Class

End Namespace
