Public Class Power

    ''' <summary>
    ''' OK hands the exponent to dop2 through My.Settings.Power. Val reads the number the way dop2
    ''' reads its operands.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        My.Settings.Power = Val(TextBox1.Text.Replace(",", "."))
        Close()
    End Sub

    ''' <summary>
    ''' dop2 reads PwrCancel after the dialog closes and leaves the operand as it was.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        My.Settings.PwrCancel = True
        Close()
    End Sub
End Class
