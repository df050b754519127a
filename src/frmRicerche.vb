''' <summary>
''' A search form for income or expense records. Loading sets the date range to the current month
''' and builds one account list per kind, each led by an extra "all" row with code 0. The search
''' handler picks the table and its column prefix, builds the SQL with OLE DB parameters, shows the
''' result in the grid on the second tab and totals the amounts. The result table dbResult and the
''' sort expression orderBy are shared between searching, grid sorting and printing, so the report
''' follows the order last chosen in the grid.
''' </summary>
Public Class frmRicerche

    ''' <summary>
    ''' Account lists filled once on load from db.getTabVoci, "I" for income and "E" for expenses,
    ''' with an added first row whose code 0 means no account filter.
    ''' </summary>
    Private vcIntroitiDal As New DataTable
    Private vcEsitiDal As New DataTable
    Private vcEsitiAl As New DataTable

    Private db As New Model
    Private dbResult As DataTable
    ''' <summary>
    ''' A DataView sort expression built from grid column names, which match the query aliases, so
    ''' the print can sort dbResult the same way as the grid.
    ''' </summary>
    Private orderBy As String = "data ASC"

    ''' <summary>
    ''' On the results tab (index 1) this returns to the criteria tab instead of closing the form.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If TabControl1.SelectedIndex = 1 Then
            TabControl1.SelectedIndex = 0
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmRicerche_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        btnPrint.Visible = False

        ' Subtracting the day of the month and adding one gives the first day: on the 23rd that is
        ' -22 days.
        dataDal.Value = Today.Date.AddDays(-Today.Day + 1)
        ' A month ahead of that first day, then back one day: 23 Sept gives 1 Oct, then 30 Sept.
        dataAl.Value = dataDal.Value.Date.AddMonths(1)
        dataAl.Value = dataAl.Value.Date.AddDays(-1)


        ''imposta la lista dei conti
        If vcIntroitiDal.Rows.Count = 0 Then
            vcIntroitiDal = db.getTabVoci("I")

            ' The row goes in at position 0 with code 0, which the search reads as no account
            ' filter.
            Dim dr = vcIntroitiDal.NewRow()
            dr.Item("Completo") = My.Resources.frmRicerca005
            dr.Item("VOC_codice") = 0
            vcIntroitiDal.Rows.InsertAt(dr, 0)
        End If


        If vcEsitiDal.Rows.Count = 0 Then
            vcEsitiDal = db.getTabVoci("E")

            Dim dr = vcEsitiDal.NewRow()
            dr.Item("Completo") = "Tutti"
            dr.Item("VOC_codice") = 0
            vcEsitiDal.Rows.InsertAt(dr, 0)
        End If

        ' This must run after both lists are filled, since it binds one of them.
        fillSceltaConto()

        testoDescrizione.Focus()


        'formatta dataGrid
        Dim cellStile As New DataGridViewCellStyle
        With cellStile
            .Padding = New Padding(5)
            .Alignment = DataGridViewContentAlignment.MiddleRight
            .Format = "N2"
        End With


        Dim tbcolonnaData As New DataGridViewTextBoxColumn
        With tbcolonnaData
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "data"
            .Name = "data"
            .HeaderText = My.Resources.frmRicerca001
        End With


        Dim tbcolonnaImporto As New DataGridViewTextBoxColumn
        With tbcolonnaImporto
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 15
            .DataPropertyName = "importo"
            .HeaderText = My.Resources.frmRicerca002
            .Name = "importo"
            .DefaultCellStyle = cellStile
        End With

        Dim tbcolonnaDescrizione As New DataGridViewTextBoxColumn
        With tbcolonnaDescrizione
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "descrizione"
            .Name = "descrizione"
            .HeaderText = My.Resources.frmRicerca003
        End With

        Dim tbcolonnaVoce As New DataGridViewTextBoxColumn
        With tbcolonnaVoce
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "voce"
            .Name = "voce"
            .HeaderText = My.Resources.frmRicerca004
        End With


        ' Columns show in the order data, descrizione, voce, importo; their Name values are read
        ' back by dgResults_Sorted and updateTotal.
        dgResults.Columns.AddRange(tbcolonnaData, tbcolonnaDescrizione, tbcolonnaVoce, tbcolonnaImporto)
    End Sub


    ''' <summary>
    ''' Binds the account combo to the list matching the income/expense choice; it runs on load and
    ''' when either option changes.
    ''' </summary>
    Private Sub fillSceltaConto()

        If sceltaEsiti.Checked = True Then
            contoDal.DataSource = vcEsitiDal
        Else
            contoDal.DataSource = vcIntroitiDal
        End If

        contoDal.ValueMember = "VOC_codice"
        contoDal.DisplayMember = "Completo"
        contoDal.Update()
    End Sub

    Private Sub btnCerca_Click(sender As Object, e As EventArgs) Handles btnCerca.Click

        Dim strQuery As String
        Dim queryTabella As String
        Dim queryPrefissoCampi As String
        Dim andAct As Boolean = False
        Dim father As String = ""

        Dim param As OleDb.OleDbParameter
        ' This local Model hides the field, so each search adds its parameters to a new instance.
        Dim db = New Model


        ' For expenses the columns become ESI_data, ESI_descrizione and so on; for income they use
        ' the INT_ prefix.
        If sceltaEsiti.Checked Then
            queryTabella = "TAB_esiti"
            queryPrefissoCampi = "ESI_"
        Else
            queryTabella = "TAB_introiti"
            queryPrefissoCampi = "INT_"
        End If

        ' The aliases give both tables the same column names for the grid and the report, and only
        ' account text in the current language is joined in.
        strQuery = "SELECT t." & queryPrefissoCampi & "data as data, t." & queryPrefissoCampi & "descrizione as descrizione, i.VOC_descrizione as voce, t." & queryPrefissoCampi & "importo as importo" & _
                    " FROM ((TAB_voci_info i INNER JOIN TAB_voci v ON i.VOC_codice = v.VOC_codice)" & _
                    " INNER JOIN " & queryTabella & " t ON v.VOC_codice=t." & queryPrefissoCampi & "codice) " & _
                    " WHERE i.VOC_lang = @lang "

        ' OLE DB binds parameters by position, so each Add must follow the order in which its
        ' placeholder appears in the query text.
        param = New OleDb.OleDbParameter("@lang", OleDb.OleDbType.VarChar)
        param.Value = My.Settings.lang
        db.params.Add(param)

        If Not testoDescrizione.Text = "" Then 'verifica se è stata impostata la descrizione da cercare
            ' The wildcards on both sides give a contains match on the description.
            strQuery &= " AND (" & queryPrefissoCampi & "descrizione LIKE '%'+@description+'%') "

            param = New OleDb.OleDbParameter("@description", OleDb.OleDbType.VarChar)
            param.Value = testoDescrizione.Text
            db.params.Add(param)
        End If

        ' The date filter is used only when the start is not after the end; a reversed range
        ' searches all dates.
        If Not dataDal.Value > dataAl.Value Then
            strQuery &= " AND (" & queryPrefissoCampi & "data >= @dataDal AND " & queryPrefissoCampi & "data <= @dataAl) "

            param = New OleDb.OleDbParameter("@dataDal", OleDb.OleDbType.VarChar)
            param.Value = dataDal.Value
            db.params.Add(param)

            param = New OleDb.OleDbParameter("@dataAl", OleDb.OleDbType.VarChar)
            param.Value = dataAl.Value
            db.params.Add(param)
        End If

        ' Code 0 is the "all" row, so no account condition is added.
        If contoDal.SelectedValue > 0 Then
            strQuery &= " AND " & queryPrefissoCampi & "codice = @contoDal "

            param = New OleDb.OleDbParameter("@contoDal", OleDb.OleDbType.TinyInt)
            param.Value = contoDal.SelectedValue + 0
            db.params.Add(param)
        End If

        ' The grid starts in date order, so the print's orderBy starts again at "data ASC".
        strQuery &= " ORDER BY t." & queryPrefissoCampi & "data"
        orderBy = "data ASC"

        dbResult = db.query(strQuery)


        ' Printing is offered only when there are rows to print.
        If dbResult.Rows.Count > 0 Then
            btnPrint.Visible = True
        Else
            btnPrint.Visible = False
        End If

        dgResults.DataSource = dbResult


        TabControl1.SelectedTab = TabPage2

        ' This runs after binding so that the grid rows exist to be summed.
        updateTotal()

    End Sub

    Private Sub sceltaIntroiti_CheckedChanged(sender As Object, e As EventArgs) Handles sceltaIntroiti.CheckedChanged
        fillSceltaConto()
    End Sub

    Private Sub sceltaEsiti_CheckedChanged(sender As Object, e As EventArgs) Handles sceltaEsiti.CheckedChanged
        fillSceltaConto()
    End Sub

    ''' <summary>
    ''' Opens the report in a new window inside the same MDI parent, fed from the last search
    ''' result.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            btnPrint.Enabled = False
            Dim frmRapportino As New frmReport
            Dim db = New Model

            With frmRapportino.rv
                .LocalReport.ReportPath = "reports\rptResults.rdlc"

                Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                rds.Name = "results"
                ' The view sorts dbResult by orderBy, so the report lists rows in the order last
                ' shown in the grid.
                Dim dataView As DataView = New DataView(dbResult)
                dataView.Sort = orderBy
                rds.Value = dataView
                .LocalReport.DataSources.Add(rds)

                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
            End With

            frmRapportino.MdiParent = Me.MdiParent
            frmRapportino.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            ' The button is enabled again whether the report opened or an error was shown.
            btnPrint.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The sort is saved as, for example, "importo DESC", which becomes the DataView sort when
    ''' printing.
    ''' </summary>
    Private Sub dgResults_Sorted(sender As Object, e As EventArgs) Handles dgResults.Sorted
        'salva l'ordine impostato dall'utente
        If dgResults.SortOrder = SortOrder.Ascending Then
            orderBy = dgResults.SortedColumn.Name & " ASC"
        Else
            orderBy = dgResults.SortedColumn.Name & " DESC"
        End If
    End Sub

    ''' <summary>
    ''' Sums the importo cells of the grid rows and skips non-numeric values such as empty cells;
    ''' for example, 10.5 and 2.25 give 12.75, shown with two decimals in the current culture.
    ''' </summary>
    Private Sub updateTotal()
        Dim total As Double = 0
        For i As Integer = 0 To dgResults.RowCount - 1
            If IsNumeric(dgResults.Rows(i).Cells("importo").Value) Then
                total += dgResults.Rows(i).Cells("importo").Value
            End If

        Next
        txtTotal.Text = Format(total, "n2")
    End Sub
End Class
