' Stand-in for the Jet 4.0 engine behind System.Data.OleDb: it turns the Jet SQL that the program
' sends into SQLite's, binds parameter values as Jet takes them, and adds to SQLite the Jet
' functions the program's SQL calls (DatePart, Year, Month, Last).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module JetSql

        Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        ''' <summary>
        ''' The text-level part of the translation: "..." literals become '...', & (and + beside a
        ''' text literal) becomes ||, @@IDENTITY becomes last_insert_rowid(), and every @name or ?
        ''' becomes a positional ?; count receives the number of placeholders.
        ''' </summary>
        Friend Function Translate(sql As String, ByRef count As Integer) As String
            Dim o As New StringBuilder
            Dim i As Integer = 0
            count = 0
            While i < sql.Length
                Dim ch As Char = sql(i)
                If ch = "'"c OrElse ch = """"c Then
                    Dim s As New StringBuilder
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = ch Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = ch Then
                                s.Append(ch)
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        s.Append(sql(j))
                        j += 1
                    End While
                    o.Append("'" & s.ToString().Replace("'", "''") & "'")
                    i = j + 1
                ElseIf ch = "["c Then
                    Dim j As Integer = sql.IndexOf("]"c, i)
                    o.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf String.Compare(sql, i, "@@IDENTITY", 0, 10, True) = 0 Then
                    o.Append("last_insert_rowid()")
                    i += 10
                ElseIf ch = "@"c OrElse ch = "?"c Then
                    count += 1
                    o.Append("?"c)
                    i += 1
                    If ch = "@"c Then
                        While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                            i += 1
                        End While
                    End If
                ElseIf ch = "&"c OrElse (ch = "+"c AndAlso (o.ToString().TrimEnd().EndsWith("'") OrElse Regex.IsMatch(sql.Substring(i + 1), "^\s*['""]"))) Then
                    o.Append("||")
                    i += 1
                Else
                    o.Append(ch)
                    i += 1
                End If
            End While
            Return o.ToString()
        End Function

        ''' <summary>
        ''' The statement-level part: DELETE *, TOP n, SELECT INTO, ALTER TABLE ADD of several
        ''' columns and ALTER COLUMN, TRANSFORM ... PIVOT, and Jet's DDL types. ALTER COLUMN and
        ''' TRANSFORM read the data file through c, whose parameters are already bound.
        ''' </summary>
        Friend Function Rewrite(sql As String, c As SqliteCommand) As String
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", Opts)
            sql = Regex.Replace(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+(.*?)[\s;]*$", "SELECT $2 LIMIT $1", Opts)
            sql = Regex.Replace(sql, "^\s*SELECT\s+(.*?)\s+INTO\s+(\S+)\s+FROM\s", "CREATE TABLE $2 AS SELECT $1 FROM ", Opts)

            Dim m As Match = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(\S+)\s+ADD\s+(?!COLUMN\b)(.*)$", Opts)
            If m.Success Then
                sql = String.Join("; ", Regex.Split(m.Groups(2).Value, ",(?![^(]*\))").Select(Function(col) "ALTER TABLE " & m.Groups(1).Value & " ADD COLUMN " & col.Trim()))
            End If

            m = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(\S+)\s+ALTER\s+COLUMN\s+(\S+)\s+(.*?)[\s;]*$", Opts)
            If m.Success Then sql = AlterColumn(m.Groups(1).Value, m.Groups(2).Value.Trim("["c, "]"c), m.Groups(3).Value, c)

            m = Regex.Match(sql, "^\s*TRANSFORM\s+(\w+)\((.*?)\)\s+AS\s+\w+\s+SELECT\s+(.*?)\s+FROM\s+(.*?)\s+GROUP\s+BY\s+(.*?)(\s+ORDER\s+BY\s+.*?)?\s+PIVOT\s+(.*?)[\s;]*$", Opts)
            If m.Success Then sql = Crosstab(m, c)

            If Regex.IsMatch(sql, "^\s*(CREATE|ALTER)\s+TABLE\b", Opts) Then
                ' A counter never hands out a number twice, not even the highest deleted one.
                sql = Regex.Replace(sql, "\bCOUNTER\s+PRIMARY\s+KEY\b", "INTEGER PRIMARY KEY AUTOINCREMENT", Opts)
                sql = Regex.Replace(sql, "\bCOUNTER\b", "INTEGER", Opts)
                ' SQLite's reader knows BYTE by this name only.
                sql = Regex.Replace(sql, "\bBYTE\b", "TINYINT", Opts)
                ' Jet compares text without regard to case.
                sql = Regex.Replace(sql, "\b(VARCHAR|TEXT|CHAR)\b(\s*\(\d+\))?", "$0 COLLATE NOCASE", Opts)
            End If
            Return sql
        End Function

        ''' <summary>
        ''' SQLite cannot change a column, so the table is rebuilt with the new definition of that
        ''' column and the others as they stand, and its rows are copied across.
        ''' A counter key stays one, and goes on from the number it had reached.
        ''' </summary>
        Private Function AlterColumn(table As String, column As String, definition As String, c As SqliteCommand) As String
            Dim cols As New List(Of String)
            Dim counter As Boolean
            Using info As New SqliteCommand("SELECT sql LIKE '%AUTOINCREMENT%' FROM sqlite_master WHERE name = ? COLLATE NOCASE", c.Connection)
                info.Parameters.Add(New SqliteParameter With {.Value = table})
                counter = Convert.ToBoolean(info.ExecuteScalar())
            End Using
            Using info As New SqliteCommand("PRAGMA table_info(" & table & ")", c.Connection)
                Using r As SqliteDataReader = info.ExecuteReader()
                    While r.Read()
                        Dim def As String = r("type") & If(IsDBNull(r("dflt_value")), "", " DEFAULT " & r("dflt_value"))
                        If String.Equals(r("name"), column, StringComparison.OrdinalIgnoreCase) Then def = definition
                        cols.Add("[" & r("name") & "] " & def & If(r("pk") <> 0, " PRIMARY KEY" & If(counter, " AUTOINCREMENT", ""), ""))
                    End While
                End Using
            End Using
            Return String.Format("CREATE TABLE jet_rebuild ({1}); INSERT INTO jet_rebuild SELECT * FROM {0}; {2}DROP TABLE {0}; ALTER TABLE jet_rebuild RENAME TO {0}", table, String.Join(", ", cols),
                                 If(counter, "DELETE FROM sqlite_sequence WHERE name = 'jet_rebuild'; UPDATE sqlite_sequence SET name = 'jet_rebuild' WHERE name = '" & table & "' COLLATE NOCASE; ", ""))
        End Function

        ''' <summary>
        ''' A crosstab as Jet gives it: the row columns, then one column per value of the pivot
        ''' expression that has data, named after that value and holding the aggregate of its rows.
        ''' </summary>
        Private Function Crosstab(m As Match, c As SqliteCommand) As String
            Dim pivot As String = m.Groups(7).Value
            Dim cols As New StringBuilder
            Using q As New SqliteCommand("SELECT DISTINCT " & pivot & " FROM " & m.Groups(4).Value & " ORDER BY 1", c.Connection)
                For Each p As SqliteParameter In c.Parameters
                    q.Parameters.Add(New SqliteParameter With {.Value = p.Value})
                Next
                Using r As SqliteDataReader = q.ExecuteReader()
                    While r.Read()
                        If IsDBNull(r(0)) Then Continue While
                        Dim v As String = r(0).ToString().Replace("'", "''")
                        cols.AppendFormat(", {0}(CASE WHEN {1} = '{2}' THEN {3} END) AS [{2}]", m.Groups(1).Value, pivot, v, m.Groups(2).Value)
                    End While
                End Using
            End Using
            Return "SELECT " & m.Groups(3).Value & cols.ToString() & " FROM " & m.Groups(4).Value & " GROUP BY " & m.Groups(5).Value & m.Groups(6).Value
        End Function

        ''' <summary>
        ''' A value as Jet takes it, whatever OleDbType the parameter names: by its own type, with
        ''' dates as sortable text that SQLite's date functions read.
        ''' </summary>
        Friend Function Bind(p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing Then Throw New InvalidOperationException("Parameter " & p.ParameterName & " has no default value.")
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Decimal Then Return CDbl(v)
            Return v
        End Function

        Friend Sub RegisterFunctions()
            SqliteFunction.RegisterFunction(GetType(JetDatePart))
            SqliteFunction.RegisterFunction(GetType(JetYear))
            SqliteFunction.RegisterFunction(GetType(JetMonth))
            SqliteFunction.RegisterFunction(GetType(JetLast))
        End Sub

        Friend Function DatePart(interval As String, value As Object) As Object
            If IsDBNull(value) OrElse value Is Nothing Then Return DBNull.Value
            Dim d As Date = Date.Parse(value.ToString(), CultureInfo.InvariantCulture)
            Select Case interval.ToLowerInvariant()
                Case "yyyy" : Return d.Year
                Case "m" : Return d.Month
                Case "d" : Return d.Day
            End Select
            Throw New ArgumentException("Invalid procedure call: DatePart('" & interval & "')")
        End Function

    End Module

    <SqliteFunction(Name:="DatePart", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetDatePart
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return JetSql.DatePart(args(0), args(1))
        End Function
    End Class

    <SqliteFunction(Name:="Year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return JetSql.DatePart("yyyy", args(0))
        End Function
    End Class

    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return JetSql.DatePart("m", args(0))
        End Function
    End Class

    ''' <summary>
    ''' Jet's Last aggregate: the value of the group's last row.
    ''' </summary>
    <SqliteFunction(Name:="Last", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetLast
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class

End Namespace
