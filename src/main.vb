' Main window of a CD catalogue: it opens a database through db, lists CDs in the tree tv in one
' of four views, and shows the selected CD's data, tracks and editable notes. Every view is built
' by tv_neu, which clears the tree, the detail lists, the note boxes and marker before it queries
' through db and adds nodes whose Tag holds the CD id. Selecting a node runs tv_AfterSelect, which
' loads that CD into db.dt_cd and its tracks through db.sql. ts_save and ts_del then work on that
' loaded CD. Option Compare Text makes string comparisons and Like case-insensitive, which affects
' the track highlighting.
Option Compare Text

Imports System.IO
Imports AxFREEDBControl

Public Class main
    ''' <summary>
    ''' Data access object. The code runs a query through db.sql, db.cd, db.titel or db.dcd, then
    ''' reads the result rows from the matching table dt_sql, dt_cd, dt_titel or dt_dcd, and writes
    ''' changes back with the matching Update call.
    ''' </summary>
    Public WithEvents db As New DataBase
    ''' <summary>
    ''' The node that was painted red when the tree lost focus. It is cleared on every rebuild.
    ''' </summary>
    Dim marker As TreeNode = Nothing
    ''' <summary>
    ''' Set to True only while a title or artist filter view is shown, so that tv_AfterSelect
    ''' highlights tracks whose title or artist matches the search text. tv_neu resets it on each
    ''' rebuild.
    ''' </summary>
    Dim showfilter As Boolean = False

    ''' <summary>
    ''' Selects which tree layout tv_neu builds: by album, CDs with linked second discs as parent
    ''' and children, by artist, or the result of the filter dialog.
    ''' </summary>
    Public Enum display As Integer
        cd = 0
        cd2 = 1
        interpret = 2
        filter = 3
    End Enum
    Public Sub New()
        InitializeComponent()

        Dim lok_path As String
        lok_path = System.Environment.SystemDirectory

        ' The control file is written and registered only when it is missing from the system
        ' directory, so this normally happens once per machine. The embedded resource bytes are
        ' written unchanged, then regsvr32 registers the file in a minimized window. Shell returns
        ' without waiting for the registration to finish.
        If Not My.Computer.FileSystem.FileExists(lok_path & "\uFREEDB.ocx") Then
            Dim myfile As New FileStream(lok_path & "\uFREEDB.ocx", FileMode.CreateNew)
            Dim fileByte() As Byte = My.Resources.uFREEDB
            myfile.Write(fileByte, 0, fileByte.Length)
            myfile.Close()

            Shell("regsvr32 " & lok_path & "\uFREEDB.ocx", AppWinStyle.MinimizedFocus)
        End If

    End Sub
    ''' <summary>
    ''' Runs on the background worker that main_Load starts, so the splash screen stays for about
    ''' four seconds while the load code goes on.
    ''' </summary>
    Private Sub sbgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles sbgw.DoWork
        SplashScreen.Show()
        Application.DoEvents()
        Threading.Thread.Sleep(4000)
        SplashScreen.Dispose()
    End Sub
    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        sbgw.RunWorkerAsync()

        ' The license dialog appears on each start until the lizenz setting is true.
        If My.Settings.lizenz = False Then
            lizenz.ShowDialog()
        End If

        ' A return of -1 from setdatabase is handled as no database chosen. The user can pick one
        ' in the settings dialog, and if that still yields -1 the End statement stops the
        ' application. Declining or cancelling leaves the form open with both tool strips
        ' disabled, so no view can be opened until a database is set in the options.
        Dim intres As Integer = db.setdatabase(My.Settings.database)
        If intres = -1 Then
            Select Case MsgBox("Es wurde keine Datenbank ausgewählt. Wollen Sie eine Datenbank auswählen?", MsgBoxStyle.YesNo, "EasyCDBase")
                Case DialogResult.Yes
                    If setting.ShowDialog = DialogResult.OK Then
                        intres = db.setdatabase(My.Settings.database)
                        If intres = -1 Then End
                        tv_neu(display.cd)
                        Exit Sub
                    Else
                        mainstrip.Enabled = False
                        secstrip.Enabled = False
                        Exit Sub
                    End If
                Case DialogResult.No
                    mainstrip.Enabled = False
                    secstrip.Enabled = False
                    Exit Sub
            End Select
        End If
        tv_neu(display.cd)
    End Sub

    Private Sub m_newdb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_newdb.Click

        ' Writes the embedded empty database resource to the chosen path. FileMode.CreateNew
        ' refuses an existing file, and error 57 is the case reported to the user as that. Any
        ' other error leaves the handler without a message.
        On Error GoTo ex

        If Savenewdb.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim myfile As New FileStream(Savenewdb.FileName, FileMode.CreateNew)
            Dim fileBytes() As Byte = My.Resources.cdbase
            myfile.Write(fileBytes, 0, fileBytes.Length)
            myfile.Close()
        End If
        Exit Sub

ex:
        If Err.Number = 57 Then
            MsgBox("Eine existierende Datei kann nicht überschrieben werden.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If

    End Sub


    Private Sub m_option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_option.Click
        If setting.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim intres As Integer
            intres = db.setdatabase(My.Settings.database)
            ' Unlike main_Load, only a return of 0 counts as success here. Any other value empties
            ' the tree and both lists and disables the tool strips.
            If intres = 0 Then
                mainstrip.Enabled = True
                secstrip.Enabled = True
                tv_neu(display.cd)
            Else
                tv.Nodes.Clear()
                lv_cd.Items.Clear()
                lv_titel.Items.Clear()
                mainstrip.Enabled = False
                secstrip.Enabled = False
            End If
        End If
    End Sub

    Private Sub m_beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_beenden.Click
        Me.Close()
    End Sub

    Private Sub ts_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_neu.Click
        cdneu.ShowDialog()
        ' The album view is rebuilt after the new-CD dialog closes, whatever its result, so a
        ' newly added CD appears.
        tv_neu(display.cd)
    End Sub

    Private Sub ts_album_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_album.Click
        tv_neu(display.cd)
    End Sub

    Private Sub ts_interpret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_interpret.Click
        tv_neu(display.interpret)
    End Sub

    Private Sub ts_dcd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_dcd.Click
        tv_neu(display.cd2)
    End Sub

    Private Sub ts_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_filter.Click
        If filtercd.ShowDialog = Windows.Forms.DialogResult.OK Then
            tv_neu(display.filter)
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected CD and its dependent rows: links in doppelcd where it is the first
    ''' disc, then those where it is the second disc, then its tracks, then the CD row itself,
    ''' saving after each table. dt_cd must already hold the CD row, which tv_AfterSelect loads when
    ''' the node is selected.
    ''' </summary>
    Private Sub ts_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_del.Click
        If tv.Nodes.Count < 1 Then Exit Sub
        If tv.SelectedNode Is Nothing Then Exit Sub

        If MsgBox("Soll die gewählte CD aus der Datenbank entfernt werden?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "CD löschen") = MsgBoxResult.Cancel Then Exit Sub

        Dim thiscd As Integer = CInt(tv.SelectedNode.Tag)
        db.dcd("cd1 = " & thiscd)

        Dim i As Integer
        ' Rows are deleted from the last index down, so rows that leave the collection do not
        ' shift the indices still to be visited.
        For i = db.dt_dcd.Rows.Count - 1 To 0 Step -1
            db.dt_dcd.Rows(i).Delete()
        Next
        db.dcdUpdate()

        db.dcd("cd2 = " & thiscd)
        For i = db.dt_dcd.Rows.Count - 1 To 0 Step -1
            db.dt_dcd.Rows(i).Delete()
        Next
        db.dcdUpdate()

        db.titel("cdid = " & thiscd)
        For i = db.dt_titel.Rows.Count - 1 To 0 Step -1
            db.dt_titel.Rows(i).Delete()
        Next
        db.titelUpdate()

        Dim cdrows As DataRow()
        ' Select searches only the in-memory dt_cd, and the first match is taken as the CD to
        ' remove.
        cdrows = db.dt_cd.Select("id=" & thiscd)
        cdrows(0).Delete()
        db.cdUpdate()

        tv_neu(display.cd)
        tv.Focus()
    End Sub

    ''' <summary>
    ''' Saves the four note fields of the one CD loaded in dt_cd. Any other row count is refused,
    ''' and a failed update says so too.
    ''' </summary>
    Private Sub ts_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_save.Click
        ' Errors do not stop the method. Err.Number is checked after cdUpdate, and an error raised
        ' earlier in the method also leaves it nonzero, so one message covers every failure.
        On Error Resume Next
        If db.dt_cd.Rows.Count <> 1 Then
            MsgBox("Eingaben konnten nicht gespeichert werden.", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        End If

        ' The button stays disabled while the values are written and saved.
        ts_save.Enabled = False

        ' Each text is cut to its column's length and written back to its box, so the box shows
        ' what is stored: a 160-character note becomes its first 150 characters. Items 10 to 13
        ' are the same columns that tv_AfterSelect reads into these four boxes.
        If t_bem.Text.Length > 150 Then t_bem.Text = t_bem.Text.Substring(0, 150)
        db.dt_cd.Rows(0).Item(10) = t_bem.Text

        If t_ort.Text.Length > 75 Then t_ort.Text = t_ort.Text.Substring(0, 75)
        db.dt_cd.Rows(0).Item(11) = t_ort.Text

        If t_stat.Text.Length > 20 Then t_stat.Text = t_stat.Text.Substring(0, 20)
        db.dt_cd.Rows(0).Item(12) = t_stat.Text

        If t_hin.Text.Length > 75 Then t_hin.Text = t_hin.Text.Substring(0, 75)
        db.dt_cd.Rows(0).Item(13) = t_hin.Text

        db.cdUpdate()
        If Err.Number <> 0 Then MsgBox("Eingaben konnten nicht gespeichert werden.", MsgBoxStyle.Critical, "Fehler")

        ts_save.Enabled = True

    End Sub

    Private Sub m_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_about.Click
        about.ShowDialog()
    End Sub

    Private Sub m_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_help.Click
        help.Show()
    End Sub

    Private Sub m_lizenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_lizenz.Click
        lizenz.ShowDialog()
    End Sub
    Public Sub tv_neu(ByVal art As display)
        ' Clearing dt_cd and the detail controls first means nothing from the previously selected
        ' CD stays visible or can be saved until a new node is selected. marker is dropped because
        ' its node is gone.
        showfilter = False
        db.dt_cd.Clear()
        tv.Nodes.Clear()
        t_bem.Text = ""
        t_ort.Text = ""
        t_stat.Text = ""
        t_hin.Text = ""
        cdident.Text = ""
        lv_cd.Items.Clear()
        lv_titel.Items.Clear()
        marker = Nothing

        Dim tNd, child As TreeNode
        Dim str As String
        Select Case art
            Case display.cd
                ' ts_ans shows the icon of the button whose view is active.
                ts_ans.Image = ts_album.Image
                db.sql("SELECT cd.id, cd.album, interpret.interpret FROM (cd INNER JOIN interpret ON cd.interpret = interpret.id)WHERE(cd.id > 0)ORDER BY cd.album")
                ' Alternate striping: i steps 0, -1, 0, -1 because -1 - 0 = -1 and -1 - (-1) = 0.
                ' The second, fourth and every further even-numbered node therefore get a light
                ' grey background.
                Dim i As SByte = 0
                Dim x As Integer
                tv.BeginUpdate()
                For x = 0 To db.dt_sql.Rows.Count - 1
                    str = db.dt_sql.Rows(x).Item("album")
                    ' PadRight(45) starts the artist at column 45 for albums shorter than that.
                    ' Longer album names are not cut, so their artist starts later.
                    str = str.PadRight(45) & db.dt_sql.Rows(x).Item("interpret")
                    tNd = tv.Nodes.Add(str)
                    tNd.Tag = db.dt_sql.Rows(x).Item("id")
                    If i = -1 Then tNd.BackColor = Color.LightGray
                    i = -1 - i
                Next
                tv.EndUpdate()
            Case display.cd2
                ts_ans.Image = ts_dcd.Image

                ' Parents are CDs that appear as cd1 in doppelcd. GROUP BY keeps each such CD
                ' once, even when it links to several second discs.
                db.sql("SELECT cd.id, cd.album, interpret.interpret FROM ((cd INNER JOIN interpret ON cd.interpret = interpret.id) INNER JOIN doppelcd ON cd.id = doppelcd.cd1) WHERE(cd.id > 0) GROUP BY cd.id, cd.album, interpret.interpret HAVING (cd.id > 0) ORDER BY cd.album")
                Dim i As SByte = 0
                Dim x As Integer
                For x = 0 To db.dt_sql.Rows.Count - 1
                    str = db.dt_sql.Rows(x).Item("album")
                    str = str.PadRight(45) & db.dt_sql.Rows(x).Item("interpret")
                    tNd = tv.Nodes.Add(str)
                    tNd.Tag = db.dt_sql.Rows(x).Item("id")
                    If i = -1 Then tNd.BackColor = Color.LightGray
                    i = -1 - i
                Next

                Dim a As Integer
                tv.BeginUpdate()
                ' Each parent gets as child nodes the CDs linked to it as cd2. The children are
                ' also tagged with their CD id, so selecting a child shows that disc's details.
                ' Children get no striping.
                For a = 0 To tv.Nodes.Count - 1
                    db.sql("SELECT cd.id, cd.album, interpret.interpret FROM ((cd INNER JOIN interpret ON cd.interpret = interpret.id) INNER JOIN doppelcd ON cd.id = doppelcd.cd2) WHERE (cd.id > 0) AND (doppelcd.cd1 = " & tv.Nodes.Item(a).Tag & ") ORDER BY cd.album")
                    For x = 0 To db.dt_sql.Rows.Count - 1
                        str = db.dt_sql.Rows(x).Item("album")
                        str = str.PadRight(45) & db.dt_sql.Rows(x).Item("interpret")
                        tNd = tv.Nodes.Item(a)
                        child = tNd.Nodes.Add(str)
                        child.Tag = db.dt_sql.Rows(x).Item("id")
                    Next
                Next
                tv.EndUpdate()

                tv.ExpandAll()
            Case display.interpret
                ts_ans.Image = ts_interpret.Image

                ' Lists each CD that has a non-empty album under its album artist. The RIGHT OUTER
                ' JOIN rows for artists without CDs have a null album, and the WHERE clause drops
                ' them.
                db.sql("SELECT cd.id, interpret.interpret, cd.album FROM (cd RIGHT OUTER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.album <> '')")
                Dim merged As Data.DataTable = db.dt_sql.Copy()
                ' With showsampler, CDs are also listed under each track artist, once per CD and
                ' artist. Merge appends those rows, and the sorted view then interleaves them by
                ' artist and album.
                If My.Settings.showsampler Then
                    db.sql("SELECT DISTINCT cd.id, interpret.interpret, cd.album FROM ((titel INNER JOIN cd ON titel.cdid = cd.id) LEFT OUTER JOIN interpret ON titel.interpret = interpret.id) WHERE (interpret.interpret <> '')")
                    merged.Merge(db.dt_sql, True)
                End If

                ' The DataView sorts the combined rows by artist, then album, so the tree order
                ' does not depend on the order the queries returned.
                Dim dv As New System.Data.DataView(merged)
                dv.Sort = "interpret,album"
                Dim i As SByte = 0
                Dim x As Integer
                tv.BeginUpdate()
                For x = 0 To dv.Count - 1
                    str = dv.Item(x).Item("interpret")
                    ' Here the artist comes first, padded to 35 characters, so this view reads
                    ' artist, then album.
                    str = str.PadRight(35) & dv.Item(x).Item("album")
                    tNd = tv.Nodes.Add(str)
                    tNd.Tag = dv.Item(x).Item("id")
                    If i = -1 Then tNd.BackColor = Color.LightGray
                    i = -1 - i
                Next
                tv.EndUpdate()
            Case display.filter
                ts_ans.Image = ts_filter.Image
                ' An empty search text leaves the tree empty, since everything was cleared above.
                If filtercd.sstr = "" Then
                    Exit Sub
                End If
                ' Single quotes are doubled to keep the text inside the SQL string literal: it's
                ' becomes it''s. With match set, the column must equal the text. Otherwise LIKE
                ' with % on both sides finds the text anywhere in the value.
                Dim sval As String = filtercd.sstr.Replace("'", "''")
                Select Case filtercd.sopt
                    Case filtercd.sopten.Titel
                        showfilter = True
                        Dim strsql As String = "titel.titeltext LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "titel.titeltext ='" & sval & "'"
                        End If
                        ' A CD with several matching tracks yields several joined rows, and GROUP
                        ' BY reduces them to one node per CD.
                        db.sql("SELECT cd.id, cd.album, interpret.interpret FROM ((cd INNER JOIN interpret ON cd.interpret = interpret.id) LEFT OUTER JOIN titel ON cd.id = titel.cdid) WHERE (cd.id > 0) AND (" & strsql & ") GROUP BY cd.id, cd.album, interpret.interpret HAVING (cd.id > 0)ORDER BY cd.album")
                    Case filtercd.sopten.Album
                        Dim strsql As String = "cd.album LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "cd.album ='" & sval & "'"
                        End If
                        db.sql("SELECT cd.id, cd.album, interpret.interpret FROM (cd INNER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.id > 0) AND (" & strsql & ") ORDER BY cd.album")
                    Case filtercd.sopten.Interpret
                        showfilter = True
                        Dim strsql As String = "interpret.interpret LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "interpret.interpret ='" & sval & "'"
                        End If
                        ' The artist search combines CDs by album artist and CDs by track artist,
                        ' the latter once per CD and artist.
                        ' The merged table replaces dt_sql so the loop below reads both.
                        db.sql("SELECT cd.id, interpret.interpret, cd.album FROM (cd RIGHT OUTER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.album <> '') AND (" & strsql & ")")
                        Dim merged As Data.DataTable = db.dt_sql.Copy()
                        db.sql("SELECT DISTINCT cd.id, interpret.interpret, cd.album FROM ((titel RIGHT OUTER JOIN interpret ON titel.interpret = interpret.id) LEFT OUTER JOIN cd ON titel.cdid = cd.id) WHERE (cd.album <> '') AND (" & strsql & ")")
                        merged.Merge(db.dt_sql, True)
                        db.dt_sql.Clear()
                        db.dt_sql = merged.Copy
                    Case filtercd.sopten.Status
                        Dim strsql As String = "cd.status  LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "cd.status  ='" & sval & "'"
                        End If
                        ' This query and the next two select interpret before album. The node loop
                        ' below reads columns by name, so the column order makes no difference.
                        db.sql("SELECT cd.id, interpret.interpret, cd.album FROM (cd RIGHT OUTER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.album <> '') AND (" & strsql & ")")
                    Case filtercd.sopten.Standort
                        Dim strsql As String = "cd.ort LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "cd.ort  ='" & sval & "'"
                        End If
                        db.sql("SELECT cd.id, interpret.interpret, cd.album FROM (cd RIGHT OUTER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.album <> '') AND (" & strsql & ")")
                    Case filtercd.sopten.Bemerkung
                        Dim strsql As String = "cd.bemerkung LIKE '%" & sval & "%'"
                        If filtercd.match = True Then
                            strsql = "cd.bemerkung  ='" & sval & "'"
                        End If
                        db.sql("SELECT cd.id, interpret.interpret, cd.album FROM (cd RIGHT OUTER JOIN interpret ON cd.interpret = interpret.id) WHERE (cd.album <> '') AND (" & strsql & ")")
                End Select
                Dim i As SByte = 0
                Dim x As Integer
                tv.BeginUpdate()
                For x = 0 To db.dt_sql.Rows.Count - 1
                    str = db.dt_sql.Rows(x).Item("album")
                    str = str.PadRight(45) & db.dt_sql.Rows(x).Item("interpret")
                    tNd = tv.Nodes.Add(str)
                    tNd.Tag = db.dt_sql.Rows(x).Item("id")
                    If i = -1 Then tNd.BackColor = Color.LightGray
                    i = -1 - i
                Next
                tv.EndUpdate()
        End Select
    End Sub

    ''' <summary>
    ''' Runs on each selection, whether by click or keyboard. It first turns the red marker back to
    ''' black, then fills the details using the node's Tag, which is the CD id.
    ''' </summary>
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        If marker IsNot Nothing Then
            marker.ForeColor = Color.Black
        End If

        Dim found As Boolean
        Dim x As Integer

        ' The id is shown right-aligned to six characters and padded with zeros: 42 becomes "
        ' 42" and then "000042".
        Dim id As String = RSet(CStr(tv.SelectedNode.Tag), 6)
        id = id.Replace(" ", "0")
        cdident.Text = id

        ' x is still 0 here, so the code below reads the first row of dt_cd, the CD with this id.
        ' Columns are read by position: 1 disc id, 4 track count, 5 total seconds, 6 year, 7
        ' category, 8 genre, 9 type, and 10 to 13 the note fields that ts_save writes.
        db.cd("id=" & tv.SelectedNode.Tag)
        lv_cd.Items.Clear()
        Dim itm As ListViewItem
        ' Each list row holds two label-value pairs side by side. Nullable columns show an empty
        ' string instead of DBNull.
        With lv_cd
            itm = .Items.Add("DiskID")
            ' The disc id is shown in lowercase hexadecimal, so 255 appears as ff.
            itm.SubItems.Add(Hex(db.dt_cd.Rows(x).Item(1)).ToLower)
            itm.SubItems.Add("Art")
            itm.SubItems.Add(db.dt_cd.Rows(x).Item(9))
            itm = .Items.Add("Tracks")
            itm.SubItems.Add(db.dt_cd.Rows(x).Item(4))
            itm.SubItems.Add("Gesamtzeit")
            itm.SubItems.Add(cdneu.freedb.SecondsToTimeString(db.dt_cd.Rows(x).Item(5)))
            itm = .Items.Add("Kategorie")
            If db.dt_cd.Rows(x).Item(7) IsNot DBNull.Value Then
                itm.SubItems.Add(db.dt_cd.Rows(x).Item(7))
            Else
                itm.SubItems.Add("")
            End If
            itm.SubItems.Add("Genre")
            If db.dt_cd.Rows(x).Item(8) IsNot DBNull.Value Then
                itm.SubItems.Add(db.dt_cd.Rows(x).Item(8))
            Else
                itm.SubItems.Add("")
            End If
            itm = .Items.Add("Jahr")
            If db.dt_cd.Rows(x).Item(6) IsNot DBNull.Value Then
                itm.SubItems.Add(db.dt_cd.Rows(x).Item(6))
            Else
                itm.SubItems.Add("")
            End If
        End With

        t_bem.Text = db.dt_cd.Rows(x).Item(10)
        If db.dt_cd.Rows(x).Item(11) IsNot DBNull.Value Then
            t_ort.Text = db.dt_cd.Rows(x).Item(11)
        Else
            t_ort.Text = ""
        End If

        If db.dt_cd.Rows(x).Item(12) IsNot DBNull.Value Then
            t_stat.Text = db.dt_cd.Rows(x).Item(12)
        Else
            t_stat.Text = ""
        End If
        If db.dt_cd.Rows(x).Item(13) IsNot DBNull.Value Then
            t_hin.Text = db.dt_cd.Rows(x).Item(13)
        Else
            t_hin.Text = ""
        End If

        ' Tracks are read in order of their number. The LEFT OUTER JOIN keeps tracks without an
        ' artist, and their artist cell is left empty.
        db.sql("SELECT titel.nr, titel.titeltext, titel.titeltime, interpret.interpret FROM (titel LEFT OUTER JOIN interpret ON titel.interpret = interpret.id)WHERE (titel.cdid = " & tv.SelectedNode.Tag & ") ORDER BY titel.nr")
        lv_titel.Items.Clear()
        ' The search text is wrapped in * for Like, and Option Compare Text makes the match
        ' case-insensitive, so with love the title Lovesong is found. The highlight is applied
        ' only when showfilter is set, so in other views the pattern has no visible effect.
        Dim filter As String = "*" & filtercd.sstr & "*"
        With lv_titel
            For x = 0 To db.dt_sql.Rows.Count - 1
                found = False
                itm = .Items.Add(db.dt_sql.Rows(x).Item(0))
                itm.SubItems.Add(db.dt_sql.Rows(x).Item(1))
                If db.dt_sql.Rows(x).Item(1) Like filter Then found = True
                If db.dt_sql.Rows(x).Item(3) IsNot DBNull.Value Then
                    itm.SubItems.Add(db.dt_sql.Rows(x).Item(3))
                    If db.dt_sql.Rows(x).Item(3) Like filter Then found = True
                Else
                    itm.SubItems.Add("")
                End If
                If db.dt_sql.Rows(x).Item(2) IsNot DBNull.Value Then
                    itm.SubItems.Add(cdneu.freedb.SecondsToTimeString(db.dt_sql.Rows(x).Item(2)))
                Else
                    itm.SubItems.Add("")
                End If
                If showfilter And found Then
                    itm.BackColor = Color.LightSkyBlue
                End If
            Next
        End With
    End Sub

    Private Sub tv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tv.LostFocus
        On Error Resume Next
        ' Paints the selected node red so the selection stays visible after focus moves to the
        ' note boxes. marker keeps the node so tv_AfterSelect can reset its colour. With no
        ' selected node, the error is skipped and marker becomes Nothing.
        tv.SelectedNode.ForeColor = Color.Red
        marker = tv.SelectedNode
    End Sub

    Private Sub t_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_bem.TextChanged
        ' The note box turns light yellow once its text spans more than one line. It turns white
        ' again for a single line or empty text.
        If t_bem.Lines.Length > 1 Then
            t_bem.BackColor = Color.LightYellow
        Else
            t_bem.BackColor = Color.White
        End If
    End Sub
End Class
