''' <summary>
''' Licence dialog: accepting saves lizenz as True in the persisted settings, while cancelling
''' closes the form and ends the whole application.
''' </summary>
Public Class lizenz

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        My.Settings.lizenz = True
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        End
    End Sub

    Private Sub lizenz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Once the licence is accepted, Cancel is disabled, so reopening this dialog can no longer
        ' quit the program.
        If My.Settings.lizenz = True Then
            Cancel_Button.Enabled = False
        End If
    End Sub

End Class
