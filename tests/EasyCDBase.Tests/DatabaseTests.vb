Imports EasyCDBase.My

''' <summary>The rules of DataBase that storing a CD rests on.</summary>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' The DataBase of the main form that each test opens on a fresh catalogue. Count and Query
    ''' read that same catalogue file through the settings.
    ''' </summary>
    Private ReadOnly db As DataBase

    Public Sub New()
        ' StartMain points the settings at a new copy of the embedded empty database and shows
        ' main, so every test begins with no CDs stored.
        db = StartMain(NewCatalogue()).db
    End Sub

    ''' <summary>
    ''' Clearing the default form instances makes the next test build new forms instead of reusing
    ''' these.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.main = Nothing
        Forms.cdneu = Nothing
    End Sub

    ''' <summary>
    ''' The info fields are diskid, artist, album, track count, total time "3:00" and kind "CD".
    ''' Each track artist gives one titel row lasting "1:30", and an empty one stands for a track
    ''' without an artist.
    ''' </summary>
    Private Shared Function Cd(ByVal diskid As String, ByVal artist As String, ParamArray trackArtists() As String) As DataBase.cdinfo
        Dim info As New DataBase.cdinfo
        info.info = New String() {diskid, artist, "Album", CStr(trackArtists.Length), "3:00", "", "", "", "CD", ""}
        ' Bounds are inclusive, so n artists give n rows of four columns: number, title, artist
        ' and time.
        ReDim info.titel(trackArtists.Length - 1, 3)
        For i As Integer = 0 To trackArtists.Length - 1
            info.titel(i, 0) = CStr(i + 1)
            info.titel(i, 1) = "Titel " & i
            info.titel(i, 2) = trackArtists(i)
            info.titel(i, 3) = "1:30"
        Next
        Return info
    End Function

    ''' <summary>
    ''' The texts of the message boxes come first and cdnew's result last, so a write that asks
    ''' nothing yields just {"0"}.
    ''' </summary>
    Private Function Write(ByVal info As DataBase.cdinfo, ParamArray answers() As String) As List(Of String)
        Dim result As Integer
        Dim messages As List(Of String) = Answering(Sub() result = db.cdnew(info), Nothing, answers)
        messages.Add(CStr(result))
        Return messages
    End Function

    ''' <summary>
    ''' The table name is pasted into the SQL, so only the fixed names used here belong in it.
    ''' </summary>
    Private Shared Function Count(ByVal table As String) As Long
        Return CLng(Query("SELECT count(*) FROM " & table).Rows(0)(0))
    End Function

    <Fact>
    Public Sub CdnewRefusesACdWithoutDiskIdOrArtist()
        ' A diskid like "1234" gets the same refusal as a missing one.
        Assert.Equal({"Ohne DiskID geht nix.", "-1"}, Write(Cd("1234", "Abba", "")))
        Assert.Equal({"Ohne Intepret geht nix.", "-1"}, Write(Cd("0a0b0c0d", "", "")))
        Assert.Equal(0L, Count("cd"))
    End Sub

    <Fact>
    Public Sub CdnewAsksBeforeStoringASamplerWithTracksWithoutArtist()
        ' The artist "sampler" with a track lacking its artist makes cdnew ask first. Cancel
        ' stores nothing and returns -1.
        Dim messages As List(Of String) = Write(Cd("0a0b0c0d", "sampler", "Abba", ""), "Cancel")
        Assert.StartsWith("Die CD ist ein Sampler.", messages(0))
        Assert.Equal("-1", messages(1))
        Assert.Equal(0L, Count("cd"))
        Assert.Equal("0", Write(Cd("0a0b0c0d", "Sampler", "Abba", ""), "OK").Last())
        ' Only two artist rows exist, so the track without an artist added none.
        Assert.Equal({"Abba", "Sampler"}, Query("SELECT interpret FROM interpret ORDER BY interpret").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub CdnewClearsTheTrackArtistsOfACdThatIsNoSampler()
        ' This row mirrors the track on cdneu, so its artist cell can be checked after cdnew
        ' clears it.
        Forms.cdneu.lvtitel.Items.Add("1").SubItems.AddRange({"Titel 0", "Queen", "1:30"})
        Dim messages As List(Of String) = Write(Cd("0a0b0c0d", "Abba", "Queen"), "OK")
        Assert.StartsWith("Die CD ist kein Sampler.", messages(0))
        Assert.Equal("", Forms.cdneu.lvtitel.Items(0).SubItems(2).Text)
        Assert.True(Query("SELECT interpret FROM titel").Rows(0).IsNull(0))
        ' Cancelling the same question stores nothing, so one CD remains.
        Assert.Equal("-1", Write(Cd("0a0b0c0e", "Abba", "Queen"), "Cancel").Last())
        Assert.Equal(1L, Count("cd"))
    End Sub

    <Fact>
    Public Sub CdnewStoresTheCdItsTracksAndALinkToTheFirstCd()
        Assert.Equal({"0"}, Write(Cd("a10b0c0d", "Abba", "", "")))
        ' With cdneu.cdid at 1, the next CD is stored as the second disk of CD 1 in doppelcd.
        Forms.cdneu.cdid = 1
        Assert.Equal({"0"}, Write(Cd("0a0b0c0e", "abba", "")))
        Dim row As DataRow = Query("SELECT diskid, interpret, totaltime, tracks, art FROM cd WHERE id=1").Rows(0)
        ' totaltime "3:00" becomes 180 seconds. The diskid is held as a number and compared
        ' through Hex.
        Assert.Equal({"a10b0c0d", "1", "180", "2", "CD"}, {Hex(row(0)).ToLower(), CStr(row(1)), CStr(row(2)), CStr(row(3)), CStr(row(4))})
        Assert.Equal(1L, Count("interpret"))
        Assert.Equal("1 2", String.Join(" ", Query("SELECT cd1, cd2 FROM doppelcd").Rows(0).ItemArray))
        ' The track times "1:30" become 90. CD 1 has tracks 1 and 2, and CD 2 has track 1.
        Assert.Equal("1 1 90|1 2 90|2 1 90", String.Join("|", Query("SELECT cdid, nr, titeltime FROM titel ORDER BY id").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Fact>
    Public Sub CdnewAsksWhenTheDiskIdIsAlreadyStoredButNotForManualCds()
        Write(Cd("0a0b0c0d", "Abba", ""))
        ' A diskid that differs only in case counts as already stored.
        Assert.Equal({"DiskID wurde schon erfasst. Trotzdem Daten speichern?", "-1"}, Write(Cd("0A0B0C0D", "Abba", ""), "Cancel"))
        Write(Cd("00000000", "Abba", ""))
        Assert.Equal({"0"}, Write(Cd("00000000", "Abba", "")))
        ' "00000000" is stored twice without a question, and the cancelled write adds nothing: 1 +
        ' 2 = 3.
        Assert.Equal(3L, Count("cd"))
    End Sub

    <Fact>
    Public Sub InterpretidFindsAnArtistWithoutCaseAndAddsANewOne()
        ' interpretid matches regardless of case and adds a row when none matches. "O'Brien", with
        ' its quote, becomes the second row.
        Dim abba As Long = db.interpretid("ABBA")
        Assert.Equal(abba, db.interpretid("abba"))
        Assert.Equal(abba, db.interpretid("ABBA"))
        Assert.NotEqual(abba, db.interpretid("O'Brien"))
        Assert.Equal(2L, Count("interpret"))
    End Sub

    <Fact>
    Public Sub TimestringToSecReadsMinutesAndSeconds()
        ' "3:25" gives 3·60+25 = 205. "1:02:03" reads only its first two parts, giving 62, and
        ' unreadable text gives 0.
        Assert.Equal(205, db.timestringToSec("3:25"))
        Assert.Equal(62, db.timestringToSec("1:02:03"))
        Assert.Equal(0, db.timestringToSec("abc"))
    End Sub
End Class
