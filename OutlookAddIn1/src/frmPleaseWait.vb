''' <summary>
''' Shows a waiting dialog whose button only sets the public Canceled flag, which calling code has
''' to poll; the form never closes itself, and Load resets the flag and hides the job id.
''' </summary>
Public Class frmPleaseWait
    Public Canceled As Boolean
    Private intIconCount As Int16 = 0
    Public Property JobId() As String
        Get
            Return Me.lblJobId.Text
        End Get
        Set(ByVal value As String)
            ' Null or empty hides the id label and its caption but leaves their old text, so the
            ' getter still returns the previous id.
            If value Is Nothing OrElse value.Length < 1 Then
                Me.lblJobId.Visible = False
                Me.Label2.Visible = False
            Else
                Me.lblJobId.Text = value
                Me.lblJobId.Visible = True
                Me.Label2.Visible = True
            End If
        End Set
    End Property

    Private Sub frmPleaseWait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Canceled = False
        Me.lblJobId.Visible = False
        Me.Label2.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Canceled = True
    End Sub
End Class
