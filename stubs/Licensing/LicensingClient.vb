' Stand-in for the licensing library and the licence server behind it. No licence server can be
' reached from here, so it always refuses: ConnectedToServer is False and every server dialog only
' says that no licence server answered. The features a program adds are kept in a local record.
Namespace ImageMentorLicensing

    Public Class LicensingClient
        Private ReadOnly recordPath As String

        Public Sub New(ByVal productName As String, ByVal timeoutSeconds As Integer, ByVal networkLicense As Boolean)
            recordPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ImageMentorLicensing", productName & ".features")
        End Sub

        ''' <summary>True until a feature has been recorded for this product on this machine.</summary>
        Public ReadOnly Property IsFirstInstall As Boolean
            Get
                Return Not IO.File.Exists(recordPath)
            End Get
        End Property

        Public ReadOnly Property ConnectedToServer As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub AddFeature(ByVal name As String, ByVal count As Integer, ByVal expires As DateTime)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(recordPath))
            IO.File.AppendAllText(recordPath, name & vbTab & count & vbTab & expires.ToString("o") & Environment.NewLine)
        End Sub

        ''' <summary>
        ''' Connects this product's licensing to the licence server at server:port with its passkey. The
        ''' stand-in reaches for the server, but no licence server answers it, so it always refuses.
        ''' </summary>
        Public Sub ConnectToServer(ByVal server As String, ByVal port As String, ByVal key As String)
            Using client As New Net.Sockets.TcpClient
                client.Connect(server, Integer.Parse(port))
            End Using
            Throw New InvalidOperationException("No licence server answered at " & server & ":" & port & ".")
        End Sub

        Public Sub ShowLicenseDialog()
            Refuse()
        End Sub

        Public Function ShowOpenDialog() As DialogResult
            Return Refuse()
        End Function

        Public Function ShowSaveDialog() As DialogResult
            Return Refuse()
        End Function

        Private Function Refuse() As DialogResult
            MessageBox.Show("No licence server answered.", "Licensing")
            Return DialogResult.Cancel
        End Function
    End Class

End Namespace
