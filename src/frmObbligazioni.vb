' Shows the tbl_Giorni records one at a time through bsGiorni and its navigator, with the year and
' a localized month name in text boxes, and a grid of the tbl_Obbligazioni rows whose ID Giorni
' matches the current record. dbg loads only the parent table, while dbo holds the grid's query,
' dataset and adapter. Each change of the current record reruns fillDataGrid, which requeries dbo
' and rebuilds its update command, so it must have run before any dbo.da.Update. Grid edits are
' written back on row validation and when the grid loses validation focus. Debit and credit totals
' are recomputed from the grid rows.
Imports System.Data.OleDb
Public Class frmObbligazioni

    Private dbg As New Model()
    Private dbo As New Model()
    Private bsGiorni As New BindingSource

    ''' <summary>
    ''' Format handler of the month binding: the stored number indexes a 14-slot array where slots 1
    ''' to 12 hold names, so a value of 3 displays as My.Resources.Marzo.
    ''' </summary>
    Private Sub FormatMese(ByVal sender As Object, ByVal e As ConvertEventArgs)
        ' Gestione della visualizzazione del Nome Mese al posto del valore numerico
        Dim nomeMese(13) As String

        nomeMese(1) = My.Resources.Gennaio
        nomeMese(2) = My.Resources.Febbraio
        nomeMese(3) = My.Resources.Marzo
        nomeMese(4) = My.Resources.Aprile
        nomeMese(5) = My.Resources.Maggio
        nomeMese(6) = My.Resources.Giugno
        nomeMese(7) = My.Resources.Luglio
        nomeMese(8) = My.Resources.Agosto
        nomeMese(9) = My.Resources.Settembre
        nomeMese(10) = My.Resources.Ottobre
        nomeMese(11) = My.Resources.Novembre
        nomeMese(12) = My.Resources.Dicembre

        e.Value = nomeMese(e.Value)
    End Sub

    Private Sub ParseMese(ByVal sender As Object, ByVal e As ConvertEventArgs)
        ' Gestione del nome Mese al posto del numero Mese
        Dim nomeMese(13) As String

        nomeMese(1) = My.Resources.Gennaio
        nomeMese(2) = My.Resources.Febbraio
        nomeMese(3) = My.Resources.Marzo
        nomeMese(4) = My.Resources.Aprile
        nomeMese(5) = My.Resources.Maggio
        nomeMese(6) = My.Resources.Giugno
        nomeMese(7) = My.Resources.Luglio
        nomeMese(8) = My.Resources.Agosto
        nomeMese(9) = My.Resources.Settembre
        nomeMese(10) = My.Resources.Ottobre
        nomeMese(11) = My.Resources.Novembre
        nomeMese(12) = My.Resources.Dicembre

        ' A name that matches no month stays text, which the binding cannot convert: the month
        ' value is left as it was.
        If Array.IndexOf(nomeMese, e.Value) > 0 Then e.Value = Array.IndexOf(nomeMese, e.Value)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgvDati_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvDati.CellValidating
        Try
            With dgvDati

                ' Verifichiamo che non sia una riga vuota
                '    (Controllando che non sia la riga nuova)
                If .Rows(e.RowIndex).IsNewRow Then Return

                ' Only cells the user actually edited are checked. Untouched cells pass through.
                If .IsCurrentCellDirty Then
                    Select Case e.ColumnIndex
                        Case Me.dgvDati.Columns("ddare").Index, Me.dgvDati.Columns("davere").Index
                            ' A cleared description becomes a single space, the same placeholder
                            ' DefaultValuesNeeded puts in new rows.
                            If e.FormattedValue.length = 0 Then
                                ' Se valore Nullo
                                '    Necessario lasciare uno spazio vuoto
                                '    x far andare in update datagrid
                                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = " "
                            End If
                        Case Me.dgvDati.Columns("idare").Index, Me.dgvDati.Columns("iavere").Index
                            ' Or evaluates both sides. An empty or non-numeric amount, such as
                            ' "12a", stops validation.
                            If (e.FormattedValue.length = 0 Or Not IsNumeric(e.FormattedValue.ToString)) Then
                                Dim result = MsgBox(My.Resources.frmObb001, MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical, My.Resources.NonValidoErrore)

                                ' Cancel restores the cell's previous value. Retry sets e.Cancel,
                                ' which keeps the focus in the cell until a valid amount is
                                ' entered.
                                If result = MsgBoxResult.Cancel Then
                                    .CancelEdit()
                                Else
                                    e.Cancel = True
                                End If

                                Return
                            End If
                    End Select
                End If
            End With
        Catch ex As Exception
            ' The "198." prefix makes this handler's messages recognizable among the form's other
            ' MsgBox errors.
            MsgBox("198. " & ex.Message)
        End Try
    End Sub

    Private Sub dgvDati_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDati.DataError
        MsgBox(My.Resources.NonValidoInformazioneInserita, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.NonValidoErrore)
        ' Cancelling keeps the grid from raising the conversion error and leaves the user in the
        ' bad cell.
        e.Cancel = True
    End Sub

    Private Sub dgvDati_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvDati.DefaultValuesNeeded

        With e.Row
            .Cells("id").Value = 0
            ' The new obligation is tied to the tbl_Giorni record shown in the navigator, so it
            ' appears again when fillDataGrid requeries for that ID.
            .Cells("idgiorni").Value = bsGiorni.Current("ID Giorni")
            .Cells("ddare").Value = " "
            ' Amounts start at 0, so updateTotal can add the row before the user types anything.
            .Cells("idare").Value = 0
            .Cells("davere").Value = " "
            .Cells("iavere").Value = 0
        End With

    End Sub

    Private Sub frmObbligazioni_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Sorting by ID Giorni makes MoveLast land on the highest ID.
        Dim dt As DataTable = dbg.query("SELECT * FROM tbl_Giorni  ORDER BY [ID Giorni]")
        bsGiorni.DataSource = dt

        ' We vado all’ultimo record inserito
        bsGiorni.MoveLast()

        ' Bind del BindingNavigator
        bnvDati.BindingSource = bsGiorni

        ' Gestione testi caselle
        txtAnno.DataBindings.Add("Text", bsGiorni, "Anno")

        ' Data bindings for the TextBoxes
        '  Mese
        Dim bindMese As Binding = New Binding("Text", bsGiorni, "Mese", True)
        ' The grid's ReadOnly follows the current record's flag column, so records with the flag
        ' set cannot be edited in the grid. It is attached to dgvDati further down, after the
        ' columns exist.
        Dim bindFlag As Binding = New Binding("ReadOnly", bsGiorni, "flag")

        AddHandler bindMese.Format, AddressOf FormatMese
        AddHandler bindMese.Parse, AddressOf ParseMese
        txtMese.DataBindings.Add(bindMese)

        ' Gestione DataGridView
        ' Creazione Stile Numerico a destra con decimali
        Dim styleCurrencyDX As New DataGridViewCellStyle()
        With styleCurrencyDX
            .Padding = New Padding(5)
            .Alignment = DataGridViewContentAlignment.MiddleRight
            ' Two decimals, right aligned, shared by both amount columns.
            .Format = "N2"
        End With

        ' Gestione colonne
        '
        Dim colid As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With colid
            .Visible = False
            .DataPropertyName = "ID Obbligazioni"
            ' The Name values id, idgiorni, ddare, idare, davere and iavere are looked up by the
            ' validation, default-value, total and key handlers. Renaming a column breaks them.
            .Name = "id"

        End With
        colid.Visible = False

        Dim colidgiorni As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With colidgiorni
            .Visible = False
            .DataPropertyName = "ID Giorni"
            .Name = "idgiorni"

        End With
        colidgiorni.Visible = False

        Dim colddare As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With colddare
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' The four visible fill weights add up to 100: 35 for each description and 15 for each
            ' amount.
            .FillWeight = 35
            .DataPropertyName = "Descrizione Dare"
            .Name = "ddare"
            .HeaderText = My.Resources.frmObb002
        End With

        Dim colidare As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With colidare
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "Importo Dare"
            .HeaderText = My.Resources.frmObb003
            .Name = "idare"
            .DefaultCellStyle = styleCurrencyDX
        End With

        Dim coldavere As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With coldavere
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "Descrizione Avere"
            .Name = "davere"
            .HeaderText = My.Resources.frmObb004
        End With

        Dim coliavere As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        With coliavere
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "Importo Avere"
            .HeaderText = My.Resources.frmObb005
            .Name = "iavere"
            .DefaultCellStyle = styleCurrencyDX
        End With

        ' Aggiunta colonne
        '
        dgvDati.Columns.AddRange(colid, colidgiorni, colddare, colidare, coldavere, coliavere)

        ' Bind della grid col flag dell'anno chiuso
        '
        dgvDati.DataBindings.Add(bindFlag)

        ' Al primo giro siamo posizionati all'ultimo record
        fillDataGrid()

        ' Assegnazione DataGridView all'item corrente dell'oggetto barnav
        AddHandler bsGiorni.CurrentItemChanged, AddressOf fillDataGrid
    End Sub

    Private Sub fillDataGrid()
        ' Questa Routine serve a riempire la DataGridView
        ' Al caricamento e al cambiamento dell'oggetto bindingsource
        If bsGiorni.Count > 0 Then
            ' Dobbiamo settare la query
            ' E associare la DB Grid

            ' impostiamo il parametro
            Dim idgiorni As New OleDbParameter("@idgiorni", OleDbType.Integer)
            idgiorni.Value = bsGiorni.Current("ID Giorni")
            ' The parameter is added to dbo.params, which dbo.query uses to fill @idgiorni in the
            ' SELECT below.
            dbo.params.Add(idgiorni)

            ' Eseguiamo la query
            Dim dt As DataTable = dbo.query("SELECT * FROM tbl_Obbligazioni WHERE [ID Giorni] = @idgiorni ORDER BY [ID Obbligazioni]")

            ' Imposto la DataGridView 
            dgvDati.DataSource = dt

            ' Settiamo manualmente il commandbuilder
            ' Updatecommand
            '
            Dim uComm As OleDbCommandBuilder = New OleDbCommandBuilder(dbo.da)
            ' Brackets are required because column names such as ID Giorni and Importo Dare
            ' contain spaces.
            uComm.QuoteSuffix = "]"
            uComm.QuotePrefix = "["
            ' The UPDATE is derived from the adapter's current SELECT, so it is rebuilt after
            ' every requery. While attached to the adapter, the builder also supplies the insert
            ' and delete commands.
            dbo.da.UpdateCommand = uComm.GetUpdateCommand()

            ' The totals are refreshed for the newly loaded rows.
            updateTotal()
        End If
    End Sub

    Private Sub dgvDati_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs)
        Try
            ' Pushes pending deletions and other changes in dbo.ds back through the adapter.
            dbo.da.Update(dbo.ds, dbo.ds.Tables(0).TableName)
        Catch ex As Exception
            MsgBox(ex.Source & ": " & ex.Message)
        End Try
    End Sub

    Private Sub dgvDati_RowValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDati.RowValidated
        ' Se Riga corrente è cambiata
        ' Effettuiamo l'Update del database
        '
        If dgvDati.IsCurrentRowDirty Then
            Try
                ' Rows whose hidden id cell holds no value are not saved. New rows get 0 from
                ' DefaultValuesNeeded, so they pass this check.
                If Not IsNothing(dgvDati.Rows(e.RowIndex).Cells("id").Value) Then
                    dbo.da.Update(dbo.ds, dbo.ds.Tables(0).TableName)
                End If
            Catch ex As Exception
                MsgBox(ex.Source & ": " & ex.Message)
            End Try

        End If
        ' Runs even when nothing changed, so the totals follow every row the user leaves.
        updateTotal()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(dgvDati.CurrentRow) Then
            If MsgBox(My.Resources.frmObb006, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                ' Selecting the current row makes sure SelectedRows is not empty before its first
                ' entry is removed.
                dgvDati.CurrentRow.Selected = True
                dgvDati.Rows.Remove(dgvDati.SelectedRows(0))
            End If
        End If
    End Sub

    Private Sub dgvDati_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDati.Validated
        Try
            ' Leaving the grid saves whatever row validation did not already write.
            dbo.da.Update(dbo.ds, dbo.ds.Tables(0).TableName)
        Catch ex As Exception
            MsgBox(ex.Source & ": " & ex.Message)
        End Try
    End Sub

    Private Sub updateTotal()
        ' Subroutine che calcola e mostra i totali Dare e Avere
        Dim TDare, TAvere As Double
        Try
            ' Scorriamo la tabella
            '
            For Each r As DataGridViewRow In dgvDati.Rows
                ' Late-bound addition: Nothing adds as 0, so the new-row placeholder does not
                ' change the sum. A DBNull amount raises an error and lands in the Catch. For
                ' example, rows of 10.5 and 4.5 give a debit total of 15.
                TDare += r.Cells("idare").Value
                TAvere += r.Cells("iavere").Value
            Next

            ' Visualizzazione
            Me.tavere.Text = FormatNumber(TAvere, 2, , , TriState.True)
            Me.tavere.TextAlign = HorizontalAlignment.Right
            Me.tdare.Text = FormatNumber(TDare, 2, , , TriState.True)
            Me.tdare.TextAlign = HorizontalAlignment.Right
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmObbligazioni_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Load has already run by now, so an empty tbl_Giorni is detected here and the form closes
        ' right after the message.
        If Me.bsGiorni.Count = 0 Then
            dgvDati.Enabled = False
            MsgBox(My.Resources.frmObb007, MsgBoxStyle.Critical, "Tabella Obligazioni vuota")
            Me.Close()
        End If
    End Sub

    Private Sub dgvDati_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub frmObbligazioni_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Applies only when the culture's decimal separator is a comma and the current cell is an
        ' amount column, so the value can pass the IsNumeric check in CellValidating.
        If (e.KeyData = Keys.Decimal) AndAlso (Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = ",") AndAlso _
            dgvDati.CurrentCell IsNot Nothing AndAlso _
            (dgvDati.CurrentCell.OwningColumn.Name = "idare" Or dgvDati.CurrentCell.OwningColumn.Name = "iavere") Then
            ' The keypad key is swallowed and a literal comma is typed in its place.
            e.SuppressKeyPress = True
            My.Computer.Keyboard.SendKeys(",")
        End If
    End Sub

End Class
