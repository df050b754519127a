' Maintains a year's planned income ("I") and expense ("E") entries in two editable grids, saves
' each grid's changes as rows are left, and shows both totals. Load builds the grids' columns, but
' data waits for Shown, which sets isReady; after that each change of year in cmbAnno calls
' fillDataGrid, which rebuilds two OleDb adapters and refills tblprogI and tblprogE in the shared
' DataSet. The RowValidated handlers push pending changes through those adapters and recompute the
' totals with updateTotal. Other buttons print the year's report, start a new year through a
' dialog, remove selected rows or open related forms.
Imports Microsoft.Reporting.WinForms

Public Class frmProgrammazione
    ''' <summary>
    ''' Adapters for the selected year's income and expense rows, rebuilt by fillDataGrid on each
    ''' change of year and used by the RowValidated handlers to save.
    ''' </summary>
    Private daI As System.Data.OleDb.OleDbDataAdapter
    Private daE As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the two tables tblprogI and tblprogE that the grids are bound to.
    ''' </summary>
    Private ds As New DataSet()
    Private db As New Model()
    Private dbi As New Model()
    Private dbe As New Model()
    Private bsProg As New BindingSource()
    ''' <summary>
    ''' Code of the blank voce entry added in Load (0), used for new grid rows and passed to the
    ''' new-year dialog.
    ''' </summary>
    Private defaultInt, defaultEsi As Object
    ''' <summary>
    ''' Stays False until Shown, so the SelectedValueChanged raised while Load binds cmbAnno does
    ''' not fill grids whose columns are not yet added.
    ''' </summary>
    Private isReady As Boolean = False
    Public selectedAnno As Object

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shows the localized message, then the exception's own text, and sets Cancel on the event.
    ''' </summary>
    Private Sub dgvIntroiti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvIntroiti.DataError
        MsgBox(My.Resources.NonValidoInformazioneInserita, MsgBoxStyle.Critical, My.Resources.NonValidoErrore)
        MsgBox(e.Exception.Message)

        e.Cancel = True
    End Sub

    Private Sub dgvIntroiti_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgvIntroiti.DefaultValuesNeeded
        With e.Row
            .Cells("id").Value = 0
            ' New rows take the year shown in cmbAnno and the income type, so they belong to the
            ' loaded table's year.
            .Cells("anno").Value = cmbAnno.Text
            .Cells("tipo").Value = "I"
            .Cells("importo").Value = 0
            .Cells("voce").Value = defaultInt
        End With
    End Sub

    Private Sub dgvEsiti_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgvEsiti.DefaultValuesNeeded
        With e.Row
            .Cells("id").Value = 0
            .Cells("anno").Value = cmbAnno.Text
            .Cells("tipo").Value = "E"
            .Cells("importo").Value = 0
            .Cells("voce").Value = defaultEsi
        End With
    End Sub

    Private Sub frmProgrammazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' getAnni lists years newest first, so the most recent year is the initial selection.
        cmbAnno.DataSource = getAnni()
        cmbAnno.DisplayMember = "anno"
        cmbAnno.ValueMember = "anno"


        ' One style shared by both amount columns: two decimals with digit grouping,
        ' right-aligned, padded.
        Dim style As New DataGridViewCellStyle()
        With style
            .Padding = New Padding(5)
            .Alignment = DataGridViewContentAlignment.MiddleRight
            .Format = "N2"
        End With

        ' Hidden id, anno and tipo columns keep these fields bound and give the handlers named
        ' cells to write, such as anno and tipo in RowValidated.
        Dim dgvIdInt As New DataGridViewTextBoxColumn()
        With dgvIdInt
            .Visible = False
            .DataPropertyName = "id"
            .Name = "id"
        End With
        dgvIdInt.Visible = False

        Dim dgvIdEsi As New DataGridViewTextBoxColumn()
        With dgvIdEsi
            .Visible = False
            .DataPropertyName = "id"
            .Name = "id"
        End With
        dgvIdEsi.Visible = False

        Dim dgvAnnoInt As New DataGridViewTextBoxColumn()
        With dgvAnnoInt
            .Visible = False
            .DataPropertyName = "anno"
            .Name = "anno"
        End With
        dgvAnnoInt.Visible = False

        Dim dgvAnnoEsi As New DataGridViewTextBoxColumn()
        With dgvAnnoEsi
            .Visible = False
            .DataPropertyName = "anno"
            .Name = "anno"
        End With
        dgvAnnoEsi.Visible = False

        Dim dgvTipoInt As New DataGridViewTextBoxColumn()
        With dgvTipoInt
            .Visible = False
            .DataPropertyName = "tipo"
            .Name = "tipo"
        End With
        dgvTipoInt.Visible = False

        Dim dgvTipoEsi As New DataGridViewTextBoxColumn()
        With dgvTipoEsi
            .Visible = False
            .DataPropertyName = "tipo"
            .Name = "tipo"
        End With
        dgvTipoEsi.Visible = False

        Dim db As New Model()

        Dim dgvVociInt As New DataGridViewComboBoxColumn()
        ' A blank entry with code 0 is put first so a row can show an empty voce; Rows(0) then is
        ' that entry, making defaultInt 0.
        Dim tabellaVociI As System.Data.DataTable = db.getTabVoci("I")
        Dim defaultRow As DataRow = tabellaVociI.NewRow
        defaultRow("completo") = " "
        defaultRow("VOC_codice") = 0
        tabellaVociI.Rows.InsertAt(defaultRow, 0)
        ' The combo stores VOC_codice in the row's voce field and shows the Completo text of the
        ' matching entry.
        With dgvVociInt
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "voce"
            .DataSource = tabellaVociI
            .DisplayMember = "Completo"
            .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            .Name = "voce"
            .Resizable = DataGridViewTriState.[True]
            .SortMode = DataGridViewColumnSortMode.Automatic
            .ValueMember = "VOC_codice"
            .HeaderText = My.Resources.frmProgrammazione001
        End With
        defaultInt = tabellaVociI.Rows(0)("VOC_codice")

        Dim dgvVociEsi As New DataGridViewComboBoxColumn()
        Dim tabellaVociE As DataTable = db.getTabVoci("E")
        Dim defaultRow2 As DataRow = tabellaVociE.NewRow
        defaultRow2("completo") = " "
        defaultRow2("VOC_codice") = 0
        tabellaVociE.Rows.InsertAt(defaultRow2, 0)


        With dgvVociEsi
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "voce"
            .DataSource = tabellaVociE
            .DisplayMember = "Completo"
            .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            .Name = "voce"
            .Resizable = DataGridViewTriState.[True]
            .SortMode = DataGridViewColumnSortMode.Automatic
            .ValueMember = "VOC_codice"
            .HeaderText = My.Resources.frmProgrammazione002
        End With
        defaultEsi = tabellaVociE.Rows(0)("VOC_codice")


        Dim dgvImportoInt As New DataGridViewTextBoxColumn()
        With dgvImportoInt
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "importo"
            .HeaderText = My.Resources.frmProgrammazione003
            .Name = "importo"
            .DefaultCellStyle = style
        End With

        Dim dgvImportoEsi As New DataGridViewTextBoxColumn()
        With dgvImportoEsi
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "importo"
            .HeaderText = My.Resources.frmProgrammazione003
            .Name = "importo"
            .DefaultCellStyle = style
        End With

        ' Columns are matched to table fields by DataPropertyName once fillDataGrid sets
        ' DataSource.
        dgvIntroiti.Columns.AddRange(New DataGridViewColumn() _
            {dgvIdInt, dgvTipoInt, dgvVociInt, dgvAnnoInt, dgvImportoInt})

        dgvEsiti.Columns.AddRange(New DataGridViewColumn() _
            {dgvIdEsi, dgvTipoEsi, dgvVociEsi, dgvAnnoEsi, dgvImportoEsi})

    End Sub

    ''' <summary>
    ''' Loads both tables for the year in cmbAnno and binds them; if no year is selected, both grids
    ''' are disabled instead.
    ''' </summary>
    Private Sub fillDataGrid()
        If Not isReady Then Exit Sub
        If Not IsNothing(cmbAnno.SelectedValue) Then
            ' Skips the moment during binding when the combo's text is the bound row's type name
            ' rather than a year, which CInt could not convert.
            If cmbAnno.Text <> "System.Data.DataRowView" Then

                dgvIntroiti.Enabled = True
                daI = dbi.getProgrammazioneAdapter(CInt(cmbAnno.Text), "I")
                Dim cb As OleDb.OleDbCommandBuilder
                ' The command builder derives update, insert and delete commands from the
                ' adapter's select; brackets quote names such as [anno].
                cb = New System.Data.OleDb.OleDbCommandBuilder(daI)
                cb.QuoteSuffix = "]"
                cb.QuotePrefix = "["
                daI.UpdateCommand = cb.GetUpdateCommand()


                ' Clearing first keeps rows of the previously chosen year from staying in the
                ' table when Fill adds the new year's rows.
                If Not IsNothing(ds.Tables("tblprogI")) Then
                    ds.Tables("tblprogI").Clear()
                End If
                daI.Fill(ds, "tblprogI")

                dgvIntroiti.DataSource = ds.Tables("tblprogI")

                dgvEsiti.Enabled = True
                daE = dbi.getProgrammazioneAdapter(CInt(cmbAnno.Text), "E")
                Dim cbe As OleDb.OleDbCommandBuilder
                cbe = New System.Data.OleDb.OleDbCommandBuilder(daE)
                cbe.QuoteSuffix = "]"
                cbe.QuotePrefix = "["
                daE.UpdateCommand = cbe.GetUpdateCommand()

                If Not IsNothing(ds.Tables("tblprogE")) Then
                    ds.Tables("tblprogE").Clear()
                End If
                daE.Fill(ds, "tblprogE")

                dgvEsiti.DataSource = ds.Tables("tblprogE")

                ' Totals are read from the grid cells, so they are computed after both grids are
                ' bound.
                updateTotal()
                Return
            End If
        End If
        dgvIntroiti.Enabled = False
        dgvEsiti.Enabled = False
    End Sub


    ''' <summary>
    ''' Runs when the user leaves an expense row; saves only if the table holds added, modified or
    ''' deleted rows.
    ''' </summary>
    Private Sub dgvEsiti_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgvEsiti.RowValidated
        Dim dt As DataTable = ds.Tables("tblprogE").GetChanges(DataRowState.Added)
        Dim dtUpd As DataTable = ds.Tables("tblprogE").GetChanges(DataRowState.Modified)
        Dim dtDel As DataTable = ds.Tables("tblprogE").GetChanges(DataRowState.Deleted)

        Try
            If dt IsNot Nothing OrElse dtUpd IsNot Nothing OrElse dtDel IsNot Nothing Then
                ' Stamps the row with the current year and the expense type before saving,
                ' whatever was typed or defaulted.
                dgvEsiti.Rows(e.RowIndex).Cells("anno").Value = cmbAnno.Text
                dgvEsiti.Rows(e.RowIndex).Cells("tipo").Value = "E"

                ' Sends inserts, updates and deletes through the builder's commands; a failure
                ' shows its source and message, and the changes stay pending until a later
                ' validation.
                daE.Update(ds.Tables("tblprogE"))
                ' Only this table: pending changes in tblprogI wait for their own grid's save.
                ds.Tables("tblprogE").AcceptChanges()
                updateTotal()
            End If
        Catch ex As Exception
            MsgBox(ex.Source & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same save as for expenses, on tblprogI with type "I".
    ''' </summary>
    Private Sub dgvIntroiti_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgvIntroiti.RowValidated
        Dim dt As DataTable = ds.Tables("tblprogI").GetChanges(DataRowState.Added)
        Dim dtUpd As DataTable = ds.Tables("tblprogI").GetChanges(DataRowState.Modified)
        Dim dtDel As DataTable = ds.Tables("tblprogI").GetChanges(DataRowState.Deleted)

        Try
            If dt IsNot Nothing OrElse dtUpd IsNot Nothing OrElse dtDel IsNot Nothing Then
                dgvIntroiti.Rows(e.RowIndex).Cells("anno").Value = cmbAnno.Text
                dgvIntroiti.Rows(e.RowIndex).Cells("tipo").Value = "I"

                daI.Update(ds.Tables("tblprogI"))
                ' Only this table: pending changes in tblprogE wait for their own grid's save.
                ds.Tables("tblprogI").AcceptChanges()
                updateTotal()
            End If
        Catch ex As Exception
            MsgBox(ex.Source & ": " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sums the importo cells of each grid into the two total boxes.
    ''' </summary>
    Private Sub updateTotal()
        Dim totInt, totEsi As Double
        Try
            ' Cells with no number, such as the row for new entries or a null amount, are skipped.
            ' Example: 100 and 250.5 give 350.50, digits grouped.
            For Each riga As DataGridViewRow In dgvIntroiti.Rows
                If IsNumeric(riga.Cells("importo").Value) Then
                    totInt += riga.Cells("importo").Value
                End If
            Next
            For Each riga As DataGridViewRow In dgvEsiti.Rows
                If IsNumeric(riga.Cells("importo").Value) Then
                    totEsi += riga.Cells("importo").Value
                End If
            Next
            ' Two decimals with digit grouping (the fifth argument), matching the grids' N2
            ' format.
            tintroiti.Text = FormatNumber(totInt, 2,,, True)
            tintroiti.TextAlign = HorizontalAlignment.Right
            tesiti.Text = FormatNumber(totEsi, 2,,, True)
            tesiti.TextAlign = HorizontalAlignment.Right
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub frmProgrammazione_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        isReady = True
        fillDataGrid()
    End Sub

    ''' <summary>
    ''' When the culture's decimal separator is a comma and an amount cell is current in either
    ''' grid, the keypad's decimal key is swapped for a typed comma, so the amount parses in that
    ''' culture.
    ''' </summary>
    Private Sub frmProgrammazione_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Decimal Then
            If Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
                If (dgvIntroiti.CurrentCell IsNot Nothing AndAlso dgvIntroiti.CurrentCell.OwningColumn.Name = "importo") Or _
                  (dgvEsiti.CurrentCell IsNot Nothing AndAlso dgvEsiti.CurrentCell.OwningColumn.Name = "importo") Then
                    e.SuppressKeyPress = True
                    My.Computer.Keyboard.SendKeys(",")
                End If
            End If
        End If

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' With no year loaded (e.g. an empty data file) there is no table to add to.
        If IsNothing(ds.Tables("tblprogE")) Then Exit Sub
        ' The selected tab decides which grid gets the new row.
        If tabDati.SelectedTab Is tabEsiti Then
            ' A grid row beyond the table's shown rows (deleted ones are not shown) is the row for
            ' new entries; focus its voce cell instead of adding another.
            If dgvEsiti.RowCount > ds.Tables("tblprogE").DefaultView.Count Then
                dgvEsiti.CurrentCell = dgvEsiti.Rows(dgvEsiti.RowCount - 1).Cells("voce")
                Return
            End If
            dgvEsiti.Rows.Add()
        Else
            If dgvIntroiti.RowCount > ds.Tables("tblprogI").DefaultView.Count Then
                dgvIntroiti.CurrentCell = dgvIntroiti.Rows(dgvIntroiti.RowCount - 1).Cells("voce")
                Return
            End If
            dgvIntroiti.Rows.Add()
        End If

    End Sub

    Private Sub cmbAnno_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbAnno.SelectedValueChanged
        fillDataGrid()
    End Sub

    ''' <summary>
    ''' Each call first removes rows with no year, then returns the distinct years, newest first.
    ''' </summary>
    Private Function getAnni() As DataTable
        db.query("DELETE FROM tblProgrammazione WHERE anno IS NULL")
        Return db.query("SELECT DISTINCT [anno] FROM tblProgrammazione WHERE anno IS NOT NULL ORDER BY [anno] DESC")
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' The button stays disabled while the report is built and is enabled again in Finally,
            ' even after an error.
            btnPrint.Enabled = False
            Dim frmrep As New frmReport
            Dim ds As DataTable = New DataTable()
            Dim rds As ReportDataSource

            Dim lang As String = My.Settings.lang
            With frmrep.rv
                .ProcessingMode = ProcessingMode.Local
                With .LocalReport
                    .ReportPath = "reports\rptProgrammazione.rdlc"
                    ' Report data is read from the database through db, not from the grids'
                    ' DataSet; the local ds here is a separate DataTable.
                    ds = db.getProgrammazione(CInt(cmbAnno.Text), "I")
                    rds = New ReportDataSource
                    rds.Name = "Introiti"
                    rds.Value = ds
                    .DataSources.Add(rds)

                    ds = db.getProgrammazione(CInt(cmbAnno.Text), "E")
                    rds = New ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = ds
                    .DataSources.Add(rds)

                    Dim selectedAnno As Integer = CInt(cmbAnno.Text)
                    ' Previous-year figures feed the opening balance parameters: a selected year Y
                    ' gives Y - 1.
                    Dim precAnno As Integer = selectedAnno - 1

                    .SetParameters(New ReportParameter("provincia", db.getNomeProvincia))
                    .SetParameters(New ReportParameter("casa", db.getNomeCasa))
                    .SetParameters(New ReportParameter("anno", cmbAnno.Text))
                    .SetParameters(New ReportParameter("title", My.Resources.frmProgrammazione004))

                    .SetParameters(New ReportParameter("resto_precedente", CStr(db.totCassa(precAnno, 12))))
                    .SetParameters(New ReportParameter("dare", CStr(db.totDare(precAnno, 12, 12))))
                    .SetParameters(New ReportParameter("avere", CStr(db.totAvere(precAnno, 12, 12))))

                End With
            End With
            frmrep.Text = My.Resources.frmStampa004
            ' The report opens inside the same MDI parent as this form.
            frmrep.MdiParent = Me.MdiParent
            frmrep.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            btnPrint.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' After the dialog closes, the year it returns becomes the first list entry and is selected by
    ''' text, which reloads the grids through cmbAnno_SelectedValueChanged.
    ''' </summary>
    Private Sub btnNewYear_Click(sender As Object, e As EventArgs) Handles btnNewYear.Click
        Dim frm As New frmProgrammazioneNuovoAnno
        ' The dialog gets the same blank voce codes the grids use for new rows.
        frm.defaultEsi = defaultEsi
        frm.defaultInt = defaultInt

        frm.ShowDialog(Me)
        Dim ta As DataTable = getAnni()
        Dim rw As DataRow = ta.NewRow
        rw("anno") = frm.nuovoAnno
        ta.Rows.InsertAt(rw, 0)
        cmbAnno.DataSource = ta
        cmbAnno.DisplayMember = "anno"
        cmbAnno.ValueMember = "anno"
        cmbAnno.Text = CStr(frm.nuovoAnno)
    End Sub

    ''' <summary>
    ''' Removes the rows selected in the grid of the current tab after a Yes answer; the bound
    ''' DataRows become Deleted, which a later RowValidated sends through the adapter.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If MsgBox("Delete?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim grd As DataGridViewEnterToTab
        Dim tbl As String
        If tabDati.SelectedTab Is tabEsiti Then
            grd = dgvEsiti
            tbl = "tblprogE"
        Else
            grd = dgvIntroiti
            tbl = "tblprogI"
        End If
        For Each row As DataGridViewRow In grd.SelectedRows
            grd.Rows.Remove(row)
        Next
    End Sub

    Private Sub btnProgrammed_Click(sender As Object, e As EventArgs) Handles btnProgrammed.Click
        ' frmProgrammed only hides when closed, so its default instance is shown again; it stays
        ' outside the main window, whose closing it would otherwise cancel.
        frmProgrammed.Show()
        frmProgrammed.Activate()
    End Sub

    Private Sub btnRiConProg_Click(sender As Object, e As EventArgs) Handles btnRiConProg.Click
        ' Each click opens a new instance in the same MDI parent.
        Dim f As New frmRiConProg With {.MdiParent = Me.MdiParent}
        f.Show()
    End Sub
End Class
