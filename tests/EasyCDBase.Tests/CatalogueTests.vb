Imports EasyCDBase.My

''' <summary>What the main window does with the catalogue, on a new catalogue each.</summary>
Public Class CatalogueTests
    Implements IDisposable

    ''' <summary>
    ''' A new instance of this class, and so a new catalogue and main window, serves each test, so
    ''' stored CDs never carry over from one test to another.
    ''' </summary>
    Private ReadOnly form As main

    Public Sub New()
        ' The setting is shared by all tests and saved with the program's settings, so it is reset
        ' here; the artist and settings tests switch it off and rely on it starting as True.
        MySettings.Default.showsampler = True
        form = StartMain(NewCatalogue())
    End Sub

    ''' <summary>
    ''' Setting a My.Forms entry to Nothing drops the default instance, so the next test that reads
    ''' Forms.main or Forms.filtercd gets a new form rather than one holding this test's results.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.main = Nothing
        Forms.filtercd = Nothing
    End Sub

    ''' <summary>
    ''' Spaces are removed so the assertions do not depend on the padding between the album and
    ''' artist columns of a node; "Joe's Garage" and "Zappa" compare as "Joe'sGarageZappa".
    ''' </summary>
    Private Function Nodes() As String()
        Return form.tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text.Replace(" ", "")).ToArray()
    End Function

    ''' <summary>
    ''' The toolbar click opens the filter dialog, and the second action receives that dialog. It
    ''' fills only the field that the selector picks, sets the exact-match box and starts the
    ''' search. The tree is read after the dialog has done its work.
    ''' </summary>
    Private Function Search(ByVal field As Func(Of filtercd, Control), ByVal text As String, ByVal exact As Boolean) As String()
        Answering(Sub() form.ts_filter.PerformClick(),
                  Sub(dialog)
                      Dim filter As filtercd = CType(dialog, filtercd)
                      field(filter).Text = text
                      filter.cb_match.Checked = exact
                      filter.b_suche.PerformClick()
                  End Sub)
        Return Nodes()
    End Function

    <Fact>
    Public Sub AlbumViewListsTheCdsByAlbum()
        ' Each track is given as title|artist|time; an empty artist means the CD's own artist.
        Store("0a0b0c0d", "Zappa", "Joe's Garage", "Lucille|| 3:25")
        Store("0a0b0c0e", "Abba", "Waterloo", "Waterloo|| 2:45")
        form.ts_album.PerformClick()
        Assert.Equal({"Joe'sGarageZappa", "WaterlooAbba"}, Nodes())
        ' The second node is shaded LightGray.
        Assert.Equal(Color.LightGray, form.tv.Nodes(1).BackColor)
    End Sub

    <Fact>
    Public Sub ArtistViewAddsTheTrackArtistsOfSamplersWhenTheOptionIsOn()
        ' The sampler's tracks name Abba twice, but the artist view is expected to show "AbbaHits"
        ' only once.
        Store("0a0b0c0d", "Sampler", "Hits", "One|Abba|3:00", "Two|Queen|3:00", "Three|Abba|3:00")
        Store("0a0b0c0e", "Queen", "Jazz", "Mustapha||3:00")
        form.ts_interpret.PerformClick()
        Assert.Equal({"AbbaHits", "QueenHits", "QueenJazz", "SamplerHits"}, Nodes())
        MySettings.Default.showsampler = False
        form.ts_interpret.PerformClick()
        Assert.Equal({"QueenJazz", "SamplerHits"}, Nodes())
    End Sub

    <Fact>
    Public Sub SecondCdOfADoubleCdIsLinkedThroughDoppelcdAndShownAsChild()
        Store("0a0b0c0d", "Pink Floyd", "The Wall 1", "In the Flesh?||3:16")
        Store("0a0b0c0f", "Abba", "The Wall 1", "Dancing Queen||3:50")
        ' The double-CD chooser is opened from the entry form, and its choice is kept in
        ' Forms.cdneu.cdid.
        Forms.cdneu.Show()
        Answering(Sub() Forms.cdneu.b_dcd.PerformClick(),
                  Sub(dialog)
                      Dim choose As doppelcd = CType(dialog, doppelcd)
                      choose.tb.Text = "wall"
                      choose.b_suche.PerformClick()
                      ' "wall" matches both CDs called "The Wall 1", so the Pink Floyd entry is
                      ' picked by its list text: the album padded to 45 characters, then the
                      ' artist.
                      choose.lb.SelectedIndex = choose.lb.FindString("The Wall 1".PadRight(45) & "Pink Floyd")
                      ' OnDoubleClick is protected, so it is invoked through reflection to act as
                      ' the user's double click that takes the choice.
                      GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(choose.lb, {EventArgs.Empty})
                  End Sub)
        Assert.Equal("1. CD-ID: 1", Forms.cdneu.l_cdid.Text)
        ' This is stored while Forms.cdneu still holds the chosen id 1, so the new CD becomes the
        ' second CD of "The Wall 1".
        Dim second As Integer = Store("0a0b0c0e", "Pink Floyd", "The Wall 2", "Hey You||4:40")
        Forms.cdneu = Nothing
        ' Reading the entry after setting it to Nothing creates a new form, whose cdid starts at
        ' 0.
        Assert.Equal(0L, CLng(Forms.cdneu.cdid))
        form.ts_dcd.PerformClick()
        Assert.Equal({"TheWall1PinkFloyd"}, Nodes())
        ' The child node's Tag holds the stored id of the second CD.
        Assert.Equal(second, CInt(form.tv.Nodes(0).Nodes(0).Tag))
        Assert.Equal("TheWall2PinkFloyd", form.tv.Nodes(0).Nodes(0).Text.Replace(" ", ""))
    End Sub

    <Fact>
    Public Sub SearchFindsEachFieldLooselyOrExactly()
        Dim first As Integer = Store("0a0b0c0d", "O'Brien", "Irish Songs", "Lovesong||3:00")
        Store("0a0b0c0e", "Sampler", "Love", "Waterloo|Dubliners|2:45", "Molly|Dubliners|3:00")
        ' Columns 11 and 12 of the loaded row are set, and the change is written back so that the
        ' location search finds "Regal 3".
        form.db.cd("id=" & first)
        form.db.dt_cd.Rows(0).Item(11) = "Regal 3"
        form.db.dt_cd.Rows(0).Item(12) = "verliehen"
        form.db.cdUpdate()
        Assert.Equal({"IrishSongsO'Brien"}, Search(Function(f) f.t_titel, "love", False))
        Assert.Equal({"IrishSongsO'Brien"}, Search(Function(f) f.t_interpret, "o'brien", True))
        Assert.Equal({"LoveDubliners"}, Search(Function(f) f.t_interpret, "dublin", False))
        Assert.Equal({"IrishSongsO'Brien", "LoveSampler"}, Search(Function(f) f.t_album, "o", False))
        Assert.Equal({"LoveSampler"}, Search(Function(f) f.t_album, "love", True))
        Assert.Equal({"IrishSongsO'Brien"}, Search(Function(f) f.t_standort, "regal", False))
        Assert.Equal({"IrishSongsO'Brien", "LoveSampler"}, Search(Function(f) f.t_bem, "neu", True))
        ' An exact title search needs the whole title, so "Love" does not match "Lovesong", and an
        ' empty search text finds nothing.
        Assert.Empty(Search(Function(f) f.t_titel, "Love", True))
        Assert.Empty(Search(Function(f) f.t_titel, "", False))
    End Sub

    <Fact>
    Public Sub StatusSearchTakesTheComboBoxText()
        Dim first As Integer = Store("0a0b0c0d", "Abba", "Gold", "SOS||3:20")
        form.db.cd("id=" & first)
        form.db.dt_cd.Rows(0).Item(12) = "verliehen"
        form.db.cdUpdate()
        ' The status field is a combo box, and its Text is what the search uses.
        Assert.Equal({"GoldAbba"}, Search(Function(f) f.t_status, "verliehen", False))
    End Sub

    <Fact>
    Public Sub SelectingACdShowsItsDetailsNotesAndTracksWithTheMatchesOfASearch()
        Store("a10b0c0d", "Sampler", "Hits", "Lovesong|Abba|3:25", "Rain|Queen|2:05")
        Search(Function(f) f.t_titel, "love", False)
        form.tv.SelectedNode = form.tv.Nodes(0)
        Dim details As String = String.Join(";", form.lv_cd.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)()).Select(Function(s) s.Text))
        Assert.Equal("DiskID;a10b0c0d;Art;CD;Tracks;2;Gesamtzeit;10:05;Kategorie;rock;Genre;Rock;Jahr;2001", details)
        Assert.Equal("neu", form.t_bem.Text)
        ' The CD's id is shown zero-padded to six digits.
        Assert.Equal("000001", form.cdident.Text)
        Assert.Equal({"1", "Lovesong", "Abba", "3:25"}, form.lv_titel.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
        ' The track that matched the earlier title search "love" is highlighted; the other track
        ' is not.
        Assert.Equal(Color.LightSkyBlue, form.lv_titel.Items(0).BackColor)
        Assert.NotEqual(Color.LightSkyBlue, form.lv_titel.Items(1).BackColor)
    End Sub

    <Fact>
    Public Sub SavingStoresTheFourNotesCutToTheirLengths()
        Store("0a0b0c0d", "Abba", "Gold", "SOS||3:20")
        form.ts_album.PerformClick()
        form.tv.SelectedNode = form.tv.Nodes(0)
        form.t_bem.Text = New String("b"c, 160)
        form.t_ort.Text = New String("o"c, 80)
        form.t_stat.Text = New String("s"c, 25)
        form.t_hin.Text = "Hülle fehlt"
        form.ts_save.PerformClick()
        Dim row As DataRow = Query("SELECT bemerkung, ort, status, hinweis FROM cd").Rows(0)
        ' The note, location and status are cut to 150, 75 and 20 characters on saving, whatever
        ' the length typed.
        Assert.Equal({150, 75, 20}, {CStr(row(0)).Length, CStr(row(1)).Length, CStr(row(2)).Length})
        Assert.Equal("Hülle fehlt", row(3))
        ' The note box then shows the cut text that was stored.
        Assert.Equal(150, form.t_bem.Text.Length)
    End Sub

    <Fact>
    Public Sub SavingWithoutASelectedCdOrWhenTheUpdateFailsIsRefused()
        Store("0a0b0c0d", "Abba", "Gold", "SOS||3:20")
        form.ts_album.PerformClick()
        ' With no CD selected, saving shows the refusal message and nothing else.
        Assert.Equal({"Eingaben konnten nicht gespeichert werden."}, Answering(Sub() form.ts_save.PerformClick(), Nothing))
        form.tv.SelectedNode = form.tv.Nodes(0)
        ' The rows are deleted behind the form, so the update finds no row to change and fails.
        Query("DELETE FROM cd")
        form.t_bem.Text = "neu"
        Assert.Equal({"Eingaben konnten nicht gespeichert werden."}, Answering(Sub() form.ts_save.PerformClick(), Nothing))
        ' The save button stays enabled after the failure, so the input can be saved again.
        Assert.True(form.ts_save.Enabled)
    End Sub

    <Fact>
    Public Sub RemovingACdDeletesItsTracksAndDoubleCdLinks()
        Dim first As Integer = Store("0a0b0c0d", "Pink Floyd", "The Wall 1", "In the Flesh?||3:16")
        ' Setting cdid before each Store links the next CD as a double CD, which chains The Wall 1
        ' to 2 and The Wall 2 to 3.
        Forms.cdneu.cdid = first
        Dim second As Integer = Store("0a0b0c0e", "Pink Floyd", "The Wall 2", "Hey You||4:40")
        Forms.cdneu.cdid = second
        Store("0a0b0c0f", "Pink Floyd", "The Wall 3", "Outside||1:40")
        form.ts_album.PerformClick()
        form.tv.SelectedNode = form.tv.Nodes(1)
        Assert.Equal({"Soll die gewählte CD aus der Datenbank entfernt werden?"}, Answering(Sub() form.ts_del.PerformClick(), Nothing, "OK"))
        Assert.Equal({"TheWall1PinkFloyd", "TheWall3PinkFloyd"}, Nodes())
        ' Deleting the middle CD removes its tracks and both links, the one pointing to it and the
        ' one from it, and leaves the two other CDs' tracks in place.
        Assert.Equal(0L, CLng(Query("SELECT count(*) FROM titel WHERE cdid=" & second).Rows(0)(0)))
        Assert.Equal(0L, CLng(Query("SELECT count(*) FROM doppelcd").Rows(0)(0)))
        Assert.Equal(2L, CLng(Query("SELECT count(*) FROM titel").Rows(0)(0)))
        form.tv.SelectedNode = form.tv.Nodes(0)
        ' Answering Cancel to the question leaves both remaining CDs in the catalogue.
        Answering(Sub() form.ts_del.PerformClick(), Nothing, "Cancel")
        Assert.Equal(2, form.tv.Nodes.Count)
    End Sub

    <Fact>
    Public Sub SettingsToAMissingFileClearTheListsAndLockTheStrips()
        Store("0a0b0c0d", "Abba", "Gold", "SOS||3:20")
        form.ts_album.PerformClick()
        Dim catalogue As String = MySettings.Default.database
        Answering(Sub() form.m_option.PerformClick(),
                  Sub(dialog)
                      Dim options As setting = CType(dialog, setting)
                      ' A catalogue file that does not exist empties the tree and disables both
                      ' tool strips, and the unchecked sampler box is saved along with it.
                      options.tb_db.Text = catalogue & ".fehlt"
                      options.cb_sampler.Checked = False
                      options.b_ok.PerformClick()
                  End Sub)
        Assert.False(MySettings.Default.showsampler)
        Assert.Empty(Nodes())
        Assert.False(form.mainstrip.Enabled Or form.secstrip.Enabled)
        Answering(Sub() form.m_option.PerformClick(),
                  Sub(dialog)
                      ' Pointing back to the real file fills the tree again and enables both
                      ' strips.
                      CType(dialog, setting).tb_db.Text = catalogue
                      CType(dialog, setting).b_ok.PerformClick()
                  End Sub)
        Assert.Equal({"GoldAbba"}, Nodes())
        Assert.True(form.mainstrip.Enabled And form.secstrip.Enabled)
    End Sub
End Class
