' Lets the user pick a year and edit two grids for it, built by DaDettagLi_Int and DaDettagLi_Esi,
' with per-tipo voci lists for their combo editors, then saves both through updateGrid. The year
' list holds the tblProgrammazione years followed by any other years found in tbl_Giorni. Each
' selection change rebuilds the contents of pnlMain.
Imports System.Data.OleDb
Public Class frmRiConProg

    Dim nProg As New Model
    ''' <summary>
    ''' Read once when the form is created; an unset value is sent as an empty string.
    ''' </summary>
    Dim lang As String = My.Settings.lang

    ''' <summary>
    ''' Collects tblProgrammazione years in ascending order, then appends the tbl_Giorni years not
    ''' yet listed, in their own order, so the whole list is not necessarily sorted. Example:
    ''' programmed years A and C with tbl_Giorni years B and C, where A &lt; B &lt; C, give A, C, B.
    ''' </summary>
    Private Sub frmRiConProg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim dt As DataTable = nProg.query("SELECT DISTINCT anno FROM tblProgrammazione ORDER BY anno")
        Dim lista As New List(Of Integer)
        For Each r As DataRow In dt.Rows
            lista.Add(r("anno"))
        Next

        Dim dt2 As DataTable = nProg.query("SELECT DISTINCT Anno FROM tbl_Giorni ORDER BY Anno")

        For Each r As DataRow In dt2.Rows
            If lista.Contains(r("Anno")) = False Then lista.Add(r("Anno"))
        Next

        ' Binding a non-empty list selects its first year and raises SelectedIndexChanged, which
        ' builds the grids.
        Me.cmbAnno.DataSource = lista
    End Sub

    Private Sub cmbAnno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAnno.SelectedIndexChanged
        createDataGridView(Me.cmbAnno.SelectedItem)
    End Sub

    ''' <summary>
    ''' Builds the two grids for anno, the voci lookup tables, the save button and the split layout,
    ''' then swaps them in for the panel's previous contents.
    ''' </summary>
    Private Sub createDataGridView(ByVal anno As Integer)
        Dim ddi As DataGridView = DaDettagLi_Int(anno)
        Dim dde As DataGridView = DaDettagLi_Esi(anno)

        ' Each voci query stages its own @lang because query empties params after each call.
        nProg.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(lang, "")})
        Dim voci_introiti As DataTable = nProg.query("SELECT TAB_voci_info.VOC_sottovoce, TAB_voci.VOC_estint, TAB_voci_info.VOC_descrizione FROM (TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) WHERE (TAB_voci_info.VOC_sottovoce <> 0) AND (TAB_voci_info.VOC_lang = @lang) AND (TAB_voci.VOC_tipo = 'I') ORDER BY TAB_voci_info.VOC_descrizione")
        nProg.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(lang, "")})
        Dim voci_esiti As DataTable = nProg.query("SELECT TAB_voci_info.VOC_sottovoce, TAB_voci.VOC_estint, TAB_voci_info.VOC_descrizione FROM (TAB_voci INNER JOIN TAB_voci_info ON TAB_voci.VOC_codice = TAB_voci_info.VOC_codice) WHERE (TAB_voci_info.VOC_sottovoce <> 0) AND (TAB_voci_info.VOC_lang = @lang) AND (TAB_voci.VOC_tipo = 'E') ORDER BY TAB_voci_info.VOC_descrizione")

        ' The lambdas capture the voci table of each tipo, so each grid's combos list only its own
        ' codes.
        AddHandler ddi.EditingControlShowing, Sub(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) dgvR_EditingControlShowing(sender, e, voci_introiti)
        AddHandler dde.EditingControlShowing, Sub(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) dgvR_EditingControlShowing(sender, e, voci_esiti)

        Common.tailorDataGrid(ddi, True, True)
        Common.tailorDataGrid(dde, True, True)

        Dim btnSave As New Button
        btnSave.Anchor = AnchorStyles.Right
        btnSave.Text = "Salva tutto"
        AddHandler btnSave.Click, AddressOf btnSave_Click

        Dim sp As New SplitContainer
        sp.Dock = DockStyle.Fill
        sp.Orientation = Orientation.Horizontal
        sp.SplitterDistance = 200
        Dim p1 As New FlowLayoutPanel
        p1.Controls.Add(ddi)
        p1.FlowDirection = FlowDirection.TopDown
        p1.Dock = DockStyle.Fill
        sp.Panel1.Controls.Add(p1)

        Dim p2 As New FlowLayoutPanel
        p2.Controls.Add(dde)
        p2.FlowDirection = FlowDirection.TopDown
        p2.Dock = DockStyle.Fill
        sp.Panel2.Controls.Add(p2)

        ' btnSave goes in first and sp second, and btnSave_Click reads the SplitContainer at
        ' Controls(1), so this order must stay. The previous year's controls are disposed first.
        For Each c As Control In Me.pnlMain.Controls.Cast(Of Control).ToList()
            c.Dispose()
        Next
        Me.pnlMain.Controls.Clear()
        Me.pnlMain.Controls.Add(btnSave)
        Me.pnlMain.Controls.Add(sp)
    End Sub

    ''' <summary>
    ''' Whenever a combo cell starts editing, points its editor at the captured voci table; errors
    ''' from setting the data source are ignored.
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

    ''' <summary>
    ''' Takes the SplitContainer at Controls(1) and the grid inside each panel's FlowLayoutPanel,
    ''' then saves both tables through updateGrid. DirectCast needs each grid's DataSource to be a
    ''' DataTable.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)

        Dim s As SplitContainer = pnlMain.Controls(1)
        Dim dgvI As DataGridView = s.Panel1.Controls(0).Controls(0)
        Dim dgvE As DataGridView = s.Panel2.Controls(0).Controls(0)

        updateGrid(DirectCast(dgvI.DataSource, DataTable), dgvI)
        updateGrid(DirectCast(dgvE.DataSource, DataTable), dgvE)
    End Sub

End Class
