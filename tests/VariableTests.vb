Public Class VariableTests

    <Fact>
    Sub TheVariablesButtonShowsAndHidesThePanel()
        Run(Sub()
                Dim c = Calc()
                c.Button41.PerformClick()
                Assert.Equal(864, c.Width)
                Assert.Equal(842, c.GroupBox6.Width)
                c.Button41.PerformClick()
                Assert.Equal(580, c.Width)
                Assert.Equal(">>>>>>>>>>>>", c.Button41.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AResultIsAddedOnceUnlessConfirmedAndInsertedBack()
        Run(Sub()
                Dim c = Calc()
                Click(c.Button2, c.Button13, c.Button3, c.Button12, c.Button40)
                Dim said = Answer(Sub() c.Button40.PerformClick(), Press("No"))
                Assert.StartsWith("Value already entered.", said(0))
                Assert.Equal({"5"}, c.ListBox1.Items.Cast(Of String))
                c.ListBox1.SelectedIndex = 0
                Click(c.Button18, c.Button13)
                Raise(c.ListBox1, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal("5", c.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub OperandsAreAddedDeletedAndClearedAndAnEmptyOneIsRefused()
        Run(Sub()
                Dim c = Calc()
                Dim said = Answer(Sub() c.Button38.PerformClick(), Press("OK"))
                Assert.Equal({"No value found"}, said)
                Click(c.Button7, c.Button13, c.Button8, c.Button38, c.Button39)
                Assert.Equal({"7", "8"}, c.ListBox1.Items.Cast(Of String))
                c.ListBox1.SelectedIndex = 0
                c.Button36.PerformClick()
                Assert.Equal({"8"}, c.ListBox1.Items.Cast(Of String))
                c.Button37.PerformClick()
                Assert.Empty(c.ListBox1.Items)
            End Sub)
    End Sub

    <Fact>
    Sub TheVarDialogAddsATypedValue()
        Run(Sub()
                Dim c = Calc()
                Answer(Sub() c.Button35.PerformClick(), Enter("42", "Add"))
                Assert.Equal({"42"}, c.ListBox1.Items.Cast(Of String))
            End Sub)
    End Sub
End Class
