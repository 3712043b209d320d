Imports EasyCDBase.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.main = Nothing
    End Sub

    <Fact>
    Public Sub StartAcceptsTheLicenceAndOpensTheCatalogueOfTheSettings()
        MySettings.Default.Reset()
        Dim form As main = StartMain(NewCatalogue())
        Assert.True(MySettings.Default.lizenz)
        Assert.True(form.mainstrip.Enabled)
        Assert.Equal(0, form.db.dt_sql.Rows.Count)
        Assert.Equal(0, form.db.setdatabase(MySettings.Default.database))
    End Sub
End Class
