''' <summary>
''' Help window whose embedded browser wb opens the address stored in the helpurl setting; the
''' toolbar buttons hand navigation, refresh, print and print preview straight to that browser's own
''' commands.
''' </summary>
Public Class help


    Private Sub help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wb.Navigate(My.Settings.helpurl)
    End Sub

    Private Sub b_helpstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_helpstart.Click
        ' Uses the same address as the load handler, so this button returns to the start page
        ' after links have led elsewhere.
        wb.Navigate(My.Settings.helpurl)
    End Sub

    Private Sub b_wbback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_wbback.Click
        wb.GoBack()
    End Sub

    Private Sub b_wbfor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_wbfor.Click
        wb.GoForward()
    End Sub

    Private Sub b_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refresh.Click
        wb.Refresh()
    End Sub

    Private Sub b_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_print.Click
        wb.ShowPrintDialog()
    End Sub

    Private Sub b_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_preview.Click
        wb.ShowPrintPreviewDialog()
    End Sub
End Class
