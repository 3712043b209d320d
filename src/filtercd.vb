''' <summary>
''' A search dialog with six text boxes, each paired with a radio button. Typing in a box checks its
''' radio button, and that button's handler sets sopt. The search button then copies only the text
''' of the box named by sopt into sstr and hides the form, leaving sstr, sopt and match readable on
''' the instance.
''' </summary>
Public Class filtercd

    ''' <summary>
    ''' Picks which of the six text boxes b_suche_Click reads.
    ''' </summary>
    Public Enum sopten
        Titel
        Album
        Interpret
        Status
        Standort
        Bemerkung
    End Enum


    ''' <summary>
    ''' Stays empty until the search button is clicked.
    ''' </summary>
    Public sstr As String = ""
    ''' <summary>
    ''' Defaults to Titel, so t_titel is read if no radio button or box is touched.
    ''' </summary>
    Public sopt As sopten = sopten.Titel
    ''' <summary>
    ''' Taken from the opt_exaktesuche setting when the form is created. Only cb_match's handler
    ''' changes it later.
    ''' </summary>
    Public match As Boolean = My.Settings.opt_exaktesuche

    ''' <summary>
    ''' Other boxes are ignored. For example, typing "x" in t_album checks rb_album, which sets sopt
    ''' to Album, so sstr becomes "x" even if t_titel also holds text.
    ''' </summary>
    Private Sub b_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_suche.Click

        Select Case sopt
            Case sopten.Album
                sstr = t_album.Text
            Case sopten.Interpret
                sstr = t_interpret.Text
            Case sopten.Standort
                sstr = t_standort.Text
            Case sopten.Status
                sstr = t_status.Text
            Case sopten.Titel
                sstr = t_titel.Text
            Case sopten.Bemerkung
                sstr = t_bem.Text
        End Select


        ' Hiding rather than closing keeps the instance, so its fields stay readable.
        Me.Hide()
    End Sub


    Private Sub cb_match_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_match.CheckedChanged
        ' Runs only on a change. If the checkbox starts in a state that differs from the setting,
        ' match keeps the setting's value until the box is toggled.
        match = cb_match.Checked
    End Sub

    Private Sub rb_album_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_album.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so the guard keeps only the
        ' newly checked option.
        If rb_album.Checked Then sopt = sopten.Album
    End Sub

    Private Sub rb_interpret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_interpret.CheckedChanged
        If rb_interpret.Checked Then sopt = sopten.Interpret
    End Sub

    Private Sub rb_standort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_standort.CheckedChanged
        If rb_standort.Checked Then sopt = sopten.Standort
    End Sub

    Private Sub rb_status_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_status.CheckedChanged
        If rb_status.Checked Then sopt = sopten.Status
    End Sub

    Private Sub rb_titel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_titel.CheckedChanged
        If rb_titel.Checked Then sopt = sopten.Titel
    End Sub

    Private Sub rb_bem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_bem.CheckedChanged
        If rb_bem.Checked Then sopt = sopten.Bemerkung
    End Sub

    ''' <summary>
    ''' Any edit, even clearing the box, makes this box the one that is searched.
    ''' </summary>
    Private Sub t_album_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_album.TextChanged
        rb_album.Checked = True
    End Sub

    Private Sub t_interpret_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_interpret.TextChanged
        rb_interpret.Checked = True
    End Sub

    Private Sub t_standort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_standort.TextChanged
        rb_standort.Checked = True
    End Sub

    Private Sub t_status_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_status.TextChanged
        rb_status.Checked = True
    End Sub

    Private Sub t_titel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_titel.TextChanged
        rb_titel.Checked = True
    End Sub

    Private Sub t_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_bem.TextChanged
        rb_bem.Checked = True
    End Sub

End Class
