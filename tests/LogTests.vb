Public Class LogTests

    Private ReadOnly File As String = IO.Path.Combine(IO.Path.GetTempPath(), "zalvatix-test.vbtlog")

    <Fact>
    Sub TheLogButtonShowsAndHidesTheLog()
        Run(Sub()
                Dim c = Calc()
                Assert.Equal(388, c.Height)
                c.Button23.PerformClick()
                Pump()
                Assert.Equal(570, c.Height)
                c.Button23.PerformClick()
                Pump()
                Assert.Equal(388, c.Height)
            End Sub)
    End Sub

    <Fact>
    Sub TheLogIsCopiedSavedClearedAndLoadedBack()
        Run(Sub()
                IO.File.Delete(File)
                Dim c = Calc()
                Click(c.Button1, c.Button13, c.Button1, c.Button12)
                c.CopyAllToolStripMenuItem.PerformClick()
                Assert.Equal("1 + 1 = 2" & vbNewLine, Clipboard.GetText())
                c.SaveFileDialog1.FileName = File
                Answer(Sub() c.SaveLogToolStripMenuItem1.PerformClick(), Press("Save"))
                Assert.Equal("1 + 1 = 2" & vbNewLine, IO.File.ReadAllText(File))
                c.ClearLog.PerformClick()
                Assert.Equal("", c.TextBox4.Text)
                c.CopyAllToolStripMenuItem.PerformClick()
                Assert.Equal("", Clipboard.GetText())
                c.OpenFileDialog1.FileName = File
                Answer(Sub() c.LoadLogToolStripMenuItem.PerformClick(), Press("Open"))
                Assert.Equal("1 + 1 = 2" & vbNewLine, c.TextBox4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ALoadedLogTopsTheRecentLogsAndASlotReloadsIt()
        Run(Sub()
                IO.File.WriteAllText(File, "2 x 2 = 4" & vbNewLine)
                Dim s = ZalvaTix.My.MySettings.Default
                s.rc1 = "a" : s.rc2 = "b" : s.rc3 = "c" : s.rc4 = "d" : s.rc5 = "e"
                Dim c = Calc()
                Assert.Equal("e", c.EmptyToolStripMenuItem4.Text)
                c.OpenFileDialog1.FileName = File
                Answer(Sub() c.OpenNewToolStripMenuItem.PerformClick(), Press("Open"))
                Assert.Equal({File, "a", "b", "c", "d"}, {s.rc1, s.rc2, s.rc3, s.rc4, s.rc5})
                Assert.Equal(File, c.EmptyToolStripMenuItem.Text)
                Assert.Equal("d", c.EmptyToolStripMenuItem4.Text)
                c.ClearToolStripMenuItem2.PerformClick()
                c.EmptyToolStripMenuItem.PerformClick()
                Assert.Equal("2 x 2 = 4" & vbNewLine, c.TextBox4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AStartWithAMissingLogFileSaysSoAndGoesOn()
        Dim start As New ProcessStartInfo("mono", """" & GetType(calculator).Assembly.Location & """ """ & File & ".missing""") With {.UseShellExecute = False}
        Using p = Process.Start(start)
            Dim ended As Boolean = p.WaitForExit(5000)
            If Not ended Then p.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Fact>
    Sub ClosingAsksToSaveAnUnsavedLogOnly()
        Run(Sub()
                IO.File.Delete(File)
                Dim c = Calc()
                ZalvaTix.My.MySettings.Default.SaveLog = True
                Click(c.Button3, c.Button13, c.Button3, c.Button12)
                c.SaveFileDialog1.FileName = File
                Dim said = Answer(Sub() c.ExitToolStripMenuItem2.PerformClick(), Press("Yes"), Press("Save"))
                Assert.StartsWith("The log is not saved.", said(0))
                Assert.True(c.IsDisposed)
                Assert.Equal("3 + 3 = 6" & vbNewLine, IO.File.ReadAllText(File))
                c = Calc()
                ZalvaTix.My.MySettings.Default.SaveLog = True
                Click(c.Button3, c.Button13, c.Button3, c.Button12, c.ClearLog)
                Answer(Sub() c.ToolStripButton7.PerformClick())
                Assert.True(c.IsDisposed)
            End Sub)
    End Sub
End Class
