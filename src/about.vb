Public Class about

    ''' <summary>
    ''' Name, version and copyright come from the assembly, as My.Application.Info reads them.
    ''' </summary>
    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Titel.Text = My.Application.Info.ProductName
        Version.Text = "Version " & My.Application.Info.Version.ToString()
        Copyright.Text = My.Application.Info.Copyright & vbCrLf & My.Application.Info.Description
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
