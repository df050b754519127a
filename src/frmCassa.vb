Imports System.Data.OleDb
''' <summary>
''' Stato di Cassa: one tbl_StatoDiCassa row per month of tbl_Giorni, shown as one grid line per
''' description with its amount. Save writes the row back, New month opens frmNuovaCassa, Close
''' month calls Model.chiudereCassa; a closed month is read-only.
''' </summary>
Public Class frmCassa

    ''' <summary>
    ''' Separate instances as in frmObbligazioni: the month list is read through dbg, the
    ''' statement through dbc.
    ''' </summary>
    Private dbg As New Model()
    Private dbc As New Model()
    Private bsGiorni As New BindingSource
    Private dtRighe As DataTable
    Private idCassa As Object

    ''' <summary>
    ''' The statement's lines: description column, C/C number ("" where the line has none) and
    ''' amount column. totCassa adds every amount and subtracts those of Detrazioni1-5.
    ''' </summary>
    Private righe(,) As String = {
        {"Descrizione1", "1", "Importo1"}, {"Descrizione2", "2", "Importo2"}, {"Descrizione3", "3", "Importo3"},
        {"Descrizione4", "4", "Importo4"}, {"Descrizione5", "5", "Importo5"}, {"Descrizione6", "6", "Importo6"},
        {"Descrizione7", "7", "Importo7"}, {"Descrizione8", "8", "Importo8"}, {"Descrizione9", "9", "Importo9"},
        {"Descrizione10", "10", "Importo10"}, {"Descrizione11", "11", "Importo11"}, {"Descrizione12", "12", "Importo12"},
        {"Descrizione13", "13", "Importo13F"}, {"Descrizione14", "14", "Importo14F"},
        {"Descrizione15", "15", "Importo15F"}, {"Descrizione16", "16", "Importo16F"},
        {"Titoli1", "", "Importo13"}, {"Titoli2", "", "Importo14"},
        {"Liquido1", "", "Importo15"}, {"Liquido2", "", "Importo16"}, {"Liquido3", "", "Importo16A"}, {"Liquido4", "", "Importo16B"},
        {"Prestiti1", "", "Importo17"},
        {"Sospesi1", "", "Importo18"}, {"Sospesi2", "", "Importo19"}, {"Sospesi3", "", "Importo19A"},
        {"Sospesi4", "", "Importo19B"}, {"Sospesi5", "", "Importo19C"}, {"Sospesi6", "", "Importo19D"},
        {"Detrazioni1", "", "Importo20"}, {"Detrazioni2", "", "Importo21"}, {"Detrazioni3", "", "Importo21A"},
        {"Detrazioni4", "", "Importo21B"}, {"Detrazioni5", "", "Importo21C"}}

    Private Sub FormatMese(ByVal sender As Object, ByVal e As ConvertEventArgs)
        ' Gestione della visualizzazione del Nome Mese al posto del valore numerico
        Dim nomeMese() As String = {"", My.Resources.Gennaio, My.Resources.Febbraio, My.Resources.Marzo, My.Resources.Aprile,
            My.Resources.Maggio, My.Resources.Giugno, My.Resources.Luglio, My.Resources.Agosto,
            My.Resources.Settembre, My.Resources.Ottobre, My.Resources.Novembre, My.Resources.Dicembre}
        e.Value = nomeMese(e.Value)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgvDati_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDati.DataError
        MsgBox(My.Resources.NonValidoInformazioneInserita, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.NonValidoErrore)
        e.Cancel = True
    End Sub

    Private Sub frmCassa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Sorting by ID makes MoveLast below land on the last month created.
        bsGiorni.DataSource = dbg.query("SELECT * FROM tbl_Giorni ORDER BY [ID Giorni]")
        bsGiorni.MoveLast()
        bnvDati.BindingSource = bsGiorni

        ' The boxes only show the current month: nothing is written back (the month's name could not be).
        txtAnno.DataBindings.Add("Text", bsGiorni, "Anno", False, DataSourceUpdateMode.Never)
        Dim bindMese As Binding = New Binding("Text", bsGiorni, "Mese", True, DataSourceUpdateMode.Never)
        AddHandler bindMese.Format, AddressOf FormatMese
        txtMese.DataBindings.Add(bindMese)

        ' Creazione Stile Numerico a destra con decimali
        Dim styleCurrencyDX As New DataGridViewCellStyle()
        With styleCurrencyDX
            .Alignment = DataGridViewContentAlignment.MiddleRight
            .Format = "N2"
        End With

        ' The line's own column name tells the user which line it is (accounts, Titoli, Liquido...).
        Dim colvoce As New DataGridViewTextBoxColumn With {.Name = "voce", .DataPropertyName = "Voce", .HeaderText = "", .ReadOnly = True,
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill, .FillWeight = 20}
        Dim coldescrizione As New DataGridViewTextBoxColumn With {.Name = "descrizione", .DataPropertyName = "Descrizione",
            .HeaderText = My.Resources.Descrizione, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill, .FillWeight = 50}
        Dim colcc As New DataGridViewTextBoxColumn With {.Name = "cc", .DataPropertyName = "CC",
            .HeaderText = "C/C num", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill, .FillWeight = 25}
        Dim colimporto As New DataGridViewTextBoxColumn With {.Name = "importo", .DataPropertyName = "Importo",
            .HeaderText = My.Resources.Importo, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill, .FillWeight = 25,
            .DefaultCellStyle = styleCurrencyDX}
        dgvDati.Columns.AddRange(colvoce, coldescrizione, colcc, colimporto)

        fillDataGrid()
        AddHandler bsGiorni.CurrentItemChanged, AddressOf fillDataGrid
    End Sub

    ''' <summary>
    ''' Moves to the month with this [ID Giorni], reloading the months first: frmNuovaCassa calls it
    ''' after it creates one.
    ''' </summary>
    Public Sub setBindingPosition(ByVal idgiorni As Integer)
        bsGiorni.DataSource = dbg.query("SELECT * FROM tbl_Giorni ORDER BY [ID Giorni]")
        bsGiorni.Position = bsGiorni.Find("ID Giorni", idgiorni)
    End Sub

    Private Sub fillDataGrid()
        ' One grid line per description of the current month's statement
        dtRighe = New DataTable("righe")
        dtRighe.Columns.Add("Voce", GetType(String))
        dtRighe.Columns.Add("Descrizione", GetType(String))
        dtRighe.Columns.Add("CC", GetType(String))
        ' An emptied or non-numeric amount is refused through DataError.
        dtRighe.Columns.Add("Importo", GetType(Double)).AllowDBNull = False
        idCassa = DBNull.Value

        Dim chiusa As Boolean = True
        If bsGiorni.Count > 0 Then
            Dim anno As Integer = bsGiorni.Current("Anno")
            Dim mese As Integer = bsGiorni.Current("Mese")
            Dim dt As DataTable = dbc.getStatoDiCassa(anno, mese)
            If dt.Rows.Count > 0 Then
                idCassa = dt.Rows(0)("id_cassa")
            End If
            ' A month with no statement row shows no lines.
            If Not IsDBNull(idCassa) Then
                Dim r As DataRow = dt.Rows(0)
                For i As Integer = 0 To righe.GetUpperBound(0)
                    dtRighe.Rows.Add(righe(i, 0), r(righe(i, 0)), If(righe(i, 1) = "", DBNull.Value, r("cc" & righe(i, 1))),
                                     If(IsDBNull(r(righe(i, 2))), 0, r(righe(i, 2))))
                Next
                chiusa = dbc.cassaChiusa(anno, mese)
            End If
        End If

        dgvDati.ReadOnly = chiusa
        dgvDati.DataSource = dtRighe
        For i As Integer = 0 To dgvDati.Rows.Count - 1
            ' Lines with no C/C column keep the cell empty.
            If righe(i, 1) = "" Then dgvDati.Rows(i).Cells("cc").ReadOnly = True
        Next
        btnSalva.Enabled = Not chiusa
        btnChiudiCassa.Enabled = Not chiusa
        updateTotal()
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        ' Writes every line back to the month's tbl_StatoDiCassa row; parameters are bound by
        ' position, in the order of the SET list.
        dgvDati.EndEdit()
        Dim sql As String = ""
        For i As Integer = 0 To righe.GetUpperBound(0)
            Dim r As DataRow = dtRighe.Rows(i)
            sql &= "[" & righe(i, 0) & "] = @d" & i & ", "
            dbc.params.Add(New OleDbParameter("@d" & i, OleDbType.VarChar) With {.Value = r("Descrizione")})
            If righe(i, 1) <> "" Then
                sql &= "[C/C num" & righe(i, 1) & "] = @c" & i & ", "
                dbc.params.Add(New OleDbParameter("@c" & i, OleDbType.VarChar) With {.Value = r("CC")})
            End If
            sql &= "[" & righe(i, 2) & "] = @i" & i & ", "
            dbc.params.Add(New OleDbParameter("@i" & i, OleDbType.Double) With {.Value = r("Importo")})
        Next
        dbc.params.Add(New OleDbParameter("@id", OleDbType.Integer) With {.Value = idCassa})
        dbc.exec("UPDATE tbl_StatoDiCassa SET " & sql.TrimEnd(",", " ") & " WHERE [ID StatoCassa] = @id")
        updateTotal()
    End Sub

    Private Sub btnNuovaCassa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCassa.Click
        ' frmNuovaCassa creates the month and moves this form to it through setBindingPosition.
        Dim f As New frmNuovaCassa
        f.ShowDialog()
    End Sub

    Private Sub btnChiudiCassa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudiCassa.Click
        ' chiudereCassa tells the user the outcome; a closed month is shown again read-only.
        If dbc.chiudereCassa(bsGiorni.Current("Anno"), bsGiorni.Current("Mese")) Then
            fillDataGrid()
        End If
    End Sub

    Private Sub btnSaldoManuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaldoManuale.Click
        ' frmSaldoManuale only hides when the user closes it, so its default instance is shown
        ' again; it stays outside the main window.
        frmSaldoManuale.Show()
        frmSaldoManuale.Activate()
    End Sub

    Private Sub updateTotal()
        ' Totale dello stato di cassa salvato
        Dim tot As Double = 0
        If Not IsDBNull(idCassa) Then
            tot = dbc.totCassa(bsGiorni.Current("Anno"), bsGiorni.Current("Mese"))
        End If
        Me.ttotale.Text = FormatNumber(tot, 2, , , TriState.True)
    End Sub

End Class
