' Keeps one OLE DB connection to a database file and, per table (cd, interpret, titel, doppelcd)
' plus one for free queries, a public DataTable with its own adapter. Each load call clears its
' table and refills it through a newly built adapter. The matching Update call builds a command
' builder on that latest adapter and writes the table's changes back, so a load or schema call
' must come before each update on the same table. cdnew ties these together: it checks a cdinfo,
' resolves artist ids, inserts the CD row, reads its id back, then adds track rows and an optional
' doppelcd link. setdatabase must run first, because every adapter uses the connection it creates.
Option Compare Text
Imports System.Data.OleDb
Public Class DataBase

    'Variablen
    Public dt_sql As New DataTable
    Public dt_cd As New DataTable
    Public dt_interpret As New DataTable
    Public dt_titel As New DataTable
    Public dt_dcd As New DataTable
    Private myCS As String              'Zeichenketten für Pfade, SQL-Anweisungen u.ä.
    ''' <summary>
    ''' As cdnew reads it, info holds 0 hex disk id, 1 artist, 2 album, 3 tracks, 4 total time as
    ''' "m:s", 5 category, 6 genre, 7 year, 8 art, 9 remark; each titel row holds 0 number, 1 title,
    ''' 2 artist, 3 time.
    ''' </summary>
    Public Class cdinfo
        Public info() As String
        Public titel(1, 3) As String
    End Class
    ''' <summary>
    ''' Each builder is created in the matching Update method and derives insert, update and delete
    ''' commands from that adapter's SELECT.
    ''' </summary>
    Private cb_sql As OleDbCommandBuilder
    Private cb_cd As OleDbCommandBuilder
    Private cb_interpret As OleDbCommandBuilder
    Private cb_titel As OleDbCommandBuilder
    Private cb_dcd As OleDbCommandBuilder
    ''' <summary>
    ''' Every load call replaces the adapter, so an Update writes through whichever query ran last
    ''' on that table.
    ''' </summary>
    Private ada_sql As OleDbDataAdapter
    Private ada_cd As OleDbDataAdapter
    Private ada_interpret As OleDbDataAdapter
    Private ada_titel As OleDbDataAdapter
    Private ada_dcd As OleDbDataAdapter
    Private oledbconn As OleDbConnection

    ''' <summary>
    ''' Returns -1 and leaves any earlier connection in place when the file is missing; otherwise
    ''' returns 0. The connection is not opened here, because Fill and Update open and close it
    ''' themselves.
    ''' </summary>
    Function setdatabase(ByVal filename As String) As Integer
        If (Not My.Computer.FileSystem.FileExists(filename)) Then Return -1
        myCS = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filename & ";Cache Authentication=True"
        oledbconn = New OleDbConnection(myCS)
        Return 0

    End Function

    Sub sql(ByVal ses As String)

        dt_sql.Clear()
        ' Reset also drops the columns and keys left by the previous query, so a query with
        ' different columns starts from an empty schema.
        dt_sql.Reset()
        ada_sql = New OleDbDataAdapter(ses, oledbconn)
        ada_sql.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_sql.Fill(dt_sql)

    End Sub

    ''' <summary>
    ''' With On Error Resume Next, any failing step leaves itime at 0. "3:25" gives 3*60+25 = 205,
    ''' "4" has no second part and gives 0, and "1:2:3" splits into "1" and "2:3", so Val reads 2
    ''' and the result is 62.
    ''' </summary>
    Function timestringToSec(ByVal ts As String) As Integer
        On Error Resume Next
        ''aus einer Zeichenkette in Minute:Sekunde wird der Gesamtwert in Sekunden zurück gegeben.

        Dim strzeit() As String
        Dim itime As Integer = 0

        strzeit = ts.Split(":", 2, StringSplitOptions.RemoveEmptyEntries)
        itime = Val(strzeit(0)) * 60 + Val(strzeit(1))

        Return itime
    End Function

    Sub cd()

        'returnt die CD-Dattenbank unsortiert
        dt_cd.Clear()
        ' Clear keeps the columns from the previous fill, so rows added later follow this table's
        ' schema.
        ada_cd = New OleDbDataAdapter("SELECT * FROM cd ", oledbconn)
        ada_cd.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_cd.Fill(dt_cd)

    End Sub

    ''' <summary>
    ''' Because ses is appended after WHERE, it may also carry an ORDER BY, as cdnew uses it.
    ''' </summary>
    Sub cd(ByVal ses As String)

        'ses enthält SQL-Befehl
        dt_cd.Clear()
        ada_cd = New OleDbDataAdapter("SELECT * FROM cd WHERE " & ses, oledbconn)
        ada_cd.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_cd.Fill(dt_cd)

    End Sub

    Sub cdUpdate()
        cb_cd = New OleDbCommandBuilder(ada_cd)
        ada_cd.Update(dt_cd)
    End Sub

    ''' <summary>
    ''' Side effects happen in order: it may blank track artists, create artists, insert the CD, its
    ''' tracks and a link row. A cancel after interpretid leaves any artist it just created.
    ''' </summary>
    Function cdnew(ByVal cdi As cdinfo) As SByte
        'returnt 0 bei erfolg, -1 bei Fehler oder Abbruch
        Dim vg As String = ""
        Dim newcdid As Integer

        ' The disk id needs at least 5 characters and the artist at least one.
        If cdi.info(0).Length < 5 Then
            MsgBox("Ohne DiskID geht nix.", MsgBoxStyle.Information, "Fehler")
            Return -1
        End If
        If cdi.info(1).Length < 1 Then
            MsgBox("Ohne Intepret geht nix.", MsgBoxStyle.Information, "Fehler")
            Return -1
        End If
        Dim fehler As Boolean = False
        Dim i As Short
        ' Option Compare Text makes this match "sampler" too. A sampler should give every track
        ' its own artist in column 2, and any other CD none.
        If cdi.info(1) = "Sampler" Then
            For i = 0 To (cdi.titel.GetLength(0) - 1)
                If cdi.titel(i, 2) = "" Then
                    fehler = True
                End If
            Next
            If fehler = True Then
                Dim erg As MsgBoxResult = MsgBox("Die CD ist ein Sampler. Ein oder mehrere Titel haben keinen Interpreten." & vbCrLf & "Sollen die Einträge so übernommen werden?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Hinweis")
                If erg = MsgBoxResult.Cancel Then Return -1
            End If
        Else
            For i = 0 To (cdi.titel.GetLength(0) - 1)
                If cdi.titel(i, 2) <> "" Then
                    fehler = True
                End If
            Next
            If fehler = True Then
                Dim erg As MsgBoxResult = MsgBox("Die CD ist kein Sampler. Bei einem oder mehrere Titel ist ein Interpret eingetragen." & vbCrLf & "Sollen die Einträge für Interpret entfernt werden?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Hinweis")
                If erg = MsgBoxResult.Cancel Then Return -1
                For i = 0 To (cdi.titel.GetLength(0) - 1)
                    cdi.titel(i, 2) = ""
                    ' The list in cdneu.lvtitel must have at least one item per titel row, because
                    ' its column 2 is blanked by the same index.
                    cdneu.lvtitel.Items.Item(i).SubItems(2).Text = ""
                Next
            End If
        End If
        Dim intid As Short = interpretid(cdi.info(1))
        If intid = -1 Then Return -1

        dt_cd.Clear()
        ' The disk id is hex text: "0000000A" becomes 10 through Val("&H…"), and Str adds a
        ' leading space, giving "diskid= 10".
        cd("diskid=" & Str(Val("&H" & cdi.info(0))))
        If dt_cd.Rows.Count > 0 Then
            If dt_cd.Rows(0).Item("diskid") <> "00000000" Then
                Dim erg As MsgBoxResult = MsgBox("DiskID wurde schon erfasst. Trotzdem Daten speichern?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Hinweis")
                If erg = MsgBoxResult.Cancel Then Return -1
            End If
        End If

        'cd erstellen
        Dim rowCd As DataRow = dt_cd.NewRow
        rowCd("diskid") = Val("&H" & cdi.info(0))
        rowCd("interpret") = intid
        rowCd("album") = cdi.info(2)
        rowCd("tracks") = cdi.info(3)
        rowCd("totaltime") = timestringToSec(cdi.info(4))
        rowCd("jahr") = Val(cdi.info(7))
        rowCd("kategory") = cdi.info(5)
        rowCd("genre") = cdi.info(6)
        rowCd("art") = cdi.info(8)
        rowCd("bemerkung") = cdi.info(9)
        dt_cd.Rows.Add(rowCd)
        cdUpdate()


        dt_cd.Clear()

        ' The database assigns the new row's id, so it is read back by disk ID, artist and album.
        ' When such a CD already exists, the rows come ordered by id, so the last one is the new CD.
        vg = cdi.info(2)
        ' Doubling single quotes lets the album sit inside the SQL string literal.
        vg = vg.Replace("'", "''")
        cd("diskid=" & Str(Val("&H" & cdi.info(0))) & " AND interpret=" & intid & " AND album='" & vg & "' ORDER BY id")
        newcdid = dt_cd.Rows(dt_cd.Rows.Count - 1).Item("id")

        'titel erstellen
        titelschema()
        For i = 0 To (cdi.titel.GetLength(0) - 1)
            Dim rowTitel As DataRow = dt_titel.NewRow
            rowTitel("cdid") = newcdid
            rowTitel("nr") = Val(cdi.titel(i, 0))
            rowTitel("titeltext") = cdi.titel(i, 1)
            rowTitel("titeltime") = timestringToSec(cdi.titel(i, 3))
            ' A track without its own artist keeps that column unset. Otherwise interpretid may
            ' create the artist and reloads dt_interpret on each call.
            If cdi.titel(i, 2) <> "" Then
                rowTitel("interpret") = interpretid(cdi.titel(i, 2))
            End If
            dt_titel.Rows.Add(rowTitel)

        Next
        titelUpdate()

        'Doppel-CD:
        If cdneu.cdid > 0 Then
            dcdschema()
            Dim rowDcd As DataRow = dt_dcd.NewRow
            rowDcd("cd1") = cdneu.cdid
            rowDcd("cd2") = newcdid
            dt_dcd.Rows.Add(rowDcd)
            dcdUpdate()
        End If

        Return 0
    End Function


    Sub interpret()
        'returnt die Intepreten-Dattenbank sortiert nach Interpret
        dt_interpret.Clear()
        ada_interpret = New OleDbDataAdapter("SELECT * FROM interpret order by interpret", oledbconn)
        ada_interpret.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_interpret.Fill(dt_interpret)

    End Sub

    Sub interpret(ByVal ses As String)

        'ses enthält SQL-Befehl
        dt_interpret.Clear()
        ada_interpret = New OleDbDataAdapter("SELECT * FROM interpret WHERE " & ses, oledbconn)
        ada_interpret.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_interpret.Fill(dt_interpret)

    End Sub

    Sub interpretUpdate()
        cb_interpret = New OleDbCommandBuilder(ada_interpret)
        ada_interpret.Update(dt_interpret)
    End Sub

    ''' <summary>
    ''' Loads all artists and filters case-insensitively. One match gives its id. With no match it
    ''' adds and saves the name, then calls itself so the id assigned by the database is read back.
    ''' More than one match gives -1. With "Abba" stored, "ABBA" returns that row's id.
    ''' </summary>
    Function interpretid(ByVal name As String) As Long
        'generiert die id für einen interpreten. Im zweifel wird ein neuer angelegt
        Dim eint() As DataRow
        Dim vg As String

        interpret()

        dt_interpret.CaseSensitive = False
        ' Quotes are doubled for the Select filter literal.
        vg = name.Replace("'", "''")
        vg = "interpret = '" & vg & "'"
        eint = dt_interpret.Select(vg)
        If eint.Length = 1 Then
            interpretid = eint(0).Item("id")
            Exit Function
        ElseIf eint.Length = 0 Then
            Dim rowint As DataRow = dt_interpret.NewRow
            rowint("interpret") = name
            dt_interpret.Rows.Add(rowint)

            interpretUpdate()
            interpretid = interpretid(name)
            Exit Function
        Else
            MsgBox("Schwerwiegender Datenbankfehler")
            Return -1
        End If

    End Function

    Sub titelschema()
        'Liefert das Titelschema
        dt_titel.Clear()
        ada_titel = New OleDbDataAdapter("SELECT * FROM titel", oledbconn)
        ada_titel.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ' FillSchema loads only columns and key, no rows.
        ada_titel.FillSchema(dt_titel, SchemaType.Source)

    End Sub

    Sub titel()
        'Liefert die gesamte Titeltabelle
        dt_titel.Clear()
        ada_titel = New OleDbDataAdapter("SELECT * FROM titel", oledbconn)
        ada_titel.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_titel.Fill(dt_titel)
    End Sub

    Sub titel(ByVal ses As String)

        'ses enthält SQL-Befehl
        dt_titel.Clear()
        ada_titel = New OleDbDataAdapter("SELECT * FROM titel WHERE " & ses, oledbconn)
        ada_titel.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_titel.Fill(dt_titel)

    End Sub

    ''' <summary>
    ''' Needs a prior titel or titelschema call to have set ada_titel.
    ''' </summary>
    Sub titelUpdate()
        'Speichert die Titeltabelle
        cb_titel = New OleDbCommandBuilder(ada_titel)
        ada_titel.Update(dt_titel)
    End Sub

    Sub dcd()
        'sortiert an der ersten CD-Id
        dt_dcd.Clear()
        ada_dcd = New OleDbDataAdapter("SELECT * FROM doppelcd order by cd1", oledbconn)
        ada_dcd.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_dcd.Fill(dt_dcd)
    End Sub

    Sub dcd(ByVal ses As String)

        'ses enthält SQL-Befehl
        dt_dcd.Clear()
        ada_dcd = New OleDbDataAdapter("SELECT * FROM doppelcd WHERE " & ses, oledbconn)
        ada_dcd.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ada_dcd.Fill(dt_dcd)

    End Sub

    Sub dcdschema()
        'Liefert das Doppel-CD-Schema
        dt_dcd.Clear()
        ada_dcd = New OleDbDataAdapter("SELECT * FROM doppelcd", oledbconn)
        ada_dcd.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ' Schema only, so the following dcdUpdate inserts only rows added afterwards.
        ada_dcd.FillSchema(dt_dcd, SchemaType.Source)

    End Sub

    Sub dcdUpdate()
        cb_dcd = New OleDbCommandBuilder(ada_dcd)
        ada_dcd.Update(dt_dcd)
    End Sub


End Class
