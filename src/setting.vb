''' <summary>
''' Edits three stored settings (database path, sampler flag, help URL): Load copies My.Settings
''' into the controls, browsing fills the path, and OK writes the controls back and saves them.
''' </summary>
Public Class setting

    Private Sub setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tb_db.Text = My.Settings.database
        cb_sampler.Checked = My.Settings.showsampler
        tb_helpurl.Text = My.Settings.helpurl

    End Sub

  
    Private Sub b_db_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_db.Click

        ' Cancelling the dialog keeps the current path.
        If Opendb.ShowDialog = Windows.Forms.DialogResult.OK Then
            tb_db.Text = Opendb.FileName
        End If
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click


        My.Settings.database = tb_db.Text
        My.Settings.showsampler = cb_sampler.Checked
        My.Settings.helpurl = tb_helpurl.Text
        ' Without Save, the changes last only for this run.
        My.Settings.Save()

    End Sub
End Class
