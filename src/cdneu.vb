' Runs a form for entering a CD into the database, either from a freedb lookup or by hand. Track
' data is held in two list views: lvcd has eight fixed rows of disc data and lvtitel has one row
' per track. b_requ_Click starts the lookup on bgw1 and shows the result page in WebBrowser1, and
' b_read_Click then parses that page into the two lists. dg1 and dg2 are editing grids;
' b_cdedit_Click copies the lists into them and b_editerl_Click copies them back. b_dbwrite_Click
' reads the lists in their fixed row order, saves them and ejects the disc on success.
Option Compare Text

Imports EasyCDBase.DataBase

Partial Public Class cdneu
    ''' <summary>
    ''' Read after doppelcd closes, shown as the first disc's id, and reset to 0 after each save
    ''' attempt.
    ''' </summary>
    Public cdid As Long

    ''' <summary>
    ''' Shared between threads: set by b_requ_Click on the UI thread and cleared by bgw1_DoWork on
    ''' the worker thread, which ends the progress loop.
    ''' </summary>
    Private work As Boolean = False

    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer

    Public Sub New()
        InitializeComponent()
        ' b_requ has no Handles clause, so this line is its only hookup to the click handler.
        AddHandler b_requ.Click, AddressOf b_requ_Click
    End Sub

    Private Sub cdneu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cda As Integer
        pb.Style = ProgressBarStyle.Continuous
        ' GetCdRoms returns drives joined by "|", and the loop stops one short of the last piece,
        ' so "X|Y|" yields only X and Y.
        Dim lf() As String = Split(Me.freedb.GetCdRoms, "|")
        ts_cdr.Items.Clear()
        For cda = 0 To lf.Length - 2
            ts_cdr.Items.Add(lf(cda))
        Next
        If ts_cdr.Items.Count > 0 Then ts_cdr.SelectedIndex = 0
        ' Preselects the first media type, which b_dbwrite_Click stores as info(8).
        b_cd.SelectedIndex = 0
        lvcd.Items.Clear()
        lvtitel.Items.Clear()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_sampler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sampler.Click
        On Error Resume Next
        ' Row 1 is "Interpret", so the disc artist becomes "Sampler"; with an empty list the error
        ' is ignored and nothing changes.
        lvcd.Items(1).SubItems(1).Text = "Sampler"
    End Sub

    Private Sub b_ti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ti.Click
        Dim vtemp As String, ti As Short
        ' Swaps the title and artist columns of each track, for pages that list them in the other
        ' order.
        For ti = 0 To lvtitel.Items.Count - 1
            vtemp = lvtitel.Items(ti).SubItems(1).Text
            lvtitel.Items(ti).SubItems(1).Text = lvtitel.Items(ti).SubItems(2).Text
            lvtitel.Items(ti).SubItems(2).Text = vtemp
        Next
    End Sub

    'wenn s länger als l, dann s: = l Zeichen von s
    'sonst nur s zurückgeben.
    Private Function maxlength(ByVal s As String, ByVal l As Integer) As String
        If s.Length <= l Then
            Return s
        Else
            Return s.Substring(0, l)
        End If
    End Function

    Private Sub b_dbwrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_dbwrite.Click
        ' Eight rows is the layout built by b_read_Click and b_editerl_Click, and the index cases
        ' below depend on it.
        If Me.lvcd.Items.Count <> 8 Then
            MsgBox("Die Daten der CD wurden fehlerhaft erfasst.", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        End If
        Dim cda As Short, ertrag As SByte
        Dim info As New cdinfo
        ' info(0..7) take lvcd rows DiskID, Interpret, Album, Tracks, Total Time, Kategorie, Genre
        ' and Jahr; info(8) is the media type and info(9) the remark.
        ReDim info.info(9)
        For cda = 0 To 7
            Select Case cda
                Case 2
                    'Länge des Albums 50 Zeichen
                    lvcd.Items(cda).SubItems(1).Text = maxlength(lvcd.Items(cda).SubItems(1).Text, 50)
                Case 5
                    'Länge der Kategorie 15 Zeichen
                    lvcd.Items(cda).SubItems(1).Text = maxlength(lvcd.Items(cda).SubItems(1).Text, 15)
                Case 6
                    'Länge des Genres 20 Zeichen
                    lvcd.Items(cda).SubItems(1).Text = maxlength(lvcd.Items(cda).SubItems(1).Text, 20)
            End Select
            info.info(cda) = lvcd.Items(cda).SubItems(1).Text
        Next
        'Datenträgerart maximal 15 Zeichen.
        b_cd.Text = maxlength(b_cd.Text, 15)
        info.info(8) = b_cd.Text
        'Bemerkung maximal 150 Zeichen.
        b_bem.Text = maxlength(b_bem.Text, 150)
        info.info(9) = b_bem.Text

        ' One row per track, with columns for number, title, artist and time, taken in lvtitel's
        ' column order.
        ReDim info.titel(lvtitel.Items.Count - 1, 3)
        For cda = 0 To lvtitel.Items.Count - 1
            info.titel(cda, 0) = lvtitel.Items(cda).SubItems(0).Text
            'Länge des Titels: maximal 75 Zeichen.
            lvtitel.Items(cda).SubItems(1).Text = maxlength(lvtitel.Items(cda).SubItems(1).Text, 75)
            info.titel(cda, 1) = lvtitel.Items(cda).SubItems(1).Text
            info.titel(cda, 2) = lvtitel.Items(cda).SubItems(2).Text
            info.titel(cda, 3) = lvtitel.Items(cda).SubItems(3).Text
        Next
        ' Disabling the button during the call blocks a second click from saving the same disc
        ' twice.
        b_dbwrite.Enabled = False
        'CD-Daten in die Datenbank eintragen.
        ertrag = main.db.cdnew(info)
        b_dbwrite.Enabled = True
        ' A return of 0 is read as success; only then is the saved message shown and the disc
        ' ejected.
        If ertrag = 0 Then
            b_l1.Text = info.info(0) & " wurde gespeichert"
        End If
        ' The double-CD id is cleared whether or not the save worked, so a following disc starts
        ' without a link.
        l_cdid.Text = "......................"
        cdid = 0
        ' Lets the label changes repaint before the eject call holds up the UI thread.
        Application.DoEvents()
        If ertrag = 0 Then
            b_cdeject_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub b_dcd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_dcd.Click
        'Sucht bei eingelegten Doppel-CDs für die folgende CD den 1. CD-Ident
        'aus der Datenbank. Dadurch können die Daten der 2. CD der Doppel-CD komfortabel
        'übernommen werden.
        doppelcd.ShowDialog()
        ' cdid is read only after the dialog has closed; 0 or less counts as no first disc.
        If cdid > 0 Then
            l_cdid.Text = "1. CD-ID: " & cdid
        Else
            l_cdid.Text = "......................"
        End If
    End Sub

    ''' <summary>
    ''' Looks the disc in the chosen drive up at freedb on bgw1; the bar moves until bgw1 clears
    ''' work. A found entry is shown on the AdvancedCD tab, where "Daten übernehmen" reads it.
    ''' </summary>
    Private Sub b_requ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        work = True
        bgw1.RunWorkerAsync(freedb.GetMediaTOC(ts_cdr.Text))
        Do While work
            ' The bar wraps round, e.g. with Maximum 100 the value 99 becomes 0, and it keeps
            ' moving for as long as the lookup runs.
            pb.Value = (pb.Value + 1) Mod pb.Maximum
            ' DoEvents keeps the form responsive while this loop holds the UI thread, and the
            ' sleep keeps it from running flat out.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        pb.Value = 0
        ' An empty MediaURL means nothing was found, so the tab and page are left as they were.
        If freedb.MediaURL <> "" Then
            TabControl1.SelectedTab = TabPage2
            WebBrowser1.Navigate(freedb.MediaURL)
        End If
    End Sub

    Private Sub bgw1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw1.DoWork
        My.Application.DoEvents()
        ' Runs on the worker thread and blocks until the lookup returns; only after that does work
        ' become False.
        freedb.LookupMediaByToc(e.Argument)
        work = False
    End Sub

    Private Sub freedb_ProtocolError(ByVal sender As System.Object, ByVal e As AxFREEDBControl.__uFREEDB_ProtocolErrorEvent) Handles freedb.ProtocolError
        MsgBox(e.message, MsgBoxStyle.Critical, "Fehlermeldung")
    End Sub

    Private Sub b_freedbhome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_freedbhome.Click
        WebBrowser1.Navigate("http://www.freedb.org")
    End Sub

    Private Sub b_wbback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_wbback.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub b_wbfor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_wbfor.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub b_wburl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles b_wburl.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            WebBrowser1.Navigate(b_wburl.Text)
        End If
    End Sub

    Private Sub b_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refresh.Click
        WebBrowser1.Refresh()
    End Sub

    ''' <summary>
    ''' Any failure in parsing, such as a missing field causing an index error, jumps to L0, which
    ''' clears both lists so that saving is then refused.
    ''' </summary>
    Private Sub b_read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_read.Click
        On Error GoTo L0
        b_l1.Text = ""
        Dim artist() As String, discid() As String, laenge() As String
        Dim one As String
        Dim ex As Boolean
        Dim tracklaenge() As String, genre() As String, zeilen() As String
        Dim seite As String = WebBrowser1.DocumentText
        Dim a1 As Short, i As Short
        Dim lvitem As ListViewItem
        Dim teile() As String
        ' IndexOf here is case-sensitive, so "<pre>" is not found.
        Dim pos As Integer = seite.IndexOf("<PRE>")
        If pos = -1 Then
            MsgBox("Die Webseite ist kein Datenbankauszug.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim dinfo As String
        Dim feld() As String
        Dim titel() As String
        Dim tracks As Short
        Dim jahr() As String

        'Nur der Text nach <PRE> wird ausgewertet.
        Dim dtitel As String = seite.Remove(0, pos + 5)
        ' Removing tabs and LF and splitting at CR gives one entry per line of the pre-formatted
        ' listing.
        dtitel = dtitel.Replace(vbTab, "")
        dtitel = dtitel.Replace(vbLf, "")
        dtitel = dtitel.Replace("&amp;", "&")
        zeilen = dtitel.Split(ControlChars.Cr)
        ' Filter returns every line that contains the text; the first match is split at "=" and
        ' element 1 is the value.
        discid = Filter(zeilen, "DISCID=")
        discid = discid(0).Split(CChar("="))
        artist = Filter(zeilen, "DTITLE=")
        artist = artist(0).Split(CChar("="))
        ' DTITLE holds "Artist / Album"; artist(0) becomes the artist and artist(1) the album,
        ' both trimmed later.
        artist = artist(1).Split(CChar("/"))		'Zeichen "/" löst nach Interpret und Titel auf.
        jahr = Filter(zeilen, "DYEAR=")
        jahr = jahr(0).Split(CChar("="))
        genre = Filter(zeilen, "DGENRE=")
        genre = genre(0).Split(CChar("="))
        laenge = Filter(zeilen, "# Disc length:")   '# Disc length: 1833 seconds
        ' "# Disc length: 1833 seconds" splits on spaces into "#", "Disc", "length:", "1833",
        ' "seconds", so laenge(3) is the seconds.
        laenge = laenge(0).Split(CChar(" "))

        'frame offset besorgen
        dinfo = ""
        ex = False
        ' Collects the offset lines between the header and the next line that is exactly "#". The
        ' header line is skipped because ex is set only after the append check, and the closing
        ' "#" line is skipped because ex is cleared before it. For example "#    150" and "#
        ' 15000" give "150 15000 ".
        For a1 = 0 To zeilen.Length - 1
            If zeilen(a1) = "#" Then ex = False
            If ex = True Then
                one = Trim(zeilen(a1).Replace("#", ""))
                dinfo = dinfo & one & " "
            End If
            If zeilen(a1).IndexOf("Track frame offsets") > 0 Then
                ex = True
            End If
        Next

        'offset schon in länge umrechnen
        dinfo = freedb.get_CalTracklength(dinfo)

        tracklaenge = dinfo.Split(CChar(" "))
        i = 0
        ' tracks is the track count: one more than the lengths from the offsets, because the last
        ' track has no following offset. Example: tracklaenge = {"200","180"} and laenge(3) = "600"
        ' give tracks = 3, i = 380, and tracklaenge(2) = Str(600 - 380 - 7) = " 213".
        tracks = CShort(tracklaenge.Length + 1)

        'länge = länge der trackoffsets
        For a1 = 0 To tracks - 2
            ' Adds up the lengths worked out from the offsets, which leaves the last track's
            ' length as the remainder of the disc length.
            i = CShort(Val(tracklaenge(a1)) + i)
        Next
        'letzten wert von tracklaenge(max+1) auf die resttitellänge
        ReDim Preserve tracklaenge(tracks - 1)
        tracklaenge(tracks - 1) = Str(Val(laenge(3)) - i - 7)

        'array titel()
        ReDim titel(tracks - 1)
        For a1 = 0 To tracks - 1
            ' Takes the first line containing e.g. "TITLE1"; because this is a substring match, a
            ' line such as "TTITLE10" also matches, so the result depends on which of those lines
            ' appears first.
            feld = Filter(zeilen, "TITLE" & CStr(a1))    'TITLE0=Tortuga
            feld = feld(0).Split(CChar("="))
            titel(a1) = feld(1)
        Next

        'Array in tabelle übertragen
        With lvtitel
            .Items.Clear()
            For a1 = 0 To tracks - 1
                'Nr.
                lvitem = .Items.Add(CStr(a1 + 1))
                one = titel(a1)
                ' The separator must come after the first character to count. With " - ", "Artist
                ' - Song" puts "Song" in the title column and "Artist" in the artist column.
                If one.IndexOf(b_trenn.Text) > 0 Then
                    'Trennzeichen vorhanden.
                    teile = Split(one, b_trenn.Text)
                    lvitem.SubItems.Add(Trim(teile(1)))
                    lvitem.SubItems.Add(Trim(teile(0)))
                Else
                    lvitem.SubItems.Add(Trim(one))
                    lvitem.SubItems.Add("")
                End If
                'Länge
                lvitem.SubItems.Add(freedb.SecondsToTimeString(tracklaenge(a1)))
            Next
        End With

        'Array in tabelle übertragen
        With lvcd
            .Items.Clear()
            ' The row order here must match the indices that b_dbwrite_Click and b_cdedit_Click
            ' use; Kategorie is left empty for the user to fill in.
            lvitem = .Items.Add("DiskID")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(discid(1))
            lvitem = .Items.Add("Interpret")
            lvitem.SubItems.Add(Trim(artist(0)))
            lvitem = .Items.Add("Album")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(Trim(artist(1)))
            lvitem = .Items.Add("Tracks")
            lvitem.SubItems.Add(CStr(tracks))
            lvitem = .Items.Add("Total Time")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(freedb.SecondsToTimeString(Int(laenge(3))))
            lvitem = .Items.Add("Kategorie")
            lvitem.SubItems.Add("")
            lvitem = .Items.Add("Genre")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(genre(1))
            lvitem = .Items.Add("Jahr")
            lvitem.SubItems.Add(jahr(1))
        End With
        Exit Sub

L0:
        MsgBox("Es ist ein Fehler aufgetreten." & vbNewLine & "Fehlercode: " & Err.Number, MsgBoxStyle.Critical, "Fehler")
        lvcd.Items.Clear()
        lvtitel.Items.Clear()
    End Sub

    Private Sub b_cdmneu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cdmneu.Click
        Dim a As Integer
        ' These row labels match lvcd's rows one for one, so b_cdedit_Click and b_editerl_Click
        ' can copy them by index.
        Dim tabel() As String = {"DiskID", "Interpret", "Album", "Tracks", "Total Time", "Kategorie", "Genre", "Jahr"}

        dg1.Rows.Clear()
        dg2.Rows.Clear()

        dg1.Rows.Add(8)
        For a = 0 To 7
            dg1.Rows(a).Cells(0).Value = tabel(a)
        Next
        ' A manual CD always gets "00000000" as DiskID, and that cell cannot be edited.
        dg1.Rows(0).Cells(1).Value = "00000000"
        dg1.Rows(0).Cells(1).ReadOnly = True
        dg1.Rows(1).Cells(1).Value = ""	 'Interpret
        dg1.Rows(2).Cells(1).Value = ""	 'Album
        dg1.Rows(3).Cells(1).Value = "0"	 'Tracks
        dg1.Rows(4).Cells(1).Value = "0:00" 'Total Time
        dg1.Rows(5).Cells(1).Value = ""	 'Kategorie
        dg1.Rows(6).Cells(1).Value = ""	 'Genre
        dg1.Rows(7).Cells(1).Value = ""	 'Jahr
    End Sub

    Private Sub b_cdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cdedit.Click
        Dim a As Integer

        ' Resetting the grids first means a list without eight rows leaves empty defaults rather
        ' than data from an earlier edit.
        b_cdmneu_Click(Nothing, Nothing)

        If lvcd.Items.Count <> 8 Then
            Exit Sub
        End If

        For a = 0 To 7
            dg1.Rows(a).Cells(1).Value = lvcd.Items(a).SubItems(1).Text
        Next

        ' Rows are added before the loop because they are then addressed by index.
        If lvtitel.Items.Count > 0 Then dg2.Rows.Add(lvtitel.Items.Count)
        For a = 0 To lvtitel.Items.Count - 1
            dg2.Rows(a).Cells(0).Value = lvtitel.Items(a).SubItems(0).Text
            dg2.Rows(a).Cells(1).Value = lvtitel.Items(a).SubItems(1).Text
            dg2.Rows(a).Cells(2).Value = lvtitel.Items(a).SubItems(2).Text
            dg2.Rows(a).Cells(3).Value = lvtitel.Items(a).SubItems(3).Text
        Next
    End Sub

    Private Sub b_editerl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editerl.Click
        'Daten aus der Bearbeitungstabelle in Infotabellen übertagen.
        Dim a As Integer
        Dim lvitem As ListViewItem
        ' Both lists are rebuilt from the grids in the same eight-row order that b_read_Click
        ' produces, so b_dbwrite_Click accepts the result.
        lvtitel.Items.Clear()
        With lvcd
            .Items.Clear()
            lvitem = .Items.Add("DiskID")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(dg1.Rows(0).Cells(1).Value)
            lvitem = .Items.Add("Interpret")
            lvitem.SubItems.Add(dg1.Rows(1).Cells(1).Value)
            lvitem = .Items.Add("Album")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(dg1.Rows(2).Cells(1).Value)
            lvitem = .Items.Add("Tracks")
            lvitem.SubItems.Add(dg1.Rows(3).Cells(1).Value)
            lvitem = .Items.Add("Total Time")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(dg1.Rows(4).Cells(1).Value)
            lvitem = .Items.Add("Kategorie")
            lvitem.SubItems.Add(dg1.Rows(5).Cells(1).Value)
            lvitem = .Items.Add("Genre")
            lvitem.BackColor = Color.LightGray
            lvitem.SubItems.Add(dg1.Rows(6).Cells(1).Value)
            lvitem = .Items.Add("Jahr")
            lvitem.SubItems.Add(dg1.Rows(7).Cells(1).Value)
        End With

        With lvtitel
            .Items.Clear()
            For a = 0 To dg2.Rows.Count - 1
                ' Tracks are renumbered 1..n from the row position, whatever column 0 of dg2
                ' holds.
                lvitem = .Items.Add(a + 1)
                ' Empty cells are Nothing, so they are set to "" in the grid before they are
                ' copied into the list.
                If dg2.Rows(a).Cells(1).Value Is Nothing Then
                    dg2.Rows(a).Cells(1).Value = ""
                End If
                lvitem.SubItems.Add(dg2.Rows(a).Cells(1).Value)		'Titel
                If dg2.Rows(a).Cells(2).Value Is Nothing Then
                    dg2.Rows(a).Cells(2).Value = ""
                End If
                lvitem.SubItems.Add(dg2.Rows(a).Cells(2).Value)		'Interpret
                If dg2.Rows(a).Cells(3).Value Is Nothing Then
                    dg2.Rows(a).Cells(3).Value = ""
                End If
                lvitem.SubItems.Add(dg2.Rows(a).Cells(3).Value)		'Zeit
            Next
        End With
    End Sub

    Private Sub dg1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellEndEdit
        Dim ajust As Integer, j As Integer, i As Integer
        ' Only the Tracks value cell resizes the track grid; any text that Val reads as 0 is
        ' ignored.
        If e.RowIndex <> 3 Or e.ColumnIndex <> 1 Then
            Exit Sub
        End If
        ajust = CInt(Val(dg1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        If ajust = 0 Then
            Exit Sub
        End If

        ' Growing, e.g. 2 rows and an entry of 5, adds rows numbered 3, 4 and 5 with empty text
        ' and time "0:00"; existing rows are kept.
        If dg2.Rows.Count < ajust Then
            j = dg2.Rows.Count
            dg2.Rows.Add(ajust - dg2.Rows.Count)
            For i = j + 1 To ajust
                dg2.Rows(i - 1).Cells(0).Value = i
                dg2.Rows(i - 1).Cells(1).Value = ""
                dg2.Rows(i - 1).Cells(2).Value = ""
                dg2.Rows(i - 1).Cells(3).Value = "0:00"
            Next
            Exit Sub
        End If

        If dg2.Rows.Count > ajust Then
            ' Shrinking removes from the end backwards, e.g. 5 rows and an entry of 3 removes
            ' indices 4 then 3, so the indices still to be removed stay valid.
            For i = dg2.Rows.Count - 1 To ajust Step -1
                dg2.Rows.RemoveAt(i)
            Next
            Exit Sub
        End If
    End Sub

    Private Sub b_cdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cdclose.Click
        Dim cdr As String = ts_cdr.Text.ToUpper()
        ' The drive text becomes the letter before ":". With "D" the commands are "Open D: Alias
        ' LaufwerkD Type CDAudio", "Set LaufwerkD Door Closed" and "Close LaufwerkD", which frees
        ' the drive again. The MCI return values are not checked.
        mciSendString("Open " & cdr & ": Alias Laufwerk" & cdr & " Type CDAudio", 0, 0, 0)
        mciSendString("Set Laufwerk" & cdr & " Door Closed", 0, 0, 0)
        mciSendString("Close Laufwerk" & cdr, 0, 0, 0)
    End Sub

    Private Sub b_cdeject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cdeject.Click
        ' Works like b_cdclose_Click but sets "Door Open"; b_dbwrite_Click also calls it with
        ' Nothing arguments after a successful save.
        Dim cdr As String = ts_cdr.Text.ToUpper()
        mciSendString("Open " + cdr + ": Alias Laufwerk" + cdr + " Type CDAudio", 0, 0, 0)
        mciSendString("Set Laufwerk" + cdr + " Door Open", 0, 0, 0)
        mciSendString("Close Laufwerk" + cdr, 0, 0, 0)
    End Sub
End Class
