''' <summary>
''' Search dialog: the button lists CDs with id above 0 whose album or artist contains the box text,
''' showing the album padded to 45 characters plus the artist, in main.db.dt_sql row order. A
''' double-click copies the selected row's id into cdneu.cdid, or 0 with nothing selected, which
''' cdnew uses for a double-CD link, then closes.
''' </summary>
Public Class doppelcd

    Private Sub b_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_suche.Click
        Dim s As String
        Dim i As Integer
        Dim suche As String = tb.Text.Replace("'", "''")

        lb.Items.Clear()
        main.db.sql("SELECT cd.id, cd.album, interpret.interpret FROM (cd " & _
                    "INNER JOIN interpret ON cd.interpret = interpret.id) WHERE " & _
                    "(cd.id > 0) AND ((cd.album LIKE '%" & suche & "%') OR (interpret.interpret LIKE '%" & suche & "%')) ORDER BY cd.album")
        For i = 0 To main.db.dt_sql.Rows.Count - 1
            s = main.db.dt_sql.Rows(i).Item("album")
            s = s.PadRight(45) & main.db.dt_sql.Rows(i).Item("interpret")
            lb.Items.Add(s)
        Next

    End Sub

    Private Sub lb_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb.DoubleClick
        If lb.SelectedIndex >= 0 Then
            cdneu.cdid = main.db.dt_sql.Rows(lb.SelectedIndex).Item("id")
        Else
            cdneu.cdid = 0
        End If
        lb.Items.Clear()
        Me.Close()
    End Sub
End Class
