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

    Public Enum AxFieldType
        Text
        Number
        [Date]
    End Enum

    ''' <summary>An index field of an application.</summary>
    Public Class AxField
        Public Name As String
        Public FieldType As AxFieldType
    End Class

    Public Class AxFieldArray
        Public Items As New List(Of AxField)
    End Class

    Public Enum AxQueryOperator
        Equal
        GreaterThan
        LessThan
        Between
    End Enum

    ''' <summary>A criterion on one index field; Between uses Value and MaxValue.</summary>
    Public Class AxQueryField
        Public Name As String
        Public [Operator] As AxQueryOperator
        Public Value As String
        Public MaxValue As String
    End Class

    Public Class AxQueryFieldArray
        Public Items As New List(Of AxQueryField)
    End Class

    ''' <summary>A document found by a query: its id and its index values in field order.</summary>
    Public Class AxDocument
        Public Id As Integer
        Public Values As New List(Of String)
    End Class

    Public Class AxDocumentArray
        Public Items As New List(Of AxDocument)
    End Class

    Public Class AxFile
        Public FileName As String
        Public Data As Byte()
    End Class

End Namespace
