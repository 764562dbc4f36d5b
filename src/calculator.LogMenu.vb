' Handles the log menu and toolbar items, plus a French caption set. Opening and saving go through
' two file dialogs: the menu items only show a dialog, and the actual reading or writing runs in
' that dialog's FileOk handler, so nothing happens when the user cancels. Load, save and clear
' each set the shared saved flag, and loaded text is also copied into log. French overwrites
' captions on this form and on the Options, Help and About forms.
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    Private Sub ClearLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem2.Click
        TextBox4.Text = ""
        saved = True
    End Sub

    ''' <summary>
    ''' Shares OpenFileDialog1 with LoadLogToolStripMenuItem_Click, so both routes end in the same
    ''' FileOk handler.
    ''' </summary>
    Private Sub OpenLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only once a file has been confirmed. If addentry throws, the box, log and saved have
    ''' already been updated before the Catch runs; if ReadAllText throws, none of them change.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            TextBox4.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
            log = TextBox4.Text
            saved = True
            addentry(OpenFileDialog1.FileName)
        Catch ex As Exception
            ' The message shows the full exception text, including its stack trace.
            MsgBox(vbNewLine + ex.ToString + vbNewLine + "Please send that code to support@mail.example" + vbNewLine + "Thank you.", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub SaveLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' The False argument overwrites an existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox4.Text, False)
            saved = True
        Catch ex As Exception
            ' Every exception gets this one message, whatever its actual cause.
            MsgBox("Selected log is either being used or there is no more space", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the same dialog as ToolStripButton2, so both save routes share SaveFileDialog1_FileOk.
    ''' </summary>
    Private Sub SaveLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLogToolStripMenuItem1.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub LoadLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadLogToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' A third clear route, with the same two steps as ClearToolStripMenuItem2 and the ClearLog
    ''' button.
    ''' </summary>
    Private Sub ClearLogToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLogToolStripMenuItem2.Click
        TextBox4.Text = ""
        saved = True
    End Sub

    ''' <summary>
    ''' Closing the window ends the program, after the offer to save an unsaved log.
    ''' </summary>
    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and the toolbar button, and ShowDialog keeps Help
    ''' modal until it is closed.
    ''' </summary>
    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click, ToolStripButton5.Click
        Help.ShowDialog()
    End Sub
    ''' <summary>
    ''' Only assigns Text on controls of this form and of the default Options, About and Help
    ''' instances; the window title and the About title both append My.Settings.version.
    ''' </summary>
    Private Sub French()
        GroupBox6.Text = "Historique"
        GroupBox8.Text = "Variables"
        ClearToolStripMenuItem.Text = "Vider"
        Me.Text = "Calculatrice ZenvaVel " + My.Settings.version
        ToolStripDropDownButton8.Text = "Ovrir"
        OpenNewToolStripMenuItem.Text = "Ouvrir"
        RecentToolStripMenuItem.Text = "Récent"
        ToolStripButton2.Text = "Enregistrer"
        ToolStripDropDownButton7.Text = "Mode"
        StandardToolStripMenuItem.Text = "Standard"
        ScientificToolStripMenuItem.Text = "Scientifique"
        ToolStripButton3.Text = "Options"
        Options.Text = "Options"
        Options.CheckBox1.Text = "Activer les racourcis clavier"
        Options.CheckBox2.Text = "Demander d'enregistrer en quittant"
        Options.CheckBox3.Text = "Activer l'integration registre"
        Options.Button1.Text = "Enregistrer"
        Options.Button2.Text = "Annuler"
        ToolStripDropDownButton2.Text = "Historique"
        ToolStripButton4.Text = "Conversion d'unitées"
        ToolStripDropDownButton4.Text = "Variables"
        ShowHideToolStripMenuItem.Text = "Afficher/Cacher"
        ClearToolStripMenuItem2.Text = "Vider"
        CopyAllToolStripMenuItem1.Text = "Copier tout"
        ShowHideVariablesToolStripMenuItem.Text = "Afficher/Cacher les variables"
        AddToolStripMenuItem1.Text = "Ajouter"
        AddFirstValueToolStripMenuItem1.Text = "Ajouter la première valeur"
        AddSecondValueToolStripMenuItem1.Text = "Ajouter la deuxième valeur"
        AddResultToolStripMenuItem1.Text = "Ajouter le résultat"
        DeleteSelectedToolStripMenuItem1.Text = "Supprimer la selection"
        ClearToolStripMenuItem4.Text = "Vider"
        ToolStripDropDownButton1.ToolTipText = "Operateurs/Fonctions"
        ToolStripDropDownButton5.Text = "Trigonométrie"
        DeleteToolStripMenuItem1.Text = "Supprimer"
        Help.Text = "Aide Calculatrive ZenvaVel"
        Button23.Text = "Historique"
        About.GroupBox5.Text = "Traducteurs"
        InsertΠToolStripMenuItem.Text = "Insérer Π"
        InsertΠ2ToolStripMenuItem.Text = "Insérer Π/2"
        InsertΠ3ToolStripMenuItem.Text = "Insérer Π/3"
        InsertΠ4ToolStripMenuItem.Text = "Insérer Π/4"
        InsertΠ6ToolStripMenuItem.Text = "Insérer Π/6"
        SinusToolStripMenuItem.Text = "Sinus"
        CosinesToolStripMenuItem.Text = "Cosinus"
        ' DeleteSelectedToolStripMenuItem1 is already set a few lines above; this later assignment
        ' is the value that remains.
        DeleteSelectedToolStripMenuItem1.Text = "Supprimer"
        ClearToolStripMenuItem5.Text = "Vider"
        ClearAllToolStripMenuItem1.Text = "Tout Vider"
        ToolStripDropDownButton3.Text = "Memoire"
        SaveToolStripMenuItem.Text = "Enregistrer"
        LoadToolStripMenuItem.Text = "Charger"
        ClearToolStripMenuItem3.Text = "Vider"
        ToolStripButton5.Text = "Aide"
        ToolStripButton6.Text = "A Propos"
        Button25.Text = "Cosinus"
        Button24.Text = "Sinus"
        GroupBox5.Text = "Ecran"
        GroupBox1.Text = "Nombres"
        GroupBox2.Text = "Operateurs"
        GroupBox3.Text = "Trigométrie"
        GroupBox7.Text = "Ecran mémoire"
        GroupBox4.Text = "Fonctions"
        Button35.Text = "Ajouter"
        Button36.Text = "Supprimer la sélection"
        Button37.Text = "Vider"
        Button38.Text = "Ajouter la première valeur"
        Button39.Text = "Ajouter la deuxième valeur"
        Button40.Text = "Ajouter le résultat"
        ClearLog.Text = "Vider l'historique"
        About.Text = "A Propos de la Calculatrice ZenvaVel " + My.Settings.version
        About.GroupBox1.Text = "A Propos"
        About.GroupBox2.Text = "Créateur"
        About.GroupBox4.Text = "Version"
        About.Button1.Text = "Aperçu"
        About.GroupBox6.Text = "Liens utiles"
    End Sub
End Class
