Public Class ArithmeticTests

    <Fact>
    Sub DivisionGivesTheResultAndItsLogLine()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button7, c.Button16, c.Button2, c.Button12)
                Assert.Equal("3,5", c.TextBox3.Text)
                Assert.Equal("7 / 2 = 3,5" & vbNewLine, c.TextBox4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DecimalsFollowTheCulture()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button2, c.Button11, c.Button5, c.Button13, c.Button1, c.Button12)
                Assert.Equal("3,5", c.TextBox3.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ChainedOperatorsFoldThePendingOne()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button2, c.Button11, c.Button5, c.Button13, c.Button1, c.Button15)
                Assert.Equal("3,5", c.TextBox1.Text)
                Assert.Equal("x", c.sym.Text)
                Click(c.Button2, c.Button12, c.Button14)
                Assert.Equal("7", c.TextBox1.Text)
                Assert.Equal("2,5 + 1 = 3,5" & vbNewLine & "3,5 x 2 = 7" & vbNewLine, c.TextBox4.Text)
                Click(c.Button13, c.Button10, c.Button16)
                Assert.Equal("7", c.TextBox1.Text)
                Assert.Equal("", c.TextBox2.Text)
                Assert.EndsWith("7 + 0 = 7" & vbNewLine, c.TextBox4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub OperatorsOnAnEmptyFirstOperandStartFromZero()
        Run(Sub()
                Dim c = Calc()
                For Each op In {c.Button14, c.Button15, c.Button16}
                    Click(c.Button18, op)
                    Assert.Equal("0", c.TextBox1.Text)
                    Assert.Equal(op.Text, c.sym.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub DivisionByZeroIsAMathError()
        Run(Sub()
                Dim c = Calc()
                Dim said = Answer(Sub() Click(c.Button5, c.Button16, c.Button10, c.Button12), Press("OK"))
                Assert.Equal({"Cannot divide by zero!"}, said)
                Assert.Equal("MATH ERROR", c.TextBox3.Text)
                c.Button13.PerformClick()
                Assert.Equal("0", c.TextBox1.Text)
                Assert.Equal("+", c.sym.Text)
            End Sub)
    End Sub

    <Fact>
    Sub EqualsNeedsAnOperatorAndADivisor()
        Run(Sub()
                Dim c = Calc()
                Dim said = Answer(Sub() Click(c.Button5, c.Button12, c.Button16, c.Button12), Press("OK"), Press("OK"))
                Assert.Equal({"Select an operator first!", "Select a correct value first!"}, said)
                Assert.Equal("", c.TextBox3.Text)
            End Sub)
    End Sub
End Class
