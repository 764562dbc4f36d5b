' Runs the log panel, the operand length limits and the + and - operations of a calculator form. A
' timer reads the form height into the logshown flag and keeps the history menu entries in step,
' while the show/hide handlers choose the next height from that flag. The + and - routines finish
' any pending operation held in sym and write the result into TextBox1. In decimal mode they also
' append a line to the log in TextBox4. They then move input to TextBox2, sharing state through
' My.Settings (val1, val2, lbl1, lbl2, eq) and the type field, which picks decimal or base-2
' handling.
Option Strict On

Partial Public Class calculator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Resize log panel"

    ''' <summary>
    ''' Runs on each TmrLog tick. Each history menu entry whose caption is the placeholder "(empty)"
    ''' is hidden, except the first one, which is greyed out instead; any other caption shows or
    ''' enables the entry again.
    ''' </summary>
    Private Sub TmrLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrLog.Tick
        If Not EmptyToolStripMenuItem.Text = "(empty)" Then
            EmptyToolStripMenuItem.Enabled = True
        Else
            EmptyToolStripMenuItem.Enabled = False
        End If
        If Not EmptyToolStripMenuItem1.Text = "(empty)" Then
            EmptyToolStripMenuItem1.Visible = True
        Else
            EmptyToolStripMenuItem1.Visible = False
        End If
        If Not EmptyToolStripMenuItem2.Text = "(empty)" Then
            EmptyToolStripMenuItem2.Visible = True
        Else
            EmptyToolStripMenuItem2.Visible = False
        End If
        If Not EmptyToolStripMenuItem3.Text = "(empty)" Then
            EmptyToolStripMenuItem3.Visible = True
        Else
            EmptyToolStripMenuItem3.Visible = False
        End If
        If Not EmptyToolStripMenuItem4.Text = "(empty)" Then
            EmptyToolStripMenuItem4.Visible = True
        Else
            EmptyToolStripMenuItem4.Visible = False
        End If
        ' Only the exact heights 388 and 570 change logshown; any other height leaves it as it was.
        ' Both values must match the heights set by the show/hide handlers.
        If Me.Height = 388 Then
            logshown = False
        ElseIf Me.Height = 570 Then
            logshown = True
        End If
    End Sub

    ''' <summary>
    ''' logshown is not flipped here; the timer reads it back from the new height, so the toggle
    ''' depends on TmrLog running between clicks.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If logshown = True Then
            Me.Height = 388

        ElseIf logshown = False Then
            Me.Height = 570

        End If
    End Sub
#End Region
    ''' <summary>
    ''' Same resize as Button23_Click. Neither handler writes logshown, so a second click before the
    ''' next tick still sees the old flag and sets the same height again.
    ''' </summary>
    Private Sub ShowHideLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHideLogToolStripMenuItem.Click
        If logshown = True Then
            Me.Height = 388

        ElseIf logshown = False Then
            Me.Height = 570

        End If
    End Sub
#Region "Clear log"

    ''' <summary>
    ''' Empties the log and sets saved to True, since an empty log has nothing left to save.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox4.Text = ""
        saved = True
    End Sub
#End Region
#Region "Set maximum text length"

    ''' <summary>
    ''' Caps the first operand at 28 characters, but only while lbl1 is True. Typing the 28th
    ''' character makes TextLength 28 and disables the entry buttons; a backspace to 27 enables them
    ''' again. In decimal mode Button1 to Button11 are switched; in base-2 mode only Button1 and
    ''' Button10 are, and the others are left as they were.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If type = "dec" Then
            If My.Settings.lbl1 = True Then
                If TextBox1.TextLength < 28 Then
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
                End If
                If TextBox1.TextLength >= 28 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    Button5.Enabled = False
                    Button6.Enabled = False
                    Button7.Enabled = False
                    Button8.Enabled = False
                    Button9.Enabled = False
                    Button10.Enabled = False
                    Button11.Enabled = False
                End If
            End If
        ElseIf type = "bin" Then
            If My.Settings.lbl1 = True Then
                If TextBox1.TextLength < 28 Then
                    Button1.Enabled = True
                    Button10.Enabled = True
                End If
                If TextBox1.TextLength >= 28 Then
                    Button1.Enabled = False
                    Button10.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the second operand with a limit of 26. It applies while lbl2 is True, which
    ''' doplus and dominus set after an operator press.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If type = "dec" Then
            If My.Settings.lbl2 = True Then
                If TextBox2.TextLength < 26 Then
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
                End If
                If TextBox2.TextLength >= 26 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    Button5.Enabled = False
                    Button6.Enabled = False
                    Button7.Enabled = False
                    Button8.Enabled = False
                    Button9.Enabled = False
                    Button10.Enabled = False
                    Button11.Enabled = False
                End If
            End If
        ElseIf type = "bin" Then
            If My.Settings.lbl2 = True Then
                If TextBox2.TextLength < 26 Then
                    Button1.Enabled = True
                    Button10.Enabled = True
                End If
                If TextBox2.TextLength >= 26 Then
                    Button1.Enabled = False
                    Button10.Enabled = False
                End If
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Same as Button22_Click: the emptied log counts as saved.
    ''' </summary>
    Private Sub ClearLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLogToolStripMenuItem.Click
        TextBox4.Text = ""
        saved = True
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Each menu handler from here on only forwards to a routine, so the behaviour of the operation
    ''' lives in that routine.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        doplus()
    End Sub

    Private Sub MinusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinusToolStripMenuItem.Click
        dominus()
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        doby()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        dodiv()
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        doeq()
    End Sub

    ''' <summary>
    ''' One handler serves both clear menu entries.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click, ClearToolStripMenuItem5.Click
        c()
    End Sub

    Private Sub ClearAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllToolStripMenuItem1.Click
        ce()
    End Sub

    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHideToolStripMenuItem.Click
        shlog()
    End Sub

    Private Sub SavememoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        mems()
    End Sub

    Private Sub LoadmemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        meml()
    End Sub

    Private Sub ClearmemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem3.Click
        memc()
    End Sub

    Private Sub ΠToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertΠToolStripMenuItem.Click
        pi1()
    End Sub

    Private Sub Π6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertΠ6ToolStripMenuItem.Click
        pi6()
    End Sub

    Private Sub Π4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertΠ4ToolStripMenuItem.Click
        pi4()
    End Sub

    Private Sub Π3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertΠ3ToolStripMenuItem.Click
        pi3()
    End Sub

    Private Sub Π2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertΠ2ToolStripMenuItem.Click
        pi2()
    End Sub

    Private Sub TanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TangentToolStripMenuItem.Click
        dotan()
    End Sub

    Private Sub SinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinusToolStripMenuItem.Click
        dosin()
    End Sub

    Private Sub CosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CosinesToolStripMenuItem.Click
        docos()
    End Sub

    Private Sub PowerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerToolStripMenuItem.Click
        dop2()
    End Sub

    Private Sub SquareRootToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootToolStripMenuItem.Click
        dosrt()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        changesign()
    End Sub
#Region "Code to work with these"

    ''' <summary>
    ''' Handles a + press in three stages. It completes any pending operation, carries over a result
    ''' left by equals, then arms + and moves input to the second operand. For example, in decimal
    ''' with TextBox1 "12", sym "x" and TextBox2 "3", it leaves TextBox1 "36", logs "12 x 3 = 36",
    ''' and ends with sym "+" and TextBox2 empty.
    ''' </summary>
    Private Sub doplus()

        If type = "dec" Then

            ' A pending operation exists only while second-operand entry is active and something
            ' was typed. A repeated + press with TextBox2 empty therefore recomputes nothing and
            ' only sets the operator.
            If My.Settings.lbl2 = True And Not TextBox2.Text = "" Then

                ' Val reads the leading number in the text and gives 0 for an empty box.
                My.Settings.val1 = Val(TextBox1.Text)

                My.Settings.val2 = Val(TextBox2.Text)

                ' firstOperand keeps the left operand as text for the log line, because val1 and
                ' TextBox1 are overwritten with the result below.
                firstOperand = CStr(My.Settings.val1)


                If sym.Text = "+" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 + My.Settings.val2))

                ElseIf sym.Text = "-" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 - My.Settings.val2))

                ElseIf sym.Text = "x" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 * My.Settings.val2))

                ElseIf sym.Text = "/" And Not TextBox2.Text = "0" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 / My.Settings.val2))

                ElseIf sym.Text = "/" And TextBox2.Text = "0" Then

                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    Exit Sub

                End If


                ' A negative second operand is bracketed in the log, so adding -3 to 12 is written
                ' as "12 + (-3) = 9".
                If Val(TextBox2.Text) < 0 Then
                    With TextBox4
                        .Text = .Text & firstOperand & " " & sym.Text & " (" _
                        & TextBox2.Text & ") = " & TextBox1.Text & vbNewLine
                    End With
                Else
                    With TextBox4
                        .Text = .Text & firstOperand & " " & sym.Text & " " _
                        & TextBox2.Text & " = " & TextBox1.Text & vbNewLine
                    End With
                End If
                ' Appending to the log marks it as unsaved.
                saved = False

                ' The result becomes the new left operand and the right side is cleared, so
                ' chained presses accumulate. In 2 + 3 + 4, the second + turns 2 and 3 into 5
                ' before 4 is typed.
                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                TextBox2.Text = ""
                TextBox3.Text = ""

            End If

            ' eq marks that an equals result sits in TextBox3. It becomes the new left operand,
            ' except that the text "MATH ERROR" restarts from 0.
            If My.Settings.eq = True Then

                My.Settings.eq = False

                If Not TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = TextBox3.Text
                    My.Settings.val1 = Val(TextBox3.Text)
                ElseIf TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If

                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val2 = 0
                sym.Text = ""

            End If

            ' lbl2 is what TextBox2_TextChanged checks for its limit, and what the next + or -
            ' press checks for a pending operation.
            My.Settings.lbl1 = False

            My.Settings.lbl2 = True

            sym.Text = "+"

            ' An empty first box becomes "0", so the operation starts from zero.
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If

            My.Settings.val1 = Val(TextBox1.Text)
            ' Re-enables all entry buttons and Button20. This undoes any disabling by the
            ' 28-character limit on TextBox1, since TextBox2 now starts empty.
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


        ElseIf type = "bin" Then

            ' Base-2 path. The boxes hold binary digit strings, parsed with Convert.ToInt64(text,
            ' 2), and results are written back with Convert.ToString(value, 2). For example, "101"
            ' + "11" is 5 + 3 and gives "1000". This path writes no log line.
            If My.Settings.lbl2 = True And Not TextBox2.Text = "" Then

                My.Settings.val1 = Convert.ToInt64(TextBox1.Text, 2)

                My.Settings.val2 = Convert.ToInt64(TextBox2.Text, 2)

                firstOperand = CStr(My.Settings.val1)

                If sym.Text = "+" Then

                    TextBox1.Text = Convert.ToString(CLng(My.Settings.val1 + My.Settings.val2), 2)

                ElseIf sym.Text = "-" Then

                    TextBox1.Text = Convert.ToString(CLng(My.Settings.val1 - My.Settings.val2), 2)

                ElseIf sym.Text = "x" Then

                    TextBox1.Text = Convert.ToString(CLng(My.Settings.val1 * My.Settings.val2), 2)

                ElseIf sym.Text = "/" And Not TextBox2.Text = "0" Then

                    ' \ is integer division, so "111" / "10" (7 / 2) gives "11" (3).
                    TextBox1.Text = Convert.ToString(CLng(My.Settings.val1) \ CLng(My.Settings.val2), 2)

                ElseIf sym.Text = "/" And TextBox2.Text = "0" Then

                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    Exit Sub

                End If

                saved = False

                ' The result is parsed back from its binary text to become the new left operand.
                My.Settings.val1 = Convert.ToInt64(TextBox1.Text, 2)
                My.Settings.val2 = 0
                TextBox2.Text = ""
                TextBox3.Text = ""

            End If

            If My.Settings.eq = True Then

                My.Settings.eq = False

                ' As in the decimal path, except that the carried result is read as binary.
                If Not TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = TextBox3.Text
                    My.Settings.val1 = Convert.ToInt64(TextBox3.Text, 2)
                ElseIf TextBox3.Text = "MATH ERROR" Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If

                TextBox2.Text = ""
                TextBox3.Text = ""
                My.Settings.val2 = 0
                sym.Text = ""

            End If

            My.Settings.lbl1 = False

            My.Settings.lbl2 = True

            sym.Text = "+"

            ' Defaulting to "0" gives the Convert.ToInt64 call below a digit string to parse.
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If

            My.Settings.val1 = Convert.ToInt64(TextBox1.Text, 2)

            ' Only the two buttons covered by the base-2 length limit are re-enabled.
            Button1.Enabled = True
            Button10.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Handles a - press in decimal mode, using the same pending-operation logic as doplus, then
    ''' arms - as the next operator. When type is "bin" nothing happens.
    ''' </summary>
    Private Sub dominus()
        If type = "dec" Then

            ' A "MATH ERROR" result resets everything to a first operand of 0. It also clears eq
            ' and lbl2, so both branches below are skipped and the press simply arms "0 -".
            If Me.TextBox3.Text = "MATH ERROR" Then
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

            ' After an equals, this branch only moves the TextBox3 result into TextBox1 and clears
            ' the operator. It returns before lbl1, lbl2 and sym are set, so this press does not
            ' arm subtraction; the next - press does, because eq is then False and TextBox2 is
            ' empty.
            If My.Settings.eq = True Then

                My.Settings.eq = False

                TextBox1.Text = TextBox3.Text

                TextBox2.Text = ""

                TextBox3.Text = ""

                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                sym.Text = ""


                Exit Sub

            End If

            ' Same pending computation and logging as in doplus. For example, TextBox1 "10", sym
            ' "x" and TextBox2 "4" give TextBox1 "40" and the log line "10 x 4 = 40".
            If My.Settings.lbl2 = True And Not TextBox2.Text = "" Then

                My.Settings.val1 = Val(TextBox1.Text)

                My.Settings.val2 = Val(TextBox2.Text)

                firstOperand = CStr(My.Settings.val1)

                If sym.Text = "+" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 + My.Settings.val2))

                ElseIf sym.Text = "-" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 - My.Settings.val2))

                ElseIf sym.Text = "x" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 * My.Settings.val2))

                ElseIf sym.Text = "/" And Not TextBox2.Text = "0" Then

                    TextBox1.Text = CStr(Val(My.Settings.val1 / My.Settings.val2))

                ElseIf sym.Text = "/" And TextBox2.Text = "0" Then

                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    Exit Sub

                End If

                If Val(TextBox2.Text) < 0 Then
                    With TextBox4
                        .Text = .Text & firstOperand & " " & sym.Text & " (" _
                        & TextBox2.Text & ") = " & TextBox1.Text & vbNewLine
                    End With
                Else
                    With TextBox4
                        .Text = .Text & firstOperand & " " & sym.Text & " " _
                        & TextBox2.Text & " = " & TextBox1.Text & vbNewLine
                    End With
                End If
                saved = False

                My.Settings.val1 = Val(TextBox1.Text)
                My.Settings.val2 = 0
                TextBox2.Text = ""
                TextBox3.Text = ""

            End If

            ' Clears any disabling left by the TextBox1 length limit before entry moves to the
            ' empty TextBox2.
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

            ' Hands input to the second operand, so the next operator press computes TextBox1 -
            ' TextBox2.
            My.Settings.lbl1 = False

            My.Settings.lbl2 = True

            sym.Text = "-"

            ' An empty first box becomes "0", matching doplus.
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If

        End If
    End Sub

#End Region

End Class
