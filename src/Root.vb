Public Class Root

    ''' <summary>
    ''' OK hands the degree of the root to dosrt through My.Settings.Root.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        My.Settings.Root = Val(TextBox1.Text.Replace(",", "."))
        Close()
    End Sub

    ''' <summary>
    ''' dosrt reads RtCancel after the dialog closes and leaves the operand as it was.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        My.Settings.RtCancel = True
        Close()
    End Sub
End Class
