' Implements the operator, equals and memory actions of a calculator form, keeping its working
' state in My.Settings values (eq, lbl1, lbl2, val1, val2, mem) and in text boxes: TextBox1 holds
' the first operand, TextBox2 the second, TextBox3 the result, TextBox4 a running history and
' TextBox5 the memory. doby and dodiv first clear a pending MATH ERROR or carry a shown result
' into TextBox1. They then fold any complete pending operation into TextBox1, so chained operators
' work left to right, and finally set their own operator in sym. doeq evaluates TextBox1 sym
' TextBox2 into TextBox3, either as decimal values or, when type is "bin", as base-2 integers, and
' sets eq so later operator or memory actions know a result is on show. mems, meml and memc store,
' recall and zero the memory value, choosing the box from the eq, lbl1 and lbl2 flags.
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up multiplication. Example: with TextBox1 "6", sym "+" and TextBox2 "3", the fold below
    ''' makes TextBox1 "9", logs "6 + 3 = 9" and clears TextBox2; only then is sym set to "x", so
    ''' the next operand multiplies 9. Only "dec" mode is handled; in any other mode the call does
    ''' nothing.
    ''' </summary>
    Private Sub doby()
        If type = "dec" Then
            ' After a division by zero, the error text is cleared and the state is reset to
            ' entering a first operand of 0.
            If TextBox3.Text = "MATH ERROR" Then
                TextBox1.Text = "0"
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.eq = False
                My.Settings.lbl2 = False
                My.Settings.lbl1 = True
                My.Settings.val1 = 0
                My.Settings.val2 = 0
            Else
                My.Settings.val1 = Val(TextBox1.Text)
            End If
            ' A shown result becomes the new first operand, so pressing x after 4 + 5 = continues
            ' from 9 rather than from 4.
            If My.Settings.eq Then
                If Not TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = TextBox3.Text
                    My.Settings.val1 = Val(TextBox3.Text)
                ElseIf TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If
                My.Settings.eq = False
                TextBox1.Text = TextBox3.Text
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                sym.Text = ""
            End If
            ' Folding needs both conditions: lbl2 means a second operand is being entered, and
            ' TextBox2 must hold text. Pressing x twice in a row therefore only changes the
            ' operator.
            If My.Settings.lbl2 = True And Not TextBox2.Text = "" Then
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = Val(TextBox2.Text)
                firstOperand = My.Settings.val1
                If sym.Text = "+" Then
                    TextBox1.Text = Val(My.Settings.val1 + My.Settings.val2)
                ElseIf sym.Text = "-" Then
                    TextBox1.Text = Val(My.Settings.val1 - My.Settings.val2)
                ElseIf sym.Text = "x" Then
                    TextBox1.Text = Val(My.Settings.val1 * My.Settings.val2)
                ElseIf sym.Text = "/" And TextBox2.Text <> "0" Then
                    TextBox1.Text = Val(My.Settings.val1 / My.Settings.val2)
                ElseIf sym.Text = "/" And TextBox2.Text = "0" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    ' Leaving here keeps the old operator in sym and the operands as typed, so the
                    ' user can correct the divisor.
                    Exit Sub
                End If
                ' Negative second operands are bracketed in the history: 6 minus -2 is logged as
                ' "6 - (-2) = 8".
                If Val(TextBox2.Text) < 0 Then
                    TextBox4.Text = TextBox4.Text + firstOperand + " " + sym.Text + " (" + TextBox2.Text + ") = " + TextBox1.Text + vbNewLine
                Else
                    TextBox4.Text = TextBox4.Text + firstOperand + " " + sym.Text + " " + TextBox2.Text + " = " + TextBox1.Text + vbNewLine
                End If
                ' Marks the history as changed since the last save.
                saved = False
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                TextBox2.Text = ""
                TextBox3.Text = ""
            End If
            ' The digit and function buttons are re-enabled because a new operand is about to be
            ' entered.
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
            ' From here on, input goes to TextBox2 as the second operand.
            My.Settings.lbl1 = False
            My.Settings.lbl2 = True
            sym.Text = "x"
            ' An empty first operand is shown as 0, so the operator has a left side.
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If
            My.Settings.val1 = TextBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' Sets up division with the same steps as doby, but leaves sym at "/". Example: TextBox1 "8",
    ''' sym "x" and TextBox2 "2" fold to 16 and log "8 x 2 = 16" before the division is set up.
    ''' </summary>
    Private Sub dodiv()
        If type = "dec" Then
            If TextBox3.Text = "MATH ERROR" Then
                TextBox1.Text = "0"
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.eq = False
                My.Settings.lbl2 = False
                My.Settings.lbl1 = True
                My.Settings.val1 = 0
                My.Settings.val2 = 0
            Else
                My.Settings.val1 = Val(TextBox1.Text)
            End If
            If My.Settings.eq Then
                If Not TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = TextBox3.Text
                    My.Settings.val1 = Val(TextBox3.Text)
                ElseIf TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If
                My.Settings.eq = False
                TextBox1.Text = TextBox3.Text
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                sym.Text = ""
            End If
            ' The pending operation is folded only when the second operand is not empty.
            If My.Settings.lbl2 = True And Not TextBox2.Text = "" Then
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = Val(TextBox2.Text)
                firstOperand = My.Settings.val1
                If sym.Text = "+" Then
                    TextBox1.Text = Val(My.Settings.val1 + My.Settings.val2)
                ElseIf sym.Text = "-" Then
                    TextBox1.Text = Val(My.Settings.val1 - My.Settings.val2)
                ElseIf sym.Text = "x" Then
                    TextBox1.Text = Val(My.Settings.val1 * My.Settings.val2)
                ElseIf sym.Text = "/" And TextBox2.Text <> "0" Then
                    TextBox1.Text = Val(My.Settings.val1 / My.Settings.val2)
                ElseIf sym.Text = "/" And TextBox2.Text = "0" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If Val(TextBox2.Text) < 0 Then
                    TextBox4.Text = TextBox4.Text + firstOperand + " " + sym.Text + " (" + TextBox2.Text + ") = " + TextBox1.Text + vbNewLine
                Else
                    TextBox4.Text = TextBox4.Text + firstOperand + " " + sym.Text + " " + TextBox2.Text + " = " + TextBox1.Text + vbNewLine
                End If
                saved = False
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                TextBox2.Text = ""
                TextBox3.Text = ""
            End If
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
            My.Settings.lbl1 = False
            My.Settings.lbl2 = True
            sym.Text = "/"
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If
            ' Val reduces the shown text to its number, so "12.5" gives 12.5; an empty box has
            ' already become "0" above.
            My.Settings.val1 = Val(TextBox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Copies the number being worked on into memory. When eq is set this is the result; otherwise
    ''' it is the operand box selected by lbl1 or lbl2. If no flag is set, mem keeps its old value.
    ''' </summary>
    Private Sub mems()
        Try
            If My.Settings.eq = True Then
                My.Settings.mem = TextBox3.Text
                TextBox5.Text = My.Settings.mem
                ' TextBox5 is already updated, so the shared update at the end is skipped.
                Exit Sub
            ElseIf My.Settings.lbl1 = True Then
                My.Settings.mem = TextBox1.Text
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.mem = TextBox2.Text
            End If
        Catch ex As Exception
            ' Any exception raised while assigning is reported, and TextBox5 is still refreshed
            ' from whatever mem holds.
            MsgBox("No value found", MsgBoxStyle.Critical)
        End Try
        TextBox5.Text = My.Settings.mem
    End Sub

    ''' <summary>
    ''' Recalls memory into the box the user is typing in.
    ''' </summary>
    Private Sub meml()
        ' With a result on show, everything is cleared first. doeq left lbl1 True and lbl2 False,
        ' so the memory then lands in TextBox1 as a fresh first operand.
        If My.Settings.eq = True Then
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            sym.Text = ""
            My.Settings.eq = False
        End If
        ' The two tests exclude each other; when both flags are equal, nothing is recalled.
        If My.Settings.lbl1 = False And My.Settings.lbl2 = True Then
            TextBox2.Text = My.Settings.mem
        End If
        If My.Settings.lbl1 = True And My.Settings.lbl2 = False Then
            TextBox1.Text = My.Settings.mem
        End If
    End Sub

    ''' <summary>
    ''' Evaluates the pending operation. Example in "dec" mode: TextBox1 "7", sym "-" and TextBox2
    ''' "" give TextBox2 "0", TextBox3 "7" and the history line "7 - 0 = 7".
    ''' </summary>
    Private Sub doeq()
        If type = "dec" Then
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
            ' Pressing equals while a result is on show resets everything, including sym, so the
            ' check below then asks for an operator.
            If My.Settings.eq = True Then
                My.Settings.eq = False
                TextBox1.Text = ""
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val1 = 0
                My.Settings.val2 = 0
                sym.Text = ""
            End If
            If sym.Text = "" Then
                MsgBox("Select an operator first!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If
            ' A missing second operand counts as 0 for +, - and x, but division refuses to run
            ' without one.
            If TextBox2.Text = "" Then
                If sym.Text = "/" Then
                    MsgBox("Select a correct value first!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                TextBox2.Text = "0"
            End If
            My.Settings.val2 = TextBox2.Text
            My.Settings.val1 = TextBox1.Text
            ' An exception from the arithmetic is reported and TextBox3 keeps what it already
            ' held; the state changes below still run.
            Try
                If sym.Text = "+" Then
                    TextBox3.Text = Val((My.Settings.val1 + My.Settings.val2))
                End If
                If sym.Text = "-" Then
                    TextBox3.Text = Val((My.Settings.val1 - My.Settings.val2))
                End If
                If sym.Text = "x" Then
                    TextBox3.Text = Val((My.Settings.val1 * My.Settings.val2))
                End If
                ' Division by zero leaves the error text in TextBox3, which doby and dodiv check
                ' for before their next step.
                If sym.Text = "/" And My.Settings.val2 = "0" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    TextBox3.Text = "MATH ERROR"
                ElseIf sym.Text = "/" And Not My.Settings.val2 = "0" Then
                    TextBox3.Text = Val((My.Settings.val1 / My.Settings.val2))
                End If
            Catch ex As Exception
                MsgBox("Unexpected error" + vbNewLine + ex.ToString + vbNewLine + "Please send that code to feedback@mail.example" + vbNewLine + "Thank you.", MsgBoxStyle.Critical)
            End Try
            ' When both operand texts are exactly "0" the result box shows "0", except after a
            ' division, which has shown its error.
            If TextBox2.Text = "0" And TextBox1.Text = "0" And Not sym.Text = "/" Then
                TextBox3.Text = "0"
            End If
            ' The state now says a result is on show, and the next operand goes to TextBox1.
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            My.Settings.eq = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            If Val(TextBox2.Text) < 0 Then
                TextBox4.Text = TextBox4.Text + TextBox1.Text + " " + sym.Text + " (" + TextBox2.Text + ") = " + TextBox3.Text + vbNewLine
            Else
                TextBox4.Text = TextBox4.Text + TextBox1.Text + " " + sym.Text + " " + TextBox2.Text + " = " + TextBox3.Text + vbNewLine
            End If
            ' log mirrors the history text, and saved is cleared so the change counts as unsaved.
            log = TextBox4.Text
            saved = False
        ElseIf type = "bin" Then
            ' Only Button1 and Button10 are re-enabled in this mode.
            Button1.Enabled = True
            Button10.Enabled = True
            If My.Settings.eq = True Then
                My.Settings.eq = False
                TextBox1.Text = ""
                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val1 = 0
                My.Settings.val2 = 0
                sym.Text = ""
            End If
            If sym.Text = "" Then
                MsgBox("Select an operator first!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If
            If TextBox2.Text = "" Then
                If sym.Text = "/" Then
                    MsgBox("Select a correct value first!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                TextBox2.Text = "0"
            End If
            My.Settings.val2 = Convert.ToInt64(TextBox2.Text, 2)
            My.Settings.val1 = Convert.ToInt64(TextBox1.Text, 2)
            Try
                If sym.Text = "+" Then
                    TextBox3.Text = Convert.ToString(CLng(My.Settings.val1 + My.Settings.val2), 2)
                End If
                If sym.Text = "-" Then
                    TextBox3.Text = Convert.ToString(CLng(My.Settings.val1 - My.Settings.val2), 2)
                End If
                If sym.Text = "x" Then
                    TextBox3.Text = Convert.ToString(CLng(My.Settings.val1 * My.Settings.val2), 2)
                End If
                If sym.Text = "/" And My.Settings.val2 = "0" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    TextBox3.Text = "MATH ERROR"
                ElseIf sym.Text = "/" And Not My.Settings.val2 = "0" Then
                    TextBox3.Text = Convert.ToString(CLng(My.Settings.val1) \ CLng(My.Settings.val2), 2)
                End If
            Catch ex As Exception
                MsgBox("Unexpected error" + vbNewLine + ex.ToString + vbNewLine + "Please send that code to feedback@mail.example" + vbNewLine + "Thank you.", MsgBoxStyle.Critical)
            End Try
            If TextBox2.Text = "0" And TextBox1.Text = "0" And Not sym.Text = "/" Then
                TextBox3.Text = "0"
            End If
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            My.Settings.eq = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            ' This mode writes no history line, so log only copies the existing history.
            log = TextBox4.Text
            saved = False
            ' Val reads the binary digits as a decimal number, so a result of "11" stores 11 in
            ' val3.
            val3 = Val(TextBox3.Text)
        End If
    End Sub

    ''' <summary>
    ''' Zeroes the stored memory and shows 0 in TextBox5.
    ''' </summary>
    Private Sub memc()
        My.Settings.mem = 0
        TextBox5.Text = 0
    End Sub
End Class
