''' <summary>
''' The "please wait" panel frmWorkArea lays over its client area during long work; the host sizes
''' and shows it, and the message and the hourglass stay in its middle.
''' </summary>
Public Class WaitPlease
    Private Sub WaitPlease_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblMessage.Text = TranslateResource("WaitPlease.Message", lblMessage.Text)
    End Sub
End Class
