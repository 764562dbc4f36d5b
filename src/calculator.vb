' Drives the main calculator window: it sets the captions for the chosen language, prepares state
' at startup, deletes digits, maps keys to calculator actions, resizes the window for the log and
' variables panels, and keeps a list of recent logs. Operand state lives in My.Settings and is
' shared by every routine here. val1 and val2 hold the two operand values, lbl1 or lbl2 marks
' whether TextBox1 or TextBox2 is being edited, and eq marks that a result is showing in TextBox3.
' The form fields logshown, varon, saved, type and log carry the rest of the state. The toolbar
' language buttons only change My.Settings.Language, and the Language timer's tick applies the
' captions, so startup calls that tick handler directly before anything else.
Imports System.IO

Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes English captions to this form's controls and to controls on the Options, Help and
    ''' About forms, and appends My.Settings.version to both window titles. Language_Tick calls it
    ''' on every tick while English is selected, so the captions are written again each time.
    ''' </summary>
    Private Sub English()
        GroupBox6.Text = "Log"
        GroupBox8.Text = "Variables"
        ClearToolStripMenuItem.Text = "Clear"
        Text = "ZalvaTix " + My.Settings.version
        ToolStripDropDownButton8.Text = "Open"
        OpenNewToolStripMenuItem.Text = "Open"
        RecentToolStripMenuItem.Text = "Recent"
        ToolStripButton2.Text = "Save"
        ToolStripDropDownButton7.Text = "Mode"
        StandardToolStripMenuItem.Text = "Standard"
        ScientificToolStripMenuItem.Text = "Scientific"
        ToolStripButton3.Text = "Options"
        Options.Text = "Options"
        Options.CheckBox1.Text = "Enable Keyboard Shortcuts"
        Options.CheckBox2.Text = "Ask For Log SAving On Exit"
        Options.CheckBox3.Text = "Enable Shell Integration"
        Options.Button1.Text = "Save"
        Options.Button2.Text = "Cancel"
        ToolStripDropDownButton2.Text = "Log"
        ToolStripButton4.Text = "Unit Converter"
        ToolStripDropDownButton4.Text = "Variables"
        ShowHideToolStripMenuItem.Text = "Show/Hide"
        ClearToolStripMenuItem2.Text = "Clear"
        CopyAllToolStripMenuItem1.Text = "Copy All"
        ShowHideVariablesToolStripMenuItem.Text = "Show/Hide Variables"
        AddToolStripMenuItem1.Text = "Add"
        AddFirstValueToolStripMenuItem1.Text = "Add First Value"
        AddSecondValueToolStripMenuItem1.Text = "Add Second Value"
        AddResultToolStripMenuItem1.Text = "Add Result"
        DeleteSelectedToolStripMenuItem1.Text = "Delete Selected"
        ClearToolStripMenuItem4.Text = "Clear"
        ToolStripDropDownButton1.ToolTipText = "Operators/Functions"
        ToolStripDropDownButton5.Text = "Trigonometry"
        DeleteToolStripMenuItem1.Text = "Delete"
        Help.Text = "ZalvaTix Help"
        Button23.Text = "Log"
        About.GroupBox5.Text = "Translators"
        InsertΠToolStripMenuItem.Text = "Insert Π"
        InsertΠ2ToolStripMenuItem.Text = "Insert Π/2"
        InsertΠ3ToolStripMenuItem.Text = "Insert Π/3"
        InsertΠ4ToolStripMenuItem.Text = "Insert Π/4"
        InsertΠ6ToolStripMenuItem.Text = "Insert Π/6"
        SinusToolStripMenuItem.Text = "Sine"
        CosinesToolStripMenuItem.Text = "Cosine"
        DeleteSelectedToolStripMenuItem1.Text = "Delete"
        ClearToolStripMenuItem5.Text = "Clear"
        ClearAllToolStripMenuItem1.Text = "Clear All"
        ToolStripDropDownButton3.Text = "Memory"
        SaveToolStripMenuItem.Text = "Save"
        LoadToolStripMenuItem.Text = "Load"
        ClearToolStripMenuItem3.Text = "Clear"
        ToolStripButton5.Text = "Help"
        ToolStripButton6.Text = "About"
        Button25.Text = "Cosine"
        Button24.Text = "Sine"
        GroupBox5.Text = "Screen"
        GroupBox1.Text = "Numbers"
        GroupBox2.Text = "Operators"
        GroupBox3.Text = "Trigometry"
        GroupBox7.Text = "Memory screen"
        GroupBox4.Text = "Functions"
        Button35.Text = "Add"
        Button36.Text = "Delete Selected"
        Button37.Text = "Clear"
        Button38.Text = "Add First Value"
        Button39.Text = "Add Second Value"
        Button40.Text = "Add Result"
        ClearLog.Text = "Clear Log"
        About.Text = "About ZalvaTix " + My.Settings.version
        About.GroupBox1.Text = "About"
        About.GroupBox2.Text = "Creator"
        About.GroupBox4.Text = "Version"
        About.Button1.Text = "Preview"
        About.GroupBox6.Text = "Helpful links"
    End Sub
    ''' <summary>
    ''' Sets the same controls as English, with Norwegian text. A control left out of one language
    ''' routine keeps the caption of the previously applied language after a switch, so a new
    ''' control needs a line in every routine.
    ''' </summary>
    Private Sub Norsk()
        GroupBox6.Text = "Logg"
        GroupBox8.Text = "Variabler"
        ClearToolStripMenuItem.Text = "Fjern"
        Text = "ZenvaVel kalkulator " + My.Settings.version
        ToolStripDropDownButton8.Text = "åpen"
        OpenNewToolStripMenuItem.Text = "åpen"
        RecentToolStripMenuItem.Text = "Tidligere"
        ToolStripButton2.Text = "Lagre"
        ToolStripDropDownButton7.Text = "Modus"
        StandardToolStripMenuItem.Text = "Standard"
        ScientificToolStripMenuItem.Text = "Vitenskapelig"
        ToolStripButton3.Text = "Instillinger"
        Options.Text = "Instillinger"
        Options.CheckBox1.Text = "Aktiver hurtigtaster"
        Options.CheckBox2.Text = "Spør for lagring"
        Options.CheckBox3.Text = "Aktiver Shell integrasjon"
        Options.Button1.Text = "Lagre"
        Options.Button2.Text = "Avbryt"
        ToolStripDropDownButton2.Text = "Logg"
        ToolStripButton4.Text = "Enhet konverter"
        ToolStripDropDownButton4.Text = "Variabler"
        ShowHideToolStripMenuItem.Text = "Vis/Skjul"
        ClearToolStripMenuItem2.Text = "Fjern"
        CopyAllToolStripMenuItem1.Text = "Kopiere alle"
        ShowHideVariablesToolStripMenuItem.Text = "Vis/Skjul variabler"
        AddToolStripMenuItem1.Text = "Legg"
        AddFirstValueToolStripMenuItem1.Text = "Legg første verdi"
        AddSecondValueToolStripMenuItem1.Text = "Legg andre verdi"
        AddResultToolStripMenuItem1.Text = "Legg resultat"
        DeleteSelectedToolStripMenuItem1.Text = "Slett valgt"
        ClearToolStripMenuItem4.Text = "Fjern"
        ToolStripDropDownButton1.ToolTipText = "Operatører/funksjoner"
        ToolStripDropDownButton5.Text = "Trigonometri"
        DeleteToolStripMenuItem1.Text = "Slett"
        Help.Text = "ZenvaVel kalkulator hjelp"
        Button23.Text = "Logg"
        About.GroupBox5.Text = "Oversettere"
        InsertΠToolStripMenuItem.Text = "Sette inn Π"
        InsertΠ2ToolStripMenuItem.Text = "Sette inn Π/2"
        InsertΠ3ToolStripMenuItem.Text = "Sette inn Π/3"
        InsertΠ4ToolStripMenuItem.Text = "Sette inn Π/4"
        InsertΠ6ToolStripMenuItem.Text = "Sette inn Π/6"
        SinusToolStripMenuItem.Text = "Sinus"
        CosinesToolStripMenuItem.Text = "Cosinus"
        DeleteSelectedToolStripMenuItem1.Text = "Slett"
        ClearToolStripMenuItem5.Text = "Fjern"
        ClearAllToolStripMenuItem1.Text = "Fjern alle"
        ToolStripDropDownButton3.Text = "Minne"
        SaveToolStripMenuItem.Text = "Lagre"
        LoadToolStripMenuItem.Text = "Beregninger"
        ClearToolStripMenuItem3.Text = "Fjern"
        ToolStripButton5.Text = "Hjelp"
        ToolStripButton6.Text = "Om"
        Button25.Text = "Cosinus"
        Button24.Text = "Sinus"
        GroupBox5.Text = "Skjerm"
        GroupBox1.Text = "Tall"
        GroupBox2.Text = "Operatører"
        GroupBox3.Text = "Trigometri"
        GroupBox7.Text = "Minne skjerm"
        GroupBox4.Text = "Funksjoner"
        Button35.Text = "Legg"
        Button36.Text = "Slett valgt"
        Button37.Text = "Fjern"
        Button38.Text = "Legg første verdi"
        Button39.Text = "Legg andre verdi"
        Button40.Text = "Legg resultat"
        ClearLog.Text = "Fjern Logg"
        About.Text = "Om ZenvaVel kalkulator " + My.Settings.version
        About.GroupBox1.Text = "Om"
        About.GroupBox2.Text = "Skaperen"
        About.GroupBox4.Text = "Versjon"
        About.Button1.Text = "Forhåndsvisning"
        About.GroupBox6.Text = "Hjelpfulle linker"
    End Sub
    ''' <summary>
    ''' Captions and the recent-log menu are filled first. The operand state is then reset, so input
    ''' begins on the first operand with no result pending, whatever values were left over from the
    ''' last run.
    ''' </summary>
    Private Sub calculator_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Language_Tick(sender, e)
        Call showrecent()
        ' Both operand values start at 0, TextBox1 is the active operand, and no result is marked
        ' as showing.
        My.Settings.val1 = 0
        My.Settings.val2 = 0
        My.Settings.lbl1 = True
        My.Settings.lbl2 = False
        My.Settings.eq = False
        ' With shell integration on, this writes four HKEY_CLASSES_ROOT entries. They map the
        ' .vbtlog extension to a file type whose open command runs this executable with the quoted
        ' file path as its argument. That argument arrives through the command-line handling
        ' below. A failed registry write, for example because of missing rights, only shows a
        ' message, and startup continues.
        If My.Settings.Shell = True Then
            Try
                My.Computer.Registry.ClassesRoot.CreateSubKey(".vbtlog").SetValue("", "vbtlogfile")
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile").SetValue("", "ZalvaTix log file")
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile\Shell\Open\command").SetValue("", """" & Application.ExecutablePath & """ ""%1""")
                ' The icon path named here is the file that the first-run block writes further
                ' down, so the icon exists only after a first run has happened.
                My.Computer.Registry.ClassesRoot.CreateSubKey("vbtlogfile\DefaultIcon").SetValue("", "C:\TEMP\d.ico")
            Catch ex As Exception
                MsgBox("Could not set the registry values for the shell integration", MsgBoxStyle.Critical)
            End Try
        End If
        ' Command() returns the whole argument string after the executable. All double quotes are
        ' removed, so "C:\a b\x.vbtlog" becomes C:\a b\x.vbtlog, a path that StreamReader can
        ' open.
        Dim cmdLine As String = Command()
        If Not cmdLine = String.Empty Then
            Dim Opn As String = cmdLine.Replace("""", "")
            Try
                Dim open As StreamReader = New StreamReader(Opn)
                ' The whole file becomes the log text. shlog then sets the window height from the
                ' current logshown value, the field log keeps a copy of the loaded text, and the
                ' path is pushed to the top of the recent list.
                TextBox4.Text = open.ReadToEnd()
                open.Close()
                Call shlog()
                log = TextBox4.Text
                Call addentry(Opn)
            Catch ex As Exception
                ' Any failure to open or read the file lands here, and the full exception text is
                ' shown to the user. The rest of startup still runs.
                MsgBox("Invalid log file" & vbCrLf & ex.ToString & vbCrLf & "Please send that code to " & "author@mail.example" & vbCrLf & "Thank you.", MsgBoxStyle.Critical)
            End Try
        End If
        ' The first-run prompts are guarded by Frst. It is set True at the end of the block, so
        ' the prompts are skipped once that setting has been persisted.
        If My.Settings.Frst = False Then
            ' This creates the folder and writes the resource bytes to the icon file that the
            ' DefaultIcon registry value points to. Because append is False, an existing file is
            ' overwritten.
            My.Computer.FileSystem.CreateDirectory("C:\TEMP\")
            My.Computer.FileSystem.WriteAllBytes("C:\TEMP\d.ico", My.Resources.application_x_rar, False)
            If MsgBox("Welcome to the ZalvaTix." & vbCrLf & "I hope you will find a good use of this calculator" & vbCrLf & "Would you like to visit ZenvaVel's YouTube channel?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Process.Start("http://www.video.example/channel")
                MsgBox("Thank you" & vbCrLf & "Don't forget to subscribe to support me ;)", MsgBoxStyle.Information)
            End If
            If MsgBox("Are you a Visual basic expert?" & vbCrLf & "Please help me out with a binary calculations", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Clipboard.SetText("author@mail.example")
                MsgBox("Thank you" & vbCrLf & "My e-mail is in your clipboard" & vbCrLf & "Please send me a PM", MsgBoxStyle.Information)
            End If
            My.Settings.Frst = True
        End If
    End Sub
    Private Sub Button34_Click(sender As System.Object, e As System.EventArgs) Handles Button34.Click
        del()
    End Sub
    ''' <summary>
    ''' Works like backspace on the operand being edited. With no result showing, three cases stop
    ''' it. An empty first operand shows a message. A second operand of "0" is cleared together with
    ''' the operator symbol, and editing returns to the first operand. A first operand of "0" shows
    ''' a message. In every other case the last character is trimmed. For example, TextBox1 "12"
    ''' becomes "1". Then "1" becomes empty, which resets the text to "0" and val1 to 0. The value
    ''' settings change only when the text collapses to "0".
    ''' </summary>
    Private Sub del()
        If My.Settings.eq = False Then
            If My.Settings.lbl1 = True And TextBox1.Text = "" Then
                MsgBox("No characters to delete!", MsgBoxStyle.Critical)
            ElseIf My.Settings.lbl2 = True And TextBox2.Text = "0" Then
                TextBox2.Text = ""
                My.Settings.val2 = 0
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
                sym.Text = ""
            ElseIf My.Settings.lbl1 = True And TextBox1.Text = "0" Then
                MsgBox("No more characters to delete!", MsgBoxStyle.Critical)
            Else
                ' Only the active operand is trimmed, because lbl1 and lbl2 are not both True in
                ' the states that the branches above leave.
                If My.Settings.lbl1 = True And Len(TextBox1.Text) >= 1 Then
                    TextBox1.Text = Mid(TextBox1.Text, 1, Len(TextBox1.Text) - 1)
                End If
                If My.Settings.lbl2 = True And Len(TextBox2.Text) >= 1 Then
                    TextBox2.Text = Mid(TextBox2.Text, 1, Len(TextBox2.Text) - 1)
                End If
                If My.Settings.lbl1 = True And Len(TextBox1.Text) = 0 Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If
                If My.Settings.lbl2 = True And Len(TextBox2.Text) = 0 Then
                    TextBox2.Text = "0"
                    My.Settings.val2 = 0
                End If
            End If
        ElseIf My.Settings.eq = True Then
            TextBox1.Text = TextBox3.Text
            My.Settings.val1 = Val(TextBox1.Text)
            sym.Text = ""
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            My.Settings.eq = False
            If TextBox1.Text = "" Then
                MsgBox("No characters to delete!", MsgBoxStyle.Critical)
            ElseIf TextBox1.Text = "0" Then
                MsgBox("No more characters to delete!", MsgBoxStyle.Critical)
            Else
                If Len(TextBox1.Text) >= 1 Then
                    TextBox1.Text = Mid(TextBox1.Text, 1, Len(TextBox1.Text) - 1)
                End If
                If Len(TextBox1.Text) = 0 Then
                    TextBox1.Text = "0"
                    My.Settings.val1 = 0
                End If
            End If
        End If
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        Call del()
    End Sub
    ''' <summary>
    ''' One handler is attached to the form and to nearly every control, so the shortcuts work
    ''' whichever control has focus. Nothing happens unless the Shortcuts setting is on. F1 opens
    ''' the Help dialog whatever the mode.
    ''' </summary>
    Private Sub calculator_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, TextBox1.KeyDown, TextBox2.KeyDown, Button1.KeyDown, Button2.KeyDown, Button3.KeyDown, Button4.KeyDown, Button5.KeyDown, Button6.KeyDown, Button7.KeyDown, Button8.KeyDown, Button9.KeyDown, Button10.KeyDown, Button11.KeyDown, Button12.KeyDown, Button13.KeyDown, Button14.KeyDown, Button15.KeyDown, Button16.KeyDown, TextBox3.KeyDown, Button17.KeyDown, Button18.KeyDown, Button19.KeyDown, Button20.KeyDown, Button21.KeyDown, Button23.KeyDown, ClearLog.KeyDown, TextBox4.KeyDown, Button22.KeyDown, Button24.KeyDown, Button25.KeyDown, Button26.KeyDown, Button27.KeyDown, Button28.KeyDown, Button29.KeyDown, Button30.KeyDown, Button31.KeyDown, Button32.KeyDown, Button33.KeyDown, TextBox5.KeyDown, Button34.KeyDown, Button36.KeyDown, Button35.KeyDown, Button37.KeyDown, Button40.KeyDown, Button39.KeyDown, Button38.KeyDown, Button41.KeyDown
        If My.Settings.Shortcuts = True Then
            If e.KeyValue = Keys.F1 Then
                Help.ShowDialog()
            End If
            ' Digit keys go to an operand only while it is the active one and shorter than 28
            ' characters. Keys 0 and 1 are accepted for any value of type. Keys 2 to 9, the
            ' decimal key, sine, cosine, tangent and the sign change work only when type is "dec".
            If TextBox1.TextLength < 28 And My.Settings.lbl1 = True Then
                If e.KeyValue = Keys.NumPad0 Then
                    Call dozero()
                ElseIf e.KeyValue = Keys.NumPad1 Then
                    Call doone()
                ElseIf e.KeyValue = Keys.NumPad2 And type = "dec" Then
                    Call dotwo()
                ElseIf e.KeyValue = Keys.NumPad3 And type = "dec" Then
                    Call dothree()
                ElseIf e.KeyValue = Keys.NumPad4 And type = "dec" Then
                    Call dofour()
                ElseIf e.KeyValue = Keys.NumPad5 And type = "dec" Then
                    Call dofive()
                ElseIf e.KeyValue = Keys.NumPad6 And type = "dec" Then
                    Call dosix()
                ElseIf e.KeyValue = Keys.NumPad7 And type = "dec" Then
                    Call doseven()
                ElseIf e.KeyValue = Keys.NumPad8 And type = "dec" Then
                    Call doeight()
                ElseIf e.KeyValue = Keys.NumPad9 And type = "dec" Then
                    Call donine()
                ElseIf (e.KeyValue = Keys.Oemcomma Or e.KeyValue = Keys.Decimal) And type = "dec" Then
                    Call docomma()
                End If
            End If
            If TextBox2.TextLength < 28 And My.Settings.lbl2 = True Then
                If e.KeyValue = Keys.NumPad0 Then
                    Call dozero()
                ElseIf e.KeyValue = Keys.NumPad1 Then
                    Call doone()
                ElseIf e.KeyValue = Keys.NumPad2 And type = "dec" Then
                    Call dotwo()
                ElseIf e.KeyValue = Keys.NumPad3 And type = "dec" Then
                    Call dothree()
                ElseIf e.KeyValue = Keys.NumPad4 And type = "dec" Then
                    Call dofour()
                ElseIf e.KeyValue = Keys.NumPad5 And type = "dec" Then
                    Call dofive()
                ElseIf e.KeyValue = Keys.NumPad6 And type = "dec" Then
                    Call dosix()
                ElseIf e.KeyValue = Keys.NumPad7 And type = "dec" Then
                    Call doseven()
                ElseIf e.KeyValue = Keys.NumPad8 And type = "dec" Then
                    Call doeight()
                ElseIf e.KeyValue = Keys.NumPad9 And type = "dec" Then
                    Call donine()
                ElseIf e.KeyValue = Keys.Decimal And type = "dec" Then
                    Call docomma()
                End If
            End If
            ' The command keys do not depend on which operand is active. Because of the ElseIf
            ' chain, one key press triggers at most one command. The End key runs equals, and
            ' Insert changes the sign.
            If e.KeyValue = Keys.Delete Then
                Call del()
            ElseIf e.KeyValue = Keys.V Then
                Call shvar()
            ElseIf e.KeyValue = Keys.Divide Then
                Call dodiv()
            ElseIf e.KeyValue = Keys.Subtract Then
                Call dominus()
            ElseIf e.KeyValue = Keys.Add Then
                Call doplus()
            ElseIf e.KeyValue = Keys.Multiply Then
                Call doby()
            ElseIf e.KeyValue = Keys.C And type = "dec" Then
                Call docos()
            ElseIf e.KeyValue = Keys.S And type = "dec" Then
                Call dosin()
            ElseIf e.KeyValue = Keys.T And type = "dec" Then
                Call dotan()
            ElseIf e.KeyValue = Keys.End Then
                Call doeq()
            ElseIf e.KeyValue = Keys.Insert And type = "dec" Then
                Call changesign()
            ElseIf e.KeyValue = Keys.L Then
                Call shlog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The clipboard is cleared first, so copying an empty log leaves the clipboard empty instead
    ''' of keeping its earlier content.
    ''' </summary>
    Private Sub CopyAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyAllToolStripMenuItem.Click, CopyAllToolStripMenuItem1.Click
        Clipboard.Clear()
        If Not TextBox4.Text = "" Then Clipboard.SetText(TextBox4.Text)
    End Sub
    ''' <summary>
    ''' For example, with logshown True the window becomes 388 pixels high. Callers that toggle the
    ''' panel must flip logshown themselves.
    ''' </summary>
    Private Sub shlog()
        ' logshown picks between the two window heights, 388 and 570. This routine only sets the
        ' height and does not flip logshown itself.
        If logshown = True Then
            Height = 388
        ElseIf logshown = False Then
            Height = 570
        End If
    End Sub
    Private Sub OptionsToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Options.ShowDialog()
    End Sub
    Private Sub Button35_Click(sender As System.Object, e As System.EventArgs) Handles Button35.Click, AddToolStripMenuItem1.Click
        Var.ShowDialog()
    End Sub
    Private Sub Button36_Click(sender As System.Object, e As System.EventArgs) Handles Button36.Click, DeleteSelectedToolStripMenuItem1.Click
        ' Only the selected entry is removed, and only one entry at a time.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub
    Private Sub Button37_Click(sender As System.Object, e As System.EventArgs) Handles Button37.Click, ClearToolStripMenuItem4.Click
        clr()
    End Sub
    Private Sub Button38_Click(sender As System.Object, e As System.EventArgs) Handles Button38.Click, AddFirstValueToolStripMenuItem1.Click
        addfrst()
    End Sub
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs) Handles Button39.Click, AddSecondValueToolStripMenuItem1.Click
        addsec()
    End Sub
    Private Sub Button40_Click(sender As System.Object, e As System.EventArgs) Handles Button40.Click, AddResultToolStripMenuItem1.Click
        addres()
    End Sub
    Private Sub Button41_Click(sender As System.Object, e As System.EventArgs) Handles Button41.Click
        shvar()
    End Sub
    Private Sub Button34_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        del()
    End Sub
    ''' <summary>
    ''' A double-clicked variable replaces the text of the operand being edited. If a result is
    ''' showing, the variable becomes the first operand of a new calculation: the second operand,
    ''' the result and the operator are cleared and eq is reset. Apart from val2 being set to 0, the
    ''' value settings are not updated here.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListBox1.DoubleClick
        If My.Settings.lbl1 = True Then
            TextBox1.Text = ListBox1.SelectedItem
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = ListBox1.SelectedItem
        End If
        If My.Settings.eq = True Then
            TextBox1.Text = ListBox1.SelectedItem
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
            sym.Text = ""
            My.Settings.eq = False
        End If
    End Sub
    Private Sub VariablesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowHideVariablesToolStripMenuItem.Click
        Call shvar()
    End Sub
    ''' <summary>
    ''' Toggles the variables panel by widening the form. The window goes from 580 to 864 pixels
    ''' wide, and the log group, log box and Clear Log button each grow by 283 pixels, so the log
    ''' spans the wider window. varon records the current state, and the arrows on Button41 point
    ''' the way the next click will move.
    ''' </summary>
    Private Sub shvar()
        If varon = True Then
            GroupBox6.Width = 559
            TextBox4.Width = 547
            ClearLog.Width = 547
            varon = False
            Width = 580
            Button41.Text = ">>>>>>>>>>>>"
        ElseIf varon = False Then
            GroupBox6.Width = 842
            TextBox4.Width = 830
            ClearLog.Width = 830
            varon = True
            Width = 864
            Button41.Text = "<<<<<<<<<<<<"
        End If
    End Sub
    ''' <summary>
    ''' The result, first-operand and second-operand shortcuts all pass the raw box text to addvar,
    ''' so an empty box gives the "No value found" message.
    ''' </summary>
    Private Sub addres()
        Call addvar(TextBox3.Text)
    End Sub
    Private Sub addfrst()
        Call addvar(TextBox1.Text)
    End Sub
    Private Sub addsec()
        Call addvar(TextBox2.Text)
    End Sub
    ''' <summary>
    ''' Adds a value to the variables: the result, an operand or one typed in the Var dialog.
    ''' </summary>
    Friend Sub addvar(ByVal value As String)
        ' An empty value is refused. A value already in the list is added again only if the user
        ' confirms, so duplicates are allowed but never added silently.
        If value = "" Then
            MsgBox("No value found")
        ElseIf ListBox1.Items.Contains(value) Then
            If MsgBox("Value already entered." & vbCrLf & "Would like to re-enter it", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ListBox1.Items.Add(value)
            End If
        Else
            ListBox1.Items.Add(value)
        End If
    End Sub
    Private Sub clr()
        ListBox1.Items.Clear()
    End Sub
    ''' <summary>
    ''' Applies the routine of the current language setting, so a change made by the toolbar's
    ''' language buttons shows without a restart.
    ''' </summary>
    Private Sub Language_Tick(sender As System.Object, e As System.EventArgs) Handles Language.Tick
        ' A language value that matches none of the three names leaves the captions as they are.
        If My.Settings.Language = "Norsk" Then
            Call Norsk()
        ElseIf My.Settings.Language = "English" Then
            Call English()
        ElseIf My.Settings.Language = "French" Then
            Call French()
        End If
    End Sub
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        ' These buttons only store the choice. The next Language tick applies it, and My.Settings
        ' keeps it for later runs.
        My.Settings.Language = "English"
    End Sub
    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        My.Settings.Language = "Norsk"
    End Sub
    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        My.Settings.Language = "French"
    End Sub
    ''' <summary>
    ''' Slot n of the Recent menu shows rcn. An empty setting leaves that item's existing caption in
    ''' place.
    ''' </summary>
    Private Sub showrecent()
        If Not My.Settings.rc1 = "" Then EmptyToolStripMenuItem.Text = My.Settings.rc1
        If Not My.Settings.rc2 = "" Then EmptyToolStripMenuItem1.Text = My.Settings.rc2
        If Not My.Settings.rc3 = "" Then EmptyToolStripMenuItem2.Text = My.Settings.rc3
        If Not My.Settings.rc4 = "" Then EmptyToolStripMenuItem3.Text = My.Settings.rc4
        If Not My.Settings.rc5 = "" Then EmptyToolStripMenuItem4.Text = My.Settings.rc5
    End Sub
    ''' <summary>
    ''' Puts a loaded log at the top of the recent logs. The others move down a place and the fifth
    ''' drops off.
    ''' </summary>
    Private Sub addentry(ByVal file As String)
        ' The slots are shifted from the bottom up, so each value is copied before it is
        ' overwritten. For example, with rc1=a and rc2=b, loading c gives rc1=c, rc2=a, rc3=b.
        ' Nothing checks for duplicates, so loading the same file twice puts it in two slots. The
        ' settings are saved at once, so the list survives a crash.
        My.Settings.rc5 = My.Settings.rc4
        My.Settings.rc4 = My.Settings.rc3
        My.Settings.rc3 = My.Settings.rc2
        My.Settings.rc2 = My.Settings.rc1
        My.Settings.rc1 = file
        Call showrecent()
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' A recent slot loads its file the way the open dialog does.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmptyToolStripMenuItem.Click, EmptyToolStripMenuItem1.Click, EmptyToolStripMenuItem2.Click, EmptyToolStripMenuItem3.Click, EmptyToolStripMenuItem4.Click
        ' The menu item's caption is the path. It is read late-bound from sender and put into the
        ' dialog's FileName, so the FileOk handler reads the same path as if the user had chosen
        ' it. The dialog itself is never shown, and the handler receives Nothing as its event
        ' arguments.
        OpenFileDialog1.FileName = sender.Text
        Call OpenFileDialog1_FileOk(sender, Nothing)
    End Sub
    ''' <summary>
    ''' Closing the window offers to save a log that is not saved, when the option asks for it.
    ''' The Exit items that call End skip this.
    ''' </summary>
    Private Sub calculator_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is never cancelled here. Answering No, or cancelling the save dialog, still lets
        ' the window close.
        If My.Settings.SaveLog = True And saved = False Then
            If MsgBox("The log is not saved." & vbCrLf & "Would you like to save it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveFileDialog1.ShowDialog()
            End If
        End If
    End Sub
    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' This form is shown modelessly, unlike the Options, Var and Help dialogs, so the
        ' calculator stays usable while it is open.
        B2D.Show()
    End Sub
    ''' <summary>
    ''' Standard hides the trigonometry and function groups; Scientific shows them again.
    ''' </summary>
    Private Sub StandardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        ' Hiding the groups only hides their buttons. The keyboard shortcuts for sine, cosine and
        ' tangent in calculator_KeyDown do not check visibility, so they still work in Standard
        ' mode.
        GroupBox3.Visible = False
        GroupBox4.Visible = False
    End Sub
    Private Sub ScientificToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ScientificToolStripMenuItem.Click
        GroupBox3.Visible = True
        GroupBox4.Visible = True
    End Sub
End Class
