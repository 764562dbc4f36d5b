Public Class Var

    ''' <summary>
    ''' The typed value joins the calculator's variables by the rules addres follows.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        calculator.addvar(TextBox1.Text)
        Close()
    End Sub
End Class
