<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(400, 360)
        Me.TextBox1.Text = "ZalvaTix is a calculator." & vbCrLf & _
            "" & vbCrLf & _
            "Type the first number, pick an operator (+, -, x, /), type the second number and press = for the result. An operator pressed after a second number works out the pending one first, so calculations chain. Each result is written to the log." & vbCrLf & _
            "C clears the number being typed, CE clears the whole calculation and Del removes the last character." & vbCrLf & _
            "MS stores the shown number in the memory, MR puts it back and MC clears the memory." & vbCrLf & _
            "Tangent, Sine and Cosine take radians; the π buttons insert π and its fractions. x^y raises to a power, √ takes a root and +/- changes the sign." & vbCrLf & _
            "Log shows or hides the log, which can be saved to a .vbtlog file and opened again. >>> shows the variables: add the result, an operand or a typed value, and double-click a variable to use it." & vbCrLf & _
            "" & vbCrLf & _
            "Keyboard shortcuts, while they are enabled in Options:" & vbCrLf & _
            "F1: Help" & vbCrLf & _
            "Numpad 0-9: digits" & vbCrLf & _
            "Comma (first number), numpad decimal (second number): separator" & vbCrLf & _
            "Numpad + - * /: operators" & vbCrLf & _
            "End: =" & vbCrLf & _
            "Delete: remove the last character" & vbCrLf & _
            "Insert: change the sign" & vbCrLf & _
            "S, C, T: sine, cosine, tangent" & vbCrLf & _
            "L: show or hide the log" & vbCrLf & _
            "V: show or hide the variables"
        '
        'Help
        '
        Me.ClientSize = New System.Drawing.Size(400, 360)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ZalvaTix Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
