Imports EasyCDBase.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.main = Nothing
    End Sub

    <Fact>
    Public Sub StartAcceptsTheLicenceAndOpensTheCatalogueOfTheSettings()
        ' Reset drops the settings of earlier tests, so this start begins from the defaults.
        MySettings.Default.Reset()
        StartMain(NewCatalogue())
        Assert.True(MySettings.Default.lizenz)
        ' The middle part is empty, so the track has no artist.
        Store("0a0b0c0d", "Abba", "Gold", "SOS||3:20")
        Forms.main = Nothing
        ' Starting again on the stored path reopens the same file. The tree's first node then
        ' joins album and artist, compared without spaces.
        Dim form As main = StartMain(MySettings.Default.database)
        Assert.True(form.mainstrip.Enabled)
        Assert.Equal("GoldAbba", form.tv.Nodes(0).Text.Replace(" ", ""))
    End Sub
End Class

''' <summary>The dialogs of the menu: licence, about, new catalogue, and a start without a catalogue.</summary>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own main on a fresh catalogue.
    ''' </summary>
    Private ReadOnly form As main = StartMain(NewCatalogue())

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.main = Nothing
    End Sub

    <Fact>
    Public Sub LicenceFromTheMenuCanNoLongerBeDeclinedOnceAccepted()
        ' Opening the licence again after the start accepted it leaves its cancel button disabled.
        Answering(Sub() form.m_lizenz.PerformClick(), Nothing)
        Assert.False(Forms.lizenz.Cancel_Button.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameAndVersionAndItsButtonClosesIt()
        Dim shown As String = ""
        ' The about dialog is modal, so respond must close it with its own button before the menu
        ' click returns.
        Answering(Sub() form.m_about.PerformClick(),
                  Sub(dialog)
                      Dim info As about = CType(dialog, about)
                      shown = info.Titel.Text & "|" & info.Version.Text & "|" & info.Copyright.Text
                      info.OK_Button.PerformClick()
                  End Sub)
        Assert.Equal("EasyCDBase|Version 1.0.0.0|© Jan Beispiel" & vbCrLf & "- Freeware -", shown)
        Assert.False(Forms.about.Visible)
    End Sub

    ''' <summary>
    ''' Types file into the save dialog and presses its save button through private FileDialog
    ''' fields. Any answers go to message boxes opened afterwards.
    ''' </summary>
    Private Function SaveNewCatalogue(ByVal file As String, ParamArray answers() As String) As List(Of String)
        Return Answering(Sub() form.m_newdb.PerformClick(),
                         Sub(dialog)
                             Dim fields As Type = GetType(FileDialog)
                             Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                             CType(fields.GetField("fileNameComboBox", flags).GetValue(form.Savenewdb), ComboBox).Text = file
                             CType(fields.GetField("openSaveButton", flags).GetValue(form.Savenewdb), Button).PerformClick()
                         End Sub, answers)
    End Function

    <Fact>
    Public Sub NewCatalogueWritesTheEmptyDatabaseAndRefusesAnExistingFile()
        Dim file As String = TempPath(".db")
        Assert.Empty(SaveNewCatalogue(file))
        Assert.Equal(Global.EasyCDBase.My.Resources.cdbase, IO.File.ReadAllBytes(file))
        ' The second save to the same file ends with the refusal to overwrite it, answered with
        ' OK.
        Dim messages As List(Of String) = SaveNewCatalogue(file, "OK")
        Assert.Equal("Eine existierende Datei kann nicht überschrieben werden.", messages.Last())
    End Sub

    <Fact>
    Public Sub StartWithoutACatalogueAsksAndLocksTheStripsWhenNoneIsChosen()
        MySettings.Default.database = ""
        ' Whether "No" is given or "Yes" is given and the setting dialog is then cancelled, no
        ' catalogue is chosen and both strips stay disabled.
        For Each answer As String In {"No", "Yes"}
            Forms.main = Nothing
            Dim messages As List(Of String) = Answering(Sub() Forms.main.Show(), Sub(dialog) CType(dialog, setting).b_abbr.PerformClick(), answer)
            Assert.Equal({"Es wurde keine Datenbank ausgewählt. Wollen Sie eine Datenbank auswählen?"}, messages)
            Assert.False(Forms.main.mainstrip.Enabled Or Forms.main.secstrip.Enabled)
        Next
    End Sub
End Class
