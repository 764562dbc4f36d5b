Public Class About

    Private Sub About_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label3.Text = My.Settings.version
    End Sub
End Class
