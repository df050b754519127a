' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder with the Jet 4.0
' provider: Fill reads through SQLite (Mono.Data.Sqlite), Update writes each changed row with the
' adapter's commands, and the builder makes those commands from the SelectCommand's table and key.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(ds As DataSet) As Integer
            Return Fill(ds, "Table")
        End Function

        ''' <summary>
        ''' Adds the rows to the DataSet's table of that name, making it when it is missing.
        ''' </summary>
        Public Function Fill(ds As DataSet, tableName As String) As Integer
            Return SelectCommand.Connection.Run(Function()
                                                    Using a As New SqliteDataAdapter(SelectCommand.Build())
                                                        Return a.Fill(ds, tableName)
                                                    End Using
                                                End Function)
        End Function

        Public Function Update(ds As DataSet, tableName As String) As Integer
            ' A table name that the DataSet lacks gives Nothing here and fails later with a
            ' NullReferenceException, unlike the real adapter, which throws an
            ' InvalidOperationException naming the missing table.
            Return Update(ds.Tables(tableName))
        End Function

        ''' <summary>
        ''' Writes each added, changed or deleted row with InsertCommand, UpdateCommand or
        ''' DeleteCommand (the builder's when one is missing), then accepts it. A row that the
        ''' command finds no longer there is a concurrency violation.
        ''' </summary>
        Public Function Update(dt As DataTable) As Integer
            Dim n As Integer = 0
            For Each row As DataRow In dt.Rows.Cast(Of DataRow).ToList()
                Dim cmd As OleDbCommand
                Select Case row.RowState
                    Case DataRowState.Added : cmd = If(InsertCommand, Builder?.GetInsertCommand())
                    Case DataRowState.Modified : cmd = If(UpdateCommand, Builder?.GetUpdateCommand())
                    Case DataRowState.Deleted : cmd = If(DeleteCommand, Builder?.GetDeleteCommand())
                    Case Else : Continue For
                End Select
                If cmd Is Nothing Then Throw New InvalidOperationException("Update requires a valid command when passed DataRow collection with " & row.RowState.ToString().ToLower() & " rows.")
                For Each p As OleDbParameter In cmd.Parameters
                    If p.SourceColumn IsNot Nothing Then p.Value = row(p.SourceColumn, If(row.RowState = DataRowState.Deleted, DataRowVersion.Original, p.SourceVersion))
                Next
                If cmd.Connection.Run(Function() cmd.ExecuteNonQuery()) = 0 Then Throw New DBConcurrencyException("Concurrency violation: the command affected 0 of the expected 1 records.")
                row.AcceptChanges()
                n += 1
            Next
            Return n
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Public Property QuotePrefix As String = ""
        Public Property QuoteSuffix As String = ""
        Private ReadOnly adapter As OleDbDataAdapter
        Private table As String
        Private key As String
        ''' <summary>
        ''' The columns written by INSERT and UPDATE: every column of the SELECT but an INTEGER
        ''' PRIMARY KEY, which SQLite numbers itself as Jet numbers a COUNTER.
        ''' </summary>
        Private ReadOnly columns As New List(Of String)

        Public Sub New(adapter As OleDbDataAdapter)
            Me.adapter = adapter
            adapter.Builder = Me
        End Sub

        Private Sub ReadSchema()
            If table IsNot Nothing Then Return
            Dim schema As DataTable = adapter.SelectCommand.Connection.Run(Function()
                                                                                Using r As SqliteDataReader = adapter.SelectCommand.Build().ExecuteReader(CommandBehavior.SchemaOnly Or CommandBehavior.KeyInfo)
                                                                                    Return r.GetSchemaTable()
                                                                                End Using
                                                                            End Function)
            For Each col As DataRow In schema.Rows
                table = col("BaseTableName")
                If col("IsKey") Then key = col("BaseColumnName")
                If Not (col("IsKey") AndAlso col("DataTypeName").ToString().ToUpper() = "INTEGER") Then columns.Add(col("BaseColumnName"))
            Next
            If key Is Nothing Then Throw New InvalidOperationException("Dynamic SQL generation is not supported against a SelectCommand that does not return any key column information.")
        End Sub

        Private Function Q(name As String) As String
            Return QuotePrefix & name & QuoteSuffix
        End Function

        Private Function Command(sql As String, sources As IEnumerable(Of String), Optional byKey As Boolean = False) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, adapter.SelectCommand.Connection)
            For Each s As String In sources
                cmd.Parameters.Add(New OleDbParameter With {.SourceColumn = s})
            Next
            If byKey Then cmd.Parameters.Add(New OleDbParameter With {.SourceColumn = key, .SourceVersion = DataRowVersion.Original})
            Return cmd
        End Function

        Public Function GetUpdateCommand() As OleDbCommand
            ReadSchema()
            ' The WHERE clause matches on the key alone, so a row that another writer changed
            ' since Fill is overwritten without complaint; the real builder, by default, also
            ' compares every searchable column with its original value and reports such a row as a
            ' concurrency violation.
            Return Command("UPDATE " & Q(table) & " SET " & String.Join(", ", columns.Select(Function(c) Q(c) & " = ?")) & " WHERE " & Q(key) & " = ?", columns, True)
        End Function

        ''' <summary>
        ''' This and GetDeleteCommand are Friend here, while the real builder exposes both publicly
        ''' alongside GetUpdateCommand.
        ''' </summary>
        Friend Function GetInsertCommand() As OleDbCommand
            ReadSchema()
            Return Command("INSERT INTO " & Q(table) & " (" & String.Join(", ", columns.Select(AddressOf Q)) & ") VALUES (" & String.Join(", ", columns.Select(Function(c) "?")) & ")", columns)
        End Function

        Friend Function GetDeleteCommand() As OleDbCommand
            ReadSchema()
            Return Command("DELETE FROM " & Q(table) & " WHERE " & Q(key) & " = ?", {}, True)
        End Function
    End Class

End Namespace
