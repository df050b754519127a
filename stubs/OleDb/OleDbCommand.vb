' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection and
' OleDbDataReader with the Jet 4.0 provider: each statement is translated from Jet SQL (JetSql.vb)
' and run by SQLite through Mono.Data.Sqlite on the command's OleDbConnection. Parameters bind by
' position, as Jet binds them.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this one, on the open connection: the n-th placeholder takes the
        ''' n-th parameter, whatever its name; parameters beyond the placeholders are ignored.
        ''' </summary>
        Friend Function Build() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command requires an open and available Connection.")
            Dim count As Integer
            Dim sql As String = JetSql.Translate(CommandText, count)
            If count > Parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim c As SqliteCommand = Connection.Sqlite.CreateCommand()
            For i As Integer = 0 To count - 1
                c.Parameters.Add(New SqliteParameter With {.Value = JetSql.Bind(Parameters(i))})
            Next
            c.CommandText = JetSql.Rewrite(sql, c)
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Build()
                Dim n As Integer = c.ExecuteNonQuery()
                If Regex.IsMatch(CommandText, "^\s*BEGIN\s+TRANS", RegexOptions.IgnoreCase) Then Connection.InSqlTransaction = True
                If Regex.IsMatch(CommandText, "^\s*(COMMIT|ROLLBACK)\b", RegexOptions.IgnoreCase) Then Connection.InSqlTransaction = False
                Return n
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As SqliteCommand = Build()
                Return c.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.Reader = Build().ExecuteReader()}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String = ""
        Public Property Value As Object
        ''' <summary>
        ''' OleDbType, DbType and Size are kept but, as with Jet, the value binds by its own type.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Property DbType As DbType = DbType.String
        Public Property Size As Integer
        ''' <summary>
        ''' For the commands of OleDbCommandBuilder: the DataRow column and version the adapter
        ''' binds at Update time.
        ''' </summary>
        Friend SourceColumn As String
        Friend SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(name As String, type As OleDbType)
            ParameterName = name
            OleDbType = type
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Return Add(name, type, 0)
        End Function

        Public Overloads Function Add(name As String, type As OleDbType, size As Integer) As OleDbParameter
            Dim p As New OleDbParameter(name, type) With {.Size = size}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Friend Reader As SqliteDataReader

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
