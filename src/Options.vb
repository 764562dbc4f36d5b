Public Class Options

    ''' <summary>
    ''' The boxes show the settings as they stand each time the dialog opens.
    ''' </summary>
    Private Sub Options_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible = True Then
            CheckBox1.Checked = My.Settings.Shortcuts
            CheckBox2.Checked = My.Settings.SaveLog
            CheckBox3.Checked = My.Settings.Shell
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        My.Settings.Shortcuts = CheckBox1.Checked
        My.Settings.SaveLog = CheckBox2.Checked
        My.Settings.Shell = CheckBox3.Checked
        My.Settings.Save()
        Close()
    End Sub

    ''' <summary>
    ''' Cancel closes and changes nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
