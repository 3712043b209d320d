Imports System.Reflection
Imports EasyCDBase.My

''' <summary>"CD erfassen": the freedb look-up, the browser, the manual entry and the help window.</summary>
Public Class CdneuTests
    Implements IDisposable

    ''' <summary>
    ''' The offsets 150, 15000 and 30000 with 600 seconds match D.toc. DiscIdOf then sums the digits
    ''' of 2, 200 and 400 seconds to 8, takes 600 − 2 = 598 (0x256) seconds of playing time and 3
    ''' tracks, giving 08025603, the file that the look-up finds under misc.
    ''' </summary>
    Private Const Entry As String =
        "# xmcd" & vbLf & "#" & vbLf & "# Track frame offsets:" & vbLf & "#" & vbTab & "150" & vbLf & "#" & vbTab & "15000" & vbLf &
        "#" & vbTab & "30000" & vbLf & "#" & vbLf & "# Disc length: 600 seconds" & vbLf & "#" & vbLf & "DISCID=08025603" & vbLf &
        "DTITLE=Sampler / Hits & more" & vbLf & "DYEAR=1999" & vbLf & "DGENRE=Pop" & vbLf & "TTITLE0=Abba - Waterloo" & vbLf &
        "TTITLE1=Queen - Jazz" & vbLf & "TTITLE2=Plain Title" & vbLf & "EXTD=" & vbLf
    Private ReadOnly folder As String = TempPath("")
    Private ReadOnly form As main = StartMain(NewCatalogue())

    ''' <summary>
    ''' AxuFREEDB reads both variables again on each call, so drives and entries written after this
    ''' point are still seen. The variables are process-wide, and each test class instance sets them
    ''' again.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "drives"))
        Directory.CreateDirectory(Path.Combine(folder, "freedb", "misc"))
        ' The file holds the track count, the frame offsets and the length in seconds, as a freedb
        ' query states them.
        File.WriteAllText(Path.Combine(folder, "drives", "D.toc"), "3 150 15000 30000 600" & vbLf)
        Environment.SetEnvironmentVariable("FREEDB_DRIVES", Path.Combine(folder, "drives"))
        Environment.SetEnvironmentVariable("FREEDB_DATA", Path.Combine(folder, "freedb"))
    End Sub

    ''' <summary>
    ''' This drops the forms' default instances, so the next test opens new windows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.cdneu = Nothing
        Forms.help = Nothing
        Forms.main = Nothing
    End Sub

    ''' <summary>
    ''' Each row becomes its subitems joined with "|", for example "Tracks|3".
    ''' </summary>
    Private Shared Function Rows(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>
    ''' Control events are raised by calling their protected On methods through reflection, as a
    ''' user's key press or cell edit would.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The content decides how the page is shown: text that starts with "&lt;" is kept as HTML, and
    ''' any other text is wrapped in PRE.
    ''' </summary>
    Private Shared Function Page(ByVal name As String, ByVal text As String) As String
        Dim file As String = TempPath(name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>Types the address into the AdvancedCD address box and waits for the page.</summary>
    Private Shared Sub Browse(ByVal cd As cdneu, ByVal address As String)
        Dim before As String = cd.WebBrowser1.DocumentText
        cd.b_wburl.Text = address
        Raise(cd.b_wburl, "OnKeyPress", New KeyPressEventArgs(ControlChars.Cr))
        ' The page is read on a worker thread and shown later, so this waits for DocumentText to
        ' change; loading the same content twice would never change it.
        WaitFor(Function() cd.WebBrowser1.DocumentText <> before)
    End Sub

    <Fact>
    Public Sub FreedbLookupOfTheDiscInTheDriveShowsTheEntryAndDatenUebernehmenFillsTheLists()
        File.WriteAllText(Path.Combine(folder, "freedb", "misc", "08025603"), Entry)
        ' An empty E.toc still lists drive E, since GetCdRoms lists every .toc file.
        File.WriteAllText(Path.Combine(folder, "drives", "E.toc"), "")
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        Assert.Equal({"D", "E"}, cd.ts_cdr.Items.Cast(Of String)().ToArray())
        cd.b_requ.PerformClick()
        Assert.Same(cd.TabPage2, cd.TabControl1.SelectedTab)
        WaitFor(Function() cd.WebBrowser1.DocumentText.Contains("DISCID="))
        cd.b_trenn.Text = "-"
        ' With "-" as the separator, "Abba - Waterloo" splits into title and artist; "Plain Title"
        ' has no separator, so its artist stays empty.
        cd.b_read.PerformClick()
        Assert.Equal({"DiskID|08025603", "Interpret|Sampler", "Album|Hits & more", "Tracks|3", "Total Time|10:00", "Kategorie|", "Genre|Pop", "Jahr|1999"}, Rows(cd.lvcd))
        ' The lengths come from the offset gaps: (15000 − 150) \ 75 = 198 s, shown as 3:18, and
        ' (30000 − 15000) \ 75 = 200 s, shown as 3:20.
        Assert.Equal({"1|Waterloo|Abba|3:18", "2|Jazz|Queen|3:20", "3|Plain Title||3:15"}, Rows(cd.lvtitel))
    End Sub

    <Fact>
    Public Sub FreedbLookupWithoutAnEntrySaysSo()
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        Dim messages As List(Of String) = Answering(Sub()
                                                        cd.b_requ.PerformClick()
                                                        ' Failed may post ProtocolError with BeginInvoke, so
                                                        ' the message loop runs once to deliver it before
                                                        ' the messages are collected.
                                                        Application.DoEvents()
                                                    End Sub, Nothing)
        Assert.Equal({"Kein Eintrag für die CD 08025603 gefunden."}, messages)
        Assert.Same(cd.TabPage1, cd.TabControl1.SelectedTab)
    End Sub

    <Fact>
    Public Sub AnEntryPageTakenOverAsSamplerWithSwappedColumnsIsWrittenAndTheTrayEjected()
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        ' The & is escaped so that the page's decoded text reads "Hits & more" again.
        Browse(cd, Page(".html", "<html><body><h2>Hits</h2><PRE>" & Entry.Replace("&", "&amp;") & "</PRE></body></html>"))
        cd.b_trenn.Text = ""
        cd.b_read.PerformClick()
        ' With no separator, the whole "Abba - Waterloo" stays in the title column; Substring(2)
        ' drops the "1|" track number.
        Assert.Equal("Abba - Waterloo||3:18", Rows(cd.lvtitel)(0).Substring(2))
        cd.b_ti.PerformClick()
        cd.lvcd.Items(1).SubItems(1).Text = "Various"
        cd.b_sampler.PerformClick()
        cd.b_cd.SelectedIndex = 3
        cd.b_bem.Text = "geliehen"
        Assert.Empty(Answering(Sub() cd.b_dbwrite.PerformClick(), Nothing))
        Assert.Equal("08025603 wurde gespeichert", cd.b_l1.Text)
        Assert.Equal("Sampler|Hits & more|LP|geliehen", String.Join("|", Query("SELECT interpret.interpret, album, art, bemerkung FROM cd INNER JOIN interpret ON cd.interpret = interpret.id").Rows(0).ItemArray))
        ' After the columns are swapped, the full track text is stored as the track's artist.
        Assert.Equal("Abba - Waterloo", Query("SELECT interpret.interpret FROM titel INNER JOIN interpret ON titel.interpret = interpret.id WHERE nr = 1").Rows(0)(0))
        cd.b_cdclose.PerformClick()
    End Sub

    <Fact>
    Public Sub APageThatIsNoEntryIsRefusedAndABrokenEntryClearsTheLists()
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        Browse(cd, Page(".html", "<html><body>freedb.org</body></html>"))
        ' A page without an entry is refused with a message.
        Assert.Equal({"Die Webseite ist kein Datenbankauszug."}, Answering(Sub() cd.b_read.PerformClick(), Nothing))
        ' DTITLE without " / " cannot be split into artist and album, so reading it fails.
        Browse(cd, Page(".txt", Entry.Replace("DTITLE=Sampler / Hits & more", "DTITLE=Hits")))
        Assert.StartsWith("<PRE>", cd.WebBrowser1.DocumentText)
        ' The item added here shows that the failed read empties the list.
        cd.lvcd.Items.Add("DiskID")
        Assert.StartsWith("Es ist ein Fehler aufgetreten.", Answering(Sub() cd.b_read.PerformClick(), Nothing).Single())
        Assert.Empty(cd.lvcd.Items)
    End Sub

    <Fact>
    Public Sub BrowserGoesBackForwardAndRefreshes()
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        Dim first As String = Page(".txt", "eins")
        Dim second As String = Page(".txt", "zwei")
        Browse(cd, first)
        Browse(cd, second)
        cd.b_wbback.PerformClick()
        WaitFor(Function() cd.WebBrowser1.DocumentText.Contains("eins"))
        Assert.Equal("<PRE>eins</PRE>", cd.WebBrowser1.DocumentText)
        cd.b_wbfor.PerformClick()
        WaitFor(Function() cd.WebBrowser1.DocumentText.Contains("zwei"))
        File.WriteAllText(second, "drei" & vbLf)
        cd.b_refresh.PerformClick()
        WaitFor(Function() cd.WebBrowser1.DocumentText.Contains("drei"))
        ' The LF written to the file comes back as CR LF, because the loaded text is normalised.
        Assert.Equal("<PRE>drei" & vbCrLf & "</PRE>", cd.WebBrowser1.DocumentText)
    End Sub

    <Fact>
    Public Sub AManualCdWithoutAYearIsEnteredWithItsTrackGridResizedAndStored()
        Dim grid As DataGridView = Nothing
        Dim year As String = Nothing
        ' With D.toc gone, no drive holds a disc when the entry window opens.
        File.Delete(Path.Combine(folder, "drives", "D.toc"))
        Answering(Sub() form.ts_neu.PerformClick(),
                  Sub(dialog)
                      Dim cd As cdneu = CType(dialog, cdneu)
                      cd.TabControl1.SelectedTab = cd.TabPage3
                      cd.b_cdmneu.PerformClick()
                      cd.dg1.Rows(1).Cells(1).Value = "Abba"
                      cd.dg1.Rows(2).Cells(1).Value = "Gold"
                      For Each tracks As String In {"3", "2"}
                          cd.dg1.Rows(3).Cells(1).Value = tracks
                          ' Ending the edit of the track count resizes the track grid; setting 3
                          ' and then 2 checks that the grid can shrink. Its rows are numbered 1
                          ' and 2.
                          Raise(cd.dg1, "OnCellEndEdit", New DataGridViewCellEventArgs(1, 3))
                      Next
                      cd.dg2.Rows(0).Cells(1).Value = "SOS"
                      cd.dg2.Rows(1).Cells(3).Value = "3:20"
                      cd.b_editerl.PerformClick()
                      year = Rows(cd.lvcd)(7)
                      cd.b_dbwrite.PerformClick()
                      grid = cd.dg2
                      cd.b_exit.PerformClick()
                  End Sub)
        Assert.Equal({"1", "2"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        Assert.Equal("GoldAbba", form.tv.Nodes(0).Text.Replace(" ", ""))
        Assert.Equal("Jahr|", year)
        ' An empty year is stored as 0.
        Assert.Equal(0, CInt(Query("SELECT jahr FROM cd").Rows(0)(0)))
        ' A track with no time is stored with 0 seconds, and "3:20" is stored as 200 seconds; the
        ' second track has no title.
        Assert.Equal("SOS 0| 200", String.Join("|", Query("SELECT titeltext, titeltime FROM titel ORDER BY nr").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Fact>
    Public Sub EditingACdWithoutTracksFillsTheGridsAgain()
        Dim cd As cdneu = Forms.cdneu
        cd.Show()
        cd.b_cdmneu.PerformClick()
        cd.dg1.Rows(1).Cells(1).Value = "Abba"
        cd.b_editerl.PerformClick()
        cd.b_cdedit.PerformClick()
        Assert.Equal("Abba", cd.dg1.Rows(1).Cells(1).Value)
        ' The CD was finished without a track count, so no track rows come back.
        Assert.Equal(0, cd.dg2.Rows.Count)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpAddressAndNavigatesAndPrints()
        Dim start As String = Page(".html", "<html><body>Hilfe &amp; mehr</body></html>")
        MySettings.Default.helpurl = New Uri(start).AbsoluteUri
        form.m_help.PerformClick()
        Dim help As help = Forms.help
        WaitFor(Function() help.wb.DocumentText <> "")
        ' HTML is kept as loaded, with its entities undecoded.
        Assert.Contains("Hilfe &amp; mehr", help.wb.DocumentText)
        help.wb.Navigate(Page(".txt", "Seite 2"))
        WaitFor(Function() help.wb.DocumentText.Contains("Seite 2"))
        help.b_wbback.PerformClick()
        WaitFor(Function() help.wb.DocumentText.Contains("Hilfe"))
        help.b_wbfor.PerformClick()
        WaitFor(Function() help.wb.DocumentText.Contains("Seite 2"))
        help.b_helpstart.PerformClick()
        WaitFor(Function() help.wb.DocumentText.Contains("Hilfe"))
        Assert.Contains("Hilfe", help.wb.DocumentText)
        Dim printing As New List(Of String)
        For Each print As ToolStripButton In {help.b_print, help.b_preview}
            printing.AddRange(Answering(Sub() print.PerformClick(),
                                        Sub(dialog)
                                            printing.Add(dialog.GetType().Name)
                                            ' Each dialog that opens is recorded by its type name
                                            ' and accepted. Print is refused after its dialog
                                            ' because no printer is installed, and preview is
                                            ' refused before any dialog opens, so only one dialog
                                            ' is recorded.
                                            dialog.AcceptButton.PerformClick()
                                        End Sub))
        Next
        Assert.Equal({"DialogForm", "Es ist kein Drucker installiert.", "Es ist kein Drucker installiert."}, printing)
    End Sub
End Class
