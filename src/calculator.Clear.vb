' Resets the calculator's input state at two strengths, and both first re-enable the same twelve
' buttons. c clears only what the My.Settings flags mark as active: the first operand with its
' symbol, or the second operand with TextBox3. When a result is showing, it clears everything. ce
' ignores the flags and returns to a blank first-operand entry, zeroing both stored values and eq.
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    Private Sub c()
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button20.Enabled = True
        If My.Settings.lbl1 = True And My.Settings.lbl2 = False Then
            My.Settings.val1 = 0
            TextBox1.Text = ""
            sym.Text = ""
        End If
        If My.Settings.lbl1 = False And My.Settings.lbl2 = True Then
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
        ' This check runs after the two flag checks, so a showing result wipes both operands even
        ' when one was already cleared above.
        If My.Settings.eq = True Then
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            sym.Text = ""
        End If
    End Sub
    Private Sub ce()
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button20.Enabled = True
        My.Settings.lbl1 = True
        My.Settings.lbl2 = False
        My.Settings.val1 = 0
        My.Settings.val2 = 0
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        My.Settings.eq = False
        sym.Text = ""
    End Sub
End Class
