Imports System.ComponentModel
Imports System.Diagnostics
Imports System.IO
Imports System.Data.OleDb
''' <summary>
''' Opens every report of the selected month and year in its own viewer window, and exports months
''' to separate Access files. The shared fields mAnno, mMese and mAnnoMese are the link between the
''' Mese and Anno combos and every report handler, so they must be set before any button is pressed.
''' </summary>
Public Class frmStampa
    ''' <summary>
    ''' This stays False until cmbNotes_Enter fills the notes combo, so the database is read only on
    ''' first focus. btnNotes_Click sets it back to False so that notes edited in the dialog are
    ''' read again.
    ''' </summary>
    Dim noteLoaded As Boolean = False
    ''' <summary>
    ''' The order must follow the calendar. Mese.SelectedIndex is 0-based and indexes this array
    ''' directly, and the month number is SelectedIndex + 1.
    ''' </summary>
    Dim months() As String = {My.Resources.Gennaio, My.Resources.Febbraio, My.Resources.Marzo, My.Resources.Aprile, My.Resources.Maggio, My.Resources.Giugno, My.Resources.Luglio, My.Resources.Agosto, My.Resources.Settembre, My.Resources.Ottobre, My.Resources.Novembre, My.Resources.Dicembre}

    ''' <summary>
    ''' mAnno is the year and mMese the month from 1 to 12. They are assigned only in the two
    ''' selection handlers and in the Shown handler, and the buttons read them without looking at
    ''' the combos.
    ''' </summary>
    Dim mAnno, mMese As Integer
    ''' <summary>
    ''' This is the label passed as the annomese report parameter. It is built as months(index), a
    ''' space, then the Anno text, so index 2 with year Y gives the March resource followed by " Y".
    ''' </summary>
    Dim mAnnoMese As String

    ''' <summary>
    ''' Binding Mese and setting its SelectedIndex can raise Mese_SelectedIndexChanged while Anno is
    ''' still empty. That handler therefore reads the year through Val, and the Shown handler reads
    ''' both combos again afterwards.
    ''' </summary>
    Private Sub frmStampa_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The progress bar is visible only while btnBackup_Click runs the export. The end of that
        ' handler hides it again and shows the choice controls.
        ProgressBar1.Visible = False

        With Mese
            ' Binding to the months array makes the list order match the array, so
            ' months(Mese.SelectedIndex) is always the text shown in the combo.
            .DataSource = months
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
            ' This starts on the current month. For example, March gives index 2 and mMese 3.
            .SelectedIndex = Date.Today.Month - 1
        End With

        ' Anno is a plain item list, not bound, and every handler reads Anno.Text rather than the
        ' selected item.
        With Anno
            ' The list holds eleven years: the current year and the ten before it.
            For d As Integer = Date.Today.Year - 10 To Date.Today.Year
                ' The years are added in ascending order, so the current year is the last of the
                ' eleven items.
                .Items.Add(d)
            Next

            ' This sets the edit text, not the selected item. The fields are filled from Anno.Text
            ' in the Shown handler.
            .SelectedText = Date.Today.Year

            ' Suggest mode only proposes matching years while typing. Typed text that is not in
            ' the list still ends up in Anno.Text.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With


    End Sub

    ''' <summary>
    ''' Only this form is closed. Viewers opened from here are children of the MDI parent, not of
    ''' this form.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any error while building the report is shown in a message. Finally re-enables the button
    ''' either way.
    ''' </summary>
    Private Sub cmdEsitiRaggr_Click(sender As Object, e As EventArgs) Handles cmdEsitiRaggr.Click
        ' The button is disabled while the report is built, so a second click cannot start another
        ' build before this one returns.
        Try
            cmdEsitiRaggr.Enabled = False
            ' rptDatiRaggr uses the same query and parameters as rptDati. Only the layout file
            ' differs.
            print_esiti("rptDatiRaggr")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdEsitiRaggr.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as cmdEsitiRaggr_Click, with the rptDati layout.
    ''' </summary>
    Private Sub cmdEsiti_Click(sender As Object, e As EventArgs) Handles cmdEsiti.Click
        Try
            cmdEsiti.Enabled = False
            print_esiti("rptDati")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdEsiti.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds one month's esiti list filtered by language, mAnno and mMese, and binds it as
    ''' DataSet1 to reports\rptName.rdlc. It sets the casa, titolo and annomese parameters and shows
    ''' the viewer. It catches nothing, so the click handler shows any error.
    ''' </summary>
    Private Sub print_esiti(ByVal rptName As String)
        ' A new frmReport is created on each call, so every click opens a separate viewer window.
        Dim viewer As New frmReport()

        viewer.Text = "Esiti"

        ' The Model instance is created here and its params list is filled just before query is
        ' called with the SQL text.
        Dim model As New Model()
        Dim tab As DataTable
        ' The date tests in WHERE drop rows whose Tab_esiti side is Null. Only voci with esiti in
        ' the chosen month appear, despite the outer join.
        Dim sql As String = "SELECT Tab_esiti.ESI_descrizione AS descrizione, Tab_esiti.ESI_data AS data, TAB_voci_info.VOC_descrizione AS voce, Tab_esiti.ESI_importo AS importo, num  " _
                              & "From ((TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) LEFT OUTER JOIN  Tab_esiti ON TAB_voci.VOC_codice = Tab_esiti.ESI_codice)  " _
                                & "WHERE (TAB_voci_info.VOC_lang = @lang) AND (DatePart('yyyy', Tab_esiti.ESI_data) = @anno) AND (DatePart('m', Tab_esiti.ESI_data) = @mese) " _
                              & "ORDER BY Tab_esiti.ESI_data, Tab_esiti.ESI_num"

        ' Parameters are added in the order lang, anno, mese because OleDb matches them by
        ' position to the placeholders in the SQL.
        Dim param As New OleDbParameter("@lang", OleDbType.VarChar)
        ' The language setting selects which TAB_voci_info row supplies the voce description. The
        ' inner join together with this filter leaves out voci that have no text in that language.
        param.Value = My.Settings.lang
        model.params.Add(param)

        param = New OleDbParameter("@anno", OleDbType.Integer)
        ' mAnno and mMese hold whatever the last combo change or the Shown handler stored. The
        ' combos are not read again here.
        param.Value = mAnno
        model.params.Add(param)

        param = New OleDbParameter("@mese", OleDbType.Integer)
        param.Value = mMese
        model.params.Add(param)

        ' The result columns carry the aliases descrizione, data, voce, importo and num from the
        ' SELECT, and those are the names the report data source sees.
        tab = model.query(sql)


        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource()
        ' This name must match the dataset name declared in the rdlc file, or the report finds no
        ' data.
        rds.Name = "DataSet1"
        ' The whole DataTable is handed to the report data source, with no copy or filter in
        ' between.
        rds.Value = tab
        With viewer.rv
            With .LocalReport
                ' The path is relative, so the reports folder is looked up from the process's
                ' current directory.
                .ReportPath = "reports\" & rptName & ".rdlc"
                ' Clear empties the LocalReport data source list first, so DataSet1 is the only
                ' source bound. The other handlers add their sources without clearing.
                .DataSources.Clear()
                .DataSources.Add(rds)
                ' Each parameter set here must be declared in the report, or SetParameters throws.
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("titolo", "MASTRO ESITI"))
                ' annomese labels the period, for example the December resource followed by the
                ' year for SelectedIndex 11.
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))
            End With
            ' PrintLayout shows the pages as they will print, and Percent zoom keeps the viewer at
            ' its ZoomPercent value instead of fitting the page.
            .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        End With
        ' The viewer becomes an MDI child of the same parent as this form. If this form has no
        ' MdiParent, the value is Nothing and the viewer opens as a top-level window.
        viewer.MdiParent = Me.MdiParent
        viewer.Show()

    End Sub
    ''' <summary>
    ''' Same steps as print_esiti, read from Tab_introiti with INT_ columns and the title MASTRO
    ''' INTROITI. As there, the date tests in WHERE keep only voci that have introiti in the chosen
    ''' month.
    ''' </summary>
    Private Sub print_introiti(ByVal rptName As String)
        Dim viewer As New frmReport()

        viewer.Text = "Introiti"

        Dim model As New Model()
        Dim tab As DataTable
        ' The column aliases match those of the esiti query, so the same rptDati and rptDatiRaggr
        ' layouts serve both lists.
        Dim sql As String = "SELECT Tab_introiti.INT_descrizione AS descrizione, Tab_introiti.INT_data AS data, TAB_voci_info.VOC_descrizione AS voce, Tab_introiti.INT_importo AS importo, num  " _
                              & "From ((TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) LEFT OUTER JOIN  Tab_introiti ON TAB_voci.VOC_codice = Tab_introiti.INT_codice)  " _
                                & "WHERE (TAB_voci_info.VOC_lang = @lang) AND (DatePart('yyyy', Tab_introiti.INT_data) = @anno) AND (DatePart('m', Tab_introiti.INT_data) = @mese) " _
                              & "ORDER BY Tab_introiti.INT_data, Tab_introiti.INT_num"

        ' The three parameters are added in the order lang, anno, mese, matching the order of the
        ' placeholders in the SQL text, because OleDb binds them by position.
        Dim param As New OleDbParameter("@lang", OleDbType.VarChar)
        param.Value = My.Settings.lang
        model.params.Add(param)

        param = New OleDbParameter("@anno", OleDbType.Integer)
        param.Value = mAnno
        model.params.Add(param)

        param = New OleDbParameter("@mese", OleDbType.Integer)
        param.Value = mMese
        model.params.Add(param)

        ' The query runs with the three parameters above and returns the rows for mAnno and mMese
        ' in date and number order.
        tab = model.query(sql)


        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource()
        ' This uses the same DataSet1 name as print_esiti, because both layouts declare a single
        ' dataset under that name.
        rds.Name = "DataSet1"
        rds.Value = tab
        With viewer.rv
            With .LocalReport
                ' The path is relative, like in print_esiti, so it resolves against the process's
                ' current directory.
                .ReportPath = "reports\" & rptName & ".rdlc"
                .DataSources.Clear()
                .DataSources.Add(rds)
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                ' titolo is the only parameter value that differs from print_esiti.
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("titolo", "MASTRO INTROITI"))
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))

            End With
            .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        End With
        viewer.MdiParent = Me.MdiParent
        viewer.Show()

    End Sub

    ''' <summary>
    ''' Same flow as cmdEsitiRaggr_Click, calling print_introiti with the rptDatiRaggr layout.
    ''' </summary>
    Private Sub cmdIntroitiRaggr_Click(sender As Object, e As EventArgs) Handles cmdIntroitiRaggr.Click
        Try
            cmdIntroitiRaggr.Enabled = False
            print_introiti("rptDatiRaggr")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdIntroitiRaggr.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Opens the rptDati layout for introiti. Any error appears in a critical message box, and
    ''' Finally leaves the button enabled.
    ''' </summary>
    Private Sub cmdIntroiti_Click(sender As Object, e As EventArgs) Handles cmdIntroiti.Click
        Try
            print_introiti("rptDati")
            cmdIntroiti.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdIntroiti.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Builds the general summary for mAnno and mMese from parameters only. These are the chosen
    ''' note, the month totals from Model, and the province and house names.
    ''' </summary>
    Private Sub cmdRiepilogoGenerale_Click(sender As Object, e As EventArgs) Handles cmdRiepilogoGenerale.Click
        Try

            cmdRiepilogoGenerale.Enabled = False

            Dim viewer As New frmReport()

            ' The window title comes from the localized resources. The other report titles are set
            ' the same way.
            viewer.Text = My.Resources.frmStampa001

            Dim model As New Model()


            With viewer.rv
                With .LocalReport
                    ' No data source is added for this report, and every value reaches it through
                    ' SetParameters.
                    .ReportPath = "reports\rptRiepilogoGenerale.rdlc"
                    ' Both strings start empty, so strNote and strData are always set, even when
                    ' no note is chosen or the note is not found.
                    Dim strNote As String = ""
                    Dim strData As String = ""
                    ' A note is used only if one was picked. cmbNotes is filled only when it gets
                    ' focus, and SelectedValue is the note's ID.
                    If cmbNotes.SelectedIndex >= 0 Then
                        ' The selected value is the note ID bound in cmbNotes_Enter. If getNote
                        ' returns no rows, for example after the note was deleted, both strings
                        ' stay empty.
                        Dim noteTable As DataTable = model.getNote(cmbNotes.SelectedValue)
                        If noteTable.Rows.Count > 0 Then
                            ' Because of ToString, a Null Note column gives "Note : " followed by
                            ' nothing instead of an error.
                            strNote = "Note : " & noteTable.Rows(0)("Note").ToString
                            ' The Data value is assigned to a String implicitly.
                            strData = noteTable.Rows(0)("Data")
                        End If
                    End If
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strNote", strNote))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strData", strData))
                    ' ReportParameter takes string values, so the Double totals from totCassa,
                    ' totAvere and totDare are converted to text using the current culture.
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totSaldo", model.totCassa(mAnno, mMese)))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totAvere", model.totAvere(mAnno, mMese)))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totDare", model.totDare(mAnno, mMese)))
                    ' getNomeProvincia and getNomeCasa supply the header names. Most reports call
                    ' getNomeCasa as well.
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))
                End With
                ' This uses the same print-layout view and percent zoom as the esiti and introiti
                ' lists.
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdRiepilogoGenerale.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' Anno.Text is converted to Integer implicitly. This handler and the next two keep mAnno,
    ''' mMese and mAnnoMese in step with the combos, and every report reads those fields.
    ''' </summary>
    Private Sub Anno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Anno.SelectedIndexChanged
        ' Anno text that is not a whole number makes this conversion fail, unlike the Mese
        ' handler, which uses Val.
        mAnno = Anno.Text
        ' Adding 1 turns the 0-based index into the calendar month, so index 0 gives 1 and index
        ' 11 gives 12.
        mMese = Mese.SelectedIndex + 1
        ' With SelectedIndex 11 and Anno text Y, the label is the December resource, a space, then
        ' Y.
        mAnnoMese = String.Format("{0} {1}", months(Mese.SelectedIndex), Anno.Text)
    End Sub

    ''' <summary>
    ''' This can run before Anno has any text. Val returns 0 instead of throwing on text that is not
    ''' a number.
    ''' </summary>
    Private Sub Mese_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Mese.SelectedIndexChanged
        mAnno = Val(Anno.Text)
        ' The month is computed exactly as in Anno_SelectedIndexChanged, so both handlers leave
        ' mMese in the same state.
        mMese = Mese.SelectedIndex + 1
        mAnnoMese = String.Format("{0} {1}", months(Mese.SelectedIndex), Anno.Text)
    End Sub

    ''' <summary>
    ''' This runs once the form is visible and reads both combos again. The fields then hold the
    ''' starting month and year whether or not a selection event fired during Load.
    ''' </summary>
    Private Sub frmStampa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Anno.Text is the year set in Load unless the user has changed it. Like the Anno handler,
        ' this uses an implicit conversion rather than Val.
        mAnno = Anno.Text
        mMese = Mese.SelectedIndex + 1
        mAnnoMese = String.Format("{0} {1}", months(Mese.SelectedIndex), Anno.Text)
    End Sub

    ''' <summary>
    ''' Builds the monthly report without sottovoci. It has two data sources, introiti and esiti,
    ''' for the single month mMese, plus the balance brought into that month and the header
    ''' parameters.
    ''' </summary>
    Private Sub cmdSenzaSottovoci_Click(sender As Object, e As EventArgs) Handles cmdSenzaSottovoci.Click
        Try
            cmdSenzaSottovoci.Enabled = False
            Dim viewer As New frmReport()
            viewer.Text = My.Resources.frmStampa002
            Dim model As New Model()
            Dim tab As New DataTable

            With viewer.rv
                With .LocalReport
                    Dim annoRif As Integer = mAnno
                    Dim meseRif As Integer = mMese - 1
                    Dim rds As Microsoft.Reporting.WinForms.ReportDataSource
                    ' The layout is set before the data sources and parameters, because
                    ' SetParameters checks names against the loaded report definition.
                    .ReportPath = "reports\rptSenzaSottoVoci.rdlc"

                    ' Passing the same month as both start and end of the range limits the lists
                    ' to that one month.
                    tab = model.getVoceDataIntroiti(My.Settings.lang, mAnno, mMese, mMese)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    ' The names Introiti and Esiti must match the dataset names in the layout, as
                    ' with DataSet1 in print_esiti.
                    rds.Name = "Introiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    ' The same tab variable is reused. The Introiti source already holds its own
                    ' reference to the first table, so reassigning tab does not change it.
                    tab = model.getVoceDataEsiti(My.Settings.lang, mAnno, mMese, mMese)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = tab
                    .DataSources.Add(rds)

                    ' This is the balance brought into the month, shown as totPrecedente.
                    Dim totPrec As Double = model.totSaldoPrecedente(mAnno, mMese)
                    ' totPrec is a Double and is passed as text in the current culture, as with
                    ' the other totals.
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totPrecedente", totPrec))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))

                End With
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdSenzaSottovoci.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Builds a ReportViewer with a fixed position, size and tab index and the name given by the
    ''' caller. It is returned as Object, so a caller must cast it and add it to a Controls
    ''' collection to show it.
    ''' </summary>
    Public Function createViewer(ByVal name As String) As Object
        Dim viewer As New Microsoft.Reporting.WinForms.ReportViewer()
        With viewer
            ' Anchoring to Top and Bottom only lets the viewer grow in height with its container.
            ' With neither Left nor Right set, it keeps its relative horizontal position.
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom
            ' Location and Size are in pixels, measured from the container's client area.
            .Location = New Point(15, 106)
            .Name = name
            .Size = New Size(940, 400)
            .TabIndex = 20
        End With

        Return viewer
    End Function
    ''' <summary>
    ''' Builds the cash state report for mAnno and mMese from getStatoDiCassa, with the casa and
    ''' annomese parameters. It sets no display mode, so the viewer keeps its default layout.
    ''' </summary>
    Private Sub cmdStatoDiCassa_Click(sender As Object, e As EventArgs) Handles cmdStatoDiCassa.Click
        Try
            cmdStatoDiCassa.Enabled = False

            Dim viewer As New frmReport()

            viewer.Text = My.Resources.frmStampa003

            Dim model As New Model()
            Dim tab As New DataTable
            With viewer.rv
                With .LocalReport
                    .ReportPath = "reports\rptStatoDiCassa.rdlc"
                    ' Of these handlers, only this one calls RefreshReport before showing the
                    ' viewer.
                    tab = model.getStatoDiCassa(mAnno, mMese)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    ' StatoDiCassa is the dataset name the layout must declare.
                    rds.Name = "StatoDiCassa"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))
                End With
                ' RefreshReport renders with the sources and parameters already set. It therefore
                ' has to come after them, which is why it is the last step before the viewer is
                ' shown.
                .RefreshReport()

            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdStatoDiCassa.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the obbligazioni report for mAnno and mMese with the provincia, casa and annomese
    ''' parameters.
    ''' </summary>
    Private Sub cmdObbligazioni_Click(sender As Object, e As EventArgs) Handles cmdObbligazioni.Click
        Try
            cmdObbligazioni.Enabled = False

            Dim viewer As New frmReport()
            Dim model As New Model()
            Dim tab As New DataTable
            With viewer.rv
                With .LocalReport
                    .ReportPath = "reports\rptObbligazioni.rdlc"
                    ' getObbligazioni is filtered by year and month in the same way as
                    ' getStatoDiCassa.
                    tab = model.getObbligazioni(mAnno, mMese)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Obbligazioni"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))
                End With
            End With
            ' The title is assigned only after the report is configured, but still before Show, so
            ' the window opens with it.
            viewer.Text = My.Resources.frmStampa004
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdObbligazioni.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Like cmdSenzaSottovoci_Click it binds the Introiti and Esiti sources for the single month
    ''' mMese. Instead of the opening balance it passes the month's totSaldo, totAvere and totDare,
    ''' and it uses print layout.
    ''' </summary>
    Private Sub cmdConSottovoci_Click(sender As Object, e As EventArgs) Handles cmdConSottovoci.Click
        Try
            cmdConSottovoci.Enabled = False

            Dim viewer As New frmReport()

            viewer.Text = My.Resources.frmStampa005

            Dim model As New Model()
            Dim tab As DataTable
            With viewer.rv
                With .LocalReport
                    .ReportPath = "reports\rptConSottovoci.rdlc"
                    tab = model.getVoceDataIntroiti(My.Settings.lang, mAnno, mMese, mMese)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Introiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    tab = model.getVoceDataEsiti(My.Settings.lang, mAnno, mMese, mMese)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    ' totSaldo comes from totCassa for the same year and month, as in the general
                    ' summary.
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totSaldo", model.totCassa(mAnno, mMese)))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totAvere", model.totAvere(mAnno, mMese)))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totDare", model.totDare(mAnno, mMese)))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("annomese", mAnnoMese))

                End With
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdConSottovoci.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds a summary over a range of years chosen in dlgRiassuntive. It ignores mAnno and mMese,
    ''' and reads either introiti or esiti depending on the option picked.
    ''' </summary>
    Private Sub cmdRiassuntive_Click(sender As Object, e As EventArgs) Handles cmdRiassuntive.Click
        Try
            cmdRiassuntive.Enabled = False

            Dim dlg As New dlgRiassuntive
            ' Both years default to the current year and the type to introiti. Cancelling the
            ' dialog shows nothing.
            Dim anno1 As Integer = Year(Now)
            Dim anno2 As Integer = Year(Now)
            Dim tipo As String = "I"

            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The two combo texts are converted to Integer implicitly. Text that is not a
                ' number throws, and the Catch below shows the message.
                anno1 = dlg.cmbDa.Text
                ' anno1 and anno2 are passed on unchanged as the start and end of the year range.
                anno2 = dlg.cmbA.Text
                ' The report is for esiti only when that option is checked. Otherwise it is for
                ' introiti.
                If dlg.rdoEsiti.Checked = True Then
                    tipo = "E"
                End If

                Dim viewer As New frmReport()

                viewer.Text = My.Resources.frmStampa006

                Dim model As New Model()
                Dim tab As New DataTable
                With viewer.rv
                    With .LocalReport
                        .ReportPath = "reports\rptRiassuntivi.rdlc"
                        ' tipo chooses which Model query fills the single Riassuntivi source, so
                        ' one layout serves both kinds of summary.
                        If tipo = "I" Then
                            tab = model.getRiassuntivaIntroiti(anno1, anno2)
                        Else
                            tab = model.getRiassuntivaEsiti(anno1, anno2)

                        End If
                        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                        rds.Name = "Riassuntivi"
                        rds.Value = tab
                        .DataSources.Add(rds)

                        .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                        .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                        ' The tipo parameter puts the word Introiti or Esiti into the report,
                        ' following the same choice as the data.
                        If tipo = "I" Then
                            .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("tipo", "Introiti"))
                        Else
                            .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("tipo", "Esiti"))

                        End If
                    End With
                End With
                viewer.MdiParent = Me.MdiParent
                viewer.Show()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdRiassuntive.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the first half-year summary of mAnno, with introiti and esiti for months 1 to 6, the
    ''' chosen note, the opening balance and totals, and the header names.
    ''' </summary>
    Private Sub cmdPrimoSem_Click(sender As Object, e As EventArgs) Handles cmdPrimoSem.Click
        Try
            cmdPrimoSem.Enabled = False

            Dim viewer As New frmReport()

            viewer.Text = My.Resources.frmStampa007

            Dim model As New Model()
            Dim tab As DataTable

            With viewer.rv
                With .LocalReport
                    ' rptProspettoSemestre serves both half-years. The semestre parameter carries
                    ' PRIMO or SECONDO.
                    .ReportPath = "reports\rptProspettoSemestre.rdlc"
                    ' The first half-year covers months 1 to 6. The opening balance is taken at
                    ' month 1 and the totals at month 6.
                    tab = model.getVoceDataIntroiti(My.Settings.lang, mAnno, 1, 6)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Introiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    tab = model.getVoceDataEsiti(My.Settings.lang, mAnno, 1, 6)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = tab
                    .DataSources.Add(rds)

                    Dim strNote As String = ""
                    Dim strData As String = ""
                    ' The note block is the same as in the general summary: the selected ID, then
                    ' empty strings if nothing is chosen or found.
                    If cmbNotes.SelectedIndex >= 0 Then
                        Dim noteTable As DataTable = model.getNote(cmbNotes.SelectedValue)
                        If noteTable.Rows.Count > 0 Then
                            strNote = "Note : " & noteTable.Rows(0)("Note").ToString
                            strData = noteTable.Rows(0)("Data")
                        End If
                    End If
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strNote", strNote))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strData", strData))
                    ' anno is passed as plain text of mAnno, not as the month label mAnnoMese.
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("anno", mAnno.ToString))
                    ' These three calls use fixed months, not mMese, so the chosen month does not
                    ' affect the half-year figures.
                    Dim totPrec As Double = model.totSaldoPrecedente(mAnno, 1)
                    Dim totAvere As Double = model.totAvere(mAnno, 6)
                    Dim totDare As Double = model.totDare(mAnno, 6)
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("semestre", "PRIMO"))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totAvere", totAvere))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totDare", totDare))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totPrecedente", totPrec))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                End With
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdPrimoSem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors cmdPrimoSem_Click for months 7 to 12, with the SECONDO label.
    ''' </summary>
    Private Sub cmdSecondoSem_Click(sender As Object, e As EventArgs) Handles cmdSecondoSem.Click
        Try
            cmdSecondoSem.Enabled = False

            Dim viewer As New frmReport()

            viewer.Text = My.Resources.frmStampa008

            Dim model As New Model()
            Dim tab As New DataTable
            With viewer.rv
                With .LocalReport
                    .ReportPath = "reports\rptProspettoSemestre.rdlc"
                    ' The second half-year covers months 7 to 12. The opening balance is taken at
                    ' month 7 and the totals at month 12.
                    tab = model.getVoceDataIntroiti(My.Settings.lang, mAnno, 7, 12)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Introiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    tab = model.getVoceDataEsiti(My.Settings.lang, mAnno, 7, 12)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = tab
                    .DataSources.Add(rds)

                    Dim strNote As String = ""
                    Dim strData As String = ""
                    If cmbNotes.SelectedIndex >= 0 Then
                        Dim noteTable As DataTable = model.getNote(cmbNotes.SelectedValue)
                        If noteTable.Rows.Count > 0 Then
                            strNote = "Note : " & noteTable.Rows(0)("Note").ToString
                            strData = noteTable.Rows(0)("Data")
                        End If
                    End If
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strNote", strNote))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strData", strData))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("anno", mAnno.ToString))
                    ' The opening balance is read at month 7 and the totals at month 12,
                    ' independent of the selected month.
                    Dim totPrec As Double = model.totSaldoPrecedente(mAnno, 7)
                    Dim totAvere As Double = model.totAvere(mAnno, 12)
                    Dim totDare As Double = model.totDare(mAnno, 12)
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("semestre", "SECONDO"))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totAvere", totAvere))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totDare", totDare))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totPrecedente", totPrec))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
                End With
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        Finally
            cmdSecondoSem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the yearly summary of mAnno for months 1 to 12, with the same note and header
    ''' parameters as the half-year reports.
    ''' </summary>
    Private Sub cmdAnnuale_Click(sender As Object, e As EventArgs) Handles cmdAnnuale.Click
        Try
            cmdAnnuale.Enabled = False

            Dim viewer As New frmReport()

            viewer.Text = My.Resources.frmStampa009

            Dim model As New Model()
            Dim tab As DataTable
            With viewer.rv
                With .LocalReport
                    .ReportPath = "reports\rptProspettoAnnuale.rdlc"
                    ' The range 1 to 12 gives the whole year of introiti, and the same range is
                    ' used for esiti below.
                    tab = model.getVoceDataIntroiti(My.Settings.lang, mAnno, 1, 12)
                    Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Introiti"
                    rds.Value = tab
                    .DataSources.Add(rds)
                    tab = model.getVoceDataEsiti(My.Settings.lang, mAnno, 1, 12)
                    rds = New Microsoft.Reporting.WinForms.ReportDataSource
                    rds.Name = "Esiti"
                    rds.Value = tab
                    .DataSources.Add(rds)

                    Dim strNote As String = ""
                    Dim strData As String = ""
                    If cmbNotes.SelectedIndex >= 0 Then
                        Dim noteTable As DataTable = model.getNote(cmbNotes.SelectedValue)
                        If noteTable.Rows.Count > 0 Then
                            strNote = "Note : " & noteTable.Rows(0)("Note").ToString
                            strData = noteTable.Rows(0)("Data")
                        End If
                    End If
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strNote", strNote))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("strData", strData))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("anno", mAnno.ToString))
                    ' For the yearly report, the opening balance is the cash total of December of
                    ' the previous year.
                    Dim totPrec As Double = model.totCassa(mAnno - 1, 12)
                    Dim totAvere As Double = model.totAvere(mAnno, 12)
                    Dim totDare As Double = model.totDare(mAnno, 12)
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("semestre", "SECONDO"))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totAvere", totAvere))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totDare", totDare))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("totPrecedente", totPrec))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                    .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))

                End With
            End With
            viewer.MdiParent = Me.MdiParent
            viewer.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")

        Finally
            cmdAnnuale.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Lists the accounting items in the configured language. It does not depend on the selected
    ''' year or month.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim viewer As New frmReport()

        viewer.Text = My.Resources.frmStampa010

        Dim model As New Model()
        Dim tab As DataTable
        With viewer.rv
            With .LocalReport
                .ReportPath = "reports\rptVociContabilita.rdlc"
                ' This lists the accounting items in the configured language. It has no error
                ' handling, so a failure here propagates to the caller.
                tab = model.getVoceContabilita(My.Settings.lang)
                Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
                rds.Name = "VoceContabilita"
                rds.Value = tab
                .DataSources.Add(rds)
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("provincia", model.getNomeProvincia))
                .SetParameters(New Microsoft.Reporting.WinForms.ReportParameter("casa", model.getNomeCasa))
            End With
        End With
        viewer.MdiParent = Me.MdiParent
        viewer.Show()

    End Sub

    ''' <summary>
    ''' Exports each chosen month of mAnno into its own Jet file in a folder the user picks. Each
    ''' file holds three tables filled from the main data: tblesiti, tblintroiti and tblTotali.
    ''' Months without totals or with an open cash period are skipped, and every outcome is
    ''' collected in msg for one final message.
    ''' </summary>
    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        ' One line is added per month, whether it was exported, had no data, was left open or
        ' failed, and the line is then shown at the end.
        Dim msg As String = ""
        ' VB array bounds are inclusive, so this holds 13 zeros (indexes 0 to 12). In single-month
        ' mode only index 0 is filled, and the loop skips the zero entries through the meseCorr <>
        ' 0 test.
        Dim mMesi(12) As Integer
        Dim meseCorr As Integer
        ' ok becomes True only after a month's file has been written in full. It decides whether
        ' the folder is opened at the end.
        Dim ok As Boolean = False

        ' A single connection object serves every month. Each month sets a new ConnectionString
        ' before opening it.
        Dim conn As New OleDb.OleDbConnection

        ' When sceltaBkpMese is checked, only the selected month is exported. Otherwise the whole
        ' year of mAnno is exported.
        If sceltaBkpMese.Checked Then
            ' Single-month mode needs a month chosen in Mese. mMese is used as the only entry.
            If Mese.SelectedIndex < 0 Then
                MsgBox(My.Resources.frmStampa011, MsgBoxStyle.Critical, "Errore")
                Exit Sub
            End If

            ' mMese is already 1-based, so it can be used directly as the month number.
            mMesi(0) = mMese
        Else
            ' Whole-year mode exports months 1 to 12 of mAnno, each to a separate file.
            mMesi = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
        End If

        Dim dlg As New FolderBrowserDialog
        dlg.ShowNewFolderButton = True
        dlg.Description = My.Resources.frmStampa012
        ' ShowDialog(Me) makes the folder picker modal to this form. If the user cancels, nothing
        ' is changed or exported.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim mdl As New Model()
            Dim folder As String = dlg.SelectedPath
            ' The export runs on the UI thread and can stop for Yes/No questions. The choice
            ' controls are hidden and the progress bar shown in their place until the loop ends.
            sceltaBkpAnno.Visible = False
            sceltaBkpMese.Visible = False
            btnBackup.Visible = False
            ProgressBar1.Visible = True
            ProgressBar1.Value = 0

            ' The house table must have at least one row. Its first row's casa and prov are
            ' written into every exported row.
            Dim tab As DataTable = mdl.getTabCasa()
            ' casa and prov are converted to Integer implicitly. An empty house table makes
            ' Rows(0) throw before the loop starts.
            Dim mCasa As Integer = tab.Rows(0)("casa")
            Dim mProv As Integer = tab.Rows(0)("prov")

            ' Count on the array gives 13 in single-month mode and 12 in whole-year mode, and the
            ' progress value follows that count.
            For x As Integer = 0 To mMesi.Count - 1
                meseCorr = mMesi(x)
                ' Division is floating point and the result is rounded into the Integer Value,
                ' which keeps it within the default 0 to 100 range. With the 13-entry array, x = 0
                ' gives 100/13 = 7.69, shown as 8. With the 12-entry array, x = 11 gives exactly
                ' 100.
                ProgressBar1.Value = (((x + 1) * 100) / mMesi.Count)
                Dim totGeneraleTable As DataTable
                ' A month with no totals row gets a message and is skipped, so no file is created
                ' for it.
                If meseCorr <> 0 Then
                    ' totGenerale returns the month's totals. Its first row is reused later for
                    ' tblTotali instead of being read again.
                    totGeneraleTable = mdl.totGenerale(mAnno, meseCorr)
                    If totGeneraleTable.Rows.Count = 0 Then
                        ' The resource text is a format string whose placeholder is filled with
                        ' the month name and the year.
                        msg &= String.Format(My.Resources.frmStampa013 + vbNewLine, months(meseCorr - 1) & " " & mAnno)

                    Else
                        ' Only closed cash periods are exported. If the user declines or
                        ' chiudereCassa returns False, the month is noted in msg and skipped
                        ' before any file is touched.
                        If Not mdl.cassaChiusa(mAnno, meseCorr) Then
                            ' Only a Yes answer tries to close the cash period. A No answer
                            ' records the month as not exported.
                            If (MsgBox(String.Format(My.Resources.frmStampa014, months(meseCorr - 1) & " " & mAnno), vbYesNo + vbQuestion, "Chiudere la cassa?") = MsgBoxResult.Yes) Then
                                If Not mdl.chiudereCassa(mAnno, meseCorr) Then
                                    msg &= String.Format(My.Resources.frmStampa016 + vbNewLine, months(meseCorr - 1) & " " & mAnno)
                                    Continue For
                                End If
                            Else
                                msg &= String.Format(My.Resources.frmStampa015 + vbNewLine, months(meseCorr - 1) & " " & mAnno)
                                Continue For

                            End If
                        End If

                        Dim cmd As OleDbCommand = New OleDbCommand
                        Dim ds As New DataSet()
                        Dim da As OleDbDataAdapter = New OleDbDataAdapter
                        ' This Try covers creating the file, the three tables and all the inserts.
                        ' A failure records ex.Message and moves on to the next month, with the
                        ' connection disposed in Finally.
                        Try
                            Dim sql As String
                            ' The file name has no zero padding. Month 3 of year Y gives
                            ' "datiesp_Y_3.mdb" and December gives "datiesp_Y_12.mdb", so each
                            ' month has its own file in the chosen folder.
                            Dim fname As String = "datiesp_" & mAnno & "_" & meseCorr & ".mdb"
                            Dim fpath As String = folder & "\" & fname
                            Dim fInfo As IO.FileInfo
                            fInfo = New IO.FileInfo(fpath)

                            ' ADOX Catalog.Create fails if the file already exists. Deleting it
                            ' first means exporting the same month again overwrites the earlier
                            ' file.
                            If fInfo.Exists Then
                                ' Delete throws if the file is in use, and the Catch below then
                                ' records the month as failed.
                                fInfo.Delete()
                            End If
                            ' Catalog comes from the ADOX COM library and is used here only to
                            ' create the empty database file.
                            Dim catalog As New ADOX.Catalog
                            ' Jet OLEDB Engine Type 5 makes a Jet 4.0 format file. The Jet 4.0
                            ' provider is 32-bit only, so this export needs the process to run as
                            ' x86.
                            catalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fpath & ";Jet OLEDB:Engine Type=5")
                            catalog = Nothing

                            ' The connection points at the newly created file. Reads from the main
                            ' database go through Model, and writes go through conn.
                            conn.ConnectionString = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0}", fpath)
                            conn.Open()

                            'tabella esiti
                            sql = "CREATE TABLE tblesiti (ESI_codice INTEGER PRIMARY KEY, " _
                              & "Mese INTEGER, Anno INTEGER, Prov INTEGER, Casa INTEGER, Voc_voce INTEGER, Voc_sottovoce INTEGER, VOC_descrizione VARCHAR(100), VOC_tipo VARCHAR(1), SommaDitot_esiti CURRENCY, estint VARCHAR(30))"


                            ' ESI_codice is the primary key, so an insert with a code already in
                            ' the table fails and sends the month to the Catch.
                            cmd.CommandText = sql
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()

                            ' Year and month are integers formatted straight into the text. Only
                            ' the language goes through a parameter, so @lang is the single
                            ' positional placeholder. Because the date tests are in HAVING, rows
                            ' are grouped first and then kept only for the chosen month.
                            sql = String.Format("SELECT TAB_voci_info.VOC_descrizione, SUM(Tab_esiti.ESI_importo) AS SommaDitot_esiti, " _
                                  & "TAB_voci.VOC_estint as estint, DatePart('yyyy', Tab_esiti.ESI_data) AS Anno, DatePart('m', Tab_esiti.ESI_data) AS Mese, Tab_esiti.ESI_codice, TAB_voci.VOC_tipo, TAB_voci_info.VOC_voce, TAB_voci_info.VOC_sottovoce " _
                                  & "FROM ((TAB_voci_info RIGHT OUTER JOIN TAB_voci ON TAB_voci_info.VOC_codice = TAB_voci.VOC_codice) LEFT OUTER JOIN Tab_esiti ON TAB_voci.VOC_codice = Tab_esiti.ESI_codice) " _
                                  & "GROUP BY TAB_voci_info.VOC_descrizione, TAB_voci.VOC_estint, DatePart('yyyy', Tab_esiti.ESI_data), DatePart('m', Tab_esiti.ESI_data), Tab_esiti.ESI_codice, TAB_voci.VOC_tipo, TAB_voci_info.VOC_voce, TAB_voci_info.VOC_sottovoce, TAB_voci_info.VOC_lang " _
                                  & "HAVING (DatePart('yyyy', Tab_esiti.ESI_data) = {0}) AND (DatePart('m', Tab_esiti.ESI_data) = {1}) AND (TAB_voci_info.VOC_lang = @lang)", mAnno, meseCorr)


                            Dim tabEsiti As DataTable
                            ' A separate Model runs the grouped query against the main database,
                            ' with @lang as its only parameter.
                            Dim mdlEsiti As New Model()
                            Dim langParam As New OleDbParameter("@lang", OleDbType.VarChar)
                            langParam.Value = My.Settings.lang
                            mdlEsiti.params.Add(langParam)
                            tabEsiti = mdlEsiti.query(sql)

                            Dim params As OleDbParameter
                            Dim index As Integer = 0
                            ' OleDb binds parameters by position, not by name. @prov and @casa are
                            ' added first, then one @valueN per result column, in the same order
                            ' as the placeholders. The column list is built from the SELECT's own
                            ' column names, so every alias there must exist in tblesiti (Access
                            ' names ignore case).
                            For Each r As DataRow In tabEsiti.Rows
                                ' Each row gets a new command, so parameters from the previous row
                                ' are not carried over.
                                cmd = New OleDbCommand
                                sql = "INSERT INTO tblesiti (Prov, Casa, "
                                ' The column list and the placeholder list are built in parallel.
                                ' With the nine SELECT columns, the placeholders are @prov, @casa
                                ' and @value0 to @value8, which gives eleven values.
                                Dim sql_pt2 As String = "@prov, @casa, "
                                cmd.Parameters.Clear()
                                params = New OleDbParameter
                                params.ParameterName = "@prov"
                                params.Value = mProv
                                cmd.Parameters.Add(params)
                                params = New OleDbParameter
                                params.ParameterName = "@casa"
                                params.Value = mCasa
                                cmd.Parameters.Add(params)
                                Dim pIndex As Integer = 0
                                For Each col As DataColumn In tabEsiti.Columns
                                    sql &= col.ColumnName
                                    sql_pt2 &= "@value" & pIndex
                                    ' A comma is added after every column except the last, so both
                                    ' lists end cleanly before the closing bracket is appended.
                                    If pIndex < tabEsiti.Columns.Count - 1 Then
                                        sql = sql & ", "
                                        sql_pt2 &= ", "

                                    End If

                                    params = New OleDbParameter
                                    params.ParameterName = "@value" & pIndex
                                    If col.ColumnName = "estint" Then
                                        ' Any value other than "I" is written as "ESTERNI". For
                                        ' example, "E" becomes "ESTERNI" and "I" becomes
                                        ' "INTERNI".
                                        params.Value = IIf(r("estint") = "I", "INTERNI", "ESTERNI")
                                    Else
                                        ' Null values in the result row are passed on as DBNull,
                                        ' so the matching columns in the file stay Null.
                                        params.Value = r(col.ColumnName)
                                    End If
                                    ' Sums of money come back as Decimal and are sent as Currency
                                    ' to match the CURRENCY columns.
                                    If col.DataType.Name = "Decimal" Then
                                        params.DbType = DbType.Currency
                                    End If
                                    cmd.Parameters.Add(params)
                                    pIndex += 1
                                Next
                                sql = sql & ") VALUES (" & sql_pt2 & ")"
                                ' Debug.Print writes the statement only in a debug build. In a
                                ' release build the call does nothing.
                                Debug.Print(sql)
                                cmd.CommandText = sql
                                cmd.Connection = conn
                                ' The insert runs against the export file through conn, which is
                                ' still open from the table creation above.
                                cmd.ExecuteNonQuery()
                            Next

                            'tabella introiti
                            sql = "CREATE TABLE tblintroiti (INT_codice COUNTER PRIMARY KEY, " _
                            & "Mese INTEGER, Anno INTEGER, Prov INTEGER, Casa INTEGER, Voc_voce BYTE, Voc_sottovoce BYTE, VOC_descrizione VARCHAR(100), VOC_tipo VARCHAR(1), SommaDitot_introiti CURRENCY, estint VARCHAR(30))"

                            ' INT_codice is a COUNTER key, but each insert below supplies the code
                            ' taken from the query.
                            cmd.CommandText = sql
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()

                            ' This query has the same shape as the esiti query, with Tab_introiti
                            ' columns. Year and month are formatted into the text, and @lang is
                            ' the only placeholder.
                            sql = String.Format("SELECT TAB_voci_info.VOC_descrizione, SUM(Tab_introiti.INT_importo) AS SommaDitot_introiti, " _
                                  & "TAB_voci.VOC_estint as estint, DatePart('yyyy', Tab_introiti.INT_data) AS Anno, DatePart('m', Tab_introiti.INT_data) AS Mese, Tab_introiti.INT_codice, TAB_voci.VOC_tipo, TAB_voci_info.VOC_voce, TAB_voci_info.VOC_sottovoce " _
                                  & "FROM ((TAB_voci_info RIGHT OUTER JOIN TAB_voci ON TAB_voci_info.VOC_codice = TAB_voci.VOC_codice) LEFT OUTER JOIN Tab_introiti ON TAB_voci.VOC_codice = Tab_introiti.INT_codice) " _
                                  & "GROUP BY TAB_voci_info.VOC_descrizione, TAB_voci.VOC_estint, DatePart('yyyy', Tab_introiti.INT_data), DatePart('m', Tab_introiti.INT_data), Tab_introiti.INT_codice, TAB_voci.VOC_tipo, TAB_voci_info.VOC_voce, TAB_voci_info.VOC_sottovoce, TAB_voci_info.VOC_lang " _
                                  & "HAVING (DatePart('yyyy', Tab_introiti.INT_data) = {0}) AND (DatePart('m', Tab_introiti.INT_data) = {1}) AND (TAB_voci_info.VOC_lang = @lang)", mAnno, meseCorr)

                            Dim tabIntroiti As DataTable
                            ' A fresh Model with its own @lang parameter runs this query, separate
                            ' from the one used for esiti.
                            Dim mdlIntroiti As New Model()
                            langParam = New OleDbParameter("@lang", OleDbType.VarChar)
                            langParam.Value = My.Settings.lang
                            mdlIntroiti.params.Add(langParam)
                            tabIntroiti = mdlIntroiti.query(sql)
                            ' This loop matches the esiti loop: @prov and @casa come first, then
                            ' one @valueN per column, with the same handling of estint and
                            ' Currency.
                            For Each r As DataRow In tabIntroiti.Rows
                                cmd = New OleDbCommand
                                cmd.Parameters.Clear()
                                sql = "INSERT INTO tblintroiti (Prov, Casa, "
                                Dim sql_pt2 As String = "@prov, @casa, "
                                params = New OleDbParameter
                                params.ParameterName = "@prov"
                                params.Value = mProv
                                cmd.Parameters.Add(params)
                                params = New OleDbParameter
                                params.ParameterName = "@casa"
                                params.Value = mCasa
                                cmd.Parameters.Add(params)
                                Dim pIndex As Integer = 0
                                For Each col As DataColumn In tabIntroiti.Columns
                                    sql &= col.ColumnName
                                    sql_pt2 &= "@value" & pIndex
                                    If pIndex < tabIntroiti.Columns.Count - 1 Then
                                        sql = sql & ", "
                                        sql_pt2 &= ", "
                                    End If
                                    params = New OleDbParameter
                                    params.ParameterName = "@value" & pIndex
                                    If col.ColumnName = "estint" Then
                                        params.Value = IIf(r("estint") = "I", "INTERNI", "ESTERNI")
                                    Else
                                        params.Value = r(col.ColumnName)
                                    End If
                                    If col.DataType.Name = "Decimal" Then
                                        params.DbType = DbType.Currency
                                    End If
                                    cmd.Parameters.Add(params)
                                    pIndex += 1
                                Next
                                sql = sql & ") VALUES (" & sql_pt2 & ")"
                                Debug.Print(sql)

                                cmd.CommandText = sql
                                cmd.Connection = conn
                                cmd.ExecuteNonQuery()
                            Next


                            Dim Cassa As Double
                            Dim Precedente As Double
                            Dim Finale As Double
                            Dim Introiti As Double
                            Dim Esiti As Double
                            Dim TotAvere As Double
                            Dim TotDare As Double

                            'tabella totali

                            sql = "CREATE TABLE tblTotali (" _
                              & "Mese INTEGER PRIMARY KEY, Anno INTEGER, Prov INTEGER, Casa INTEGER, Introiti CURRENCY, Esiti CURRENCY, SaldoMeseCorr CURRENCY, TotMesePrec CURRENCY, TotFinale CURRENCY, TotCassa CURRENCY, TotDare CURRENCY, TotAvere CURRENCY, IntroitiInterni CURRENCY, EsitiInterni CURRENCY, IntroitiEsterni CURRENCY, EsitiEsterni CURRENCY)"

                            ' Mese is the primary key, so each file holds one totals row. The
                            ' insert below fills twelve of the sixteen columns, and the Interni
                            ' and Esterni ones stay Null.
                            cmd.CommandText = sql
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()

                            ' This is the same table whose row count was checked before the cash
                            ' period test, so Rows(0) exists here.
                            Dim tabTotGen As DataTable = totGeneraleTable
                            ' Format with "n2" returns a string rounded to two decimals, with
                            ' group separators. Assigning it to a Double converts it back using
                            ' the current culture. For example, 1234.567 becomes "1.234,57" under
                            ' Italian settings and then 1234.57 again. Null totals count as 0.
                            Esiti = Format(IIf(IsDBNull(tabTotGen.Rows(0)("Esiti")), 0, tabTotGen.Rows(0)("Esiti")), "n2")
                            Introiti = Format(IIf(IsDBNull(tabTotGen.Rows(0)("Introiti")), 0, tabTotGen.Rows(0)("Introiti")), "n2")
                            ' This is the month's own balance. Introiti 500.00 and Esiti 320.50
                            ' give 179.50. With TotMesePrec 1000.00, Finale becomes 1179.50.
                            Cassa = Format(Introiti - Esiti, "n2")
                            Precedente = Format(IIf(IsDBNull(tabTotGen.Rows(0)("TotMesePrec")), 0, tabTotGen.Rows(0)("TotMesePrec")), "n2")
                            Finale = Format(Cassa + Precedente, "n2")
                            ' TotCassa, TotDare and TotAvere are copied from the totals row, after
                            ' the same Null-to-0 and two-decimal rounding. They are not
                            ' recomputed.
                            Dim TotCassa As Double = Format(IIf(IsDBNull(tabTotGen.Rows(0)("TotCassa")), 0, tabTotGen.Rows(0)("TotCassa")), "n2")
                            TotDare = Format(IIf(IsDBNull(tabTotGen.Rows(0)("TotDare")), 0, tabTotGen.Rows(0)("TotDare")), "n2")
                            TotAvere = Format(IIf(IsDBNull(tabTotGen.Rows(0)("TotAvere")), 0, tabTotGen.Rows(0)("TotAvere")), "n2")

                            Dim dr As DataRow = tabTotGen.Rows(0)

                            ' The parameters below follow the VALUES list order, because OleDb
                            ' ignores their names.
                            cmd = New OleDbCommand
                            'scrive nella nuova tabella i totali del mese
                            sql = "INSERT INTO tbltotali (Mese, Anno, Prov, Casa , Introiti , Esiti , SaldoMeseCorr , TotMesePrec , TotFinale , TotCassa , TotDare , TotAvere) " _
                            & "VALUES  (@Mese, @Anno, @Prov, @Casa, @Introiti, @Esiti, @SaldoMeseCorr, @TotMesePrec, @TotFinale, @TotCassa, @TotDare, @TotAvere)"


                            ' The twelve parameters are added in the same order as the VALUES
                            ' list, so the differing case of @prov and @casa has no effect.
                            cmd.Parameters.Clear()
                            params = New OleDbParameter
                            params.ParameterName = "@Mese"
                            params.Value = meseCorr
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@Anno"
                            params.Value = mAnno
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@prov"
                            params.Value = mProv
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@casa"
                            params.Value = mCasa
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@Introiti"
                            params.Value = Introiti
                            ' The money values are sent as Currency to match the CURRENCY columns.
                            ' Mese, Anno, Prov and Casa keep the type inferred from their Integer
                            ' values.
                            params.DbType = DbType.Currency
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@Esiti"
                            params.DbType = DbType.Currency
                            params.Value = Esiti
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@SaldoMeseCorr"
                            params.DbType = DbType.Currency
                            params.Value = Cassa
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@TotMesePrec"
                            params.DbType = DbType.Currency
                            params.Value = Precedente
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@TotFinale"
                            params.DbType = DbType.Currency
                            params.Value = Finale
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@TotCassa"
                            params.DbType = DbType.Currency
                            params.Value = TotCassa
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@TotDare"
                            params.DbType = DbType.Currency
                            params.Value = TotDare
                            cmd.Parameters.Add(params)
                            params = New OleDbParameter
                            params.ParameterName = "@TotAvere"
                            params.DbType = DbType.Currency
                            params.Value = TotAvere
                            cmd.Parameters.Add(params)

                            cmd.CommandText = sql
                            cmd.Connection = conn
                            cmd.ExecuteNonQuery()
                            ' The success line is added only after the totals insert succeeds, so
                            ' a month recorded here has all three tables written.
                            msg &= String.Format(My.Resources.frmStampa017 + vbNewLine, months(meseCorr - 1) & " " & mAnno)
                            ' This becomes True once at least one month is fully written. It
                            ' decides whether the folder is shown at the end.
                            ok = True
                        Catch ex As Exception
                            ' The failure line holds only the exception text, and a month that
                            ' fails part way can leave a partly filled file in the folder.
                            msg &= ex.Message & vbNewLine
                            ' Continue For leaves the Try, but Finally still runs first, so the
                            ' connection is disposed before the next month.
                            Continue For
                        Finally
                            ' The one connection object is disposed after every month. The next
                            ' month assigns a new ConnectionString before opening it again.
                            conn.Dispose()
                        End Try
                    End If
                End If
            Next

            conn = Nothing
            ' The controls hidden before the loop are restored whatever the outcome of the months.
            ProgressBar1.Visible = False
            sceltaBkpAnno.Visible = True
            sceltaBkpMese.Visible = True
            btnBackup.Visible = True
            ' One message collects the outcome of every month: exported, skipped, not closed or
            ' failed.
            If msg <> "" Then
                MsgBox(msg, MsgBoxStyle.Information, My.Resources.frmStampa019)
            End If
            If ok Then
                ' The success message names the destination folder, and then the folder is opened.
                MsgBox(String.Format(My.Resources.frmStampa018, folder), MsgBoxStyle.Information, My.Resources.frmStampa019)
                ' This opens the destination folder in the Windows shell.
                Process.Start(folder)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the notes editor modally, so the flag below is reset only after the dialog closes.
    ''' </summary>
    Private Sub btnNotes_Click(sender As Object, e As EventArgs) Handles btnNotes.Click
        Dim fNote As New frmNotes
        fNote.ShowDialog(Me)
        ' Notes may have changed in the dialog, so the list is reloaded the next time cmbNotes
        ' gets focus.
        noteLoaded = False
    End Sub

    ''' <summary>
    ''' The list is loaded on first focus, newest date first. It shows Data and uses ID as the value
    ''' passed to getNote.
    ''' </summary>
    Private Sub cmbNotes_Enter(sender As Object, e As EventArgs) Handles cmbNotes.Enter
        ' The query runs only on first focus, or on the first focus after btnNotes_Click has reset
        ' the flag.
        If Not noteLoaded Then
            Dim mdl As New Model
            ' All columns are loaded, and Data and ID must be among them for the display and value
            ' bindings below.
            Dim sql = "SELECT * FROM tblNote ORDER BY [Data] DESC"
            Dim tab As DataTable = mdl.query(sql)
            With cmbNotes
                ' Binding a non-empty table normally selects its first row, so after the first
                ' focus the newest note is selected and used by the reports.
                .DataSource = tab
                .DisplayMember = "Data"
                .ValueMember = "ID"
            End With
            noteLoaded = True
        End If
    End Sub

    Private Sub cmbNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNotes.SelectedIndexChanged

    End Sub
End Class
