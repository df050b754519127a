Imports System.Data.OleDb
Public Class frmProgrammed

    Dim nProg As New Model

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every close request is cancelled and the form only hidden, so the same instance with its
    ''' built tabs can be shown again.
    ''' </summary>
    Private Sub frmProgrammed_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        e.Cancel = True
    End Sub


    Private Sub frmProgrammed_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' lang must be set before LoadTab, whose queries send it as @lang.
        lang = My.Settings.lang
        LoadTab()
        Me.Text = frmProgrammedText

        lblAnnoPreced.BackColor = ShadeColor(lblAnnoPreced.BackColor, Delta)
        lblAnnoPreced2.BackColor = ShadeColor(lblAnnoPreced2.BackColor, Delta)
        lblUPA.BackColor = ShadeColor(lblUPA.BackColor, Delta)
        lblUCL.BackColor = ShadeColor(lblUCL.BackColor, Delta)
        lblTot.BackColor = ShadeColor(lblTot.BackColor, Delta)
    End Sub



    ''' <summary>
    ''' Rebuilds the tabs: one page per distinct year in tblProgrammazione, in ascending order; with
    ''' no years there are no tabs. For each year it also binds the designer's DataGridView1 to that
    ''' year's rows with their descriptions, so after the loop that grid shows the last year. The
    ''' editable grids on each page come from addInsertForm.
    ''' </summary>
    Private Sub LoadTab()
        TabControl1.TabPages.Clear()
        For Each row As DataRow In nProg.query("SELECT DISTINCT anno FROM tblProgrammazione ORDER BY anno").Rows
            Dim anno As Integer

            anno = CInt(row.Item("anno"))
            Dim newPage As New TabPage
            newPage.Text = anno
            newPage.UseVisualStyleBackColor = True
            TabControl1.TabPages.Add(newPage)
            Dim qry As String = "SELECT tblProgrammazione.*, TAB_voci_info.VOC_descrizione as voce, TAB_voci.VOC_estint as estint " _
                        & " FROM ((TAB_voci_info INNER JOIN " _
                        & " tblProgrammazione ON TAB_voci_info.VOC_codice = tblProgrammazione.voce) " _
                        & " INNER JOIN " _
                        & " TAB_voci ON TAB_voci_info.VOC_codice = TAB_voci.VOC_codice) " _
                        & " WHERE(TAB_voci_info.VOC_sottovoce <> 0) And (TAB_voci_info.VOC_lang = @lang) AND (tblProgrammazione.anno = " & anno & ") ORDER BY tblProgrammazione.tipo"
            Dim table As DataTable

            ' Staged just before the query, because query empties the list after each call.
            nProg.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(lang, "")})
            table = nProg.query(qry)
            DataGridView1.DataSource = table
            addInsertForm(anno, newPage)
        Next
    End Sub

    ''' <summary>
    ''' Language tag read in Load; an unset value is sent as an empty string.
    ''' </summary>
    Dim lang As String
    Private Sub addInsertForm(ByVal anno As Integer, ByVal page As TabPage)
        ' Each voci query gets its own @lang because query empties params after the previous one.
        nProg.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(lang, "")})
        Dim voci_introiti As DataTable = nProg.query("SELECT TAB_voci_info.VOC_sottovoce, TAB_voci.VOC_estint, TAB_voci_info.VOC_descrizione FROM (TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) WHERE (TAB_voci_info.VOC_sottovoce <> 0) AND (TAB_voci_info.VOC_lang = @lang) AND (TAB_voci.VOC_tipo = 'I') ORDER BY TAB_voci_info.VOC_descrizione")
        nProg.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(lang, "")})
        Dim voci_esiti As DataTable = nProg.query("SELECT TAB_voci_info.VOC_sottovoce, TAB_voci.VOC_estint, TAB_voci_info.VOC_descrizione FROM (TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) WHERE (TAB_voci_info.VOC_sottovoce <> 0) AND (TAB_voci_info.VOC_lang = @lang) AND (TAB_voci.VOC_tipo = 'E') ORDER BY TAB_voci_info.VOC_descrizione")

        ' Two adapters, each bound to this year and its own tipo.
        Dim adapterI As OleDbDataAdapter = nProg.getProgrammazioneAdapter(anno, "I")
        Dim adapterE As OleDbDataAdapter = nProg.getProgrammazioneAdapter(anno, "E")

        Dim ds As New DataSet
        Dim dtI As DataTable
        Dim dgvI As DataGridView
        ' Fill without a table name stores the result as the first table of ds, which is read back
        ' through Tables(0).
        adapterI.Fill(ds)
        dtI = ds.Tables(0)
        ' Rows added in the grid take the tab's year and the grid's type, as in Common.DaDettagLi.
        dtI.Columns("anno").DefaultValue = anno
        dtI.Columns("tipo").DefaultValue = "I"
        dgvI = Common.GroupingGridItem(dtI)


        Dim ds2 = New DataSet
        Dim dtE As DataTable
        Dim dgvE As DataGridView
        adapterE.Fill(ds2)
        dtE = ds2.Tables(0)
        dtE.Columns("anno").DefaultValue = anno
        dtE.Columns("tipo").DefaultValue = "E"
        dgvE = Common.GroupingGridItem(dtE)

        Dim btnSave As New Button
        btnSave.Dock = DockStyle.Bottom
        btnSave.Text = "Salva tutto"
        AddHandler btnSave.Click, AddressOf btnSave_Click

        dgvI.RowHeadersVisible = False
        dgvI.Dock = System.Windows.Forms.DockStyle.Top
        dgvI.AllowUserToAddRows = True
        dgvI.AllowUserToDeleteRows = True

        dgvE.RowHeadersVisible = False
        dgvE.Dock = System.Windows.Forms.DockStyle.Top
        dgvE.AllowUserToAddRows = True
        dgvE.AllowUserToDeleteRows = True

        Dim t As New Common
        t.formatViewGrid(dgvI)
        t.formatViewGrid(dgvE)

        Dim sp As New SplitContainer
        sp.Dock = DockStyle.Fill
        sp.Orientation = Orientation.Horizontal
        sp.SplitterDistance = 200
        Dim p1 As New FlowLayoutPanel
        p1.Controls.Add(dgvI)
        p1.FlowDirection = FlowDirection.TopDown
        p1.Dock = DockStyle.Fill
        sp.Panel1.Controls.Add(p1)

        Dim p2 As New FlowLayoutPanel
        p2.Controls.Add(dgvE)
        p2.FlowDirection = FlowDirection.TopDown
        p2.Dock = DockStyle.Fill
        sp.Panel2.Controls.Add(p2)
        ' The SplitContainer is added to the page before the button, so it is Controls(0), the
        ' index btnSave_Click reads.
        page.Controls.Add(sp)

        page.Controls.Add(btnSave)


        ' Both grids forward to the same handlers. The EditingControlShowing lambdas capture the
        ' voci table of their own tipo, so each grid's combos list only codes of that tipo.
        AddHandler dgvI.RowValidating, Sub(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) dgvR_RowValidating(sender, e)
        AddHandler dgvE.RowValidating, Sub(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) dgvR_RowValidating(sender, e)

        AddHandler dgvI.EditingControlShowing, Sub(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) dgvR_EditingControlShowing(sender, e, voci_introiti)
        AddHandler dgvE.EditingControlShowing, Sub(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) dgvR_EditingControlShowing(sender, e, voci_esiti)

        AddHandler dgvI.DataError, AddressOf dgvI_DataError
        AddHandler dgvE.DataError, AddressOf dgvE_DataError
    End Sub


    ''' <summary>
    ''' Takes the selected tab's SplitContainer at Controls(0), and each grid as the first control
    ''' of the FlowLayoutPanel inside each panel. Then it passes each grid's data source table and
    ''' the grid to updateGrid. The control order built in addInsertForm must stay as it is for
    ''' these casts to work.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim sp As SplitContainer = TabControl1.SelectedTab.Controls(0)
        Dim dgvI As DataGridView = sp.Panel1.Controls(0).Controls(0)
        Dim dgvE As DataGridView = sp.Panel2.Controls(0).Controls(0)

        updateGrid(dgvI.DataSource, dgvI)
        updateGrid(dgvE.DataSource, dgvE)
    End Sub

    ''' <summary>
    ''' The row index is shown one-based and the column index zero-based, as the event reports it.
    ''' </summary>
    Private Sub dgvI_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
        MessageBox.Show(String.Format("Row {0}," & vbCrLf _
            & "column {1} contains invalid data.", e.RowIndex + 1, e.ColumnIndex))
    End Sub

    Private Sub dgvE_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
        MessageBox.Show(String.Format("Row {0}," & vbCrLf _
            & "column {1} contains invalid data.", e.RowIndex + 1, e.ColumnIndex))
    End Sub

    ''' <summary>
    ''' Only writes a line to the debug output; it never sets e.Cancel, so no row is rejected here.
    ''' </summary>
    Private Sub dgvR_RowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
        Debug.Print("validating" & e.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Whenever a combo cell starts editing, points its editor at the voci table of that grid. Any
    ''' error from setting the data source is ignored and the editor stays as it was; other editor
    ''' types are left alone.
    ''' </summary>
    Private Sub dgvR_EditingControlShowing(ByVal sender As Object, _
                                         ByVal e As DataGridViewEditingControlShowingEventArgs, _
                                         ByVal dt As DataTable)
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Try
                Dim c As DataGridViewComboBoxEditingControl = e.Control
                c.DataSource = dt
            Catch ex As Exception
            End Try
        End If
    End Sub




End Class
