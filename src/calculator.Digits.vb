' Builds the calculator's two operands as text in TextBox1 and TextBox2 from digit and
' decimal-separator presses, and forwards every button click to an entry routine. The shared
' My.Settings flags lbl1 and lbl2 choose which operand gets the input, with lbl1 checked first.
' The eq flag marks that a result is showing. After a result, the next digit starts a fresh
' calculation, while a separator carries the result in TextBox3 forward as the first operand.
' Focus handlers on the five text boxes pass each box's handle to HideCaret.
Imports System.Windows.Forms

Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the five boxes repeats this call on its own handle every time it gains focus, not
    ''' once at startup.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        HideCaret(TextBox1.Handle)
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        HideCaret(TextBox2.Handle)
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        HideCaret(TextBox3.Handle)
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        HideCaret(TextBox4.Handle)
    End Sub

    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        HideCaret(TextBox5.Handle)
    End Sub


    ''' <summary>
    ''' Appends a digit to the active operand box; dotwo through donine repeat these steps unchanged
    ''' apart from the digit. With neither lbl1 nor lbl2 set, the digit is dropped. With both set,
    ''' only TextBox1 changes.
    ''' </summary>
    Private Sub doone()
        ' A set eq flag means the boxes still hold a finished calculation. The flag is cleared and
        ' both operands, the result box, val1, val2 and the operator symbol are wiped, so the
        ' digit begins a new first operand instead of extending the old one.
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        ' lbl1 wins over lbl2 because of the ElseIf, so input can only reach the second operand
        ' once lbl1 is False.
        If My.Settings.lbl1 = True Then
            ' A lone "0" is replaced rather than extended, so "0" then 1 gives "1", not "01". "12"
            ' then 1 gives "121", and an empty box gives "1".
            If TextBox1.Text = "0" Then
                TextBox1.Text = "1"
            Else
                TextBox1.Text &= "1"
            End If
        ElseIf My.Settings.lbl2 = True Then
            ' The same leading-zero rule is applied to the second operand: "0" becomes "1", "7"
            ' becomes "71".
            If TextBox2.Text = "0" Then
                TextBox2.Text = "1"
            Else
                TextBox2.Text &= "1"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same eq reset, operand choice and leading-zero replacement as doone, for digit 2.
    ''' </summary>
    Private Sub dotwo()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            ' "0" becomes "2" and "30" becomes "302".
            If TextBox1.Text = "0" Then
                TextBox1.Text = "2"
            Else
                TextBox1.Text &= "2"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "2"
            Else
                TextBox2.Text &= "2"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 3.
    ''' </summary>
    Private Sub dothree()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "3"
            Else
                TextBox1.Text &= "3"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "3"
            Else
                TextBox2.Text &= "3"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 4.
    ''' </summary>
    Private Sub dofour()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "4"
            Else
                TextBox1.Text &= "4"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "4"

            Else
                TextBox2.Text &= "4"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 5.
    ''' </summary>
    Private Sub dofive()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "5"
            Else
                TextBox1.Text &= "5"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "5"
            Else
                TextBox2.Text &= "5"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 6.
    ''' </summary>
    Private Sub dosix()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "6"
            Else
                TextBox1.Text &= "6"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "6"
            Else
                TextBox2.Text &= "6"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 7.
    ''' </summary>
    Private Sub doseven()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "7"
            Else
                TextBox1.Text &= "7"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "7"
            Else
                TextBox2.Text &= "7"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 8.
    ''' </summary>
    Private Sub doeight()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "8"
            Else
                TextBox1.Text &= "8"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "8"
            Else
                TextBox2.Text &= "8"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as doone, for digit 9.
    ''' </summary>
    Private Sub donine()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "9"
            Else
                TextBox1.Text &= "9"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "9"
            Else
                TextBox2.Text &= "9"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same eq reset and operand choice as the other digits, but for zero.
    ''' </summary>
    Private Sub dozero()
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Nothing
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            ' A lone "0" stays "0", so repeated presses never build "00". An empty box becomes
            ' "0", and "10" becomes "100".
            If TextBox1.Text = "0" Then
                TextBox1.Text = "0"
            Else
                TextBox1.Text &= "0"
            End If
        ElseIf My.Settings.lbl2 = True Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "0"
            Else
                TextBox2.Text &= "0"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds a comma decimal separator to the active operand, at most once, and lets a separator
    ''' typed after a result continue from that result.
    ''' </summary>
    Private Sub docomma()
        ' Unlike the digit routines, a showing result is kept rather than wiped. TextBox3's text
        ' is converted with CDbl into val1 and copied into TextBox1, and only the second operand,
        ' val2, the result box and the symbol are cleared. Pressing the separator after 12 = then
        ' yields "12," as the new first operand.
        If My.Settings.eq = True Then
            My.Settings.eq = False
            My.Settings.val1 = CDbl(TextBox3.Text)
            TextBox1.Text = TextBox3.Text
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val2 = Nothing
            sym.Text = ""
        End If

        If My.Settings.lbl1 = True Then
            ' Both "," and "." count as an existing separator, so an operand holding either is
            ' left unchanged. "12,5" stays "12,5" on a second press.
            If (Not TextBox1.Text.Contains(",")) And (Not TextBox1.Text.Contains(".")) Then
                ' An empty operand gets a leading zero first, so the press gives "0," rather than
                ' a bare ",".
                If TextBox1.Text = "" Then
                    TextBox1.Text = "0"
                End If
                TextBox1.Text &= ","

            End If
        ElseIf My.Settings.lbl2 = True Then
            ' The same one-separator rule and empty-box rule for the second operand: "" becomes
            ' "0,", "8" becomes "8,".
            If (Not TextBox2.Text.Contains(",")) And (Not TextBox2.Text.Contains(".")) Then
                If TextBox2.Text = "" Then
                    TextBox2.Text = "0"
                End If
                TextBox2.Text &= ","
            End If
        End If

    End Sub


    ''' <summary>
    ''' Button1 through Button10 map to digits 1 to 9 and then 0, and Button11 maps to the
    ''' separator. Each handler only forwards to its routine, so entry behaviour lives in the do
    ''' routines.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        doone()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dotwo()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        dothree()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        dofour()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        dofive()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        dosix()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        doseven()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        doeight()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        donine()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        dozero()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        docomma()
    End Sub

    ''' <summary>
    ''' Button13 to Button16 forward to the four operator routines in the order plus, minus, by,
    ''' div.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        doplus()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        dominus()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        doby()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        dodiv()
    End Sub

    ''' <summary>
    ''' The equals routine is bound to Button12, out of the numeric order of the other buttons.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        doeq()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        c()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ce()
    End Sub

    ''' <summary>
    ''' Button19 to Button21 forward to the three memory routines.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        mems()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        meml()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        memc()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.About.ShowDialog()
    End Sub


    ''' <summary>
    ''' One handler serves both the menu item and toolbar button 6. ShowDialog is modal, so the
    ''' calculator takes no input until About is closed.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, ToolStripButton6.Click
        My.Forms.About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both the Exit menu item and toolbar button 7 route here and close this form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ToolStripButton7.Click
        Close()
    End Sub
End Class
