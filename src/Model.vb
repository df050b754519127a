' Wraps one shared OLE DB connection to the accounting data file. On top of it sit typed reads,
' monthly and yearly totals, the month-closing procedure and a schema upgrade run at start-up.
' Callers stage parameters in the public params list and then call query or exec. Those two copy
' the parameters onto a fresh command in list order, empty the list, open the shared connection
' for that one call only, and close it again. Errors there are caught: ex and exception are set, a
' message box is shown, and query returns an empty table. The connection string must be set
' through setFileDati before any call reaches the database; the constructor does this when the
' saved setting is not empty.
Imports System.Data.OleDb

Public Class Model

    ''' <summary>
    ''' Path of the data file, taken from the saved setting and replaced whenever setFileDati is
    ''' called.
    ''' </summary>
    Dim fileDati As String = My.Settings.fileDati
    ''' <summary>
    ''' The single connection every method here shares. Each database call opens it and its Finally
    ''' closes it, so it is closed between calls, and setFileDati can change its connection string
    ''' at those points.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' Connection string built by setFileDati and returned by getConnectionString; it stays empty
    ''' until a data file name has been given.
    ''' </summary>
    Dim cstring As String = ""
    ''' <summary>
    ''' Command last built by query or getMaxId. exec, cassaChiusa and the upgrade transaction
    ''' declare their own local commands instead.
    ''' </summary>
    Dim cmd As OleDbCommand
    ''' <summary>
    ''' Progress dialog shown modally while aggiornaDatiWork runs on its background worker;
    ''' bgw_RunWorkerCompleted closes and disposes it when the work ends.
    ''' </summary>
    Dim frmLoading As New frmProgressBar

    ''' <summary>
    ''' Adapter and data set of the latest query call, left in these public fields after it returns;
    ''' ds holds the filled table under the name that was passed to query.
    ''' </summary>
    Public da As OleDbDataAdapter
    Public ds As DataSet
    Public lastID As Integer
    ''' <summary>
    ''' Parameters waiting for the next query or exec call. OLE DB binds them by position, not by
    ''' name, so they must be added in the order their placeholders appear in the SQL text. query
    ''' and exec empty the list whether the call succeeds or fails, so every call needs its
    ''' parameters staged again.
    ''' </summary>
    Public params As New List(Of OleDbParameter)
    ''' <summary>
    ''' Cached result of getNomeCasa; the empty string means "not read yet", so a house without a
    ''' name is looked up again on every call.
    ''' </summary>
    Dim nomeCasa As String = ""
    ''' <summary>
    ''' Cached result of getNomeProvincia, with the same empty-means-unread rule as nomeCasa.
    ''' </summary>
    Dim nomeProvincia As String = ""
    ''' <summary>
    ''' Number of rows that the latest query call loaded into its table.
    ''' </summary>
    Public count As Integer

    ''' <summary>
    ''' Message of the last error caught by exec, query, columnExists, TableExists or cassaChiusa.
    ''' Each of them clears it at the start, so an empty value right after one of these calls means
    ''' it caught no error.
    ''' </summary>
    Public ex As String = ""
    ''' <summary>
    ''' The full exception behind the last failing exec or query; both reset it to Nothing before
    ''' they run.
    ''' </summary>
    Public exception As Exception

    ''' <summary>
    ''' Sets the connection string only when the saved data file setting is not empty. Otherwise con
    ''' has no connection string until setFileDati is called, and every open attempt fails into the
    ''' callers' catch blocks.
    ''' </summary>
    Public Sub New()
        If Not fileDati = "" Then
            setFileDati(fileDati)
        End If
    End Sub

    Public Sub exec(qry As String)
        ex = ""
        exception = Nothing
        Try
            Dim cmd As New OleDbCommand(qry, con)
            con.Open()
            ' Parameters move onto the command in list order, which must be the order of their
            ' placeholders. The list is then emptied so they cannot leak into the next call.
            params.ForEach(Sub(x) cmd.Parameters.Add(x))
            params.Clear()
            cmd.ExecuteNonQuery()
            ' Reusing this command keeps the same open connection, which @@IDENTITY needs in order
            ' to report the key generated by the statement just executed.
            cmd.CommandText = "SELECT @@IDENTITY AS TEMPVALUE"
            lastID = cmd.ExecuteScalar
            cmd.Dispose()
        Catch ex2 As Exception
            exception = ex2
            ex = ex2.Message
            ' The error is shown here and kept in ex and exception; callers are not told in any
            ' other way.
            MsgBox(ex2.Message)
        Finally
            ' Also when con.Open failed: staged parameters never carry over to the next call.
            params.Clear()
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses "default" as the table name, so after the call ds.Tables("default") refers to the
    ''' returned table.
    ''' </summary>
    Public Function query(sql As String) As DataTable
        Return query(sql, "default")
    End Function

    ''' <summary>
    ''' Fills a new DataSet with the result of sql and returns the table stored under tableName. On
    ''' any failure it returns a new DataTable with no columns and no rows. Callers testing
    ''' Rows.Count then see zero, and aggiornaDatiWork's column-count test sees zero as well.
    ''' </summary>
    Public Function query(sql As String, tableName As String) As DataTable
        exception = Nothing
        ex = ""
        Try
            con.Open()
            cmd = New OleDbCommand(sql, con)

            ' Same positional binding rule as in exec: the list order must follow the placeholder
            ' order in sql.
            params.ForEach(Sub(x) cmd.Parameters.Add(x))
            params.Clear()

            ds = New DataSet
            da = New OleDbDataAdapter(cmd)
            ' Fill creates the table under tableName and returns how many rows it loaded; the
            ' table exists even when the query returns no rows, which the lookup by name after the
            ' Try depends on.
            count = da.Fill(ds, tableName)
        Catch ex2 As Exception
            exception = ex2
            ex = ex2.Message
            MsgBox(ex2.Message)
            ' The Finally block still runs before this empty table is returned, so the params list
            ' is cleared and the connection closed on the failure path too.
            Return New DataTable
        Finally
            params.Clear()
            con.Close()
        End Try
        If (con.State = ConnectionState.Open) Then con.Close()
        ' The lookup by name finds the table that Fill created, so a successful query never
        ' returns Nothing here.
        Return ds.Tables(tableName)
    End Function



    ''' <summary>
    ''' Whole-year total: months 1 to 12 of anno.
    ''' </summary>
    Public Function totCassa(anno As Integer) As Double
        Return totCassa(anno, 1, 12)
    End Function

    ''' <summary>
    ''' Adds the Importo columns of a tbl_StatoDiCassa row and subtracts Importo20, Importo21 and
    ''' Importo21A to 21C. Only rows whose tbl_Giorni day lies in anno with a month from meseDa to
    ''' meseA are used. The SQL has no SUM, so each matching row yields its own total and the method
    ''' returns the first one. Example: Importo1 = 100, Importo2 = 50, Importo20 = 30 and all other
    ''' columns 0 give 120.
    ''' </summary>
    Public Function totCassa(anno As Integer, meseDa As Integer, meseA As Integer) As Double
        ' In Jet arithmetic a single Null term makes the whole expression Null. The upgrade steps
        ' in aggiornaDatiWork set such Null columns to 0 so that rows still produce a number.
        Dim sql As String = "SELECT (Importo1 + Importo2 + Importo3 + Importo4 + Importo5 + Importo6 + Importo7 + Importo8 + Importo9 + Importo10 + Importo11 + Importo12 + Importo13 + Importo14 + Importo15 + Importo16 + Importo16A + Importo16B + Importo17 + Importo18 + Importo19 + Importo19A + Importo19B + Importo19C + Importo19D + Importo13F + Importo14F + Importo15F + Importo16F - Importo20 - Importo21 - Importo21A - Importo21B - Importo21C) as total FROM tbl_StatoDiCassa INNER JOIN tbl_Giorni ON tbl_StatoDiCassa.[ID Giorni] = tbl_Giorni.[ID Giorni] WHERE (((tbl_Giorni.Mese)>= @meseDa AND (tbl_Giorni.Mese)<= @meseA AND ((tbl_Giorni.Anno)= @anno)))"

        Dim param As OleDbParameter
        ' Staged as @meseDa, @meseA, @anno, the order the placeholders appear in the WHERE clause.
        ' Months go as VarChar of size 2 and the year as size 4, which fits months 1 to 12 and
        ' four-digit years.
        param = New OleDbParameter("@meseDa", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseDa
        params.Add(param)
        param = New OleDbParameter("@meseA", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseA
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = anno
        params.Add(param)
        Dim dt As DataTable = query(sql)

        ' No matching row, or a failed query (which returns an empty table), gives 0.
        If dt.Rows.Count = 0 Then
            Return 0
        End If
        ' A Null total, for example from a Null Importo column, also gives 0 instead of a
        ' conversion error.
        If IsDBNull(dt.Rows(0)(0)) Then
            Return 0
        End If
        Return dt.Rows(0)(0)
    End Function

    ''' <summary>
    ''' Single month: the range starts and ends at mese.
    ''' </summary>
    Public Function totCassa(anno As Integer, mese As Integer) As Double
        Return totCassa(anno, mese, mese)
    End Function

    ''' <summary>
    ''' Sums Importo Dare of tbl_Obbligazioni grouped by month and year. The HAVING clause keeps the
    ''' groups of anno whose month lies in meseDa..meseA, and only the first group's total is read.
    ''' With meseDa = meseA there is at most one group, so the result is exactly that month's sum.
    ''' </summary>
    Public Function totDare(anno As Integer, meseDa As Integer, meseA As Integer) As Double
        Dim tot As Double = 0

        Dim sql As String = "SELECT Sum(tbl_Obbligazioni.[Importo Dare]) as total FROM tbl_Giorni INNER JOIN tbl_Obbligazioni ON tbl_Giorni.[ID Giorni] = tbl_Obbligazioni.[ID Giorni] GROUP BY tbl_Giorni.Mese, tbl_Giorni.Anno HAVING (((tbl_Giorni.Mese)>= @meseDa ) AND ((tbl_Giorni.Mese) <= @meseA) AND ((tbl_Giorni.Anno)= @anno))"
        Dim param As OleDbParameter
        ' Parameter order @meseDa, @meseA, @anno follows the HAVING clause.
        param = New OleDbParameter("@meseDa", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseDa
        params.Add(param)
        param = New OleDbParameter("@meseA", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseA
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = anno
        params.Add(param)
        Dim dt As DataTable = query(sql)

        ' A month with no obbligazioni produces no group at all, so tot stays 0.
        If dt.Rows.Count > 0 Then tot = dt.Rows(0)("total")
        Return tot
    End Function

    ''' <summary>
    ''' Single month: the range starts and ends at mese.
    ''' </summary>
    Public Function totDare(anno As Integer, mese As Integer) As Double
        Return totDare(anno, mese, mese)
    End Function

    ''' <summary>
    ''' Same as totDare but sums Importo Avere; only the first month group of the range is read.
    ''' </summary>
    Public Function totAvere(anno As Integer, meseDa As Integer, meseA As Integer) As Double
        Dim tot As Double = 0

        Dim sql As String = "SELECT Sum(tbl_Obbligazioni.[Importo Avere]) as total FROM tbl_Giorni INNER JOIN tbl_Obbligazioni ON tbl_Giorni.[ID Giorni] = tbl_Obbligazioni.[ID Giorni] GROUP BY tbl_Giorni.Mese, tbl_Giorni.Anno HAVING (((tbl_Giorni.Mese) >= @meseDa) AND ((tbl_Giorni.Mese) <= @meseA) AND ((tbl_Giorni.Anno)= @anno))"
        Dim param As OleDbParameter
        ' Parameter order @meseDa, @meseA, @anno follows the HAVING clause.
        param = New OleDbParameter("@meseDa", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseDa
        params.Add(param)
        param = New OleDbParameter("@meseA", OleDbType.VarChar)
        param.Size = 2
        param.Value = meseA
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = anno
        params.Add(param)
        Dim dt As DataTable = query(sql)

        ' No group for the month leaves tot at 0.
        If dt.Rows.Count > 0 Then tot = dt.Rows(0)("total")
        Return tot
    End Function

    ''' <summary>
    ''' Single month: the range starts and ends at mese.
    ''' </summary>
    Public Function totAvere(anno As Integer, mese As Integer) As Double
        Return totAvere(anno, mese, mese)
    End Function


    ''' <summary>
    ''' Returns the non-heading entries (VOC_sottovoce not 0) of one VOC_tipo in the configured
    ''' language, ordered by VOC_campon. Each row carries VOC_codice and a Completo text built as
    ''' campon, " -&gt; ", description; campon "X" with description "Y" gives "X -&gt; Y". The table
    ''' is stored in ds under the name TAB_voci.
    ''' </summary>
    Public Function getTabVoci(dbTableType As String) As DataTable
        Dim lang As String = My.Settings.lang
        Dim param As OleDbParameter
        ' A Nothing type or language is sent as an empty string so the parameter always has a
        ' value. @tipo is staged before @lang because that is their order in the WHERE clause.
        param = New OleDbParameter("@tipo", OleDbType.VarChar)
        param.Value = If(dbTableType, "")
        params.Add(param)
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = If(lang, "")
        params.Add(param)
        Dim dt As DataTable = query("SELECT v.VOC_codice, i.[Voc_Campon] & ' -> ' & i.[VOC_descrizione] AS Completo FROM [TAB_voci] AS v LEFT JOIN TAB_voci_info AS i ON i.VOC_codice = v.VOC_codice WHERE i.VOC_sottovoce <> 0 AND v.VOC_tipo = @tipo AND i.VOC_lang = @lang ORDER BY Voc_Campon", "TAB_voci")
        Return dt
    End Function

    ''' <summary>
    ''' Reads the provider's COLUMNS schema collection and filters it in memory for a row with both
    ''' the table name and the column name. Returns False when no row matches, and also when opening
    ''' or reading fails, in which case ex holds the message. The Finally closes the connection even
    ''' on the early Return.
    ''' </summary>
    Public Function columnExists(columnName As String, tableName As String)
        ex = ""
        Try
            con.Open()
            Dim dt As DataTable = con.GetSchema("COLUMNS")

            ' The names are placed between single quotes in a DataTable filter expression, so they
            ' are compared as text values.
            Dim dr() As DataRow = dt.Select("TABLE_NAME='" & tableName & "' AND COLUMN_NAME='" & columnName & "'")
            If dr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex2 As Exception
            ex = ex2.Message
        Finally
            con.Close()
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Asks the provider for schema rows with this table name and table type TABLE. The restriction
    ''' array's third slot is the name and the fourth the type, so views and system tables do not
    ''' count. Returns False on failure, with ex set.
    ''' </summary>
    Public Function TableExists(tableName As String) As Boolean
        ex = ""
        Try
            con.Open()

            Dim tables As DataTable
            tables = con.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, tableName, "TABLE"})

            If tables.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex2 As Exception
            ex = ex2.Message
        Finally
            con.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads the flag of the first tbl_giorni row for the month and converts it to Boolean. Year
    ''' and month are written into the SQL text as integers. No row makes ExecuteScalar return
    ''' Nothing, which converts to False. A Null flag or a database error lands in the Catch and
    ''' also yields False, with ex set.
    ''' </summary>
    Public Function cassaChiusa(anno As Integer, mese As Integer) As Boolean
        ex = ""
        Try
            Dim cmd As New OleDbCommand(String.Format("SELECT flag FROM tbl_giorni WHERE Anno = {0} AND mese = {1}", anno, mese), con)
            con.Open()
            Return cmd.ExecuteScalar()
        Catch ex2 As Exception
            ex = ex2.Message
        Finally
            con.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Closes a month. It first checks that the tbl_StatoDiCassa total equals introiti minus esiti
    ''' plus the previous month's saldo. Only when they match does it flag the month's introiti and
    ''' esiti, store the saldo in tblSaldo and flag the month's tbl_Giorni rows. Returns False when
    ''' the month has no tbl_Giorni row, when the totals disagree, or when reading the totals
    ''' throws.
    ''' </summary>
    Public Function chiudereCassa(Anno As Integer, Mese As Integer) As Boolean

        Dim Esiti As Double = 0
        Dim Introiti As Double = 0
        Dim DelleCase As Double = 0
        Dim TotMesePrec As Double = 0
        Dim Progressivo As Double = 0
        Dim valTotCassa As Double = 0
        Dim valTotDare As Double = 0
        Dim valTotAvere As Double = 0

        ex = ""
        Try
            ' totGenerale returns one row per tbl_Giorni row of the month, each carrying the same
            ' subquery totals, so reading only the first row is enough.
            Dim tblTotGenerale As DataTable = totGenerale(Anno, Mese)

            If tblTotGenerale.Rows.Count = 0 Then
                MsgBox("Attenzione, non esistono conti in questo mese.", MsgBoxStyle.Critical, "Errore di chiusura")
                Return False
            End If

            ' Each total maps DBNull to 0, then Format with "n2" rounds it to two decimals as text
            ' and the assignment converts it back to Double. The comparison below therefore works
            ' on rounded values. Introiti goes through an empty format string and keeps its full
            ' precision.
            Esiti = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("Esiti")), 0, tblTotGenerale.Rows(0)("Esiti")), "n2")
            Introiti = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("Introiti")), 0, tblTotGenerale.Rows(0)("Introiti")), "")
            ' Worked example: Esiti 1200.456 becomes 1200.46 and Introiti is 2000, so DelleCase is
            ' 799.54. TotMesePrec 500 then gives Progressivo 1299.54, and the month closes only if
            ' TotCassa also rounds to 1299.54.
            DelleCase = Format(Introiti - Esiti, "n2")
            TotMesePrec = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("TotMesePrec")), 0, tblTotGenerale.Rows(0)("TotMesePrec")), "n2")
            Progressivo = Format(DelleCase + TotMesePrec, "n2")

            valTotCassa = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("TotCassa")), 0, tblTotGenerale.Rows(0)("TotCassa")), "n2")
            valTotDare = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("TotDare")), 0, tblTotGenerale.Rows(0)("TotDare")), "n2")
            valTotAvere = Format(IIf(IsDBNull(tblTotGenerale.Rows(0)("TotAvere")), 0, tblTotGenerale.Rows(0)("TotAvere")), "n2")

            ' Exact Double equality; it works because both sides were rounded to two decimals
            ' through the same "n2" text.
            If Progressivo = valTotCassa Then
                ' Parameters for each exec are staged right before it because exec empties the
                ' list. @mese comes before @anno to match this UPDATE's WHERE clause.
                Dim param As New OleDbParameter
                param.ParameterName = "@mese"
                param.OleDbType = OleDbType.Integer
                param.Value = Mese
                params.Add(param)

                param = New OleDbParameter
                param.ParameterName = "@anno"
                param.OleDbType = OleDbType.Integer
                param.Value = Anno
                params.Add(param)

                ' Flags every introiti row whose INT_data falls in that month and year.
                exec("UPDATE Tab_introiti SET flag = true WHERE (((Month([INT_data]))=@mese) AND ((Year([INT_data]))=@anno))")

                ' A fresh pair for the next statement, since the previous exec consumed and
                ' cleared the list.
                param = New OleDbParameter
                param.ParameterName = "@mese"
                param.OleDbType = OleDbType.Integer
                param.Value = Mese
                params.Add(param)

                param = New OleDbParameter
                param.ParameterName = "@anno"
                param.OleDbType = OleDbType.Integer
                param.Value = Anno
                params.Add(param)

                ' Flags every esiti row whose ESI_data falls in that month and year.
                exec("UPDATE Tab_esiti SET flag = true WHERE (((Month([ESI_data]))=@mese) AND ((Year([ESI_data]))=@anno))")


                ' The stored amount is the tbl_StatoDiCassa total. A later totGenerale for the
                ' following month reads it back as TotMesePrec.
                param = New OleDbParameter
                param.ParameterName = "@importo"
                param.OleDbType = OleDbType.Double
                param.Value = valTotCassa
                params.Add(param)

                ' Staged as @importo, @mese, @anno, the order of the INSERT's VALUES list.
                param = New OleDbParameter
                param.ParameterName = "@mese"
                param.OleDbType = OleDbType.Integer
                param.Value = Mese
                params.Add(param)

                param = New OleDbParameter
                param.ParameterName = "@anno"
                param.OleDbType = OleDbType.Integer
                param.Value = Anno
                params.Add(param)


                exec("INSERT INTO tblSaldo (Importo, Mese, Anno) VALUES (@importo, @mese, @anno)")

                ' This WHERE clause tests Anno before Mese, so @anno is staged first here, unlike
                ' the two flag updates above.
                param = New OleDbParameter
                param.ParameterName = "@anno"
                param.OleDbType = OleDbType.Integer
                param.Value = Anno
                params.Add(param)

                param = New OleDbParameter
                param.ParameterName = "@mese"
                param.OleDbType = OleDbType.SmallInt
                param.Value = Mese
                params.Add(param)
                ' The Flag set here is the value cassaChiusa reads back for the month.
                exec("UPDATE tbl_Giorni SET Flag = true WHERE (tbl_Giorni.Anno = @anno) AND (tbl_Giorni.Mese = @mese)")

                MsgBox("Tutto ok! Cassa chiusa con successo.", MsgBoxStyle.Information, "Chiusura con successo")
                Return True
            Else
                MsgBox("Attenzione lo Stato di Cassa non corrisponde al PAM, oppure Conti Chiusi" & vbCrLf & "Controllare che la Differenza tra Introiti ed Esiti sia uguale al Totale dello Stato di Cassa", MsgBoxStyle.Critical, "Errore di chiusura")
                Return False
            End If
        Catch ex2 As Exception
            ' Errors from totGenerale or from the conversions above land here; they happen before
            ' any of the four writes.
            ex = ex2.Message
            MsgBox(ex2.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the path and builds the connection string from it, with the system database expected
    ''' as system.mdw in the application folder. An empty filename leaves cstring as it was (empty
    ''' on first use), and the connection gets that value. It is only called while con is closed,
    ''' which is the state between calls.
    ''' </summary>
    Public Sub setFileDati(filename As String)
        fileDati = filename
        Dim directory As String = My.Application.Info.DirectoryPath
        If Not fileDati = "" Then
            ' The data file path goes into Data Source unchanged.
            cstring = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0}", fileDati)
            cstring += ";Jet OLEDB:System database=" & directory & "\system.mdw"
        End If

        ' Assigned in both branches, so con always matches cstring after this call.
        con.ConnectionString = cstring
    End Sub

    ''' <summary>
    ''' Returns the largest value of idField in tableName. Both names are inserted directly into the
    ''' SQL text, so they must be valid column and table identifiers. An empty table gives a Null
    ''' maximum, whose conversion to Integer fails. That error, like any other, is shown in a
    ''' message box, and the function then returns the Integer default 0.
    ''' </summary>
    Public Function getMaxId(tableName As String, idField As String) As Integer
        ex = ""
        Try
            cmd = New OleDbCommand("SELECT MAX(" & idField & ") FROM " & tableName, con)
            con.Open()
            Return cmd.ExecuteScalar()
        Catch ex2 As Exception
            MsgBox(ex2.Message)
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Uses the column named id.
    ''' </summary>
    Public Function getMaxId(tableName As String) As Integer
        Return getMaxId(tableName, "id")
    End Function

    ''' <summary>
    ''' Lists one month's esiti with the description of their code in the configured language,
    ''' ordered by date and then ESI_num. The condition on VOC_lang drops esiti whose code has no
    ''' description in that language, despite the outer joins. Parameters are staged as lang, mese,
    ''' anno, the order of the WHERE clause.
    ''' </summary>
    Public Function getTabEsiti(Anno As Integer, Mese As Integer) As DataTable
        Dim lang As String = My.Settings.lang
        Dim sql As String = "SELECT t.ESI_data as data, t.ESI_descrizione as descrizione, i.VOC_descrizione as voce, ESI_importo as importo FROM TAB_esiti AS t LEFT OUTER JOIN [TAB_voci] AS v ON v.VOC_codice=t.ESI_codice LEFT OUTER JOIN TAB_voci_info AS i ON i.VOC_codice=v.VOC_codice WHERE i.VOC_lang = @lang AND DatePart('m', ESI_data) = @mese AND DatePart('yyyy', ESI_data) = @anno ORDER BY ESI_data, ESI_num"
        Dim param As OleDbParameter
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = If(lang, "")
        params.Add(param)
        ' Month and year are compared with DatePart results through VarChar parameters of size 2
        ' and 4.
        param = New OleDbParameter("@mese", OleDbType.VarChar)
        param.Size = 2
        param.Value = Mese
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = Anno
        params.Add(param)
        Dim dt As DataTable = query(sql)
        Return dt
    End Function

    ''' <summary>
    ''' Same month listing for introiti, with descrizione first and data second. The joins start
    ''' from TAB_voci, and the WHERE conditions on Tab_introiti keep only codes that have introiti
    ''' in that month. Parameters are staged as lang, anno, mese, the order of this WHERE clause,
    ''' which differs from getTabEsiti.
    ''' </summary>
    Public Function getTabIntroiti(Anno As Integer, Mese As Integer) As DataTable
        Dim lang As String = My.Settings.lang
        Dim sql As String = "SELECT Tab_introiti.INT_descrizione AS descrizione, Tab_introiti.INT_data AS data, TAB_voci_info.VOC_descrizione AS voce, Tab_introiti.INT_importo AS importo FROM ((TAB_voci LEFT OUTER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) LEFT OUTER JOIN Tab_introiti ON TAB_voci.VOC_codice = Tab_introiti.INT_codice) WHERE (TAB_voci_info.VOC_lang = @lang) AND (DatePart('yyyy', Tab_introiti.INT_data) = @anno) AND (DatePart('m', Tab_introiti.INT_data) = @mese)"
        Dim param As OleDbParameter
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = If(lang, "")
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = Anno
        params.Add(param)
        param = New OleDbParameter("@mese", OleDbType.VarChar)
        param.Size = 2
        param.Value = Mese
        params.Add(param)

        Dim dt As DataTable = query(sql)
        Return dt
    End Function

    ''' <summary>
    ''' Returns the cached name after the first non-empty read. Otherwise it queries TAB_nome_casa
    ''' and keeps the first row's nome_casa; with no row it returns the empty string and will query
    ''' again next time.
    ''' </summary>
    Public Function getNomeCasa() As String
        If nomeCasa <> "" Then
            Return nomeCasa
        Else
            Dim dt As DataTable = query("SELECT nome_casa FROM TAB_nome_casa")
            If dt.Rows.Count > 0 Then
                nomeCasa = dt.Rows(0)("nome_casa")
            End If
            Return nomeCasa
        End If
    End Function

    ''' <summary>
    ''' Same caching as getNomeCasa, but for the nome_prov column of the first TAB_nome_casa row.
    ''' </summary>
    Public Function getNomeProvincia() As String
        If nomeProvincia <> "" Then
            Return nomeProvincia
        Else
            Dim dt As DataTable = query("SELECT nome_prov FROM TAB_nome_casa")
            If dt.Rows.Count > 0 Then
                nomeProvincia = dt.Rows(0)("nome_prov")
            End If
            Return nomeProvincia
        End If
    End Function

    ''' <summary>
    ''' Every column and row of TAB_nome_casa, in the table's own order.
    ''' </summary>
    Public Function getTabCasa() As DataTable
        Dim dt As DataTable = query("SELECT * FROM TAB_nome_casa")
        Return dt
    End Function

    ''' <summary>
    ''' Chooses the introiti table and INT_ column prefix when tabType is "I", and the esiti ones
    ''' for any other value. It then lists that month's rows with day of month, description, code,
    ''' both amounts, the prefixed num and the plain num and Dettaglio columns, ordered by date and
    ''' number. Example: "I" yields INT_num, num, Dettaglio, giorno, descrizione, voce, importo,
    ''' importo2 from TAB_introiti.
    ''' </summary>
    Public Function getTabDati(tabType, anno, mese) As DataTable
        Dim campo As String = "ESI_"
        Dim tableName As String = "TAB_esiti"

        If tabType = "I" Then
            campo = "INT_"
            tableName = "TAB_introiti"
        End If

        Dim sql As String = "SELECT " & campo & "num, num, Dettaglio, DatePart('d', " & campo & "data) as giorno, " & campo & "descrizione as descrizione, " & campo & "codice as voce, " & campo & "importo as importo, " & campo & "importo2 as importo2 FROM " & tableName & "  WHERE DatePart('m', " & campo & "data) = @mese AND DatePart('yyyy', " & campo & "data) = @anno ORDER BY " & campo & "data, " & campo & "num"
        Dim param As OleDbParameter
        ' @mese is staged before @anno, matching the WHERE clause; the untyped anno and mese
        ' values are converted by the parameters.
        param = New OleDbParameter("@mese", OleDbType.VarChar)
        param.Size = 2
        param.Value = mese
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.VarChar)
        param.Size = 4
        param.Value = anno
        params.Add(param)
        Dim dt As DataTable = query(sql)

        Return dt
    End Function

    Public Sub insertDati(tabType, mData, mImporto, mDescrizione, mVoce)
        Dim param As OleDbParameter
        param = New OleDbParameter("@pDate", OleDbType.Date)
        param.Value = mData
        params.Add(param)

        param = New OleDbParameter("@pImporto", OleDbType.Double)
        param.Value = mImporto
        params.Add(param)

        param = New OleDbParameter("@pDescrizione", OleDbType.VarChar)
        param.Value = mDescrizione
        params.Add(param)

        param = New OleDbParameter("@pVoce", OleDbType.Integer)
        param.Value = mVoce
        params.Add(param)

        ' The prefix and table name default to the esiti side; only "I" switches them.
        Dim campo As String = "ESI_"
        Dim tableName As String = "TAB_esiti"

        If tabType = "I" Then
            campo = "INT_"
            tableName = "TAB_introiti"
        End If

        exec("INSERT INTO " & tableName & " (" & campo & "data, " & campo & "importo, " & campo & "descrizione, " & campo & "codice) VALUES (@pDate, @pImporto, @pDescrizione, @pVoce)")
    End Sub


    ''' <summary>
    ''' The string last built by setFileDati; empty while no data file name has been given.
    ''' </summary>
    Public Function getConnectionString() As String
        Return cstring
    End Function

    ''' <summary>
    ''' Single month: the range starts and ends at mese.
    ''' </summary>
    Public Function totIntroiti(ByVal anno, ByVal mese) As Double
        Return totIntroiti(anno, mese, mese)
    End Function

    ''' <summary>
    ''' Whole year: months 1 to 12.
    ''' </summary>
    Public Function totIntroiti(ByVal anno) As Double
        Return totIntroiti(anno, 1, 12)
    End Function

    ''' <summary>
    ''' Sums INT_importo for anno and the month range, with all three values concatenated into the
    ''' SQL text. Example: meseDa 3 and meseA 5 cover months 3, 4 and 5. SUM over no rows is Null,
    ''' so tot stays 0.
    ''' </summary>
    Public Function totIntroiti(ByVal anno, ByVal meseDa, ByVal meseA) As Double
        Dim tot As Double = 0
        Dim sql As String = "SELECT SUM(INT_importo) FROM TAB_introiti WHERE DatePart('yyyy', INT_data) = " & anno & " AND DatePart('m', INT_data) >= " & meseDa & " AND DatePart('m', INT_data) <= " & meseA

        Dim dt As DataTable = query(sql)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                tot = dt.Rows(0)(0)
            End If
        End If

        Return tot
    End Function

    ''' <summary>
    ''' Whole year: months 1 to 12.
    ''' </summary>
    Public Function totEsiti(ByVal anno) As Double
        Return totEsiti(anno, 1, 12)
    End Function

    ''' <summary>
    ''' Single month: the range starts and ends at mese.
    ''' </summary>
    Public Function totEsiti(ByVal anno, ByVal mese) As Double
        Return totEsiti(anno, mese, mese)
    End Function

    ''' <summary>
    ''' Sums ESI_importo for anno and the month range, with the values concatenated into the SQL
    ''' text. No matching rows give a Null sum and therefore 0.
    ''' </summary>
    Public Function totEsiti(ByVal anno, ByVal meseDa, ByVal meseA) As Double
        Dim tot As Double = 0
        Dim sql As String = "SELECT SUM(ESI_importo) FROM TAB_esiti WHERE DatePart('yyyy', ESI_data) = " & anno & " AND DatePart('m', ESI_data) >= " & meseDa & " AND DatePart('m', ESI_data) <= " & meseA

        Dim dt As DataTable = query(sql)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                tot = dt.Rows(0)(0)
            End If
        End If

        Return tot
    End Function

    ''' <summary>
    ''' Steps back one month: mese 1 becomes month 12 of anno − 1, and mese 7 becomes month 6 of the
    ''' same year. It then returns totSaldo for that month, which is the tbl_StatoDiCassa total, not
    ''' the amount stored in tblSaldo.
    ''' </summary>
    Public Function totSaldoPrecedente(ByVal anno, ByVal mese) As Double
        Dim annoPrec As Integer = anno
        Dim mesePrec As Integer = mese - 1
        If mese = 1 Then
            annoPrec = anno - 1
            mesePrec = 12
        End If

        Return totSaldo(annoPrec, mesePrec)
    End Function

    ''' <summary>
    ''' Runs one query that returns, for each tbl_Giorni row of the month, six scalar subqueries.
    ''' They are the month sums of esiti and introiti, the previous month's stored saldo, the
    ''' tbl_StatoDiCassa total, and the Dare and Avere sums of obbligazioni. A subquery with no
    ''' matching rows yields Null, which chiudereCassa maps to 0. A month without any tbl_Giorni row
    ''' returns no row at all.
    ''' </summary>
    Public Function totGenerale(ByVal Anno, ByVal Mese) As DataTable
        Dim annoPrec As Integer, mesePrec As Integer
        ' Same previous-month wrap as totSaldoPrecedente: month 1 looks back to month 12 of the
        ' year before.
        If Mese = 1 Then
            mesePrec = 12
            annoPrec = Anno - 1
        Else
            mesePrec = Mese - 1
            annoPrec = Anno
        End If

        ' Month and year are concatenated into the text. Last picks the Importo of the last
        ' tblSaldo row Jet reads for the previous month, which matters when a month was closed
        ' more than once and has several saldo rows.
        Dim sql As String = " SELECT " _
        & " (SELECT Sum(Tab_esiti.ESI_importo) AS SommaDiESI_importo FROM Tab_esiti WHERE (((Month([ESI_data]))=" & Mese & ") AND ((Year([ESI_data]))=" & Anno & ")))  as Esiti, " _
        & " (SELECT Sum(Tab_introiti.INT_importo) AS SommaDiINT_importo FROM Tab_introiti WHERE (((Month([INT_data]))=" & Mese & ") AND ((Year([INT_data]))=" & Anno & "))) as Introiti, " _
        & " (SELECT Last([Importo]) FROM tblSaldo WHERE (((tblSaldo.Mese)= " & mesePrec & ") AND ((tblSaldo.Anno)=" & annoPrec & "))) AS TotMesePrec, " _
        & "(SELECT (Importo1 + Importo2 + Importo3 + Importo4 + Importo5 + Importo6 + Importo7 + Importo8 + Importo9 + Importo10 + Importo11 + Importo12 + Importo13 + Importo14 + Importo15 + Importo16 + Importo16A + Importo16B + Importo17 + Importo18 + Importo19 + Importo19A + Importo19B + Importo19C + Importo19D + Importo13F + Importo14F + Importo15F + Importo16F - Importo20 - Importo21 - Importo21A - Importo21B - Importo21C) FROM tbl_StatoDiCassa INNER JOIN tbl_Giorni ON tbl_StatoDiCassa.[ID Giorni] = tbl_Giorni.[ID Giorni] WHERE (((tbl_Giorni.Mese)=" & Mese & ") AND ((tbl_Giorni.Anno)=" & Anno & "))) AS TotCassa, " _
        & " (SELECT Sum(tbl_Obbligazioni.[Importo Dare]) FROM tbl_Giorni INNER JOIN tbl_Obbligazioni ON tbl_Giorni.[ID Giorni] = tbl_Obbligazioni.[ID Giorni] GROUP BY tbl_Giorni.Mese, tbl_Giorni.Anno HAVING (((tbl_Giorni.Mese)=" & Mese & ") AND ((tbl_Giorni.Anno)=" & Anno & "))) AS TotDare, " _
        & " (SELECT Sum(tbl_Obbligazioni.[Importo Avere]) FROM tbl_Giorni INNER JOIN tbl_Obbligazioni ON tbl_Giorni.[ID Giorni] = tbl_Obbligazioni.[ID Giorni] GROUP BY tbl_Giorni.Mese, tbl_Giorni.Anno HAVING (((tbl_Giorni.Mese)=" & Mese & ") AND ((tbl_Giorni.Anno)=" & Anno & "))) AS TotAvere FROM  tbl_Giorni  WHERE (((tbl_Giorni.Mese)=" & Mese & ") AND ((tbl_Giorni.Anno)=" & Anno & "))"

        Dim dt As DataTable = query(sql)
        Return dt
    End Function

    ''' <summary>
    ''' The saldo of a month is taken as its single-month totCassa.
    ''' </summary>
    Public Function totSaldo(ByVal Anno, ByVal Mese) As Double
        Return totCassa(Anno, Mese)
    End Function

    ''' <summary>
    ''' Jet crosstab: one row per year from annoDa to annoA, with an Anno column and one column per
    ''' month that has introiti. The columns are named "Mese" followed by the month number, such as
    ''' Mese1 or Mese12. A month with no introiti in any of those years gets no column.
    ''' </summary>
    Public Function getRiassuntivaIntroiti(ByVal annoDa As Integer, ByVal annoA As Integer) As DataTable
        Dim sql As String = "TRANSFORM Sum(Tab_introiti.INT_importo) AS SommaDiINT_importo " _
& " SELECT Year([INT_data]) AS Anno " _
& " FROM Tab_introiti " _
& " WHERE (((Year([INT_data]))>= ? ) AND ((Year([INT_data]))<= ?)) " _
& " GROUP BY Year([INT_data]) " _
& " ORDER BY Year([INT_data]) " _
& " PIVOT ""Mese"" & Month([INT_data]);"

        ' The placeholders are bare ? marks bound by position: annoDa fills the lower bound and
        ' annoA the upper.
        Dim param As OleDbParameter
        param = New OleDbParameter("@annoDa", OleDbType.Integer)
        param.Value = annoDa
        params.Add(param)
        param = New OleDbParameter("@annoA", OleDbType.Integer)
        param.Value = annoA
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Same crosstab as getRiassuntivaIntroiti, built over esiti.
    ''' </summary>
    Public Function getRiassuntivaEsiti(ByVal annoDa As Integer, ByVal annoA As Integer) As DataTable
        Dim sql As String = "TRANSFORM Sum(Tab_esiti.ESI_importo) AS SommaDiESI_importo " _
            & " SELECT Year([ESI_data]) AS Anno " _
            & " FROM Tab_esiti " _
            & " WHERE (((Year([ESI_data]))>= ? ) AND ((Year([ESI_data]))<= ?)) " _
            & " GROUP BY Year([ESI_data]) " _
            & " ORDER BY Year([ESI_data]) " _
            & " PIVOT ""Mese"" & Month([ESI_data]);"

        ' annoDa then annoA, matching the two ? marks in order.
        Dim param As OleDbParameter
        param = New OleDbParameter("@annoDa", OleDbType.Integer)
        param.Value = annoDa
        params.Add(param)
        param = New OleDbParameter("@annoA", OleDbType.Integer)
        param.Value = annoA
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Every note, newest first by the Data column.
    ''' </summary>
    Public Function getNotes() As DataTable
        Dim sql As String = "SELECT * FROM tblNote ORDER BY [Data] DESC"
        Dim dt = Me.query(sql)

        Return dt
    End Function

    ''' <summary>
    ''' The note with the given ID; an unknown id gives an empty table.
    ''' </summary>
    Public Function getNote(ByVal id As Integer) As DataTable
        Dim sql As String = "SELECT * FROM tblNote WHERE ID = @pID"
        Dim param As OleDbParameter
        param = New OleDbParameter("@pID", OleDbType.Integer)
        param.Value = id
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Totals introiti per code for a year and month range. Each total is labelled with the code's
    ''' own description (sottovoce) and the description of its group's heading row (voce). qryVoce
    ''' lists every code with group number, language, sottovoce and tipo; joining on VOC_voce and
    ''' VOC_lang and keeping qryVoce rows with sottovoce 0 and tipo 'i' pairs each code with its
    ''' heading. The tipo filter is needed because the same group numbers occur on both sides: group
    ''' 5 holds codes 1–6 and 55–59.
    ''' </summary>
    Public Function getVoceDataIntroiti(ByVal lang As String, ByVal anno As Integer, ByVal meseDa As Integer, ByVal meseA As Integer) As DataTable
        Dim sql As String = "SELECT qryVoce.VOC_descrizione AS voce, TAB_voci_info.VOC_descrizione AS sottovoce, SUM(Tab_introiti.INT_importo) AS importo, TAB_voci.VOC_estint " _
        & " FROM (((Tab_introiti INNER JOIN " _
        & " TAB_voci ON Tab_introiti.INT_codice = TAB_voci.VOC_codice) INNER JOIN " _
        & " TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) INNER JOIN " _
        & " (SELECT tvi.VOC_descrizione, tvi.VOC_voce, tvi.VOC_lang, tvi.VOC_sottovoce, tv.VOC_tipo " _
         & " FROM (TAB_voci_info tvi INNER JOIN " _
         & " TAB_voci tv ON tvi.VOC_codice = tv.VOC_codice)) qryVoce ON TAB_voci_info.VOC_voce = qryVoce.VOC_voce AND TAB_voci_info.VOC_lang = qryVoce.VOC_lang) " _
         & " WHERE (qryVoce.VOC_tipo = 'i') AND (qryVoce.VOC_lang = @lang ) AND (DatePart('yyyy', Tab_introiti.INT_data) = @anno ) AND (DatePart('m', Tab_introiti.INT_data) >= @meseDa AND DatePart('m', Tab_introiti.INT_data) <= @meseA) " _
         & " GROUP BY Tab_introiti.INT_codice, TAB_voci_info.VOC_descrizione, TAB_voci.VOC_estint, qryVoce.VOC_descrizione, qryVoce.VOC_sottovoce " _
         & " HAVING (qryVoce.VOC_sottovoce = 0) "
        Dim param As OleDbParameter

        ' Staged as lang, anno, meseDa, meseA, the order of the placeholders in the WHERE clause.
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = lang
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.Integer)
        param.Value = anno
        params.Add(param)
        param = New OleDbParameter("@meseDa", OleDbType.Integer)
        param.Value = meseDa
        params.Add(param)
        param = New OleDbParameter("@meseA", OleDbType.Integer)
        param.Value = meseA
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Same per-code totals and heading lookup as getVoceDataIntroiti, over esiti, with qryVoce
    ''' restricted to tipo 'E'.
    ''' </summary>
    Public Function getVoceDataEsiti(ByVal lang As String, ByVal anno As Integer, ByVal meseDa As Integer, ByVal meseA As Integer) As DataTable
        Dim sql As String = "SELECT qryVoce.VOC_descrizione AS voce, TAB_voci_info.VOC_descrizione AS sottovoce, SUM(Tab_esiti.ESI_importo) AS importo, TAB_voci.VOC_estint " _
        & " FROM (((Tab_esiti INNER JOIN " _
        & " TAB_voci ON Tab_esiti.ESI_codice = TAB_voci.VOC_codice) INNER JOIN " _
        & " TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) INNER JOIN " _
        & " (SELECT tvi.VOC_descrizione, tvi.VOC_voce, tvi.VOC_lang, tvi.VOC_sottovoce, tv.VOC_tipo " _
         & " FROM (TAB_voci_info tvi INNER JOIN " _
         & " TAB_voci tv ON tvi.VOC_codice = tv.VOC_codice)) qryVoce ON TAB_voci_info.VOC_voce = qryVoce.VOC_voce AND TAB_voci_info.VOC_lang = qryVoce.VOC_lang) " _
         & " WHERE (qryVoce.VOC_tipo = 'E') AND (qryVoce.VOC_lang = @lang ) AND (DatePart('yyyy', Tab_esiti.ESI_data) = @anno ) AND (DatePart('m', Tab_esiti.ESI_data) >= @meseDa AND DatePart('m', Tab_esiti.ESI_data) <= @meseA) " _
         & " GROUP BY Tab_esiti.ESI_codice, TAB_voci_info.VOC_descrizione, TAB_voci.VOC_estint, qryVoce.VOC_descrizione, qryVoce.VOC_sottovoce " _
         & " HAVING (qryVoce.VOC_sottovoce = 0) "
        Dim param As OleDbParameter

        ' Staged as lang, anno, meseDa, meseA, following the placeholder order.
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = lang
        params.Add(param)
        param = New OleDbParameter("@anno", OleDbType.Integer)
        param.Value = anno
        params.Add(param)
        param = New OleDbParameter("@meseDa", OleDbType.Integer)
        param.Value = meseDa
        params.Add(param)
        param = New OleDbParameter("@meseA", OleDbType.Integer)
        param.Value = meseA
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Returns the month's stato di cassa fields, with the account columns renamed cc1 to cc16 and
    ''' the key as id_cassa. The RIGHT OUTER JOIN keeps each tbl_Giorni row of the month even when
    ''' it has no tbl_StatoDiCassa row; that row comes back with id_cassa and every other field
    ''' Null.
    ''' </summary>
    Public Function getStatoDiCassa(ByVal anno As Integer, ByVal mese As Integer) As DataTable
        Dim sql As String = "SELECT tbl_StatoDiCassa.Descrizione1, tbl_StatoDiCassa.[C/C num1] AS cc1, tbl_StatoDiCassa.Descrizione2, tbl_StatoDiCassa.[C/C num2] AS cc2, tbl_StatoDiCassa.Descrizione3, tbl_StatoDiCassa.[C/C num3] AS cc3, tbl_StatoDiCassa.Descrizione4, tbl_StatoDiCassa.[C/C num4] AS cc4, tbl_StatoDiCassa.Descrizione5, tbl_StatoDiCassa.[C/C num5] AS cc5, tbl_StatoDiCassa.Descrizione6, tbl_StatoDiCassa.[C/C num6] AS cc6, tbl_StatoDiCassa.Descrizione7, tbl_StatoDiCassa.[C/C num7] AS cc7, tbl_StatoDiCassa.Descrizione8, tbl_StatoDiCassa.[C/C num8] AS cc8, tbl_StatoDiCassa.Descrizione9, tbl_StatoDiCassa.[C/C num9] AS cc9, tbl_StatoDiCassa.Descrizione10, tbl_StatoDiCassa.[C/C num10] AS cc10, tbl_StatoDiCassa.Descrizione11, tbl_StatoDiCassa.[C/C num11] AS cc11, tbl_StatoDiCassa.Descrizione12, tbl_StatoDiCassa.Descrizione13, tbl_StatoDiCassa.Descrizione14, tbl_StatoDiCassa.Descrizione15, tbl_StatoDiCassa.Descrizione16, tbl_StatoDiCassa.[C/C num13] AS cc13, tbl_StatoDiCassa.[C/C num14] AS cc14, tbl_StatoDiCassa.[C/C num15] AS cc15, tbl_StatoDiCassa.[C/C num16] AS cc16, tbl_StatoDiCassa.[C/C num12] AS cc12, tbl_StatoDiCassa.Titoli1, tbl_StatoDiCassa.Titoli2, tbl_StatoDiCassa.Liquido1, tbl_StatoDiCassa.Liquido2, tbl_StatoDiCassa.Prestiti1, tbl_StatoDiCassa.Sospesi1, tbl_StatoDiCassa.Sospesi2, tbl_StatoDiCassa.Detrazioni1, tbl_StatoDiCassa.Detrazioni2, tbl_StatoDiCassa.Importo1, tbl_StatoDiCassa.Importo2, tbl_StatoDiCassa.Importo3, tbl_StatoDiCassa.Importo4, tbl_StatoDiCassa.Importo5, tbl_StatoDiCassa.Importo6, tbl_StatoDiCassa.Importo7, tbl_StatoDiCassa.Importo8, tbl_StatoDiCassa.Importo9, tbl_StatoDiCassa.Importo10, tbl_StatoDiCassa.Importo11, tbl_StatoDiCassa.Importo12, tbl_StatoDiCassa.Importo13, tbl_StatoDiCassa.Importo14, tbl_StatoDiCassa.Importo15, tbl_StatoDiCassa.Importo16, tbl_StatoDiCassa.Importo17, tbl_StatoDiCassa.Importo18, tbl_StatoDiCassa.Importo19, tbl_StatoDiCassa.Importo20, tbl_StatoDiCassa.Importo21, tbl_StatoDiCassa.Liquido3, tbl_StatoDiCassa.Liquido4, tbl_StatoDiCassa.Sospesi3, tbl_StatoDiCassa.Detrazioni3, tbl_StatoDiCassa.Importo16A, tbl_StatoDiCassa.Importo16B, tbl_StatoDiCassa.Importo19A, tbl_StatoDiCassa.Importo21A, tbl_StatoDiCassa.Sospesi4, tbl_StatoDiCassa.Sospesi5, tbl_StatoDiCassa.Sospesi6, tbl_StatoDiCassa.Detrazioni4, tbl_StatoDiCassa.Detrazioni5, tbl_StatoDiCassa.Importo19B, tbl_StatoDiCassa.Importo19C, tbl_StatoDiCassa.Importo19D, tbl_StatoDiCassa.Importo21B, tbl_StatoDiCassa.Importo21C, tbl_StatoDiCassa.Importo13F, tbl_StatoDiCassa.Importo14F , tbl_StatoDiCassa.Importo15F , tbl_StatoDiCassa.Importo16F, tbl_StatoDiCassa.[ID StatoCassa] as id_cassa FROM (tbl_StatoDiCassa RIGHT OUTER JOIN tbl_Giorni ON tbl_StatoDiCassa.[ID Giorni] = tbl_Giorni.[ID Giorni]) WHERE (tbl_Giorni.Anno = @anno) AND (tbl_Giorni.Mese = @mese)"
        Dim param As OleDbParameter

        ' @anno then @mese, the order of the WHERE clause.
        param = New OleDbParameter("@anno", OleDbType.Integer)
        param.Value = anno
        params.Add(param)
        param = New OleDbParameter("@mese", OleDbType.Integer)
        param.Value = mese
        params.Add(param)
        Return Me.query(sql)
    End Function

    Public Function getProgrammazione(ByVal anno As Integer, ByVal tipo As String) As DataTable
        Dim lang As String = My.Settings.lang
        Dim param As OleDbParameter
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = If(lang, "")
        params.Add(param)
        If tipo = "I" Then
            Return Me.query("SELECT tblProgrammazione.importo, TAB_voci_info.VOC_descrizione as voce, TAB_voci.VOC_estint as estint " _
             & " FROM ((TAB_voci_info INNER JOIN " _
             & " tblProgrammazione ON TAB_voci_info.VOC_codice = tblProgrammazione.voce) " _
             & " INNER JOIN " _
             & " TAB_voci ON TAB_voci_info.VOC_codice = TAB_voci.VOC_codice) " _
             & " WHERE(TAB_voci_info.VOC_sottovoce <> 0) And (TAB_voci_info.VOC_lang = @lang) AND (tblProgrammazione.anno = " & anno & ") AND (tblProgrammazione.tipo = ""I"")")
        Else
            Return Me.query("SELECT tblProgrammazione.importo, TAB_voci_info.VOC_descrizione as voce, TAB_voci.VOC_estint as estint " _
             & " FROM ((TAB_voci_info INNER JOIN " _
             & " tblProgrammazione ON TAB_voci_info.VOC_codice = tblProgrammazione.voce) " _
             & "INNER JOIN " _
             & " TAB_voci ON TAB_voci_info.VOC_codice = TAB_voci.VOC_codice) " _
             & " WHERE(TAB_voci_info.VOC_sottovoce <> 0) And (TAB_voci_info.VOC_lang = @lang) AND (tblProgrammazione.anno = " & anno & ") AND (tblProgrammazione.tipo = ""E"")")
        End If

    End Function

    ''' <summary>
    ''' One month's obbligazioni with the Dare and Avere descriptions and amounts, the key as id,
    ''' and the tbl_Giorni year and month.
    ''' </summary>
    Public Function getObbligazioni(ByVal anno As Integer, ByVal mese As Integer) As DataTable
        Dim sql As String = "SELECT tbl_Obbligazioni.[Descrizione Dare] AS ddare, tbl_Obbligazioni.[Importo Dare] AS idare, tbl_Obbligazioni.[Descrizione Avere] AS davere, tbl_Obbligazioni.[Importo Avere] AS iavere, " _
        & " tbl_Obbligazioni.[ID Obbligazioni] AS id, tbl_Giorni.Anno, tbl_Giorni.Mese " _
        & " FROM (tbl_Obbligazioni INNER JOIN " _
        & " tbl_Giorni ON tbl_Obbligazioni.[ID Giorni] = tbl_Giorni.[ID Giorni]) " _
        & " WHERE (tbl_Giorni.Anno = @anno) AND (tbl_Giorni.Mese = @mese) "
        Dim param As OleDbParameter
        ' @anno then @mese, the order of the WHERE clause.
        param = New OleDbParameter("@anno", OleDbType.Integer)
        param.Value = anno
        params.Add(param)
        param = New OleDbParameter("@mese", OleDbType.Integer)
        param.Value = mese
        params.Add(param)

        Return Me.query(sql)
    End Function


    ''' <summary>
    ''' Returns each code with a non-empty VOC_campon in language lang, together with its own
    ''' description, its group heading's description, VOC_estint and tipo. The qryVoce join matches
    ''' language, tipo and group number, and HAVING keeps only the heading row (sottovoce 0) on the
    ''' qryVoce side. Sorted by tipo, VOC_estint, heading and VOC_campon.
    ''' </summary>
    Public Function getVoceContabilita(ByVal lang As String) As DataTable
        Dim sql As String = "SELECT qryVoce.VOC_descrizione AS voce, TAB_voci_info.VOC_descrizione AS sottovoce, TAB_voci.VOC_estint, qryVoce.VOC_tipo, TAB_voci_info.VOC_campon " _
        & "FROM ((TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) INNER JOIN (SELECT tvi.VOC_descrizione, tvi.VOC_voce, tvi.VOC_lang, tvi.VOC_sottovoce, tv.VOC_tipo " _
        & "FROM (TAB_voci_info tvi INNER JOIN TAB_voci tv ON tvi.VOC_codice = tv.VOC_codice)) qryVoce ON TAB_voci_info.VOC_lang = qryVoce.VOC_lang AND TAB_voci.VOC_tipo = qryVoce.VOC_tipo AND TAB_voci_info.VOC_voce = qryVoce.VOC_voce) " _
        & "GROUP BY TAB_voci_info.VOC_descrizione, TAB_voci.VOC_estint, qryVoce.VOC_tipo, TAB_voci_info.VOC_campon, TAB_voci_info.VOC_lang, qryVoce.VOC_descrizione, qryVoce.VOC_sottovoce " _
        & "HAVING (qryVoce.VOC_sottovoce = 0) AND (TAB_voci_info.VOC_campon <> '') AND (TAB_voci_info.VOC_lang = @lang) " _
        & "ORDER BY qryVoce.VOC_tipo, TAB_voci.VOC_estint, qryVoce.VOC_descrizione, TAB_voci_info.VOC_campon"

        Dim param As OleDbParameter
        param = New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = lang
        params.Add(param)

        Return Me.query(sql)
    End Function

    ''' <summary>
    ''' Prepares the data file at start-up. It first makes sure TAB_nome_casa exists with at least 6
    ''' columns, importing it through caricaFileCasa when the table is missing or has just been
    ''' dropped for having too few columns. It then runs aggiornaDatiWork on the progress dialog's
    ''' background worker while that dialog is shown modally over sender. Answering No to the first
    ''' question ends the application; Cancel on the second returns without running the upgrades,
    ''' with TAB_nome_casa already dropped.
    ''' </summary>
    Public Sub aggiornaFileDati(sender As Form)
        Try

            If Not TableExists("TAB_nome_casa") Then
                Dim line1 As String = My.Resources.frmHome002 & vbCrLf & My.Resources.frmHome003
                Dim rVal As Integer = MsgBox(line1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, My.Resources.frmHome004)
                ' Application.Exit followed by End stops the process here, so nothing after this
                ' line runs.
                If rVal = vbNo Then
                    Application.Exit()
                    End
                End If

                caricaFileCasa()
            Else
                Dim dt1 As DataTable = query("SELECT * FROM TAB_nome_casa")
                ' The column count comes from the query result. A failed query returns a table
                ' with no columns and so also leads to the drop.
                If dt1.Columns.Count < 6 Then

                    ' The table is dropped before the user is asked whether to import a new one.
                    exec("DROP TABLE TAB_nome_casa")

                    Dim rval As Integer = MsgBox(My.Resources.frmHome005, MsgBoxStyle.Information + MsgBoxStyle.OkCancel, My.Resources.frmHome006)
                    If rval = vbOK Then
                        caricaFileCasa()
                    Else
                        Exit Sub
                    End If


                End If
            End If

            frmLoading.lbl.Text = My.Resources.Model001

            ' Both handlers are attached before RunWorkerAsync, so the completion handler is in
            ' place when the work ends.
            AddHandler frmLoading.bgw.DoWork, AddressOf aggiornaDatiWork
            AddHandler frmLoading.bgw.RunWorkerCompleted, AddressOf bgw_RunWorkerCompleted

            ' RunWorkerAsync throws when the worker is already busy, hence the check. ShowDialog
            ' blocks here until bgw_RunWorkerCompleted closes the dialog.
            If Not frmLoading.bgw.IsBusy Then
                frmLoading.bgw.RunWorkerAsync()
                frmLoading.ShowDialog(sender)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when aggiornaDatiWork returns. It shows any error that escaped the work, then closes
    ''' the dialog, which ends the ShowDialog call in aggiornaFileDati, and disposes it.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If Not e.Error Is Nothing Then
            MessageBox.Show(e.Error.Message)
        End If
        frmLoading.Close()
        frmLoading.Dispose()
    End Sub

    ''' <summary>
    ''' Brings the data file's schema to the newest layout. tbl_versioni records each applied step.
    ''' vers starts as the highest stored versione, and each block runs only when vers sorts below
    ''' its key. The keys are ten-digit strings, so text order equals numeric order, and an empty
    ''' vers runs every block in turn. Each block sets vers to its own key at its start, so the
    ''' blocks after it compare against that key, and each block writes a tbl_versioni row at its
    ''' end.
    ''' </summary>
    Private Sub aggiornaDatiWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim id_vers As Integer = 1
            Dim vers As String = ""


            ' A data file without tbl_versioni gets one; the following query then returns no rows,
            ' so id_vers stays 1 and vers stays empty.
            If Not TableExists("tbl_versioni") Then
                exec("CREATE TABLE tbl_versioni  " _
                        & " (id INTEGER PRIMARY KEY, " _
                        & " modifica TEXT, versione VARCHAR(100), [data] DATETIME)")
            End If

            ' ORDER BY versione DESC on a text column puts the highest key first.
            Dim dt As DataTable = query("SELECT TOP 1 * FROM tbl_versioni ORDER BY versione DESC")
            ' A tbl_versioni with fewer than 4 columns gets id, modifica and data added. A failed
            ' query, which returns a table with no columns, takes this branch too. In both cases
            ' vers stays empty, so every block runs.
            If dt.Columns.Count < 4 Then
                exec("ALTER TABLE tbl_versioni ADD id INTEGER")
                exec("ALTER TABLE tbl_versioni ADD modifica TEXT")
                exec("ALTER TABLE tbl_versioni ADD [data] DATETIME")
                id_vers = 1
            Else
                If dt.Rows.Count = 0 Then
                    id_vers = 1
                Else
                    ' id_vers continues from the stored id; a Null id restarts the count at 1.
                    If Not IsDBNull(dt.Rows(0)("id")) Then
                        id_vers = dt.Rows(0)("id")
                    Else
                        id_vers = 1
                    End If
                    vers = dt.Rows(0)("versione")
                End If
            End If

            ' Adds the Sospesi4–6, Detrazioni4–5, Importo19B–D and Importo21B–C columns to
            ' tbl_StatoDiCassa. Each column is added only when columnExists reports it missing, so
            ' the block also works on a file that already has some of them.
            If vers < "2015103010" Then
                id_vers += 1
                vers = "2015103010"

                If Not columnExists("Sospesi4", "tbl_StatoDiCassa") Then
                    ' The doubled quotes in the VB literal produce DEFAULT " " in the SQL, a
                    ' one-space default text.
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi4 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Sospesi5", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi5 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Sospesi6", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi6 VARCHAR(100) DEFAULT "" """)
                End If

                If Not columnExists("Detrazioni4", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Detrazioni4 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Detrazioni5", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Detrazioni5 VARCHAR(100) DEFAULT "" """)
                End If

                If Not columnExists("Importo19B", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19B DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo19C", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19C DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo19D", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19D DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo21B", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo21B DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo21C", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo21C DOUBLE DEFAULT 0")
                End If

                ' The version row's parameters are staged as @p1 to @p4, the order of the INSERT's
                ' VALUES list; @p4 is the current time.
                Dim param As OleDbParameter
                param = New OleDbParameter("@p1", OleDbType.Integer)
                param.ParameterName = "@p1"
                param.Value = id_vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p2"
                param.Value = "Versione iniziale di file dati"
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p3"
                param.Value = vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.DBDate
                param.ParameterName = "@p4"
                param.Value = Now()
                params.Add(param)
                exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
            End If

            ' Copies ESI_num and INT_num into the num column for rows whose importo2 is positive.
            If vers < "2015110504" Then
                id_vers += 1
                vers = "2015110504"

                exec("UPDATE TAB_esiti SET num = ESI_num WHERE (ESI_importo2 > 0 AND ESI_importo2 IS NOT NULL)")
                exec("UPDATE TAB_introiti SET num = INT_num WHERE  (INT_importo2 > 0 AND INT_importo2 IS NOT NULL)")

                Dim param As OleDbParameter
                param = New OleDbParameter("@p1", OleDbType.Integer)
                param.ParameterName = "@p1"
                param.Value = id_vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p2"
                param.Value = "Modifica di tab_esiti e tab_introiti per il dettaglio (easycensus2)"
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p3"
                param.Value = vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.DBDate
                param.ParameterName = "@p4"
                param.Value = Now()
                params.Add(param)
                exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
            End If

            ' Widens both descrizione columns to TEXT(255); here id_vers is incremented after the
            ' two ALTER statements.
            If vers < "2015110506" Then
                vers = "2015110506"

                exec("ALTER TABLE TAB_esiti ALTER COLUMN ESI_descrizione TEXT(255)")
                exec("ALTER TABLE TAB_introiti ALTER COLUMN INT_descrizione TEXT(255)")
                id_vers += 1

                Dim param As OleDbParameter
                param = New OleDbParameter("@p1", OleDbType.Integer)
                param.ParameterName = "@p1"
                param.Value = id_vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p2"
                param.Value = "Limite campo descrizioni aumentato a 255"
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p3"
                param.Value = vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.DBDate
                param.ParameterName = "@p4"
                param.Value = Now()
                params.Add(param)
                exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
            End If

            ' Gives INT_importo2 a default of 0.
            If vers < "2016012701" Then
                vers = "2016012701"

                exec("ALTER TABLE TAB_introiti ALTER COLUMN INT_importo2 DOUBLE DEFAULT 0")
                id_vers += 1

                Dim param As OleDbParameter
                param = New OleDbParameter("@p1", OleDbType.Integer)
                param.ParameterName = "@p1"
                param.Value = id_vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p2"
                param.Value = "Mettere a 0 il default di importo2"
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p3"
                param.Value = vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.DBDate
                param.ParameterName = "@p4"
                param.Value = Now()
                params.Add(param)
                exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
            End If


            ' Creates tblNote only when it is missing, so files that already have it keep their
            ' notes.
            If vers < "2016020909" Then
                vers = "2016020909"

                If Not TableExists("tblNote") Then
                    exec("CREATE TABLE tblNote (ID INTEGER PRIMARY KEY, [Note] TEXT, [data] DATETIME)")
                End If

                id_vers += 1

                Dim param As OleDbParameter
                param = New OleDbParameter("@p1", OleDbType.Integer)
                param.ParameterName = "@p1"
                param.Value = id_vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p2"
                param.Value = "Creazione tabella tblNote per alcuni file dati"
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.VarChar
                param.ParameterName = "@p3"
                param.Value = vers
                params.Add(param)

                param = New OleDbParameter
                param.OleDbType = OleDbType.DBDate
                param.ParameterName = "@p4"
                param.Value = Now()
                params.Add(param)

                exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
            End If

            ' Handles each of 13F to 16F the same way. When an old Importo<n>FIL column exists,
            ' its values move to a new Importo<n>F column and the old column is dropped. Otherwise
            ' Descrizione<n>, [C/C num<n>] and Importo<n>F are added together in one ALTER TABLE.
            ' Example: a file with Importo13FIL ends up with Importo13F holding those values and
            ' no Importo13FIL.
            If vers < "2016091201" Then
                vers = "2016091201"

                If columnExists("Importo13FIL", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo13F DOUBLE DEFAULT 0")
                    exec("UPDATE tbl_StatoDiCassa SET Importo13F = Importo13FIL")
                    exec("ALTER TABLE tbl_StatoDiCassa DROP COLUMN Importo13FIL")
                Else
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Descrizione13 VARCHAR(100) DEFAULT "" """ & ", " _
                           & " [C/C num13] VARCHAR(100) DEFAULT "" """ & ", " _
                           & " Importo13F DOUBLE DEFAULT 0")
                End If


                If columnExists("Importo14FIL", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo14F DOUBLE DEFAULT 0")
                    exec("UPDATE tbl_StatoDiCassa SET Importo14F = Importo14FIL")
                    exec("ALTER TABLE tbl_StatoDiCassa DROP COLUMN Importo14FIL")
                Else
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Descrizione14 VARCHAR(100) DEFAULT "" """ & ", " _
                           & " [C/C num14] VARCHAR(100) DEFAULT "" """ & ", " _
                           & " Importo14F DOUBLE DEFAULT 0")
                End If

                If columnExists("Importo15FIL", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo15F DOUBLE DEFAULT 0")
                    exec("UPDATE tbl_StatoDiCassa SET Importo15F = Importo15FIL")
                    exec("ALTER TABLE tbl_StatoDiCassa DROP COLUMN Importo15FIL")
                Else
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Descrizione15 VARCHAR(100) DEFAULT "" """ & ", " _
                           & " [C/C num15] VARCHAR(100) DEFAULT "" """ & ", " _
                           & " Importo15F DOUBLE DEFAULT 0")
                End If

                If columnExists("Importo16FIL", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo16F DOUBLE DEFAULT 0")
                    exec("UPDATE tbl_StatoDiCassa SET Importo16F = Importo16FIL")
                    exec("ALTER TABLE tbl_StatoDiCassa DROP COLUMN Importo16FIL")
                Else
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Descrizione16 VARCHAR(100) DEFAULT "" """ & ", " _
                           & " [C/C num16] VARCHAR(100) DEFAULT "" """ & ", " _
                           & " Importo16F DOUBLE DEFAULT 0")
                End If

                ' From this block on, id_vers is set to the block's key read as a number rather
                ' than incremented; the later voci and programmazione blocks then add 1 to it.
                id_vers = 2016091201
                updateVersion(id_vers, vers, "Aggiornamento tabella cassa per importo 13F etc")
            End If


            ' Runs the same missing-column checks as the first block again. A file whose recorded
            ' versione is already past the first block still receives any of these columns it
            ' lacks.
            If vers < "2016091202" Then
                vers = "2016091202"
                If Not columnExists("Sospesi4", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi4 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Sospesi5", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi5 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Sospesi6", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Sospesi6 VARCHAR(100) DEFAULT "" """)
                End If

                If Not columnExists("Detrazioni4", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Detrazioni4 VARCHAR(100) DEFAULT "" """)
                End If
                If Not columnExists("Detrazioni5", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Detrazioni5 VARCHAR(100) DEFAULT "" """)
                End If

                If Not columnExists("Importo19B", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19B DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo19C", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19C DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo19D", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo19D DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo21B", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo21B DOUBLE DEFAULT 0")
                End If
                If Not columnExists("Importo21C", "tbl_StatoDiCassa") Then
                    exec("ALTER TABLE tbl_StatoDiCassa ADD Importo21C DOUBLE DEFAULT 0")
                End If
                id_vers = 2016091202
                updateVersion(id_vers, vers, "Aggiornamento per le filippine")
            End If


            ' Turns Null amounts into 0. totCassa's expression becomes Null when any of its terms
            ' is Null, and totCassa then reports 0.
            If vers < "2016091301" Then
                vers = "2016091301"
                exec("UPDATE tbl_StatoDiCassa SET Importo19B = 0 WHERE Importo19B IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo19C = 0 WHERE Importo19C IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo19D = 0 WHERE Importo19D IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo21B = 0 WHERE Importo21B IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo21C = 0 WHERE Importo21C IS NULL")
                id_vers = 2016091301
                updateVersion(id_vers, vers, "Azzera quando è null")
            End If


            ' Same Null-to-0 step for the 13F–16F columns, which are also terms of totCassa's
            ' expression.
            If vers < "2016091302" Then
                vers = "2016091302"
                exec("UPDATE tbl_StatoDiCassa SET Importo13F = 0 WHERE Importo13F IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo14F = 0 WHERE Importo14F IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo15F = 0 WHERE Importo15F IS NULL")
                exec("UPDATE tbl_StatoDiCassa SET Importo16F = 0 WHERE Importo16F IS NULL")
                id_vers = 2016091302
                updateVersion(id_vers, vers, "Azzera quando è null i campi 13F - 16F")
            End If


            ' Drops TAB_voci and TAB_voci_info and recreates them, then fills them from voci_tipo
            ' and voci_info. Rows elsewhere that refer to codes are not touched and keep their
            ' numeric codes, which the new tables define again as 1 to 98.
            If vers < "2016092901" Then
                vers = "2016092901"

                If TableExists("TAB_voci") Then
                    exec("DROP TABLE TAB_voci")
                End If

                If TableExists("TAB_voci_info") Then
                    exec("DROP TABLE TAB_voci_info")
                End If

                ' VOC_codice is a BYTE, so codes must lie between 0 and 255; the string codes from
                ' voci_tipo are written as bare numbers in the SQL text.
                exec("CREATE TABLE TAB_voci (VOC_codice BYTE PRIMARY KEY, VOC_tipo VARCHAR(100), VOC_estint VARCHAR(100))")
                exec("CREATE TABLE TAB_voci_info (ID COUNTER PRIMARY KEY, VOC_codice BYTE, VOC_lang VARCHAR(10), VOC_voce INTEGER, VOC_sottovoce INTEGER, VOC_campon VARCHAR(100), VOC_descrizione VARCHAR(100), VOC_sottodescrizione VARCHAR(100))")


                ' These inserts use con directly inside one transaction instead of exec, so the
                ' two tables are either filled completely or, after Rollback, left empty.
                Dim cmd As OleDbCommand
                cmd = New OleDbCommand()
                cmd.Connection = Me.con

                Dim tx As OleDbTransaction
                Try
                    con.Open()
                    tx = con.BeginTransaction(IsolationLevel.ReadCommitted)
                    cmd.Transaction = tx
                    Dim mtData As DataTable = Me.voci_tipo()
                    For i As Integer = 0 To mtData.Rows.Count - 1
                        ' Text values are enclosed in double quotes, which Jet accepts as string
                        ' delimiters. Descriptions that contain an apostrophe, such as those
                        ' ending in ATTIVITA', therefore need no escaping.
                        cmd.CommandText = "INSERT INTO TAB_voci (VOC_codice, VOC_tipo, VOC_estint) VALUES( " & mtData.Rows(i)("VOC_codice") & ", """ & mtData.Rows(i)("VOC_tipo") & """, """ & mtData.Rows(i)("VOC_estint") & """)"
                        cmd.ExecuteNonQuery()
                    Next
                    mtData = Me.voci_info()
                    For i As Integer = 0 To mtData.Rows.Count - 1
                        cmd.CommandText = "INSERT INTO TAB_voci_info (VOC_codice, VOC_lang, VOC_voce, VOC_sottovoce, VOC_campon, VOC_descrizione, VOC_sottodescrizione) VALUES (" _
                        & mtData.Rows(i)("VOC_codice") & ", """ & mtData.Rows(i)("VOC_lang") & """, " & mtData.Rows(i)("VOC_voce") & ", " & mtData.Rows(i)("VOC_sottovoce") & ", """ & mtData.Rows(i)("VOC_campon") & """, """ & mtData.Rows(i)("VOC_descrizione") & """, """ & mtData.Rows(i)("VOC_sottodescrizione") & """)"
                        cmd.ExecuteNonQuery()
                    Next
                    tx.Commit()
                Catch ex As Exception
                    ' On failure the version row is not written, so this block runs again on the
                    ' next start, and the later blocks are skipped for this run. The Finally
                    ' closes the connection as well.
                    tx.Rollback()
                    MsgBox(ex.Message)
                    con.Close()
                    Exit Sub
                Finally
                    con.Close()
                End Try

                ' Adds 1 to the id carried over from the previous block.
                id_vers += 1
                updateVersion(id_vers, vers, "Ricreazione Tab Voci")
            End If


            ' When an old tblProgrammazione exists, it is copied to old_tblProgrammazione, dropped
            ' and recreated with one row per year, tipo and code. Each old row can give two new
            ' rows: tipo 'I' from its introiti code and iintroiti amount, and tipo 'E' from esiti
            ' and iesiti. Each is written only when its amount is not 0. Example: anno Y, introiti
            ' 60, iintroiti 100, esiti 10, iesiti 0 becomes the single row (Y, 'I', 60, 100).
            If vers < "2016122101" Then
                vers = "2016122101"
                If TableExists("tblProgrammazione") Then

                    ' SELECT INTO creates a new table holding a copy of the rows; it stays in the
                    ' file as old_tblProgrammazione after the block.
                    exec("SELECT * INTO old_tblProgrammazione FROM tblProgrammazione")
                    exec("DROP TABLE tblProgrammazione")

                    exec("CREATE TABLE tblProgrammazione (id COUNTER PRIMARY KEY, anno INTEGER, [tipo] VARCHAR(1) DEFAULT ""E"", voce BYTE, importo DOUBLE DEFAULT 0)")

                    ' Reading the copy in id order keeps the new rows in the old rows' order.
                    Dim dt2 As DataTable = query("SELECT * FROM old_tblProgrammazione ORDER BY id")
                    If dt2.Rows.Count > 0 Then
                        For Each r As DataRow In dt2.Rows
                            If Not r("iintroiti") = 0 Then exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (" & r("anno") & ", 'I', " & r("introiti") & "," & r("iintroiti") & ")")
                            If Not r("iesiti") = 0 Then exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (" & r("anno") & ", 'E', " & r("esiti") & "," & r("iesiti") & ")")
                        Next

                    End If
                Else
                    ' Without an old table, the new layout is created directly and starts empty.
                    exec("CREATE TABLE tblProgrammazione (id COUNTER PRIMARY KEY, anno Integer, [tipo] VARCHAR(1) Default ""E"", voce Byte, importo Double Default 0)")
                End If


                id_vers += 1
                updateVersion(id_vers, vers, "Creazione tabella programmazione")

            End If


        Catch ex As Exception
            ' An error that escapes a block ends the run with a message. Blocks already applied
            ' keep their tbl_versioni rows, so the next start resumes after the highest recorded
            ' key.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub updateVersion(id As Integer, versione As String, modifica As String)
        Dim param As OleDbParameter
        param = New OleDbParameter("@p1", OleDbType.Integer)
        param.ParameterName = "@p1"
        param.Value = id
        params.Add(param)

        param = New OleDbParameter
        param.OleDbType = OleDbType.VarChar
        param.ParameterName = "@p2"
        param.Value = modifica
        params.Add(param)

        param = New OleDbParameter
        param.OleDbType = OleDbType.VarChar
        param.ParameterName = "@p3"
        param.Value = versione
        params.Add(param)

        param = New OleDbParameter
        param.OleDbType = OleDbType.DBDate
        param.ParameterName = "@p4"
        param.Value = Now()
        params.Add(param)
        exec("INSERT INTO tbl_versioni (id, modifica, versione, data) VALUES (@p1, @p2, @p3, @p4)")
    End Sub

    ''' <summary>
    ''' Returns the provider's column schema rows for tblName. It opens and closes the shared
    ''' connection itself and has no catch block, so any error reaches the caller.
    ''' </summary>
    Public Function getColumnNames(tblName As String) As DataTable
        con.Open()
        Dim dt As DataTable = con.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, tblName, Nothing})
        con.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Imports TAB_nome_casa from a file the user picks. The file is read through a connection and
    ''' command declared here, which hide the con and cmd fields. The first row's nome_casa,
    ''' nome_prov, Prov, Casa and tipo values are read, then the local TAB_nome_casa is created
    ''' through exec and the row is inserted. Cancelling the dialog or choosing a file whose table
    ''' has no rows raises an error, and the Catch then ends the application.
    ''' </summary>
    Private Sub caricaFileCasa()
        Try
            Dim ofd As New OpenFileDialog()

            ofd.InitialDirectory = "c:\easy"
            ofd.Filter = "File casa (casa.mdb)|*.mdb"

            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filename = ofd.FileName
                Dim directory As String = My.Application.Info.DirectoryPath

                Dim strcon As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0}", filename)
                strcon += ";Jet OLEDB:System database=" & directory & "\system.mdw;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
                Dim con As OleDbConnection = New OleDbConnection(strcon)
                Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM TAB_nome_casa", con)
                con.Open()
                Dim dr As OleDbDataReader = cmd.ExecuteReader()
                ' Only the first row of the chosen file's table is imported.
                If dr.Read() Then
                    Dim nome_casa As String = dr("nome_casa")
                    Dim nome_prov As String = dr("nome_prov")
                    Dim prov As Integer = dr("Prov")
                    Dim casa As Integer = dr("Casa")
                    Dim tipo As String = dr("tipo")

                    ' The table is created with a counter key before the insert, so the new row's
                    ' id comes from that counter.
                    exec("CREATE TABLE TAB_nome_casa (id COUNTER PRIMARY KEY, nome_prov VARCHAR(100), nome_casa VARCHAR(100), prov INTEGER, casa INTEGER, [tipo] VARCHAR(10))")

                    Dim param As OleDbParameter
                    ' A parameter built from a name and a value takes its OLE DB type from the
                    ' value. Their order matches the INSERT's VALUES list, which is what binding
                    ' uses.
                    param = New OleDbParameter("@nome_prov", nome_prov)
                    params.Add(param)
                    param = New OleDbParameter("@nome_casa", nome_casa)
                    params.Add(param)
                    param = New OleDbParameter("@Prov", prov)
                    params.Add(param)
                    param = New OleDbParameter("@Casa", casa)
                    params.Add(param)
                    param = New OleDbParameter("@tipo", tipo)
                    params.Add(param)

                    exec("INSERT INTO TAB_nome_casa (nome_prov, nome_casa, prov, casa, tipo) VALUES (@nome_prov, @nome_casa, @prov, @casa, @tipo)")
                    dr.Close()
                    con.Close()
                Else
                    Throw New Exception(My.Resources.frmHome008)
                End If
            Else
                Throw New Exception(My.Resources.frmHome015)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Application.Exit followed by End stops the process after the message.
            Application.Exit()
            End
        End Try
    End Sub

    Private Function voci_tipo() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("VOC_codice", GetType(String))
        dt.Columns.Add("VOC_tipo", GetType(String))
        dt.Columns.Add("VOC_estint", GetType(String))

        ' Columns in order: VOC_codice, VOC_tipo, VOC_estint.
        dt.Rows.Add("1", "E", "E")
        dt.Rows.Add("2", "E", "E")
        dt.Rows.Add("3", "E", "E")
        dt.Rows.Add("4", "E", "E")
        dt.Rows.Add("5", "E", "E")
        dt.Rows.Add("6", "E", "E")
        dt.Rows.Add("7", "E", "E")
        dt.Rows.Add("8", "E", "E")
        dt.Rows.Add("9", "E", "E")
        dt.Rows.Add("10", "E", "E")
        dt.Rows.Add("11", "E", "E")
        dt.Rows.Add("12", "E", "E")
        dt.Rows.Add("13", "E", "E")
        dt.Rows.Add("14", "E", "E")
        dt.Rows.Add("15", "E", "E")
        dt.Rows.Add("16", "E", "E")
        dt.Rows.Add("17", "E", "E")
        dt.Rows.Add("18", "E", "E")
        dt.Rows.Add("19", "E", "E")
        dt.Rows.Add("20", "E", "E")
        dt.Rows.Add("21", "E", "E")
        dt.Rows.Add("22", "E", "E")
        dt.Rows.Add("23", "E", "E")
        dt.Rows.Add("24", "E", "E")
        dt.Rows.Add("25", "E", "E")
        dt.Rows.Add("26", "E", "E")
        dt.Rows.Add("27", "E", "E")
        dt.Rows.Add("28", "E", "E")
        dt.Rows.Add("29", "E", "E")
        dt.Rows.Add("30", "E", "E")
        dt.Rows.Add("31", "E", "E")
        dt.Rows.Add("32", "E", "E")
        dt.Rows.Add("33", "E", "E")
        dt.Rows.Add("34", "E", "E")
        dt.Rows.Add("35", "E", "E")
        dt.Rows.Add("36", "E", "E")
        dt.Rows.Add("37", "E", "E")
        dt.Rows.Add("38", "E", "E")
        dt.Rows.Add("39", "E", "E")
        dt.Rows.Add("40", "E", "E")
        dt.Rows.Add("41", "E", "E")
        dt.Rows.Add("42", "E", "E")
        dt.Rows.Add("43", "E", "E")
        dt.Rows.Add("44", "E", "E")
        dt.Rows.Add("45", "E", "E")
        dt.Rows.Add("46", "E", "E")
        dt.Rows.Add("47", "E", "I")
        dt.Rows.Add("48", "E", "I")
        dt.Rows.Add("49", "E", "I")
        dt.Rows.Add("50", "E", "I")
        dt.Rows.Add("51", "E", "I")
        dt.Rows.Add("52", "E", "I")
        dt.Rows.Add("53", "E", "I")
        dt.Rows.Add("54", "E", "I")
        dt.Rows.Add("55", "I", "E")
        dt.Rows.Add("56", "I", "E")
        dt.Rows.Add("57", "I", "E")
        dt.Rows.Add("58", "I", "E")
        dt.Rows.Add("59", "I", "E")
        dt.Rows.Add("60", "I", "E")
        dt.Rows.Add("61", "I", "E")
        dt.Rows.Add("62", "I", "E")
        dt.Rows.Add("63", "I", "E")
        dt.Rows.Add("64", "I", "E")
        dt.Rows.Add("65", "I", "E")
        dt.Rows.Add("66", "I", "E")
        dt.Rows.Add("67", "I", "E")
        dt.Rows.Add("68", "I", "E")
        dt.Rows.Add("69", "I", "E")
        dt.Rows.Add("70", "I", "E")
        dt.Rows.Add("71", "I", "E")
        dt.Rows.Add("72", "I", "E")
        dt.Rows.Add("73", "I", "E")
        dt.Rows.Add("74", "I", "E")
        dt.Rows.Add("75", "I", "E")
        dt.Rows.Add("76", "I", "E")
        dt.Rows.Add("77", "I", "E")
        dt.Rows.Add("78", "I", "E")
        dt.Rows.Add("79", "I", "E")
        dt.Rows.Add("80", "I", "E")
        dt.Rows.Add("81", "I", "E")
        dt.Rows.Add("82", "I", "E")
        dt.Rows.Add("83", "I", "E")
        dt.Rows.Add("84", "I", "E")
        dt.Rows.Add("85", "I", "E")
        dt.Rows.Add("86", "I", "E")
        dt.Rows.Add("87", "I", "E")
        dt.Rows.Add("88", "I", "E")
        dt.Rows.Add("89", "I", "I")
        dt.Rows.Add("90", "I", "I")
        dt.Rows.Add("91", "I", "I")
        dt.Rows.Add("92", "I", "I")
        dt.Rows.Add("93", "I", "I")
        dt.Rows.Add("94", "I", "I")
        dt.Rows.Add("95", "I", "I")
        dt.Rows.Add("96", "I", "I")
        dt.Rows.Add("97", "I", "E")
        dt.Rows.Add("98", "E", "E")

        Return dt
    End Function

    Private Function voci_info() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("VOC_codice", GetType(String))
        dt.Columns.Add("VOC_lang", GetType(String))
        dt.Columns.Add("VOC_voce", GetType(String))
        dt.Columns.Add("VOC_sottovoce", GetType(String))
        dt.Columns.Add("VOC_campon", GetType(String))
        dt.Columns.Add("VOC_descrizione", GetType(String))
        dt.Columns.Add("VOC_sottodescrizione", GetType(String))

        ' Columns in order: code, language, group, sottovoce, campon, descrizione,
        ' sottodescrizione. Rows with sottovoce 0 are headings, which getTabVoci and the
        ' programmazione queries leave out.
        dt.Rows.Add("1", "it", "5", "0", "", "SEGRETERIA UPA", "SEGRETERIA UPA")
        dt.Rows.Add("2", "it", "5", "5", "STU", "STAMPE UPA", "")
        dt.Rows.Add("3", "it", "5", "10", "AFF", "AFFRANCATURA UPA", "")
        dt.Rows.Add("4", "it", "5", "15", "STC", "STIPENDI E CONTR. UPA", "")
        dt.Rows.Add("5", "it", "5", "20", "MAU", "MACCHINARI UPA", "")
        dt.Rows.Add("6", "it", "5", "99", "UPA", "UPA - VARIE", "")
        dt.Rows.Add("7", "it", "10", "0", "", "AIUTI E SUSSIDI", "AIUTI E SUSSIDI")
        dt.Rows.Add("8", "it", "10", "5", "AIU", "AIUTI E SUSSIDI", "")
        dt.Rows.Add("9", "it", "15", "0", "", "COMMESTIBILI", "COMMESTIBILI")
        dt.Rows.Add("10", "it", "15", "5", "COM", "COMMESTIBILI", "")
        dt.Rows.Add("11", "it", "20", "0", "", "UTENZE VARIE", "UTENZE VARIE")
        dt.Rows.Add("12", "it", "20", "5", "UTA", "UTENZE ACQUA", "")
        dt.Rows.Add("13", "it", "20", "10", "UTL", "UTENZA LUCE", "")
        dt.Rows.Add("14", "it", "20", "15", "UTG", "UTENZA GAS E GASOLIO", "")
        dt.Rows.Add("15", "it", "20", "20", "UTT", "UTENZA TELEFONO", "")
        dt.Rows.Add("16", "it", "25", "0", "", "CASALINGHI", "CASALINGHI")
        dt.Rows.Add("17", "it", "25", "5", "VES", "VESTIARIO E MERCERIA", "")
        dt.Rows.Add("18", "it", "25", "10", "DET", "DETERSIVI", "")
        dt.Rows.Add("19", "it", "25", "15", "UTE", "UTENSILI", "")
        dt.Rows.Add("20", "it", "30", "0", "", "MOBILI", "MOBILI")
        dt.Rows.Add("21", "it", "30", "5", "SUP", "SUPPELLETTILI", "")
        dt.Rows.Add("22", "it", "30", "10", "MAC", "MACCHINARI", "")
        dt.Rows.Add("23", "it", "35", "0", "", "IMMOBILI", "IMMOBILI")
        dt.Rows.Add("24", "it", "35", "5", "FTT", "FITTI E SPESE CONDOMINIALI", "")
        dt.Rows.Add("25", "it", "35", "10", "ACF", "ACQ. E COSTR. FABBRICATI", "")
        dt.Rows.Add("26", "it", "35", "15", "MAN", "MANUTENZIONE", "")
        dt.Rows.Add("27", "it", "35", "20", "ASS", "ASSICURAZIONI E TASSE", "")
        dt.Rows.Add("28", "it", "40", "0", "", "STIPENDI", "STIPENDI")
        dt.Rows.Add("29", "it", "40", "5", "STD", "STIPENDI E CONTRIB. DIP.", "")
        dt.Rows.Add("30", "it", "40", "10", "PRR", "PROFES. E RITEN. ACCONTO", "")
        dt.Rows.Add("31", "it", "45", "0", "", "SCUOLA E ASSISTENZA", "SCUOLA E ASSISTENZA")
        dt.Rows.Add("32", "it", "45", "5", "STI", "STIP. E CONTR. INSEGNANTI", "")
        dt.Rows.Add("33", "it", "45", "10", "STA", "STIP. E CONTR. ASSISTENTI", "")
        dt.Rows.Add("34", "it", "45", "15", "VGS", "VARI GESTIONE SCUOLA", "")
        dt.Rows.Add("35", "it", "50", "0", "", "VIAGGI", "VIAGGI")
        dt.Rows.Add("36", "it", "50", "5", "VIA", "VIAGGI", "")
        dt.Rows.Add("37", "it", "55", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("38", "it", "55", "5", "GVO", "GESTIONE VARIE ORD.", "")
        dt.Rows.Add("39", "it", "55", "10", "DIP", "DIPENDENTI E CONTR. G.V.O.", "")
        dt.Rows.Add("40", "it", "60", "0", "", "VARIE", "VARIE")
        dt.Rows.Add("41", "it", "60", "5", "VAC", "VARIE CANCELLERIA", "")
        dt.Rows.Add("42", "it", "60", "10", "VAS", "VARIE STAMPE", "")
        dt.Rows.Add("43", "it", "60", "15", "VAT", "VARIE ASSICUR. E TASSE", "")
        dt.Rows.Add("44", "it", "60", "20", "SPP", "SPESE POSTALI", "")
        dt.Rows.Add("45", "it", "60", "25", "SPM", "SPESE MEDICHE", "")
        dt.Rows.Add("46", "it", "60", "99", "VAA", "VARIE - ALTRO", "")
        dt.Rows.Add("47", "it", "90", "0", "", "ALLA CURIA ALLE PROV.", "ALLA CURIA ALLE PROVINCE")
        dt.Rows.Add("48", "it", "90", "5", "PPR", "PERC. PROVINCIA", "")
        dt.Rows.Add("49", "it", "90", "10", "PCU", "PERC. CURIA", "")
        dt.Rows.Add("50", "it", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("51", "it", "90", "20", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("52", "it", "91", "0", "", "APOSTOLATO E MISSIONI", "APOSTOLOATO E MISSIONI")
        dt.Rows.Add("53", "it", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("54", "it", "91", "10", "COS", "CONTRIBUTI MISSIONI", "")
        dt.Rows.Add("55", "it", "5", "0", "", "SEGRETERIA UPA", "SEGRETERIA UPA")
        dt.Rows.Add("56", "it", "5", "5", "OBN", "OBOLO NAZIONALE", "")
        dt.Rows.Add("57", "it", "5", "10", "OBE", "OBOLO ESTERO", "")
        dt.Rows.Add("58", "it", "5", "15", "LAS", "LASCITI", "")
        dt.Rows.Add("59", "it", "5", "99", "SEG", "SEGRETERIA ALTRO", "")
        dt.Rows.Add("60", "it", "10", "0", "", "MINISTERO", "MINISTERO")
        dt.Rows.Add("61", "it", "10", "5", "SSM", "SS. MESSE", "")
        dt.Rows.Add("62", "it", "10", "10", "APO", "APOSTOLATO", "")
        dt.Rows.Add("63", "it", "10", "99", "MIN", "MINISTERO - ALTRO", "")
        dt.Rows.Add("64", "it", "15", "0", "", "RETTE", "RETTE")
        dt.Rows.Add("65", "it", "15", "5", "ENT", "ENTI ALUNNI", "")
        dt.Rows.Add("66", "it", "15", "10", "FAM", "FAMIGLIE ALUNNI", "")
        dt.Rows.Add("67", "it", "15", "15", "SEM", "SEMINARISTI", "")
        dt.Rows.Add("68", "it", "15", "99", "REA", "RETTE - ALTRO", "")
        dt.Rows.Add("69", "it", "20", "0", "", "SUSSIDI", "SUSSIDI")
        dt.Rows.Add("70", "it", "20", "5", "SUS", "SUSSIDI ESTERNI", "")
        dt.Rows.Add("71", "it", "25", "0", "STR", "STIPENDI DEI RELIGIOSI", "STIPENDI DEI RELIGIOSI")
        dt.Rows.Add("72", "it", "25", "5", "SCU", "SCUOLA", "")
        dt.Rows.Add("73", "it", "25", "10", "PEN", "PENSIONI", "")
        dt.Rows.Add("74", "it", "25", "99", "ALS", "ALTRI STIPENDI", "")
        dt.Rows.Add("75", "it", "30", "0", "", "MISSIONI", "MISSIONI")
        dt.Rows.Add("76", "it", "30", "5", "MIS", "MISSIONI", "")
        dt.Rows.Add("77", "it", "35", "0", "", "VENDITE E LOCAZIONI", "VENDITE E LOCAZIONI")
        dt.Rows.Add("78", "it", "35", "5", "VEN", "VENDITE IMMOBILI", "")
        dt.Rows.Add("79", "it", "35", "10", "LOC", "LOCAZIONI IMMOBILI", "")
        dt.Rows.Add("80", "it", "35", "99", "ALT", "ALTRO - IMMOBILI", "")
        dt.Rows.Add("81", "it", "40", "0", "", "INTERESSI", "INTERESSI")
        dt.Rows.Add("82", "it", "40", "5", "INT", "INTERESSI", "")
        dt.Rows.Add("83", "it", "45", "10", "ATT", "ATTIVITA' E IND. VARIE", "")
        dt.Rows.Add("84", "it", "45", "15", "GVO", "GESTIONI VARIE ORD.", "")
        dt.Rows.Add("85", "it", "45", "20", "GSR", "GESTIONI SPEC. REC.", "")
        dt.Rows.Add("86", "it", "45", "25", "STC", "STIP. E CONTR. GEST. SPEC.", "")
        dt.Rows.Add("87", "it", "50", "0", "", "INTROITI VARI", "INTROITI VARI")
        dt.Rows.Add("88", "it", "50", "5", "INV", "INTROITI VARI", "")
        dt.Rows.Add("89", "it", "90", "0", "", "DALLA PROV. DALLE CASE", "DALLA PROVINCIA DALLE CASE")
        dt.Rows.Add("90", "it", "90", "5", "PCA", "PERC. CASE", "")
        dt.Rows.Add("91", "it", "90", "10", "PPR", "PERC. PROVINCE", "")
        dt.Rows.Add("92", "it", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("93", "it", "90", "25", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("94", "it", "91", "0", "APO", "APOSTOLATO E MISSIONI", "APOSTOLATO E MISSIONI")
        dt.Rows.Add("95", "it", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("96", "it", "91", "10", "COM", "CONTRIBUTI MISSIONI", "")

        ' Codes 97 and 98 follow code 96 in every language block; 97 is a heading row for group 45
        ' and 98 a sub-item of group 60.
        dt.Rows.Add("97", "it", "45", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("98", "it", "60", "30", "VFP", "FORMAZIONE PERMANENTE", "")


        ' Same codes 1 to 98 with the en descriptions, one row per code, so a filter on VOC_lang
        ' yields one description per code.
        dt.Rows.Add("1", "en", "5", "0", "", "ABO", "ANTONIAN BENEFACTORS' OFFICE")
        dt.Rows.Add("2", "en", "5", "5", "BPR", "PRINTED MATTER", "")
        dt.Rows.Add("3", "en", "5", "10", "BML", "MAILING", "")
        dt.Rows.Add("4", "en", "5", "15", "BSA", "SALARIES & SOC. SEC. SYS.", "")
        dt.Rows.Add("5", "en", "5", "20", "BEQ", "EQUIPMENT - APO", "")
        dt.Rows.Add("6", "en", "5", "99", "BXX", "APO VARIOUS EXPENDITURES", "")
        dt.Rows.Add("7", "en", "10", "0", "", "CHARITY & DONATIONS", "CHARITY & DONATIONS")
        dt.Rows.Add("8", "en", "10", "5", "CHD", "CHARITY & DONATIONS", "")
        dt.Rows.Add("9", "en", "15", "0", "", "FOOD", "FOOD")
        dt.Rows.Add("10", "en", "15", "5", "FOO", "FOOD", "")
        dt.Rows.Add("11", "en", "20", "0", "", "USAGES", "USAGES")
        dt.Rows.Add("12", "en", "20", "5", "WAT", "WATER", "")
        dt.Rows.Add("13", "en", "20", "10", "ELT", "ELECTRICITY", "")
        dt.Rows.Add("14", "en", "20", "15", "GAS", "GAS", "")
        dt.Rows.Add("15", "en", "20", "20", "TEL", "TELEPHONE", "")
        dt.Rows.Add("16", "en", "25", "0", "", "HOUSEHOLD ITEMS", "HOUSEHOLD ITEMS")
        dt.Rows.Add("17", "en", "25", "5", "CLS", "CLOTHING & SMALLWARES", "")
        dt.Rows.Add("18", "en", "25", "10", "DET", "DETERGENTS", "")
        dt.Rows.Add("19", "en", "25", "15", "UTE", "UTENSILS", "")
        dt.Rows.Add("20", "en", "30", "0", "", "MOVABLE ASSETS", "MOVABLE ASSETS")
        dt.Rows.Add("21", "en", "30", "5", "FUR", "FURNITURE", "")
        dt.Rows.Add("22", "en", "30", "10", "EQT", "EQUIPMENT", "")
        dt.Rows.Add("23", "en", "35", "0", "", "UNMOVABLE ASSETS", "UNMOVABLE ASSETS")
        dt.Rows.Add("24", "en", "35", "5", "POL", "PURCHASING OF LAND", "")
        dt.Rows.Add("25", "en", "35", "10", "PAC", "PURCH. AND CONSTR.", "")
        dt.Rows.Add("26", "en", "35", "15", "MNT", "MAINTENANCE", "")
        dt.Rows.Add("27", "en", "35", "20", "INS", "INSURANCE & TAXES", "")
        dt.Rows.Add("28", "en", "40", "0", "", "SALARIES", "SALARIES")
        dt.Rows.Add("29", "en", "40", "5", "SAS", "SALARIES & SOC. SEC. SYS.", "")
        dt.Rows.Add("30", "en", "40", "10", "PRA", "PROFESSIONALS & ADVANCE", "")
        dt.Rows.Add("31", "en", "45", "0", "", "SCHOOL & ASSISTANCE", "SCHOOL & ASSISTANCE")
        dt.Rows.Add("32", "en", "45", "5", "TSC", "TEACHERS' SALARIES & CONTR.", "")
        dt.Rows.Add("33", "en", "45", "10", "ASC", "ASSISTANTS' SALARIES & CONTR.", "")
        dt.Rows.Add("34", "en", "45", "15", "SCO", "SCHOOL ADMINISTRATION-OTHERS", "")
        dt.Rows.Add("35", "en", "50", "0", "", "TRAVELS", "TRAVELS")
        dt.Rows.Add("36", "en", "50", "5", "TRA", "TRAVELS", "")
        dt.Rows.Add("37", "en", "55", "0", "", "ACTIVITIES & INDUSTRIES", "ACTIVITIES & INDUSTRIES")
        dt.Rows.Add("38", "en", "55", "5", "ORA", "ORDINARY ADMINISTRATION", "")
        dt.Rows.Add("39", "en", "55", "10", "EOA", "ORDINARY ADMIN.: EMPLOYEES", "")
        dt.Rows.Add("40", "en", "60", "0", "", "VARIOUS ITEMS", "VARIOUS ITEMS")
        dt.Rows.Add("41", "en", "60", "5", "OIT", "OFFICE ITEMS", "")
        dt.Rows.Add("42", "en", "60", "10", "PRM", "PRINTED MATTERS", "")
        dt.Rows.Add("43", "en", "60", "15", "ITV", "INSURANCE & TAXES", "")
        dt.Rows.Add("44", "en", "60", "20", "MAG", "MAILING", "")
        dt.Rows.Add("45", "en", "60", "25", "MED", "MEDICAL", "")
        dt.Rows.Add("46", "en", "60", "99", "OTH", "OTHER", "")
        dt.Rows.Add("47", "en", "90", "0", "", "TO PROVINCE - TO CURIA", "TO PROVINCE - TO CURIA")
        dt.Rows.Add("48", "en", "90", "5", "PPR", "PROVINCE' S PERCENTAGE", "")
        dt.Rows.Add("49", "en", "90", "10", "CUP", "CURIA' S PERCENTAGE", "")
        dt.Rows.Add("50", "en", "90", "15", "FEM", "MONTHLY CONTRIBUTIONS", "")
        dt.Rows.Add("51", "en", "90", "20", "CON", "EXTRA CONTRIBUTIONS", "")
        dt.Rows.Add("52", "en", "91", "0", "", "APOSTOLATE AND MISSIONS", "APOSTOLATE AND MISSIONS")
        dt.Rows.Add("53", "en", "91", "5", "MIF", "MISSIONS' FEES", "")
        dt.Rows.Add("54", "en", "91", "10", "MIC", "CONTRIBUTIONS MISSIONS", "")
        dt.Rows.Add("55", "en", "5", "0", "", "ABO", "ANTONIAN BENEFACTORS OFFICE")
        dt.Rows.Add("56", "en", "5", "5", "BLD", "LOCAL DONATIONS", "")
        dt.Rows.Add("57", "en", "5", "10", "BFD", "FOREIGN DONATIONS", "")
        dt.Rows.Add("58", "en", "5", "15", "BLG", "LEGACIES", "")
        dt.Rows.Add("59", "en", "5", "99", "BOT", "APO OFFICE - OTHERS", "")
        dt.Rows.Add("60", "en", "10", "0", "", "MINISTRY", "MINISTRY")
        dt.Rows.Add("61", "en", "10", "5", "MAS", "MASSES", "")
        dt.Rows.Add("62", "en", "10", "10", "APO", "APOSTALATE", "")
        dt.Rows.Add("63", "en", "10", "99", "MIN", "MINISTRY - OTHERS", "")
        dt.Rows.Add("64", "en", "15", "0", "", "FEES", "FEES")
        dt.Rows.Add("65", "en", "15", "5", "FSA", "STUDENTS FEES - AGENCIES", "")
        dt.Rows.Add("66", "en", "15", "10", "FSF", "STUDENTS FEES - FAMILIES", "")
        dt.Rows.Add("67", "en", "15", "15", "FSS", "SEMINARIANS FEES", "")
        dt.Rows.Add("68", "en", "15", "99", "FSO", "FEES & OTHERS", "")
        dt.Rows.Add("69", "en", "20", "0", "", "SUBSIDIES", "SUBSIDIES")
        dt.Rows.Add("70", "en", "20", "5", "EXT", "EXTERNAL SUBSIDIES", "")
        dt.Rows.Add("71", "en", "25", "0", "SAL", "SALARIES OF THE RELIGIOUS", "SALARIES OF THE RELIGIOUS")
        dt.Rows.Add("72", "en", "25", "5", "SCH", "SCHOOL", "")
        dt.Rows.Add("73", "en", "25", "10", "PEN", "PENSIONS", "")
        dt.Rows.Add("74", "en", "25", "99", "SOT", "SALARIES - OTHERS", "")
        dt.Rows.Add("75", "en", "30", "0", "", "MISSIONS", "MISSIONS")
        dt.Rows.Add("76", "en", "30", "5", "MIS", "MISSIONS", "")
        dt.Rows.Add("77", "en", "35", "0", "", "SALES & RENTALS", "SALES & RENTALS")
        dt.Rows.Add("78", "en", "35", "5", "SOE", "SELLING OF ESTATES", "")
        dt.Rows.Add("79", "en", "35", "10", "REN", "RENTALS", "")
        dt.Rows.Add("80", "en", "35", "99", "SRO", "SALES & RENTALS - OTHER", "")
        dt.Rows.Add("81", "en", "40", "0", "", "INTERESTS", "INTERESTS")
        dt.Rows.Add("82", "en", "40", "5", "INT", "INTERESTS", "")
        dt.Rows.Add("83", "en", "45", "10", "ACT", "ACTIVITIES & INDUSTRIES", "")
        dt.Rows.Add("84", "en", "45", "15", "AMO", "ORDINARY ADMINISTRATIONS", "")
        dt.Rows.Add("85", "en", "45", "20", "AMS", "SPECIAL ADMINISTRATIONS", "")
        dt.Rows.Add("86", "en", "45", "25", "ASS", "SALARY & SOC. SEC. SYS.", "")
        dt.Rows.Add("87", "en", "50", "0", "", "OTHER INCOME", "OTHER INCOME")
        dt.Rows.Add("88", "en", "50", "5", "OTH", "OTHER INCOME", "")
        dt.Rows.Add("89", "en", "90", "0", "", "FROM PROV. - FROM HOUSES", "FROM PROV. - FROM HOUSES")
        dt.Rows.Add("90", "en", "90", "5", "PEH", "HOUSES' PERCENTAGE", "")
        dt.Rows.Add("91", "en", "90", "10", "PPR", "PROVINCE' S PERCENTAGE", "")
        dt.Rows.Add("92", "en", "90", "15", "FEM", "MONTHLY CONTRIBUTIONS", "")
        dt.Rows.Add("93", "en", "90", "25", "CON", "CONTRIBUTIONS", "")
        dt.Rows.Add("94", "en", "91", "0", "", "APOSTOLATE AND MISSIONS", "APOSTOLATE AND MISSIONS")
        dt.Rows.Add("95", "en", "91", "5", "FFM", "FEES FOR MISSIONS", "")
        dt.Rows.Add("96", "en", "91", "10", "CTM", "CONTRIBUTIONS TO MISSIONS", "")

        dt.Rows.Add("97", "en", "45", "0", "", "ACTIVITIES & INDUSTRIES", "ACTIVITIES & INDUSTRIES")
        dt.Rows.Add("98", "en", "60", "30", "VFM", "FORMATION", "")

        ' Same codes with the pt descriptions.
        dt.Rows.Add("1", "pt", "5", "0", "", "CAPTAÇÃO RECURSOS (UBA)", "CAPTAÇÃO RECURSOS (UBA)")
        dt.Rows.Add("2", "pt", "5", "5", "IMU", "IMPRESSOS UBA", "")
        dt.Rows.Add("3", "pt", "5", "10", "COU", "CORREIOS UBA", "")
        dt.Rows.Add("4", "pt", "5", "15", "OBA", "ORDENADOS UBA", "")
        dt.Rows.Add("5", "pt", "5", "20", "TBA", "TAXAS UBA", "")
        dt.Rows.Add("6", "pt", "5", "99", "OTA", "OUTROS UBA", "")
        dt.Rows.Add("7", "pt", "10", "0", "", "AUXÍLIOS E SUBSÍDIOS", "AUXÍLIOS E SUBSÍDIOS")
        dt.Rows.Add("8", "pt", "10", "5", "AUX", "AUXÍLIOS E SUBSÍDIOS", "")
        dt.Rows.Add("9", "pt", "15", "0", "", "COMESTÍVEIS", "COMESTÍVEIS")
        dt.Rows.Add("10", "pt", "15", "5", "COM", "COMESTÍVEIS", "")
        dt.Rows.Add("11", "pt", "20", "0", "", "SERVIÇOS VÁRIOS", "SERVIÇOS VÁRIOS")
        dt.Rows.Add("12", "pt", "20", "5", "AGA", "ÁGUA", "")
        dt.Rows.Add("13", "pt", "20", "10", "LUZ", "LUZ", "")
        dt.Rows.Add("14", "pt", "20", "15", "GAS", "GÁS E DIESEL", "")
        dt.Rows.Add("15", "pt", "20", "20", "TEL", "TELEFONE", "")
        dt.Rows.Add("16", "pt", "25", "0", "", "DESPESAS DOMÉSTICAS", "DESPESAS DOMÉSTICAS")
        dt.Rows.Add("17", "pt", "25", "5", "RAR", "ROUPAS E ARMARINHOS", "")
        dt.Rows.Add("18", "pt", "25", "10", "DET", "MATERIAL DE LIMPEZA", "")
        dt.Rows.Add("19", "pt", "25", "15", "UTS", "UTENSÍLIOS", "")
        dt.Rows.Add("20", "pt", "30", "0", "", "MÓVEIS", "MÓVEIS")
        dt.Rows.Add("21", "pt", "30", "5", "MOB", "MOBÍLIAS", "")
        dt.Rows.Add("22", "pt", "30", "10", "MAM", "MAQUINÁRIOS MÓVEIS", "")
        dt.Rows.Add("23", "pt", "35", "0", "", "IMÓVEIS", "IMÓVEIS")
        dt.Rows.Add("24", "pt", "35", "5", "COT", "ALOGUEIS IMÓVEIS", "")
        dt.Rows.Add("25", "pt", "35", "10", "COC", "COMPRA E CONSTRUÇÃO", "")
        dt.Rows.Add("26", "pt", "35", "15", "MAN", "MANUTENÇÕES", "")
        dt.Rows.Add("27", "pt", "35", "20", "SET", "SEGUROS E TAXAS", "")
        dt.Rows.Add("28", "pt", "40", "0", "", "ORDENADOS", "ORDENADOS")
        dt.Rows.Add("29", "pt", "40", "5", "ORE", "ORDENADOS E ENCARGOS SOCIAIS", "")
        dt.Rows.Add("30", "pt", "40", "10", "ADT", "AUTÔNOMOS E ADIANTAMENTOS", "")
        dt.Rows.Add("31", "pt", "45", "0", "", "ESCOLA E ASSISTÊNCIAS", "ESCOLA E ASSISTÊNCIAS")
        dt.Rows.Add("32", "pt", "45", "5", "OEN", "ORDENADOS E ENCARGOS SOCIAIS", "")
        dt.Rows.Add("33", "pt", "45", "10", "OSM", "ORDENADOS E ENC.SOC. MONITORES", "")
        dt.Rows.Add("34", "pt", "45", "15", "OSE", "OUTRAS DA ESCOLA", "")
        dt.Rows.Add("35", "pt", "50", "0", "", "VIAGENS", "VIAGENS")
        dt.Rows.Add("36", "pt", "50", "5", "VIA", "VIAGENS E COMBUSTIVEL", "")
        dt.Rows.Add("37", "pt", "55", "0", "", "ATIVIDADES COMERC. VÁRIAS", "ATIVIDADES COMERC. VÁRIAS")
        dt.Rows.Add("38", "pt", "55", "5", "GVH", "GESTÕES VÁRIAS HABITUAIS", "")
        dt.Rows.Add("39", "pt", "55", "10", "EGV", "EMPREGADOS G.V.H.", "")
        dt.Rows.Add("40", "pt", "60", "0", "", "DIVERSOS", "DIVERSOS")
        dt.Rows.Add("41", "pt", "60", "5", "PAP", "PAPELARIA", "")
        dt.Rows.Add("42", "pt", "60", "10", "IVA", "IMPRESSOS - VARIAS", "")
        dt.Rows.Add("43", "pt", "60", "15", "STV", "SEGURO E TAXAS - VARIAS", "")
        dt.Rows.Add("44", "pt", "60", "20", "CRV", "CORREIO - VARIAS", "")
        dt.Rows.Add("45", "pt", "60", "25", "DMV", "DESPESAS MÉDICAS - VARIAS", "")
        dt.Rows.Add("46", "pt", "60", "99", "OUT", "OUTRAS", "")
        dt.Rows.Add("47", "pt", "90", "0", "", "À PROVÍNCIA À CÚRIA", "À PROVÍNCIA À CÚRIA")
        dt.Rows.Add("48", "pt", "90", "5", "PPR", "PERCENTAGEM À PROV.", "")
        dt.Rows.Add("49", "pt", "90", "10", "PPC", "PERCENTAGEM À CÚRIA", "")
        dt.Rows.Add("50", "pt", "90", "15", "MEN", "MENSALIDADES", "")
        dt.Rows.Add("51", "pt", "90", "20", "CON", "CONTRIBUIÇÕES", "")
        dt.Rows.Add("52", "pt", "91", "0", "", "APOSTOLADO E MISSÕES", "APOSTOLADO E MISSÕES")
        dt.Rows.Add("53", "pt", "91", "5", "MEM", "MENSALIDADES MISSÕES", "")
        dt.Rows.Add("54", "pt", "91", "10", "CTM", "CONTRIBUIÇÕES MISSÕES", "")
        dt.Rows.Add("55", "pt", "5", "0", "", "CAPTAÇÃO RECURSOS (UBA)", "CAPTAÇÃO RECURSOS (UBA)")
        dt.Rows.Add("56", "pt", "5", "5", "DOI", "DOAÇÕES NACIONAIS", "")
        dt.Rows.Add("57", "pt", "5", "10", "DOE", "DOAÇÕES DO EXTERIOR", "")
        dt.Rows.Add("58", "pt", "5", "15", "EVT", "EVENTOS", "")
        dt.Rows.Add("59", "pt", "5", "99", "DOT", "OUTROS", "")
        dt.Rows.Add("60", "pt", "10", "0", "", "MINISTÉRIOS", "MINISTÉRIOS")
        dt.Rows.Add("61", "pt", "10", "5", "IMS", "INTENÇÕES DE MISSAS", "")
        dt.Rows.Add("62", "pt", "10", "10", "APO", "APOSTOLADO", "")
        dt.Rows.Add("63", "pt", "10", "99", "MIN", "MINISTÉRIOS - OUTROS", "")
        dt.Rows.Add("64", "pt", "15", "0", "", "MENSALIDADES", "MENSALIDADES")
        dt.Rows.Add("65", "pt", "15", "5", "OPB", "ÓRGÃOS PÚBLICOS", "")
        dt.Rows.Add("66", "pt", "15", "10", "FAA", "FAMÍLIAS ALUNOS", "")
        dt.Rows.Add("67", "pt", "15", "15", "SEM", "SEMINARISTAS", "")
        dt.Rows.Add("68", "pt", "15", "99", "MEO", "MENSALIDADES OUTRAS", "")
        dt.Rows.Add("69", "pt", "20", "0", "", "SUBVENÇÕES", "SUBVENÇÕES")
        dt.Rows.Add("70", "pt", "20", "5", "SUE", "SUBVENÇÕES EXTERNAS", "")
        dt.Rows.Add("71", "pt", "25", "0", "", "ORDENADOS RELIGIOSOS", "ORDENADOS RELIGIOSOS")
        dt.Rows.Add("72", "pt", "25", "5", "ESC", "ESCOLARES", "")
        dt.Rows.Add("73", "pt", "25", "10", "BEN", "BENEFÍCIOS", "")
        dt.Rows.Add("74", "pt", "25", "99", "ORU", "ORDENADOS -OUTROS", "")
        dt.Rows.Add("75", "pt", "30", "0", "", "MISSÕES", "MISSÕES")
        dt.Rows.Add("76", "pt", "30", "5", "MIS", "MISSÕES", "")
        dt.Rows.Add("77", "pt", "35", "0", "", "VENDAS E LOCAÇÕES", "VENDAS E LOCAÇÕES")
        dt.Rows.Add("78", "pt", "35", "5", "VEI", "VENDA IMÓVEIS", "")
        dt.Rows.Add("79", "pt", "35", "10", "LOC", "LOCAÇÕES IMÓVEIS", "")
        dt.Rows.Add("80", "pt", "35", "99", "IOU", "IMÓVEIS OUTROS", "")
        dt.Rows.Add("81", "pt", "40", "0", "", "JUROS", "JUROS")
        dt.Rows.Add("82", "pt", "40", "5", "JUR", "JUROS", "")
        dt.Rows.Add("83", "pt", "45", "10", "AIV", "ATIVIDADES COMERC. VÁRIAS", "")
        dt.Rows.Add("84", "pt", "45", "15", "GEH", "GESTÕES VÁRIAS HABITUAIS", "")
        dt.Rows.Add("85", "pt", "45", "20", "GER", "GESTÕES ESPECIAIS RECUPERAÇÕES", "")
        dt.Rows.Add("86", "pt", "45", "25", "OGS", "ORDEN. E CONTR. GEST. ESP.", "")
        dt.Rows.Add("87", "pt", "50", "0", "", "RECEITAS VÁRIAS", "RECEITAS VÁRIAS")
        dt.Rows.Add("88", "pt", "50", "5", "REV", "RECEITAS VÁRIAS", "")
        dt.Rows.Add("89", "pt", "90", "0", "", "DA PROVÍNCIA DAS CASAS", "DA PROVÍNCIA DAS CASAS")
        dt.Rows.Add("90", "pt", "90", "5", "PCC", "PERCENTAGEM CASAS", "")
        dt.Rows.Add("91", "pt", "90", "10", "PEP", "PERCENTAGEM PROVÍNCIA", "")
        dt.Rows.Add("92", "pt", "90", "15", "MEC", "MENSALIDADES PR./CASAS", "")
        dt.Rows.Add("93", "pt", "90", "25", "CNC", "CONTRIBUIÇÕES PR./CASAS", "")
        dt.Rows.Add("94", "pt", "91", "0", "", "APOSTOLADO E MISSÕES", "APOSTOLADO E MISSÕES")
        dt.Rows.Add("95", "pt", "91", "5", "MMS", "MENSALIDADES MISSÕES", "")
        dt.Rows.Add("96", "pt", "91", "10", "CNM", "CONTRIBUIÇÕES MISSÕES", "")

        dt.Rows.Add("97", "pt", "45", "0", "", "ATIVIDADES COMERC. VÁRIAS", "ATIVIDADES COMERC. VÁRIAS")
        dt.Rows.Add("98", "pt", "60", "30", "FOR", "FORMAÇÃO", "")

        ' Same codes with the fr descriptions.
        dt.Rows.Add("1", "fr", "5", "0", "", "SECRETARIAT UPA", "SECRETARIAT UPA")
        dt.Rows.Add("2", "fr", "5", "5", "STU", "IMPRESSIONS UPA", "")
        dt.Rows.Add("3", "fr", "5", "10", "AFF", "TIMBRES UPA", "")
        dt.Rows.Add("4", "fr", "5", "15", "STC", "SALAIRES ET CONTR. UPA", "")
        dt.Rows.Add("5", "fr", "5", "20", "MAU", "MACHINES UPA", "")
        dt.Rows.Add("6", "fr", "5", "99", "UPA", "UPA - AUTRES", "")
        dt.Rows.Add("7", "fr", "10", "0", "", "AIDES ET SUBVENTIONS", "AIDES ET SUBVENTIONS")
        dt.Rows.Add("8", "fr", "10", "5", "AIU", "AIDES ET SUBVENTIONS", "")
        dt.Rows.Add("9", "fr", "15", "0", "", "ALIMENTATION", "ALIMENTATION")
        dt.Rows.Add("10", "fr", "15", "5", "COM", "ALIMENTATION", "")
        dt.Rows.Add("11", "fr", "20", "0", "", "UTILITAIRES DIFFERENTES", "UTILITAIRES DIFFERENTES")
        dt.Rows.Add("12", "fr", "20", "5", "UTA", "EAU", "")
        dt.Rows.Add("13", "fr", "20", "10", "UTL", "ELECTRICITE", "")
        dt.Rows.Add("14", "fr", "20", "15", "UTG", "GAZ ET GAZOIL", "")
        dt.Rows.Add("15", "fr", "20", "20", "UTT", "TELEPHONE", "")
        dt.Rows.Add("16", "fr", "25", "0", "", "MAISON", "MAISON")
        dt.Rows.Add("17", "fr", "25", "5", "VES", "VESTIMENTAIRE", "")
        dt.Rows.Add("18", "fr", "25", "10", "DET", "DETERSIVES", "")
        dt.Rows.Add("19", "fr", "25", "15", "UTE", "USTENSILS", "")
        dt.Rows.Add("20", "fr", "30", "0", "", "MOBILIERS", "MOBILIERS")
        dt.Rows.Add("21", "fr", "30", "5", "SUP", "MOBILIERS", "")
        dt.Rows.Add("22", "fr", "30", "10", "MAC", "MACHINES", "")
        dt.Rows.Add("23", "fr", "35", "0", "", "IMMOBILIERS", "IMMOBILIERS")
        dt.Rows.Add("24", "fr", "35", "5", "FTT", "LOYERS ET CHARGES", "")
        dt.Rows.Add("25", "fr", "35", "10", "ACF", "ACHATS ET CONSTRUCTIONS", "")
        dt.Rows.Add("26", "fr", "35", "15", "MAN", "ENTRETIENS", "")
        dt.Rows.Add("27", "fr", "35", "20", "ASS", "ASSURANCES ET TAXES", "")
        dt.Rows.Add("28", "fr", "40", "0", "", "SALAIRES", "SALAIRES")
        dt.Rows.Add("29", "fr", "40", "5", "STD", "SALAIRES DES EMPLOYES", "")
        dt.Rows.Add("30", "fr", "40", "10", "PRR", "PROFES. E RITEN. ACCONTO", "")
        dt.Rows.Add("31", "fr", "45", "0", "", "ECOLES ET ASSISTANCE", "ECOLES ET ASSISTANCE")
        dt.Rows.Add("32", "fr", "45", "5", "STI", "SALAIRES DES ENSEIGNANTS", "")
        dt.Rows.Add("33", "fr", "45", "10", "STA", "SALAIRES DES ASSISTANTS", "")
        dt.Rows.Add("34", "fr", "45", "15", "VGS", "GESTIONS DIVERS", "")
        dt.Rows.Add("35", "fr", "50", "0", "", "VOYAGES", "VOYAGES")
        dt.Rows.Add("36", "fr", "50", "5", "VIA", "VOYAGES", "")
        dt.Rows.Add("37", "fr", "55", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("38", "fr", "55", "5", "GVO", "GESTIONE VARIE ORD.", "")
        dt.Rows.Add("39", "fr", "55", "10", "DIP", "DIPENDENTI E CONTR. G.V.O.", "")
        dt.Rows.Add("40", "fr", "60", "0", "", "VARIE", "VARIE")
        dt.Rows.Add("41", "fr", "60", "5", "VAC", "VARIE CANCELLERIA", "")
        dt.Rows.Add("42", "fr", "60", "10", "VAS", "VARIE STAMPE", "")
        dt.Rows.Add("43", "fr", "60", "15", "VAT", "VARIE ASSICUR. E TASSE", "")
        dt.Rows.Add("44", "fr", "60", "20", "SPP", "SPESE POSTALI", "")
        dt.Rows.Add("45", "fr", "60", "25", "SPM", "SPESE MEDICHE", "")
        dt.Rows.Add("46", "fr", "60", "99", "VAA", "VARIE - ALTRO", "")
        dt.Rows.Add("47", "fr", "90", "0", "", "ALLA CURIA ALLE PROV.", "ALLA CURIA ALLE PROVINCE")
        dt.Rows.Add("48", "fr", "90", "5", "PPR", "PERC. PROVINCIA", "")
        dt.Rows.Add("49", "fr", "90", "10", "PCU", "PERC. CURIA", "")
        dt.Rows.Add("50", "fr", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("51", "fr", "90", "20", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("52", "fr", "91", "0", "", "APOSTOLATO E MISSIONI", "APOSTOLOATO E MISSIONI")
        dt.Rows.Add("53", "fr", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("54", "fr", "91", "10", "COS", "CONTRIBUTI MISSIONI", "")
        dt.Rows.Add("55", "fr", "5", "0", "", "SEGRETERIA UPA", "SEGRETERIA UPA")
        dt.Rows.Add("56", "fr", "5", "5", "OBN", "OBOLO NAZIONALE", "")
        dt.Rows.Add("57", "fr", "5", "10", "OBE", "OBOLO ESTERO", "")
        dt.Rows.Add("58", "fr", "5", "15", "LAS", "LASCITI", "")
        dt.Rows.Add("59", "fr", "5", "99", "SEG", "SEGRETERIA ALTRO", "")
        dt.Rows.Add("60", "fr", "10", "0", "", "MINISTERO", "MINISTERO")
        dt.Rows.Add("61", "fr", "10", "5", "SSM", "SS. MESSE", "")
        dt.Rows.Add("62", "fr", "10", "10", "APO", "APOSTOLATO", "")
        dt.Rows.Add("63", "fr", "10", "99", "MIN", "MINISTERO - ALTRO", "")
        dt.Rows.Add("64", "fr", "15", "0", "", "RETTE", "RETTE")
        dt.Rows.Add("65", "fr", "15", "5", "ENT", "ENTI ALUNNI", "")
        dt.Rows.Add("66", "fr", "15", "10", "FAM", "FAMIGLIE ALUNNI", "")
        dt.Rows.Add("67", "fr", "15", "15", "SEM", "SEMINARISTI", "")
        dt.Rows.Add("68", "fr", "15", "99", "REA", "RETTE - ALTRO", "")
        dt.Rows.Add("69", "fr", "20", "0", "", "SUSSIDI", "SUSSIDI")
        dt.Rows.Add("70", "fr", "20", "5", "SUS", "SUSSIDI ESTERNI", "")
        dt.Rows.Add("71", "fr", "25", "0", "STR", "STIPENDI DEI RELIGIOSI", "STIPENDI DEI RELIGIOSI")
        dt.Rows.Add("72", "fr", "25", "5", "SCU", "SCUOLA", "")
        dt.Rows.Add("73", "fr", "25", "10", "PEN", "PENSIONI", "")
        dt.Rows.Add("74", "fr", "25", "99", "ALS", "ALTRI STIPENDI", "")
        dt.Rows.Add("75", "fr", "30", "0", "", "MISSIONI", "MISSIONI")
        dt.Rows.Add("76", "fr", "30", "5", "MIS", "MISSIONI", "")
        dt.Rows.Add("77", "fr", "35", "0", "", "VENDITE E LOCAZIONI", "VENDITE E LOCAZIONI")
        dt.Rows.Add("78", "fr", "35", "5", "VEN", "VENDITE IMMOBILI", "")
        dt.Rows.Add("79", "fr", "35", "10", "LOC", "LOCAZIONI IMMOBILI", "")
        dt.Rows.Add("80", "fr", "35", "99", "ALT", "ALTRO - IMMOBILI", "")
        dt.Rows.Add("81", "fr", "40", "0", "", "INTERESSI", "INTERESSI")
        dt.Rows.Add("82", "fr", "40", "5", "INT", "INTERESSI", "")
        dt.Rows.Add("83", "fr", "45", "10", "ATT", "ATTIVITA' E IND. VARIE", "")
        dt.Rows.Add("84", "fr", "45", "15", "GVO", "GESTIONI VARIE ORD.", "")
        dt.Rows.Add("85", "fr", "45", "20", "GSR", "GESTIONI SPEC. REC.", "")
        dt.Rows.Add("86", "fr", "45", "25", "STC", "STIP. E CONTR. GEST. SPEC.", "")
        dt.Rows.Add("87", "fr", "50", "0", "", "INTROITI VARI", "INTROITI VARI")
        dt.Rows.Add("88", "fr", "50", "5", "INV", "INTROITI VARI", "")
        dt.Rows.Add("89", "fr", "90", "0", "", "DALLA PROV. DALLE CASE", "DALLA PROVINCIA DALLE CASE")
        dt.Rows.Add("90", "fr", "90", "5", "PCA", "PERC. CASE", "")
        dt.Rows.Add("91", "fr", "90", "10", "PPR", "PERC. PROVINCE", "")
        dt.Rows.Add("92", "fr", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("93", "fr", "90", "25", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("94", "fr", "91", "0", "APO", "APOSTOLATO E MISSIONI", "APOSTOLATO E MISSIONI")
        dt.Rows.Add("95", "fr", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("96", "fr", "91", "10", "COM", "CONTRIBUTI MISSIONI", "")

        dt.Rows.Add("97", "fr", "45", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("98", "fr", "60", "30", "VFP", "FORMAZIONE PERMANENTE", "")

        ' Same codes with the es descriptions.
        dt.Rows.Add("1", "es", "5", "0", "", "SEGRETERIA UPA", "SEGRETERIA UPA")
        dt.Rows.Add("2", "es", "5", "5", "STU", "STAMPE UPA", "")
        dt.Rows.Add("3", "es", "5", "10", "AFF", "AFFRANCATURA UPA", "")
        dt.Rows.Add("4", "es", "5", "15", "STC", "STIPENDI E CONTR. UPA", "")
        dt.Rows.Add("5", "es", "5", "20", "MAU", "MACCHINARI UPA", "")
        dt.Rows.Add("6", "es", "5", "99", "UPA", "UPA - VARIE", "")
        dt.Rows.Add("7", "es", "10", "0", "", "AIUTI E SUSSIDI", "AIUTI E SUSSIDI")
        dt.Rows.Add("8", "es", "10", "5", "AIU", "AIUTI E SUSSIDI", "")
        dt.Rows.Add("9", "es", "15", "0", "", "COMMESTIBILI", "COMMESTIBILI")
        dt.Rows.Add("10", "es", "15", "5", "COM", "COMMESTIBILI", "")
        dt.Rows.Add("11", "es", "20", "0", "", "UTENZE VARIE", "UTENZE VARIE")
        dt.Rows.Add("12", "es", "20", "5", "UTA", "UTENZE ACQUA", "")
        dt.Rows.Add("13", "es", "20", "10", "UTL", "UTENZA LUCE", "")
        dt.Rows.Add("14", "es", "20", "15", "UTG", "UTENZA GAS E GASOLIO", "")
        dt.Rows.Add("15", "es", "20", "20", "UTT", "UTENZA TELEFONO", "")
        dt.Rows.Add("16", "es", "25", "0", "", "CASALINGHI", "CASALINGHI")
        dt.Rows.Add("17", "es", "25", "5", "VES", "VESTIARIO E MERCERIA", "")
        dt.Rows.Add("18", "es", "25", "10", "DET", "DETERSIVI", "")
        dt.Rows.Add("19", "es", "25", "15", "UTE", "UTENSILI", "")
        dt.Rows.Add("20", "es", "30", "0", "", "MOBILI", "MOBILI")
        dt.Rows.Add("21", "es", "30", "5", "SUP", "SUPPELLETTILI", "")
        dt.Rows.Add("22", "es", "30", "10", "MAC", "MACCHINARI", "")
        dt.Rows.Add("23", "es", "35", "0", "", "IMMOBILI", "IMMOBILI")
        dt.Rows.Add("24", "es", "35", "5", "FTT", "FITTI E SPESE CONDOMINIALI", "")
        dt.Rows.Add("25", "es", "35", "10", "ACF", "ACQ. E COSTR. FABBRICATI", "")
        dt.Rows.Add("26", "es", "35", "15", "MAN", "MANUTENZIONE", "")
        dt.Rows.Add("27", "es", "35", "20", "ASS", "ASSICURAZIONI E TASSE", "")
        dt.Rows.Add("28", "es", "40", "0", "", "STIPENDI", "STIPENDI")
        dt.Rows.Add("29", "es", "40", "5", "STD", "STIPENDI E CONTRIB. DIP.", "")
        dt.Rows.Add("30", "es", "40", "10", "PRR", "PROFES. E RITEN. ACCONTO", "")
        dt.Rows.Add("31", "es", "45", "0", "", "SCUOLA E ASSISTENZA", "SCUOLA E ASSISTENZA")
        dt.Rows.Add("32", "es", "45", "5", "STI", "STIP. E CONTR. INSEGNANTI", "")
        dt.Rows.Add("33", "es", "45", "10", "STA", "STIP. E CONTR. ASSISTENTI", "")
        dt.Rows.Add("34", "es", "45", "15", "VGS", "VARI GESTIONE SCUOLA", "")
        dt.Rows.Add("35", "es", "50", "0", "", "VIAGGI", "VIAGGI")
        dt.Rows.Add("36", "es", "50", "5", "VIA", "VIAGGI", "")
        dt.Rows.Add("37", "es", "55", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("38", "es", "55", "5", "GVO", "GESTIONE VARIE ORD.", "")
        dt.Rows.Add("39", "es", "55", "10", "DIP", "DIPENDENTI E CONTR. G.V.O.", "")
        dt.Rows.Add("40", "es", "60", "0", "", "VARIE", "VARIE")
        dt.Rows.Add("41", "es", "60", "5", "VAC", "VARIE CANCELLERIA", "")
        dt.Rows.Add("42", "es", "60", "10", "VAS", "VARIE STAMPE", "")
        dt.Rows.Add("43", "es", "60", "15", "VAT", "VARIE ASSICUR. E TASSE", "")
        dt.Rows.Add("44", "es", "60", "20", "SPP", "SPESE POSTALI", "")
        dt.Rows.Add("45", "es", "60", "25", "SPM", "SPESE MEDICHE", "")
        dt.Rows.Add("46", "es", "60", "99", "VAA", "VARIE - ALTRO", "")
        dt.Rows.Add("47", "es", "90", "0", "", "ALLA CURIA ALLE PROV.", "ALLA CURIA ALLE PROVINCE")
        dt.Rows.Add("48", "es", "90", "5", "PPR", "PERC. PROVINCIA", "")
        dt.Rows.Add("49", "es", "90", "10", "PCU", "PERC. CURIA", "")
        dt.Rows.Add("50", "es", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("51", "es", "90", "20", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("52", "es", "91", "0", "", "APOSTOLATO E MISSIONI", "APOSTOLOATO E MISSIONI")
        dt.Rows.Add("53", "es", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("54", "es", "91", "10", "COS", "CONTRIBUTI MISSIONI", "")
        dt.Rows.Add("55", "es", "5", "0", "", "SEGRETERIA UPA", "SEGRETERIA UPA")
        dt.Rows.Add("56", "es", "5", "5", "OBN", "OBOLO NAZIONALE", "")
        dt.Rows.Add("57", "es", "5", "10", "OBE", "OBOLO ESTERO", "")
        dt.Rows.Add("58", "es", "5", "15", "LAS", "LASCITI", "")
        dt.Rows.Add("59", "es", "5", "99", "SEG", "SEGRETERIA ALTRO", "")
        dt.Rows.Add("60", "es", "10", "0", "", "MINISTERO", "MINISTERO")
        dt.Rows.Add("61", "es", "10", "5", "SSM", "SS. MESSE", "")
        dt.Rows.Add("62", "es", "10", "10", "APO", "APOSTOLATO", "")
        dt.Rows.Add("63", "es", "10", "99", "MIN", "MINISTERO - ALTRO", "")
        dt.Rows.Add("64", "es", "15", "0", "", "RETTE", "RETTE")
        dt.Rows.Add("65", "es", "15", "5", "ENT", "ENTI ALUNNI", "")
        dt.Rows.Add("66", "es", "15", "10", "FAM", "FAMIGLIE ALUNNI", "")
        dt.Rows.Add("67", "es", "15", "15", "SEM", "SEMINARISTI", "")
        dt.Rows.Add("68", "es", "15", "99", "REA", "RETTE - ALTRO", "")
        dt.Rows.Add("69", "es", "20", "0", "", "SUSSIDI", "SUSSIDI")
        dt.Rows.Add("70", "es", "20", "5", "SUS", "SUSSIDI ESTERNI", "")
        dt.Rows.Add("71", "es", "25", "0", "STR", "STIPENDI DEI RELIGIOSI", "STIPENDI DEI RELIGIOSI")
        dt.Rows.Add("72", "es", "25", "5", "SCU", "SCUOLA", "")
        dt.Rows.Add("73", "es", "25", "10", "PEN", "PENSIONI", "")
        dt.Rows.Add("74", "es", "25", "99", "ALS", "ALTRI STIPENDI", "")
        dt.Rows.Add("75", "es", "30", "0", "", "MISSIONI", "MISSIONI")
        dt.Rows.Add("76", "es", "30", "5", "MIS", "MISSIONI", "")
        dt.Rows.Add("77", "es", "35", "0", "", "VENDITE E LOCAZIONI", "VENDITE E LOCAZIONI")
        dt.Rows.Add("78", "es", "35", "5", "VEN", "VENDITE IMMOBILI", "")
        dt.Rows.Add("79", "es", "35", "10", "LOC", "LOCAZIONI IMMOBILI", "")
        dt.Rows.Add("80", "es", "35", "99", "ALT", "ALTRO - IMMOBILI", "")
        dt.Rows.Add("81", "es", "40", "0", "", "INTERESSI", "INTERESSI")
        dt.Rows.Add("82", "es", "40", "5", "INT", "INTERESSI", "")
        dt.Rows.Add("83", "es", "45", "10", "ATT", "ATTIVITA' E IND. VARIE", "")
        dt.Rows.Add("84", "es", "45", "15", "GVO", "GESTIONI VARIE ORD.", "")
        dt.Rows.Add("85", "es", "45", "20", "GSR", "GESTIONI SPEC. REC.", "")
        dt.Rows.Add("86", "es", "45", "25", "STC", "STIP. E CONTR. GEST. SPEC.", "")
        dt.Rows.Add("87", "es", "50", "0", "", "INTROITI VARI", "INTROITI VARI")
        dt.Rows.Add("88", "es", "50", "5", "INV", "INTROITI VARI", "")
        dt.Rows.Add("89", "es", "90", "0", "", "DALLA PROV. DALLE CASE", "DALLA PROVINCIA DALLE CASE")
        dt.Rows.Add("90", "es", "90", "5", "PCA", "PERC. CASE", "")
        dt.Rows.Add("91", "es", "90", "10", "PPR", "PERC. PROVINCE", "")
        dt.Rows.Add("92", "es", "90", "15", "RET", "RETTE", "")
        dt.Rows.Add("93", "es", "90", "25", "CON", "CONTRIBUTI", "")
        dt.Rows.Add("94", "es", "91", "0", "APO", "APOSTOLATO E MISSIONI", "APOSTOLATO E MISSIONI")
        dt.Rows.Add("95", "es", "91", "5", "REM", "RETTE MISSIONI", "")
        dt.Rows.Add("96", "es", "91", "10", "COM", "CONTRIBUTI MISSIONI", "")

        dt.Rows.Add("97", "es", "45", "0", "", "ATTIVITA' E IND. VARIE", "ATTIVITA' E IND. VARIE")
        dt.Rows.Add("98", "es", "60", "30", "VFP", "FORMAZIONE PERMANENTE", "")

        Return dt

    End Function

    'Programmazione
    'adapter da associare alla tabella
    Public Function getProgrammazioneAdapter(ByVal anno As Integer, ByVal tipo As String) As OleDbDataAdapter
        ' Returns an adapter whose select command reads one year and tipo of tblProgrammazione,
        ' ordered by id, through two ? parameters bound by position. Only the select command is
        ' set, and the parameters go directly on that command rather than through params. Fill
        ' opens and closes the shared connection itself when it is closed.
        Dim mAdapter As New OleDbDataAdapter
        Dim mCmd As New OleDbCommand("SELECT id, anno, tipo, voce, importo FROM tblProgrammazione WHERE [anno] = ? And [tipo] = ? ORDER BY [id]", con)
        mCmd.Parameters.Add("anno", OleDbType.Integer).Value = anno
        ' Size 1 fits the single-letter tipo values "I" and "E".
        mCmd.Parameters.Add("tipo", OleDbType.VarChar, 1).Value = tipo
        mAdapter.SelectCommand = mCmd
        Return mAdapter
    End Function



End Class
