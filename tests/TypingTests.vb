Public Class TypingTests

    <Fact>
    Sub DigitsAndTheSeparatorBuildTheOperand()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button10, c.Button10)
                Assert.Equal("0", c.TextBox1.Text)
                Click(c.Button1, c.Button2, c.Button11, c.Button11, c.Button5)
                Assert.Equal("12,5", c.TextBox1.Text)
                Click(c.Button13, c.Button10, c.Button9)
                Assert.Equal("9", c.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TheLengthCapsTurnTheKeysOffAndBackOn()
        Run(Sub()
                Dim c = Calc()
                For i = 1 To 28
                    c.Button1.PerformClick()
                Next
                Assert.Equal(28, c.TextBox1.TextLength)
                Assert.False(c.Button1.Enabled)
                Assert.False(c.Button11.Enabled)
                c.Button34.PerformClick()
                Assert.True(c.Button1.Enabled)
                c.Button13.PerformClick()
                For i = 1 To 26
                    c.Button2.PerformClick()
                Next
                Assert.False(c.Button2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub KeyboardShortcutsWork()
        Run(Sub()
                Dim c = Calc()
                For Each k In {Keys.NumPad7, Keys.Add, Keys.NumPad2, Keys.End}
                    Key(c, k)
                Next
                Assert.Equal("9", c.TextBox3.Text)
                Key(c.Button5, Keys.Insert)
                Assert.Equal("-9", c.TextBox1.Text)
                Key(c, Keys.V)
                Assert.Equal(864, c.Width)
            End Sub)
    End Sub
End Class
