' Converts typed input either from decimal text, read character by character as ASCII, to
' space-separated 8-bit binary, or from binary back to text, and sends the result to the
' calculator form. Key presses anywhere on the form append to TextBox1, whose TextChanged handler
' recomputes TextBox2 from the two combo box modes. The three buttons copy TextBox2 into the
' calculator's operands, memory or list.
Imports System.Text
Imports System.Text.RegularExpressions

Public Class B2D

    ''' <summary>
    ''' True while ComboBox1 selects binary input; KeyPress uses it to reject 2-9 and the point and
    ''' to keep a lone "0".
    ''' </summary>
    Dim bin As Boolean = False

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' After an equals (eq set), the calculator is reset with this value as the first operand;
        ' otherwise the value fills whichever slot lbl1 or lbl2 marks as open, and nothing happens
        ' if neither is.
        If My.Settings.eq = True Then
            My.Settings.eq = False
            calculator.TextBox1.Text = TextBox2.Text
            calculator.sym.Text = ""
            calculator.TextBox2.Text = ""
            calculator.TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            My.Settings.lbl1 = True
            My.Settings.lbl2 = True
        Else
            If My.Settings.lbl1 = True Then
                calculator.TextBox1.Text = TextBox2.Text
            ElseIf My.Settings.lbl2 = True Then
                calculator.TextBox2.Text = TextBox2.Text
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        My.Settings.mem = TextBox2.Text
        calculator.TextBox5.Text = TextBox2.Text
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If calculator.ListBox1.Items.Contains(TextBox2.Text) Then
            ' A duplicate is added only if the user answers Yes.
            If MsgBox("Value already entered." + vbNewLine + "Would like to re-enter it", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then : calculator.ListBox1.Items.Add(TextBox2.Text) : End If
        Else
            calculator.ListBox1.Items.Add(TextBox2.Text)
        End If
    End Sub

    Private Sub B2D_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Defaults to decimal input and binary output; changing ComboBox1's index also runs its
        ' SelectedIndexChanged handler, which resets both boxes and bin.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 1
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If ComboBox1.SelectedIndex = 0 Then
            If ComboBox2.SelectedIndex = 0 Then
                'DEC 2 DEC
                TextBox2.Text = TextBox1.Text
            ElseIf ComboBox2.SelectedIndex = 1 Then
                'DEC 2 BIN
                If TextBox1.Text <> "" Then
                    Dim s As New StringBuilder
                    ' Each character's ASCII code is converted, not the number as a whole: "5" is
                    ' byte 53, giving "00110101". Empty input leaves TextBox2 unchanged.
                    For Each Dig As Byte In System.Text.Encoding.ASCII.GetBytes(TextBox1.Text)
                        ' converts to string and padded to 8 digit binary
                        s.Append(Convert.ToString(Dig, 2).PadLeft(8, "0"c))
                        ' gaps between each 8-bit byte
                        s.Append(" ")
                    Next

                    ' Drops the space after the last byte.
                    TextBox2.Text = s.ToString.Substring(0, s.ToString.Length - 1)
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then
            If ComboBox2.SelectedIndex = 0 Then
                'BIN 2 DEC
                Dim size As Integer
                ' Spaces and other non-bit characters are stripped and the bits are read in groups
                ' of 8, ignoring any leftover. "01000001" decodes to "A"; fewer than 8 bits give
                ' size -1, an empty array and an empty result.
                Dim source As String = Regex.Replace(TextBox1.Text, "[^01]", "")
                size = source.Length \ 8 - 1
                Dim bytes(size) As Byte
                For i As Integer = 0 To (bytes.Length - 1) Step 1
                    bytes(i) = Convert.ToByte(source.Substring(i * 8, 8), 2)
                Next i
                TextBox2.Text = Encoding.ASCII.GetString(bytes)
            ElseIf ComboBox2.SelectedIndex = 1 Then
                'BIN 2 BIN
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because the form and every control share this handler, a key pressed anywhere appends to
    ''' TextBox1 and so triggers a new conversion.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress, TextBox1.KeyPress, ComboBox1.KeyPress, Button4.KeyPress, ComboBox2.KeyPress, Button3.KeyPress, Button2.KeyPress, TextBox2.KeyPress
        ' TextBox1 is read-only, so all typing goes through this handler. The lone "0" placeholder
        ' is cleared so the first digit replaces it; in binary it stays, as the first bit.
        If TextBox1.Text = "0" And bin = False Then : TextBox1.Text = "" : End If
        If e.KeyChar = "1" Then
            TextBox1.Text &= "1"
        ElseIf e.KeyChar = "0" Then
            TextBox1.Text &= "0"
        ElseIf e.KeyChar = "2" And bin = False Then
            TextBox1.Text &= "2"
        ElseIf e.KeyChar = "3" And bin = False Then
            TextBox1.Text &= "3"
        ElseIf e.KeyChar = "4" And bin = False Then
            TextBox1.Text &= "4"
        ElseIf e.KeyChar = "5" And bin = False Then
            TextBox1.Text &= "5"
        ElseIf e.KeyChar = "6" And bin = False Then
            TextBox1.Text &= "6"
        ElseIf e.KeyChar = "7" And bin = False Then
            TextBox1.Text &= "7"
        ElseIf e.KeyChar = "8" And bin = False Then
            TextBox1.Text &= "8"
        ElseIf e.KeyChar = "9" And bin = False Then
            TextBox1.Text &= "9"
        ElseIf e.KeyChar = "." And bin = False Then
            ' A leading point becomes "0.".
            If TextBox1.Text = "" Then : TextBox1.Text = "0" : End If
            TextBox1.Text &= "."
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Setting TextBox1 converts "0" at once; TextBox2 is reset afterwards so that result is
        ' overwritten.
        TextBox1.Text = "0"
        TextBox2.Text = "0"
        If ComboBox1.SelectedIndex = 0 Then
            bin = False
        Else ' binary selected
            bin = True
        End If
    End Sub
End Class
