' Holds the scientific functions and constant inserts, where each button handler only forwards to
' a worker method. Each worker picks its target from shared My.Settings flags. When eq is set, a
' function takes the result in TextBox3, a constant ignores it, and the outcome is written into
' TextBox1 as a fresh first operand while the other boxes are cleared. Otherwise the worker acts
' on TextBox1 or TextBox2 according to lbl1 and lbl2. Numbers are written to the boxes by implicit
' culture-based conversion and read back through the class's own Val, which accepts a comma
' decimal separator. Power and root first show a modal dialog and stop early when its cancel flag
' is set.
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    Private Sub Button22_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        dotan()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        dosin()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        docos()
    End Sub
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        pi1()

    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        pi6()
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        pi4()
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        pi3()
    End Sub
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        pi2()
    End Sub
    ''' <summary>
    ''' The constant is written with a comma decimal separator, and Val reads it back as about
    ''' 1.5708 when it is next used; digits past Double precision are lost.
    ''' </summary>
    Private Sub pi2()
        ' A showing result is discarded rather than used: the constant starts a new first operand
        ' and entry moves back to it.
        If My.Settings.eq = True Then
            TextBox1.Text = "1,5707963267948966192313216916398"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        ' Once the block above has set lbl1, this writes the same text into TextBox1 again, so the
        ' eq path ends just like the ordinary first-operand case.
        If My.Settings.lbl1 = True Then
            TextBox1.Text = "1,5707963267948966192313216916398"
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = "1,5707963267948966192313216916398"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as pi2 with a different constant.
    ''' </summary>
    Private Sub pi3()
        If My.Settings.eq = True Then
            TextBox1.Text = "1,0471975511965977461542144610932"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 = True Then
            TextBox1.Text = "1,0471975511965977461542144610932"
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = "1,0471975511965977461542144610932"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as pi2 with a different constant.
    ''' </summary>
    Private Sub pi4()
        If My.Settings.eq = True Then
            TextBox1.Text = "0,78539816339744830961566084581988"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 = True Then
            TextBox1.Text = "0,78539816339744830961566084581988"
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = "0,78539816339744830961566084581988"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as pi2 with a different constant.
    ''' </summary>
    Private Sub pi6()
        If My.Settings.eq = True Then
            TextBox1.Text = "0,52359877559829887307710723054658"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 = True Then
            TextBox1.Text = "0,52359877559829887307710723054658"
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = "0,52359877559829887307710723054658"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as pi2 with a different constant.
    ''' </summary>
    Private Sub pi1()
        If My.Settings.eq = True Then
            TextBox1.Text = "3,1415926535897932384626433832795"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 = True Then
            TextBox1.Text = "3,1415926535897932384626433832795"
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = "3,1415926535897932384626433832795"
        End If
    End Sub
    ''' <summary>
    ''' Takes the tangent in radians of the active operand or, after a result, of TextBox3. The
    ''' empty-box guards are tied to the flags, so an inactive empty box does not block, and
    ''' TextBox3 is not checked: an empty one reads as 0, giving tan 0 = 0.
    ''' </summary>
    Private Sub dotan()
        If TextBox1.Text = "" And My.Settings.lbl1 = True Then
            MsgBox("Cannot do tg to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TextBox2.Text = "" And My.Settings.lbl2 = True Then
            MsgBox("Cannot do tg to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If My.Settings.eq = True Then
            ' Example: TextBox3 "0,78539816339744830961566084581988" reads as 0.785398…, whose
            ' tangent is close to 1; that value is stored in val1 and shown in TextBox1.
            My.Settings.val1 = Math.Tan(Val(TextBox3.Text))
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        ' ElseIf changes at most one operand; if both flags were set, only the first operand would
        ' change.
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = Math.Tan(Val(TextBox1.Text))
            TextBox1.Text = My.Settings.val1
        ElseIf My.Settings.lbl2 = True Then
            My.Settings.val2 = Math.Tan(Val(TextBox2.Text))
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
    ''' <summary>
    ''' Same flow as dotan but with cosine, so an empty TextBox3 after a result gives cos 0 = 1.
    ''' </summary>
    Private Sub docos()
        If TextBox1.Text = "" And My.Settings.lbl1 = True Then
            MsgBox("Cannot do cos to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TextBox2.Text = "" And My.Settings.lbl2 = True Then
            MsgBox("Cannot do cos to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If My.Settings.eq = True Then
            My.Settings.val1 = Math.Cos(Val(TextBox3.Text))
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = Math.Cos(Val(TextBox1.Text))
            TextBox1.Text = My.Settings.val1
        ElseIf My.Settings.lbl2 = True Then
            My.Settings.val2 = Math.Cos(Val(TextBox2.Text))
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
    ''' <summary>
    ''' Same flow as dotan but with sine; for example, an active first operand of "3,14" becomes sin
    ''' 3.14, about 0.0016.
    ''' </summary>
    Private Sub dosin()
        If TextBox1.Text = "" And My.Settings.lbl1 = True Then
            MsgBox("Cannot do sin to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TextBox2.Text = "" And My.Settings.lbl2 = True Then
            MsgBox("Cannot do sin to null value", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If My.Settings.eq = True Then
            My.Settings.val1 = Math.Sin(Val(TextBox3.Text))
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = Math.Sin(Val(TextBox1.Text))
            TextBox1.Text = My.Settings.val1
        ElseIf My.Settings.lbl2 = True Then
            My.Settings.val2 = Math.Sin(Val(TextBox2.Text))
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        dop2()
    End Sub
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        dosrt()
    End Sub
    Private Sub dop2()
        ' ShowDialog blocks until the Power form closes, and the exponent is read from
        ' My.Settings.Power only after that.
        Power.ShowDialog()
        If My.Settings.PwrCancel = True Then
            ' The flag is reset before leaving, so it reports only this one cancel.
            My.Settings.PwrCancel = False
            Exit Sub
        End If
        If My.Settings.eq = True Then
            My.Settings.val1 = Math.Pow(Val(TextBox3.Text), My.Settings.Power)
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        ' These are two separate Ifs rather than ElseIf, so with both flags set both operands
        ' would be raised. Example: TextBox1 "3" with Power 2 gives Math.Pow(3, 2) = 9.
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = Math.Pow(Val(TextBox1.Text), My.Settings.Power)
            TextBox1.Text = My.Settings.val1
        End If
        If My.Settings.lbl2 = True Then
            My.Settings.val2 = Math.Pow(Val(TextBox2.Text), My.Settings.Power)
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
    Private Sub dosrt()
        ' The degree is chosen before any operand is checked, so a negative operand is reported
        ' only after the dialog has closed.
        Root.ShowDialog()
        If My.Settings.RtCancel = True Then
            My.Settings.RtCancel = False
            Exit Sub
        End If
        ' Each negative check reads the box its flag points to. Val stops at the first non-numeric
        ' character, so "-4abc" counts as -4 and is rejected.
        If Val(TextBox1.Text) < 0 And My.Settings.lbl1 = True Then
            MsgBox("Cannot do square root of negative number", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(TextBox2.Text) < 0 And My.Settings.lbl2 = True Then
            MsgBox("Cannot do square root of negative number", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Val(TextBox3.Text) < 0 And My.Settings.eq = True Then

            MsgBox("Cannot do square root of negative number", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If My.Settings.eq = True Then
            ' The n-th root is computed as x^(1/n). Example: TextBox3 "27" with Root 3 gives
            ' Math.Pow(27, 0.333…), which is about 3 up to rounding.
            My.Settings.val1 = Math.Pow(Val(TextBox3.Text), 1 / My.Settings.Root)
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = Math.Pow(Val(TextBox1.Text), 1 / My.Settings.Root)
            TextBox1.Text = My.Settings.val1
        End If
        If My.Settings.lbl2 = True Then
            My.Settings.val2 = Math.Pow(Val(TextBox2.Text), 1 / My.Settings.Root)
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
    ''' <summary>
    ''' Reads an operand with Microsoft.VisualBasic's Val, with the "," that the calculator writes
    ''' read as the decimal separator. An empty box still gives 0, and text after the number is
    ''' still ignored.
    ''' </summary>
    Private Function Val(ByVal value As Object) As Double
        ' Because this member is declared in the class, every unqualified Val call in calculator
        ' resolves here rather than to the library function. Example: "1,5" becomes "1.5" and
        ' reads as 1.5, while "1.234,5" becomes "1.234.5" and reads as 1.234.
        Return Microsoft.VisualBasic.Val(CStr(value).Replace(",", "."))
    End Function
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        changesign()
    End Sub
    ''' <summary>
    ''' Negates the active operand, or the result moved into TextBox1. Example: after a result of 5,
    ''' TextBox1 shows -5 and entry restarts on the first operand. An empty active box reads as 0.
    ''' </summary>
    Private Sub changesign()
        If My.Settings.eq = True Then
            My.Settings.val1 = -Val(TextBox3.Text)
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            Exit Sub
        End If
        If My.Settings.lbl1 = True Then
            My.Settings.val1 = -Val(TextBox1.Text)
            TextBox1.Text = My.Settings.val1
        End If
        If My.Settings.lbl2 = True Then
            My.Settings.val2 = -Val(TextBox2.Text)
            TextBox2.Text = My.Settings.val2
        End If
    End Sub
End Class
