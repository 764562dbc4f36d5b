Public Class ToolbarTests

    <Fact>
    Sub MenuItemsReachTheJobsOfTheirButtons()
        Run(Sub()
                Dim c = Calc()
                c.Button3.PerformClick()
                c.ToolStripMenuItem11.PerformClick()
                c.InsertΠ2ToolStripMenuItem.PerformClick()
                c.ToolStripMenuItem14.PerformClick()
                Assert.Equal("3 x 1,5707963267948966192313216916398 = " & c.TextBox3.Text & vbNewLine, c.TextBox4.Text)
                Assert.StartsWith("4,71238898038", c.TextBox3.Text)
                c.SaveToolStripMenuItem.PerformClick()
                Assert.Equal(c.TextBox3.Text, c.TextBox5.Text)
                c.AddResultToolStripMenuItem1.PerformClick()
                Assert.Equal({c.TextBox3.Text}, c.ListBox1.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub ModeHidesAndShowsTheScientificGroups()
        Run(Sub()
                Dim c = Calc()
                c.StandardToolStripMenuItem.PerformClick()
                Assert.False(c.GroupBox3.Visible)
                Assert.False(c.GroupBox4.Visible)
                c.ScientificToolStripMenuItem.PerformClick()
                Assert.True(c.GroupBox3.Visible)
                Assert.True(c.GroupBox4.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub TheConverterTurnsTextIntoBinaryAndBackAndSendsItOn()
        Run(Sub()
                Dim c = Calc()
                Forms.B2D = Nothing
                c.ToolStripButton4.PerformClick()
                Dim b = Forms.B2D
                Assert.True(b.Visible)
                For Each k In "12"
                    Raise(b, "OnKeyPress", New KeyPressEventArgs(k))
                Next
                Assert.Equal("00110001 00110010", b.TextBox2.Text)
                b.ComboBox1.SelectedIndex = 1
                b.ComboBox2.SelectedIndex = 0
                For Each k In "0110001"
                    Raise(b, "OnKeyPress", New KeyPressEventArgs(k))
                Next
                Assert.Equal("00110001", b.TextBox1.Text)
                Assert.Equal("1", b.TextBox2.Text)
                Click(b.Button2, b.Button3, b.Button4)
                Assert.Equal("1", c.TextBox1.Text)
                Assert.Equal("1", c.TextBox5.Text)
                Assert.Equal({"1"}, c.ListBox1.Items.Cast(Of String))
                b.Close()
            End Sub)
    End Sub
End Class
