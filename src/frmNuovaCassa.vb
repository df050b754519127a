' Opens a new monthly cash period: the user picks a month and year, and the create handler adds a
' tbl_Giorni row for it with the next free ID, then seeds a tbl_StatoDiCassa row and
' tbl_Obbligazioni rows under that ID. If the period already has rows without saved state, those
' rows are deleted first. The state row and the obligations are copied from the most recent
' existing ones when there are any; otherwise they are filled with blank and zero defaults.
' Parameters are queued on the one Model instance's params collection before each query or exec
' call, and their order must match the placeholders. On an error inside the seeding block, every
' row under the new ID is deleted again before the dialog closes.
Imports System.Data.OleDb

Public Class frmNuovaCassa

    ''' <summary>
    ''' Runs the whole creation in one pass on a single Model instance; later steps depend on the ID
    ''' computed partway through, so the order of steps matters.
    ''' </summary>
    Private Sub btnCreare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreare.Click
        Dim db As New Model
        ' SelectedValue comes from the untyped "Mese" column and is converted here. If no month is
        ' selected it becomes 0, and no cash is made.
        Dim mese As Integer = CType(cmbMese.SelectedValue, Integer)
        If mese = 0 Then Exit Sub
        ' The year comes from the typed text rather than a selected item, so a year outside the
        ' listed range is accepted as typed.
        Dim anno As Integer = CType(cmbAnno.Text, Integer)

        'Cerco nel DB se esiste una cassa gia per il periodo selezionato
        Dim sql As String = "SELECT g.[ID Giorni], g.Mese, g.Anno, g.Flag " & _
                            " FROM tbl_Giorni AS g " & _
                            " WHERE g.Mese = @p1 AND g.Anno = @p2"
        ' OleDb binds placeholders by position, so the month parameter must be added before the
        ' year, in the same order as @p1 and @p2 in the WHERE clause.
        Dim p As OleDbParameter
        p = New OleDbParameter
        p.ParameterName = "@p1"
        p.Value = mese
        db.params.Add(p)
        p = New OleDbParameter
        p.ParameterName = "@p2"
        p.Value = anno
        db.params.Add(p)
        Dim dt As DataTable
        dt = db.query(sql)
        ' A period that already has rows in tbl_Giorni can be recreated only if none of those rows
        ' has a saved state.
        If dt.Rows.Count > 0 Then
            'Esiste gia almeno una cassa in quel periodo, in ogni caso vado ad eliminarle
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' dr(0) is [ID Giorni], the first column in the select list.
                sql = "SELECT * FROM tbl_StatoDiCassa WHERE [ID Giorni] = " & dr(0)
                Dim dt2 As DataTable = db.query(sql)
                If dt2.Rows.Count > 0 Then
                    ' Stops at the first period row that has state rows, without creating anything
                    ' and without closing the form.
                    MsgBox(My.Resources.frmNCassa001, MsgBoxStyle.Critical, My.Resources.frmNCassa002)
                    Exit Sub
                Else
                    db.exec("DELETE * FROM tbl_Giorni WHERE [ID Giorni] = " & dr(0))
                End If
            Next
        End If
        'Se non ci sono casse per quel periodo allora ne creo una nuova entry vuota
        sql = "SELECT MAX([ID Giorni]) FROM tbl_Giorni"
        dt = db.query(sql)
        Dim idgiorni As Long
        ' On an empty table MAX returns one row holding DBNull, so the ID starts at 1; otherwise,
        ' with a highest ID of 41, the new period gets 42.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
            idgiorni = dt.Rows(0).Item(0) + 1
        Else
            idgiorni = 1
        End If
        sql = "INSERT INTO tbl_Giorni " & _
                "([ID Giorni], Mese, Anno, Flag) VALUES " & _
                "(@pID, @pMese, @pAnno, @pFlag)"
        p = New OleDbParameter("@pID", OleDbType.Integer)
        p.Value = idgiorni
        db.params.Add(p)
        p = New OleDbParameter("@pMese", OleDbType.Integer)
        p.Value = mese
        db.params.Add(p)
        p = New OleDbParameter("@pAnno", OleDbType.Integer)
        p.Value = anno
        db.params.Add(p)
        p = New OleDbParameter("@pFlag", OleDbType.Boolean)
        p.Value = False
        db.params.Add(p)
        db.exec(sql)

        'Aggiungo alla tabella tbl_StatoDiCassa la prima entry parziale basandoci sui campi della tabella
        'e facendo riferimento alla tabella tbl_StatoDiCassa
        Dim dta As DataTable = db.getColumnNames("tbl_StatoDiCassa")
        Dim colname As String
        Dim coltype As OleDbType
        Try
            Dim sqlInsert As String = ""
            Dim sqlValue As String = ""
            Dim i As Integer = 0
            For Each row As DataRow In dta.Rows
                colname = row("COLUMN_NAME")
                coltype = row("DATA_TYPE")
                sqlInsert &= "[" & colname & "]"
                sqlValue &= "@value" & i
                ' Separators go only between items; for three columns this builds [a], [b], [c]
                ' and @value0, @value1, @value2.
                If i < dta.Rows.Count - 1 Then
                    sqlInsert &= ", "
                    sqlValue &= ", "
                End If
                i += 1
            Next
            sqlInsert = "INSERT INTO tbl_StatoDiCassa (" & sqlInsert & ") VALUES (" & sqlValue & ")"
            'controllo che ci siano stati precedenti della cassa da cui prendere i contatori
            'Ci sono stati precedenti per quella cassa? Vediamo se esistono dettagli per quella cassa
            sql = ""
            i = 0
            For Each row As DataRow In dta.Rows
                colname = row("COLUMN_NAME")
                coltype = row("DATA_TYPE")
                sql &= "[" & colname & "]"
                If i < dta.Rows.Count - 1 Then
                    sql &= ", "
                End If
                i += 1
            Next
            ' The latest state is the row with the highest [ID StatoCassa]; it is read with the
            ' same column list, so each value can be taken by column name.
            sql = "SELECT TOP 1 " & sql & " FROM tbl_StatoDiCassa ORDER BY [ID StatoCassa] DESC"
            Dim dt2 As DataTable = db.query(sql)
            If dt2.Rows.Count > 0 Then
                'ci sono delle casse precedenti
                Dim rowCassa As DataRow = dt2.Rows(0)
                sql = ""
                i = 0
                For Each row As DataRow In dta.Rows
                    colname = row("COLUMN_NAME")
                    coltype = row("DATA_TYPE")
                    'Aggiorna il campo con il vecchio valore preceduto dal valore della colonna
                    If colname = "ID Giorni" Then
                        ' Parameters are added in the same column order as the @value
                        ' placeholders, which positional OleDb binding requires.
                        p = New OleDbParameter("@value" & i, coltype)
                        p.Value = idgiorni
                        db.params.Add(p)

                    ElseIf colname = "ID StatoCassa" Then
                        p = New OleDbParameter("@value" & i, coltype)
                        p.Value = rowCassa.Item(colname) + 1
                        db.params.Add(p)
                    Else
                        p = New OleDbParameter("@value" & i, coltype)
                        p.Value = rowCassa.Item(colname)
                        db.params.Add(p)
                    End If
                    i += 1
                Next
            Else
                'la cassa non ha stati precedenti
                sql = ""
                i = 0
                For Each row As DataRow In dta.Rows
                    colname = row("COLUMN_NAME")
                    coltype = row("DATA_TYPE")
                    If colname = "ID Giorni" Then
                        p = New OleDbParameter("@value" & i, coltype)
                        p.Value = idgiorni
                        db.params.Add(p)
                    ElseIf colname = "ID StatoCassa" Then
                        p = New OleDbParameter("@value" & i, coltype)
                        ' With no earlier state, the first state row gets ID 1.
                        p.Value = 1
                        db.params.Add(p)
                    Else
                        p = New OleDbParameter("@value" & i, coltype)
                        ' WChar text columns get a single space; every other remaining column gets
                        ' zero.
                        p.Value = IIf(coltype = OleDbType.WChar, " ", 0)
                        db.params.Add(p)
                    End If
                    i += 1
                Next
            End If
            ' Inserts the state row using the parameters just queued in column order.
            db.exec(sqlInsert)
            'Aggiorno il binding source della cassa
            CType(Application.OpenForms("frmCassa"), frmCassa).setBindingPosition(idgiorni)

            'Ora dobbiamo dire al Model che creare una nuova scheda cassa vuota, oppure che si deve basare
            'sulla scheda cassa precedente
            'Qui andiamo a prendere l'ultima cassa
            sql = "SELECT TOP 1 [ID Giorni] FROM tbl_Obbligazioni ORDER BY [ID Obbligazioni] DESC"
            Dim dtObbligazioni As DataTable = db.query(sql)
            ' Empties the shared parameter list so the obligation inserts start from their own
            ' parameters only.
            db.params.Clear()
            If dtObbligazioni.Rows.Count > 0 Then
                Dim idgiorniObbligazioni As Integer = dtObbligazioni.Rows(0).Item(0)
                Dim dtObbligazioniGiorni As DataTable = db.query(String.Format("SELECT [Descrizione Dare], [Importo Dare], [Descrizione Avere], [Importo Avere] FROM tbl_Obbligazioni WHERE [ID Giorni] = {0}", idgiorniObbligazioni))
                If dtObbligazioniGiorni.Rows.Count > 0 Then
                    Dim row As DataRow
                    ' Each obligation row of that period is duplicated under the new period ID,
                    ' keeping its descriptions and amounts.
                    For Each row In dtObbligazioniGiorni.Rows
                        sql = "INSERT INTO tbl_Obbligazioni ([Descrizione Dare], [Importo Dare], [Descrizione Avere], " & _
                                "[Importo Avere], [ID Giorni]) VALUES " & _
                                "(@ddare, @idare, @davere, @iavere, @idgiorni)"
                        p = New OleDbParameter("@ddare", OleDbType.VarChar)
                        p.Value = row.Item("Descrizione Dare")
                        db.params.Add(p)
                        p = New OleDbParameter("@idare", OleDbType.Double)
                        p.Value = row.Item("Importo Dare")
                        db.params.Add(p)
                        p = New OleDbParameter("@davere", OleDbType.VarChar)
                        p.Value = row.Item("Descrizione Avere")
                        db.params.Add(p)
                        p = New OleDbParameter("@iavere", OleDbType.Double)
                        p.Value = row.Item("Importo Avere")
                        db.params.Add(p)
                        p = New OleDbParameter("@idgiorni", OleDbType.Integer)
                        p.Value = idgiorni
                        db.params.Add(p)
                        db.exec(sql)
                    Next
                End If
            Else
                'Se la cassa non ha precedenti va su prende su un default
                sql = "INSERT INTO tbl_Obbligazioni ([Descrizione Dare], [Importo Dare], [Descrizione Avere], " & _
                                "[Importo Avere], [ID Giorni]) VALUES " & _
                                "(@ddare, @idare, @davere, @iavere, @idgiorni)"
                p = New OleDbParameter("@ddare", OleDbType.VarChar)
                p.Value = " "
                db.params.Add(p)
                p = New OleDbParameter("@idare", OleDbType.Double)
                p.Value = 0
                db.params.Add(p)
                p = New OleDbParameter("@davere", OleDbType.VarChar)
                p.Value = " "
                db.params.Add(p)
                p = New OleDbParameter("@iavere", OleDbType.Double)
                p.Value = 0
                db.params.Add(p)
                p = New OleDbParameter("@idgiorni", OleDbType.Integer)
                p.Value = idgiorni
                db.params.Add(p)
                db.exec(sql)
            End If
            MsgBox("La cassa è stata creata con successo", MsgBoxStyle.Information, "Cassa creata")
        Catch ex As Exception
            'annullo tutte le modifiche
            sql = "DELETE * FROM tbl_Giorni WHERE [ID Giorni] = " & idgiorni
            db.exec(sql)
            sql = "DELETE * FROM tbl_Obbligazioni WHERE [ID Giorni] = " & idgiorni
            db.exec(sql)
            sql = "DELETE * FROM tbl_StatoDiCassa WHERE [ID Giorni] = " & idgiorni
            db.exec(sql)
            MsgBox(My.Resources.frmNCassa003 & vbNewLine & ex.Message, MsgBoxStyle.Critical, My.Resources.frmNCassa004)
        Finally

        End Try
        ' Reached after success and after the undo alike, so the dialog closes in both cases.
        Me.Close()
    End Sub

    Private Sub frmNuovaCassa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'GESTIONE DEL PERIODO
        Dim dt As New Data.DataTable("Mese")
        dt.Columns.Add("Mese")
        dt.Columns.Add("NomeMese")
        dt.Rows.Add(1, My.Resources.Gennaio)
        dt.Rows.Add(2, My.Resources.Febbraio)
        dt.Rows.Add(3, My.Resources.Marzo)
        dt.Rows.Add(4, My.Resources.Aprile)
        dt.Rows.Add(5, My.Resources.Maggio)
        dt.Rows.Add(6, My.Resources.Giugno)
        dt.Rows.Add(7, My.Resources.Luglio)
        dt.Rows.Add(8, My.Resources.Agosto)
        dt.Rows.Add(9, My.Resources.Settembre)
        dt.Rows.Add(10, My.Resources.Ottobre)
        dt.Rows.Add(11, My.Resources.Novembre)
        dt.Rows.Add(12, My.Resources.Dicembre)
        cmbMese.DataSource = dt
        cmbMese.AutoCompleteMode = Windows.Forms.AutoCompleteMode.Suggest
        cmbMese.AutoCompleteSource = Windows.Forms.AutoCompleteSource.ListItems
        cmbMese.DisplayMember = "NomeMese"
        cmbMese.ValueMember = "Mese"
        Dim i As Integer
        ' Years are listed newest first, from next year down to five years back; for a current
        ' year Y that gives the seven entries Y+1 to Y-5.
        For i = Date.Today.Year + 1 To Date.Today.Year - 5 Step -1
            cmbAnno.Items.Add(i)
        Next
        cmbAnno.Text = Date.Today.Year
        ' The Mese column was added without a type, so its values are strings, and the current
        ' month has to be selected by its string form.
        cmbMese.SelectedValue = CStr(Date.Today.Month)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmbMese_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMese.Validating
        ' Keeps the focus on the box when typed text matches no month in the list.
        If cmbMese.Text <> "" And cmbMese.SelectedIndex = -1 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub cmbAnno_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbAnno.Validating
        ' Only numeric years above 2000 may leave the box; for example, 1999 or text such as abc
        ' keeps the focus there.
        If IsNumeric(cmbAnno.Text) AndAlso CType(cmbAnno.Text, Double) > 2000 Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

End Class
