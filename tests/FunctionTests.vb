Public Class FunctionTests

    <Fact>
    Sub PiIsInsertedAndUsedByEquals()
        Run(Sub()
                Dim c = Calc()
                c.Button26.PerformClick()
                Assert.Equal("3,1415926535897932384626433832795", c.TextBox1.Text)
                Click(c.Button15, c.Button2, c.Button12)
                Assert.StartsWith("6,28318530717", c.TextBox3.Text)
                Click(c.Button13, c.Button30)
                Assert.Equal("1,5707963267948966192313216916398", c.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TrigonometryTakesTheOperandAndRefusesAnEmptyOne()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button27, c.Button24)
                Assert.Equal("0,5", c.TextBox1.Text)
                Dim said = Answer(Sub() Click(c.Button18, c.Button22), Press("OK"))
                Assert.Equal({"Cannot do tg to null value"}, said)
                Assert.Equal("", c.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub PowerAsksTheExponent()
        Run(Sub()
                Dim c = Calc()
                Dim said = Answer(Sub() Click(c.Button9, c.Button31), Enter("0,5", "OK"))
                Assert.Equal({"Power"}, said)
                Assert.Equal("3", c.TextBox1.Text)
                Answer(Sub() c.Button31.PerformClick(), Press("Cancel"))
                Assert.Equal("3", c.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub RootAsksTheDegreeAndRefusesNegativeNumbers()
        Run(Sub()
                Dim c = Calc()
                Answer(Sub() Click(c.Button6, c.Button11, c.Button2, c.Button5, c.Button32), Enter("2", "OK"))
                Assert.Equal("2,5", c.TextBox1.Text)
                Answer(Sub() c.Button32.PerformClick(), Press("Cancel"))
                Assert.Equal("2,5", c.TextBox1.Text)
                Dim said = Answer(Sub() Click(c.Button18, c.Button4, c.Button33, c.Button32), Enter("2", "OK"), Press("OK"))
                Assert.Equal("Cannot do square root of negative number", said(1))
                Assert.Equal("-4", c.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ChangeSignTurnsAResultIntoTheFirstOperand()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button2, c.Button11, c.Button5, c.Button13, c.Button3, c.Button12, c.Button33)
                Assert.Equal("-5,5", c.TextBox1.Text)
                Assert.Equal("", c.TextBox3.Text)
                c.Button33.PerformClick()
                Assert.Equal("5,5", c.TextBox1.Text)
            End Sub)
    End Sub
End Class
