' Empties the log box and sets saved, as the log menu's clear items also do.
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    Private Sub ClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLog.Click
        TextBox4.Text = ""
        saved = True
    End Sub
End Class
