' Stand-in for the document server's SOAP web service (the one at WxURL). A small HTTP server on
' localhost that answers the discovery request and the SOAP 1.1 calls the add-in makes, from the
' data sources, users and applications in its data file. Results are transfer objects as XML;
' failures go back as SOAP faults.
Imports System.Net
Imports XtenderSolutions.Services.TransferObjects

Public Class DocumentServer
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly listener As New HttpListener
    Private ReadOnly data As XElement
    ''' <summary>Live session keys, each with its data source and user.</summary>
    Private ReadOnly sessions As New Dictionary(Of String, Tuple(Of XElement, String))

    Public Sub New(ByVal port As Integer, ByVal dataFile As String)
        data = XElement.Load(dataFile)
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
