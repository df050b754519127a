Imports System.Data.OleDb

''' <summary>
''' Mastro Introiti / Mastro Esiti: the entries of one month, edited in the grid. frmHome sets
''' dbTableType before Show: "I" for income (TAB_introiti, prefix INT_), "E" for expenses
''' (TAB_esiti, prefix ESI_).
''' </summary>
Public Class frmDati
    Public dbTableType As String
    Private dbPrefix As String
    Private dbTableName As String
    Private db As New Model
    Private WithEvents ddt As New DataTable
    Private bs As New BindingSource
    Private anno As Integer
    Private mese As Integer

    Private Sub frmDati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If dbTableType = "I" Then
            dbPrefix = "INT_"
            dbTableName = "TAB_introiti"
        Else
            dbPrefix = "ESI_"
            dbTableName = "TAB_esiti"
        End If

        ' The key, the head link (num), the detail flag and the split total stay hidden.
        Dim colid As New DataGridViewTextBoxColumn With {.Visible = False, .DataPropertyName = dbPrefix & "num", .Name = "id"}
        Dim colnum As New DataGridViewTextBoxColumn With {.Visible = False, .DataPropertyName = "num", .Name = "num"}
        Dim coldettaglio As New DataGridViewTextBoxColumn With {.Visible = False, .DataPropertyName = "Dettaglio", .Name = "Dettaglio"}
        Dim colimporto2 As New DataGridViewTextBoxColumn With {.Visible = False, .DataPropertyName = "importo2", .Name = "importo2"}

        Dim colgiorno As New DataGridViewTextBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .FillWeight = 10,
            .DataPropertyName = "giorno",
            .Name = "giorno",
            .HeaderText = My.Resources.Giorno
        }
        Dim coldescrizione As New DataGridViewTextBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .FillWeight = 45,
            .DataPropertyName = "descrizione",
            .Name = "descrizione",
            .HeaderText = My.Resources.Descrizione,
            .MaxInputLength = 255
        }
        Dim colvoce As New DataGridViewComboBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .FillWeight = 30,
            .DataPropertyName = "voce",
            .DataSource = db.getTabVoci(dbTableType),
            .DisplayMember = "Completo",
            .ValueMember = "VOC_codice",
            .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox,
            .Name = "voce",
            .HeaderText = My.Resources.Voce_di_contabilita
        }
        Dim colimporto As New DataGridViewTextBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .FillWeight = 15,
            .DataPropertyName = "importo",
            .Name = "importo",
            .HeaderText = My.Resources.Importo
        }
        colimporto.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colimporto.DefaultCellStyle.Format = "N2"

        ' False before DataSource is set, or the grid adds its own columns next to these.
        dgvDati.AutoGenerateColumns = False
        dgvDati.Columns.AddRange({colid, colnum, coldettaglio, colgiorno, coldescrizione, colvoce, colimporto, colimporto2})
        bnvDati.BindingSource = bs

        ' The picker starts on today's month.
        fillDataGrid()
    End Sub

    Private Sub dtpMese_ValueChanged(sender As Object, e As EventArgs) Handles dtpMese.ValueChanged
        fillDataGrid()
    End Sub

    ''' <summary>
    ''' Loads the chosen month's entries. A month closed by the cash statement is read-only.
    ''' </summary>
    Private Sub fillDataGrid()
        anno = dtpMese.Value.Year
        mese = dtpMese.Value.Month
        ddt = db.getTabDati(dbTableType, anno, mese)

        Dim chiusa As Boolean = db.cassaChiusa(anno, mese)
        ddt.DefaultView.AllowNew = Not chiusa
        ddt.DefaultView.AllowDelete = Not chiusa
        dgvDati.ReadOnly = chiusa
        btnDettagli.Enabled = Not chiusa

        bs.DataSource = ddt
        dgvDati.DataSource = bs
        updateTotal()
    End Sub

    Private Sub updateTotal()
        Dim total As Double
        If dbTableType = "I" Then
            total = db.totIntroiti(anno, mese)
        Else
            total = db.totEsiti(anno, mese)
        End If
        txtTotale.Text = FormatNumber(total, 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
    End Sub

    ''' <summary>
    ''' Detail lines of the entry with key id: rows whose num holds id, the head itself left out.
    ''' </summary>
    Private Function contaDettagli(id As Integer) As Integer
        Dim par As New OleDbParameter("@pNum", OleDbType.Integer)
        par.Value = id
        db.params.Add(par)
        par = New OleDbParameter("@pId", OleDbType.Integer)
        par.Value = id
        db.params.Add(par)
        Dim dt As DataTable = db.query("SELECT COUNT(*) FROM " & dbTableName & " WHERE num = @pNum AND " & dbPrefix & "num <> @pId")
        If dt.Rows.Count = 0 Then Return 0
        Return dt.Rows(0)(0)
    End Function

    Private Sub dgvDati_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgvDati.DefaultValuesNeeded
        If dbTableType = "I" Then
            e.Row.Cells("voce").Value = My.Settings.INT_defaultVoce
        Else
            e.Row.Cells("voce").Value = My.Settings.ESI_defaultVoce
        End If
    End Sub

    Private Sub dgvDati_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvDati.RowValidating
        ' Only edited rows are checked, in column order; only the first failure is reported.
        If dgvDati.IsCurrentRowDirty Then
            With dgvDati.Rows(e.RowIndex)
                If Not IsNumeric(.Cells("giorno").Value) OrElse .Cells("giorno").Value < 1 OrElse .Cells("giorno").Value > Date.DaysInMonth(anno, mese) Then
                    rifiuta(e, "giorno", My.Resources.InsericiGiornoValido, My.Resources.NonValidoGiorno)
                ElseIf IsDBNull(.Cells("descrizione").Value) OrElse IsNothing(.Cells("descrizione").Value) Then
                    rifiuta(e, "descrizione", My.Resources.NonValidoDescrizione, My.Resources.NonValidoErrore)
                ElseIf Not IsNumeric(.Cells("importo").Value) Then
                    rifiuta(e, "importo", My.Resources.NonValidoImporto, My.Resources.NonValidoErrore)
                ElseIf Not IsNumeric(.Cells("voce").Value) OrElse .Cells("voce").Value = 0 Then
                    rifiuta(e, "voce", My.Resources.VoceScegliUnValore, My.Resources.NonValidoCodice)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' As in frmDetails: Cancel drops the row's edit, any other answer keeps the row for correction.
    ''' </summary>
    Private Sub rifiuta(e As DataGridViewCellCancelEventArgs, colonna As String, testo As String, titolo As String)
        If MsgBox(testo, MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical, titolo) = MsgBoxResult.Cancel Then
            dgvDati.CancelEdit()
        Else
            dgvDati.Rows(e.RowIndex).Cells(colonna).Selected = True
            e.Cancel = True
        End If
    End Sub

    Private Sub dgvDati_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDati.RowValidated
        ' Nothing pending means the row left was not edited.
        If ddt.GetChanges Is Nothing Then Exit Sub

        With dgvDati.Rows(e.RowIndex)
            Dim data As Date = DateSerial(anno, mese, .Cells("giorno").Value)
            If IsDBNull(.Cells("id").Value) Then
                db.insertDati(dbTableType, data, .Cells("importo").Value, .Cells("descrizione").Value, .Cells("voce").Value)
                ' The new key, so that a later edit of the row updates it; as in frmDetails.
                If db.ex = "" Then .Cells("id").Value = If(db.lastID = 0, db.getMaxId(dbTableName, dbPrefix & "num"), db.lastID)
            Else
                ' Parameters in placeholder order.
                Dim par As New OleDbParameter("@pData", OleDbType.Date)
                par.Value = data
                db.params.Add(par)
                par = New OleDbParameter("@pImporto", OleDbType.Double)
                par.Value = .Cells("importo").Value
                db.params.Add(par)
                par = New OleDbParameter("@pDescrizione", OleDbType.VarChar)
                par.Value = .Cells("descrizione").Value
                db.params.Add(par)
                par = New OleDbParameter("@pVoce", OleDbType.Integer)
                par.Value = .Cells("voce").Value
                db.params.Add(par)
                par = New OleDbParameter("@pNum", OleDbType.Integer)
                par.Value = .Cells("id").Value
                db.params.Add(par)
                db.exec("UPDATE " & dbTableName & " SET " & dbPrefix & "data = @pData, " & dbPrefix & "importo = @pImporto, " & dbPrefix & "descrizione = @pDescrizione, " & dbPrefix & "codice = @pVoce WHERE " & dbPrefix & "num = @pNum")
            End If
        End With

        ' exec has already shown a failure; the row then goes back to what is stored.
        If db.ex = "" Then
            ddt.AcceptChanges()
        Else
            ddt.RejectChanges()
        End If
        updateTotal()
    End Sub

    ''' <summary>
    ''' A row removed in the grid or with the navigator's delete button is deleted from the table,
    ''' unless detail lines hang on it.
    ''' </summary>
    Private Sub row_deleted(sender As Object, e As DataRowChangeEventArgs) Handles ddt.RowDeleted
        ' A deleted row can only be read in its Original version.
        Dim id As Integer = e.Row(dbPrefix & "num", DataRowVersion.Original)
        Dim n As Integer = contaDettagli(id)
        If n > 0 Then
            MsgBox(My.Resources.frmDati_HasDetailsCannotBeDeleted.Replace("%1", n), MsgBoxStyle.Critical, My.Resources.frmDati_Error)
            e.Row.RejectChanges()
            Exit Sub
        End If

        Dim par As New OleDbParameter("@pNum", OleDbType.Integer)
        par.Value = id
        db.params.Add(par)
        db.exec("DELETE FROM " & dbTableName & " WHERE " & dbPrefix & "num = @pNum")
        If db.ex = "" Then
            e.Row.AcceptChanges()
        Else
            e.Row.RejectChanges()
        End If
        updateTotal()
    End Sub

    Private Sub dgvDati_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvDati.DataError
        ' A typed day or amount that is not a number. A new row's item may be a default the list
        ' lacks (0 until chosen), which only fails to display: no message for that.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.NonValidoInformazioneInserita, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.NonValidoErrore)
        End If
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Opens the breakdown of the current entry into detail lines; the grid reloads after it.
    ''' </summary>
    Private Sub btnDettagli_Click(sender As Object, e As EventArgs) Handles btnDettagli.Click
        ' A row not yet saved has no key to hang details on.
        If dgvDati.CurrentRow Is Nothing OrElse Not IsNumeric(dgvDati.CurrentRow.Cells("id").Value) Then Exit Sub

        Dim f As New frmDetails
        With dgvDati.CurrentRow
            f.id = .Cells("id").Value
            f.data = DateSerial(anno, mese, .Cells("giorno").Value)
            ' An entry already split keeps its whole amount in importo2; its own amount is one part.
            If contaDettagli(f.id) > 0 Then
                f.TotalNeeded = .Cells("importo2").Value
            Else
                f.TotalNeeded = .Cells("importo").Value
            End If
        End With
        f.dbPrefix = dbPrefix
        f.dbTableName = dbTableName
        f.dbTableType = dbTableType
        f.ShowDialog()
        fillDataGrid()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
