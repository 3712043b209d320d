' Stand-in for the Microsoft Jet OLE DB provider (Access .mdb files), which Mono does not have:
' the OleDb classes that database.vb uses, handing on to SQLite through Mono.Data.Sqlite.
' The database file is an SQLite file.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        ''' <summary>Takes the file from the Jet connection string's Data Source.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim jet As New Common.DbConnectionStringBuilder()
            jet.ConnectionString = connectionString
            Dim sqlite As New SqliteConnectionStringBuilder()
            sqlite.DataSource = CStr(jet("Data Source"))
            Connection = New SqliteConnection(sqlite.ConnectionString)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
        End Sub

        ''' <summary>
        ''' Jet gives the result of a join no primary key, so a join's rows are added without one.
        ''' </summary>
        Public Property MissingSchemaAction As MissingSchemaAction
            Get
                Return Adapter.MissingSchemaAction
            End Get
            Set(ByVal value As MissingSchemaAction)
                If value = MissingSchemaAction.AddWithKey AndAlso Adapter.SelectCommand.CommandText.ToUpperInvariant().Contains(" JOIN ") Then
                    value = MissingSchemaAction.Add
                End If
                Adapter.MissingSchemaAction = value
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function FillSchema(ByVal dataTable As DataTable, ByVal schemaType As SchemaType) As DataTable
            Return Adapter.FillSchema(dataTable, schemaType)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class
End Namespace
