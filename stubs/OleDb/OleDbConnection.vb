' Stand-in for System.Data.OleDb.OleDbConnection, OleDbTransaction and OleDbSchemaGuid with the
' Jet 4.0 provider: the data file named by the connection string's Data Source is a SQLite file,
' reached through Mono.Data.Sqlite. Provider, Jet OLEDB:System database, Jet OLEDB:Database
' Password and the like are accepted and have no effect.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Sqlite As SqliteConnection
        ''' <summary>
        ''' Set while a BEGIN TRANSACTION sent as a statement waits for its COMMIT: the file stays
        ''' open across Close so that the statements in between join that transaction.
        ''' </summary>
        Friend InSqlTransaction As Boolean
        Private isOpen As Boolean

        Shared Sub New()
            JetSql.RegisterFunctions()
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(isOpen, ConnectionState.Open, ConnectionState.Closed)
            End Get
        End Property

        Public Sub Open()
            If isOpen Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Sqlite Is Nothing Then
                Dim file As String = Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
                If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Could not find file '" & file & "'.", file)
                Sqlite = New SqliteConnection("Data Source=" & file.Replace("\"c, IO.Path.DirectorySeparatorChar))
                Sqlite.Open()
            End If
            isOpen = True
        End Sub

        Public Sub Close()
            isOpen = False
            If Sqlite IsNot Nothing AndAlso Not InSqlTransaction Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>
        ''' Runs f with the connection open, opening and closing it only if it was closed, as the
        ''' adapter does.
        ''' </summary>
        Friend Function Run(Of T)(f As Func(Of T)) As T
            Dim wasClosed As Boolean = Not isOpen
            If wasClosed Then Open()
            Try
                Return f()
            Finally
                If wasClosed Then Close()
            End Try
        End Function

        Public Function BeginTransaction(level As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction With {.Sqlite = Sqlite.BeginTransaction()}
        End Function

        ''' <summary>
        ''' Only "COLUMNS" is asked for: TABLE_NAME and COLUMN_NAME of every table.
        ''' </summary>
        Public Function GetSchema(collectionName As String) As DataTable
            Return GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {})
        End Function

        ''' <summary>
        ''' OleDbSchemaGuid.Tables (TABLE_NAME, TABLE_TYPE: "TABLE" for user tables) and
        ''' OleDbSchemaGuid.Columns (TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION, DATA_TYPE as the
        ''' OleDbType Jet reports), in column order. A restriction at index 2 (table name) and 3
        ''' (table type or column name) limits the rows; Nothing leaves it open.
        ''' </summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            Dim r(3) As Object
            If restrictions IsNot Nothing Then Array.Copy(restrictions, r, restrictions.Length)
            Dim dt As New DataTable
            dt.Columns.Add("TABLE_NAME")
            Using c As New SqliteCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table', 'view') ORDER BY name", Sqlite)
                Using tables As SqliteDataReader = c.ExecuteReader()
                    If schema = OleDbSchemaGuid.Tables Then
                        dt.Columns.Add("TABLE_TYPE")
                        While tables.Read()
                            Dim type As String = If(tables("type") = "view", "VIEW", If(tables("name").StartsWith("sqlite_"), "SYSTEM TABLE", "TABLE"))
                            If Matches(r(2), tables("name")) AndAlso Matches(r(3), type) Then dt.Rows.Add(tables("name"), type)
                        End While
                        Return dt
                    End If
                    dt.Columns.Add("COLUMN_NAME")
                    dt.Columns.Add("ORDINAL_POSITION", GetType(Long))
                    dt.Columns.Add("DATA_TYPE", GetType(Integer))
                    While tables.Read()
                        If Not Matches(r(2), tables("name")) Then Continue While
                        Using ci As New SqliteCommand("PRAGMA table_info([" & tables("name") & "])", Sqlite)
                            Using cols As SqliteDataReader = ci.ExecuteReader()
                                While cols.Read()
                                    If Matches(r(3), cols("name")) Then dt.Rows.Add(tables("name"), cols("name"), cols("cid") + 1, JetType(cols("type")))
                                End While
                            End Using
                        End Using
                    End While
                End Using
            End Using
            Return dt
        End Function

        Private Shared Function Matches(restriction As Object, value As String) As Boolean
            Return restriction Is Nothing OrElse String.Equals(restriction, value, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function JetType(declared As String) As OleDbType
            Select Case Regex.Match(declared, "^\w*").Value.ToUpperInvariant()
                Case "DOUBLE", "FLOAT" : Return OleDbType.Double
                Case "INTEGER", "INT", "LONG", "COUNTER" : Return OleDbType.Integer
                Case "SMALLINT", "SHORT" : Return OleDbType.SmallInt
                Case "TINYINT" : Return OleDbType.UnsignedTinyInt
                Case "BIT" : Return OleDbType.Boolean
                Case "DATETIME", "DATE" : Return OleDbType.Date
                Case "CURRENCY", "MONEY" : Return OleDbType.Currency
            End Select
            Return OleDbType.WChar
        End Function

    End Class

    ''' <summary>
    ''' The two schema rowsets the program asks for. Mono's own OleDbSchemaGuid leaves every field
    ''' an empty Guid, so the two could not be told apart; these carry OLE DB's values.
    ''' </summary>
    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbTransaction
        Friend Sqlite As SqliteTransaction

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub
    End Class

End Namespace
