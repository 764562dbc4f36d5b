Public Class DialogTests

    <Fact>
    Sub OptionsSavedWithShortcutsOffTurnTheKeysOff()
        Run(Sub()
                Dim c = Calc()
                Dim s = ZalvaTix.My.MySettings.Default
                Answer(Sub() c.ToolStripButton3.PerformClick(), Sub(f)
                                                                    Assert.True(Forms.Options.CheckBox1.Checked)
                                                                    Forms.Options.CheckBox1.Checked = False
                                                                    Forms.Options.CheckBox2.Checked = True
                                                                    Press("Save")(f)
                                                                End Sub)
                Assert.False(s.Shortcuts)
                Assert.True(s.SaveLog)
                Key(c, Keys.NumPad5)
                Assert.Equal("", c.TextBox1.Text)
                Answer(Sub() c.ToolStripButton3.PerformClick(), Sub(f)
                                                                    Forms.Options.CheckBox1.Checked = True
                                                                    Press("Cancel")(f)
                                                                End Sub)
                Assert.False(s.Shortcuts)
            End Sub)
    End Sub

    <Fact>
    Sub HelpOpensFromF1AndTheToolbar()
        Run(Sub()
                Dim c = Calc()
                Dim said = Answer(Sub()
                                      Key(c, Keys.F1)
                                      c.ToolStripButton5.PerformClick()
                                  End Sub, Sub(f) f.Close(), Sub(f) f.Close())
                Assert.Equal({"ZalvaTix Help", "ZalvaTix Help"}, said)
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheVersion()
        Run(Sub()
                Dim c = Calc()
                Dim version As String = Nothing
                Dim said = Answer(Sub() c.ToolStripButton6.PerformClick(), Sub(f)
                                                                               version = Forms.About.Label3.Text
                                                                               f.Close()
                                                                           End Sub)
                Assert.Equal({"About ZalvaTix V.3.0"}, said)
                Assert.Equal("V.3.0", version)
            End Sub)
    End Sub
End Class
