' Stand-in for the document server's SOAP web service (the one at WxURL). A small HTTP server on
' localhost that answers the discovery request and the SOAP 1.1 calls the add-in makes, from the
' data sources, users, applications and documents in its data file. Results are transfer objects as
' XML; failures go back as SOAP faults. Its renderer is a plain stand-in: a render job makes a
' one-page PDF of the page's text, done from its second status request on.
Imports System.Globalization
Imports System.Net
Imports XtenderSolutions.Services.TransferObjects

Public Class DocumentServer
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly listener As New HttpListener
    Private ReadOnly data As XElement
    Private ReadOnly folder As String
    ''' <summary>Live session keys, each with its data source and user.</summary>
    Private ReadOnly sessions As New Dictionary(Of String, Tuple(Of XElement, String))
    ''' <summary>Render jobs, each with its document and how often its status was asked.</summary>
    Private ReadOnly jobs As New Dictionary(Of String, Tuple(Of XElement, Integer))

    Public Sub New(ByVal port As Integer, ByVal dataFile As String)
        data = XElement.Load(dataFile)
        folder = IO.Path.GetDirectoryName(IO.Path.GetFullPath(dataFile))
        listener.Prefixes.Add("http://localhost:" & port & "/")
    End Sub

    ''' <summary>Serves on the port given as the first argument, from the data file given second.</summary>
    Public Shared Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8731)
        Dim server As New DocumentServer(port, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml")))
        server.Start()
        Console.WriteLine("Document server stand-in listening on http://localhost:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim thread As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        thread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            Respond(context)
        End While
    End Sub

    Private Sub Respond(ByVal context As HttpListenerContext)
        Dim reply As XElement
        If context.Request.HttpMethod = "GET" Then
            Dim address As String = context.Request.Url.GetLeftPart(UriPartial.Path)
            reply = <discovery xmlns="http://schemas.xmlsoap.org/disco/">
                        <soap address=<%= address %> xmlns:q1="http://tempuri.org/" binding="q1:AxServicesInterfaceSoap" xmlns="http://schemas.xmlsoap.org/disco/soap/"/>
                    </discovery>
        Else
            Dim request As XElement = XElement.Load(context.Request.InputStream).Element(Soap + "Body").Elements.First
            Dim ns As XNamespace = request.Name.Namespace
            Dim answer As XElement
            Try
                Dim result As String = Invoke(request.Name.LocalName, Function(name) CStr(request.Element(ns + name)))
                answer = New XElement(ns + (request.Name.LocalName & "Response"), If(result Is Nothing, Nothing, New XElement(ns + (request.Name.LocalName & "Result"), result)))
            Catch ex As Exception
                context.Response.StatusCode = 500
                answer = <soap:Fault xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
                             <faultcode>soap:Server</faultcode>
                             <faultstring><%= ex.Message %></faultstring>
                             <detail/>
                         </soap:Fault>
            End Try
            reply = New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", answer))
        End If
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(reply.ToString(SaveOptions.DisableFormatting))
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ''' <summary>Runs one call with the named arguments and returns its result, Nothing for a Sub.</summary>
    Private Function Invoke(ByVal method As String, ByVal argument As Func(Of String, String)) As String
        Select Case method
            Case "GetDataSourceNameList"
                Return SerializerHelper.ToXml(New AxStringArray With {.Items = data.<dataSource>.Select(Function(source) source.@name).ToList})
            Case "Login"
                Dim source As XElement = FindDataSource(argument("dataSource"))
                Dim user As XElement = source.<user>.FirstOrDefault(Function(u) String.Equals(u.@name, argument("userName"), StringComparison.OrdinalIgnoreCase) AndAlso u.@password = argument("password"))
                If user Is Nothing Then Throw New ArgumentException("Invalid user name or password.")
                Return NewSession(source, user.@name)
            Case "WindowsLogin"
                Dim source As XElement = FindDataSource(argument("dataSource"))
                If source.@windowsLogin <> "true" Then Throw New ArgumentException("Data source [" & source.@name & "] does not take Windows logins.")
                Return NewSession(source, Environment.UserName)
            Case "GetLicenseInfo"
                Dim session As Tuple(Of XElement, String) = LiveSession(argument("sessionKey"))
                Return SerializerHelper.ToXml(New AxStringArray With {.Items = New List(Of String) From {session.Item1.@name, session.Item2}})
            Case "GetApplicationList"
                Return SerializerHelper.ToXml(New AxApplicationArray With {.Items = LiveSession(argument("sessionKey")).Item1.<application>.Select(Function(app) New AxApplication With {.Id = CInt(app.@id), .Name = app.@name}).ToList})
            Case "GetApplicationFields"
                Return SerializerHelper.ToXml(New AxFieldArray With {.Items = FindApplication(argument).<field>.Select(Function(field) New AxField With {.Name = field.@name, .FieldType = CType([Enum].Parse(GetType(AxFieldType), field.@type), AxFieldType)}).ToList})
            Case "QueryDocuments"
                Dim application As XElement = FindApplication(argument)
                Dim criteria As List(Of AxQueryField) = CType(SerializerHelper.FromXml(argument("query"), GetType(AxQueryFieldArray)), AxQueryFieldArray).Items
                Dim tests As List(Of Func(Of XElement, Boolean)) = criteria.Select(Function(criterion) CriterionTest(application, criterion)).ToList
                Return SerializerHelper.ToXml(New AxDocumentArray With {.Items = application.<document>.Where(Function(document) tests.All(Function(test) test(document))).Select(Function(document) New AxDocument With {.Id = CInt(document.@id), .Values = document.<value>.Select(Function(value) value.Value).ToList}).ToList})
            Case "GetImageFile"
                Dim page As String = IO.Path.Combine(folder, FindDocument(argument).@page)
                Return SerializerHelper.ToXml(New AxFile With {.FileName = IO.Path.GetFileName(page), .Data = IO.File.ReadAllBytes(page)})
            Case "RenderPageVersion"
                Dim jobId As String = Guid.NewGuid.ToString("N")
                SyncLock jobs
                    jobs.Add(jobId, Tuple.Create(FindDocument(argument), 0))
                End SyncLock
                Return jobId
            Case "GetRenderingStatus"
                LiveSession(argument("sessionKey"))
                SyncLock jobs
                    Dim job As Tuple(Of XElement, Integer) = FindJob(argument("jobId"))
                    jobs(argument("jobId")) = Tuple.Create(job.Item1, job.Item2 + 1)
                    Return If(job.Item2 >= 1, "Done", "Rendering")
                End SyncLock
            Case "GetRenderImageStream"
                LiveSession(argument("sessionKey"))
                Dim document As XElement
                SyncLock jobs
                    Dim job As Tuple(Of XElement, Integer) = FindJob(argument("jobId"))
                    If job.Item2 < 2 Then Throw New InvalidOperationException("Render job [" & argument("jobId") & "] is not done.")
                    document = job.Item1
                End SyncLock
                Return SerializerHelper.ToXml(New AxFile With {.FileName = document.@id & ".pdf", .Data = Pdf(IO.File.ReadAllText(IO.Path.Combine(folder, document.@page)))})
            Case "Logout"
                SyncLock sessions
                    sessions.Remove(If(argument("sessionKey"), ""))
                End SyncLock
                Return Nothing
            Case Else
                Throw New NotSupportedException("Unknown method [" & method & "].")
        End Select
    End Function

    Private Function FindDataSource(ByVal name As String) As XElement
        Dim source As XElement = data.<dataSource>.FirstOrDefault(Function(s) String.Equals(s.@name, name, StringComparison.OrdinalIgnoreCase))
        If source Is Nothing Then Throw New ArgumentException("Unknown data source [" & name & "].")
        Return source
    End Function

    Private Function FindApplication(ByVal argument As Func(Of String, String)) As XElement
        Dim application As XElement = LiveSession(argument("sessionKey")).Item1.<application>.FirstOrDefault(Function(app) app.@id = argument("applicationId"))
        If application Is Nothing Then Throw New ArgumentException("Unknown application [" & argument("applicationId") & "].")
        Return application
    End Function

    Private Function FindDocument(ByVal argument As Func(Of String, String)) As XElement
        Dim document As XElement = FindApplication(argument).<document>.FirstOrDefault(Function(doc) doc.@id = argument("documentId"))
        If document Is Nothing OrElse argument("pageNumber") <> "1" Then Throw New ArgumentException("Unknown document [" & argument("documentId") & "] or page [" & argument("pageNumber") & "].")
        Return document
    End Function

    Private Function FindJob(ByVal jobId As String) As Tuple(Of XElement, Integer)
        If jobId Is Nothing OrElse Not jobs.ContainsKey(jobId) Then Throw New ArgumentException("Unknown render job [" & jobId & "].")
        Return jobs(jobId)
    End Function

    ''' <summary>
    ''' A test of a document's value against one criterion, compared as its field's type: text equal
    ''' ignoring case, numbers and dates as such. A value that does not fit the type fails here.
    ''' </summary>
    Private Shared Function CriterionTest(ByVal application As XElement, ByVal criterion As AxQueryField) As Func(Of XElement, Boolean)
        Dim fields As List(Of XElement) = application.<field>.ToList
        Dim index As Integer = fields.FindIndex(Function(f) String.Equals(f.@name, criterion.Name, StringComparison.OrdinalIgnoreCase))
        If index < 0 Then Throw New ArgumentException("Unknown field [" & criterion.Name & "].")
        Dim field As XElement = fields(index)
        Dim value As IComparable = Parse(field, criterion.Value)
        Dim maxValue As IComparable = If(criterion.Operator = AxQueryOperator.Between, Parse(field, criterion.MaxValue), Nothing)
        Return Function(document)
                   Dim documentValue As IComparable = Parse(field, document.<value>(index).Value)
                   Dim compared As Integer = documentValue.CompareTo(value)
                   Select Case criterion.Operator
                       Case AxQueryOperator.GreaterThan
                           Return compared > 0
                       Case AxQueryOperator.LessThan
                           Return compared < 0
                       Case AxQueryOperator.Between
                           Return compared >= 0 AndAlso documentValue.CompareTo(maxValue) <= 0
                       Case Else
                           Return compared = 0
                   End Select
               End Function
    End Function

    Private Shared Function Parse(ByVal field As XElement, ByVal text As String) As IComparable
        Select Case field.@type
            Case "Number"
                Dim number As Double
                If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return number
            Case "Date"
                Dim day As Date
                If Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then Return day
            Case Else
                Return If(text, "").ToLowerInvariant
        End Select
        Throw New ArgumentException("[" & text & "] is not a " & field.@type.ToLowerInvariant & " for field [" & field.@name & "].")
    End Function

    ''' <summary>A one-page PDF that shows the lines of a text.</summary>
    Private Shared Function Pdf(ByVal pageText As String) As Byte()
        Dim content As New Text.StringBuilder("BT /F1 12 Tf 50 790 Td 16 TL")
        For Each line In pageText.Replace(vbCr, "").Split(CChar(vbLf))
            content.Append(" (" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
        Next
        content.Append(" ET")
        Dim objects() As String = {"<< /Type /Catalog /Pages 2 0 R >>",
                                   "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                                   "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                                   "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>",
                                   "<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString & vbLf & "endstream"}
        Dim file As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i As Integer = 0 To objects.Length - 1
            offsets.Add(file.Length)
            file.Append((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = file.Length
        file.Append("xref" & vbLf & "0 " & (objects.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each offset In offsets
            file.Append(offset.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        file.Append("trailer" & vbLf & "<< /Size " & (objects.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        ' One byte a character, so the offsets above are byte offsets.
        Return Text.Encoding.ASCII.GetBytes(file.ToString)
    End Function

    Private Function NewSession(ByVal source As XElement, ByVal user As String) As String
        Dim key As String = Guid.NewGuid.ToString("N")
        SyncLock sessions
            sessions.Add(key, Tuple.Create(source, user))
        End SyncLock
        Return key
    End Function

    Private Function LiveSession(ByVal key As String) As Tuple(Of XElement, String)
        SyncLock sessions
            If key IsNot Nothing AndAlso sessions.ContainsKey(key) Then Return sessions(key)
        End SyncLock
        Throw New UnauthorizedAccessException("The session has ended or is not valid.")
    End Function
End Class
