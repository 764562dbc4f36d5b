Public Class EditTests

    <Fact>
    Sub ClearTakesTheOperandAndClearAllTakesEverything()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button1, c.Button2, c.Button13, c.Button3, c.Button17)
                Assert.Equal("12", c.TextBox1.Text)
                Assert.Equal("", c.TextBox2.Text)
                Assert.Equal("+", c.sym.Text)
                c.Button18.PerformClick()
                Assert.Equal("", c.TextBox1.Text)
                Assert.Equal("", c.sym.Text)
                c.Button4.PerformClick()
                Assert.Equal("4", c.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesTheLastCharacter()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button1, c.Button2, c.Button3, c.Button34)
                Assert.Equal("12", c.TextBox1.Text)
                Key(c, Keys.Delete)
                c.Button34.PerformClick()
                Assert.Equal("0", c.TextBox1.Text)
                Dim said = Answer(Sub() c.Button34.PerformClick(), Press("OK"))
                Assert.Equal({"No more characters to delete!"}, said)
                Click(c.Button18, c.Button1, c.Button2, c.Button13, c.Button3, c.Button12)
                Assert.Equal("15", c.TextBox3.Text)
                c.Button34.PerformClick()
                Assert.Equal("1", c.TextBox1.Text)
                Assert.Equal("", c.TextBox3.Text)
                Assert.Equal("", c.sym.Text)
            End Sub)
    End Sub

    <Fact>
    Sub MemorySavesRecallsAndClears()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button4, c.Button2, c.Button19)
                Assert.Equal("42", c.TextBox5.Text)
                Click(c.Button13, c.Button20)
                Assert.Equal("42", c.TextBox2.Text)
                c.Button21.PerformClick()
                Assert.Equal("0", c.TextBox5.Text)
            End Sub)
    End Sub
End Class
