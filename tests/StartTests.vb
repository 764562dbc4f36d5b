Public Class StartTests

    <Fact>
    Sub FirstStartOpensTheCalculatorInEnglishAfterTheWelcomePrompts()
        Run(Sub()
                Dim s = ZalvaTix.My.MySettings.Default
                s.Frst = False
                s.Shell = False
                s.Language = "English"
                IO.File.Delete("C:\TEMP\d.ico")
                Forms.calculator = Nothing
                Dim title As String = Nothing, log As String = Nothing
                Dim look As New Timer With {.Interval = 100}
                AddHandler look.Tick, Sub()
                                          Dim c As calculator = Forms.calculator
                                          If Not (s.Frst AndAlso c.Visible) Then Return
                                          look.Stop()
                                          title = c.Text
                                          log = c.Button23.Text
                                          c.Close()
                                      End Sub
                Dim said = Answer(Sub()
                                      look.Start()
                                      Dim app As New ZalvaTix.My.MyApplication()
                                      app.Run({})
                                  End Sub, Press("No"), Press("No"))
                look.Dispose()
                Assert.StartsWith("Welcome to the ZalvaTix.", said(0))
                Assert.StartsWith("Are you a Visual basic expert?", said(1))
                Assert.Equal("ZalvaTix V.3.0", title)
                Assert.Equal("Log", log)
                Assert.True(IO.File.Exists("C:\TEMP\d.ico"))
                Assert.True(s.Frst)
            End Sub)
    End Sub

    <Fact>
    Sub SettingsOnlyReadAtTheStartKeepTheirValuesThroughASave()
        Run(Sub()
                Calc()
                Dim s = ZalvaTix.My.MySettings.Default
                s.Save()
                s.Reload()
                Assert.Equal("V.3.0", s.version)
                Assert.Equal("English", s.Language)
            End Sub)
    End Sub

    <Fact>
    Sub StartWithShellOnRegistersLogFiles()
        Run(Sub()
                Calc(shell:=True)
                Dim root = Microsoft.Win32.Registry.ClassesRoot
                Assert.Equal("vbtlogfile", root.OpenSubKey(".vbtlog").GetValue(""))
                Assert.Equal("""" & Application.ExecutablePath & """ ""%1""", root.OpenSubKey("vbtlogfile\Shell\Open\command").GetValue(""))
            End Sub)
    End Sub

    <Fact>
    Sub LanguageButtonsTurnTheTexts()
        Run(Sub()
                Dim c = Calc()
                c.ToolStripButton9.PerformClick()
                Pump()
                Assert.Equal("ZenvaVel kalkulator V.3.0", c.Text)
                Assert.Equal("Logg", c.Button23.Text)
                c.ToolStripButton10.PerformClick()
                Pump()
                Assert.Equal("Calculatrice ZenvaVel V.3.0", c.Text)
                Assert.Equal("Aide Calculatrive ZenvaVel", Forms.Help.Text)
                c.ToolStripButton8.PerformClick()
                Pump()
                Assert.Equal("ZalvaTix V.3.0", c.Text)
                Assert.Equal("Enable Keyboard Shortcuts", Forms.Options.CheckBox1.Text)
            End Sub)
    End Sub
End Class
