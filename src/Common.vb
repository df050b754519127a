Imports System.Data.OleDb
''' <summary>
''' Grids shared by the planning forms (frmProgrammed, frmRiConProg).
''' </summary>
Public Class Common

    ''' <summary>
    ''' A grid over tblProgrammazione rows (id, anno, tipo hidden): the item as a combo that shows
    ''' the description in the current language and keeps the code, and the amount. Code 0, a row
    ''' with no item, shows blank.
    ''' </summary>
    Public Shared Function GroupingGridItem(ByVal dt As DataTable) As DataGridView
        Dim db As New Model
        db.params.Add(New OleDbParameter("@lang", OleDbType.VarChar) With {.Value = If(My.Settings.lang, "")})
        Dim voci As DataTable = db.query("SELECT VOC_codice, VOC_descrizione FROM TAB_voci_info WHERE VOC_sottovoce <> 0 AND VOC_lang = @lang")
        Dim vuota As DataRow = voci.NewRow
        vuota("VOC_codice") = 0
        vuota("VOC_descrizione") = " "
        voci.Rows.InsertAt(vuota, 0)

        Dim dgv As New DataGridView
        dgv.AutoGenerateColumns = False
        For Each nome As String In {"id", "anno", "tipo"}
            dgv.Columns.Add(New DataGridViewTextBoxColumn With {.Name = nome, .DataPropertyName = nome, .Visible = False})
        Next
        dgv.Columns.Add(New DataGridViewComboBoxColumn With {.Name = "voce", .DataPropertyName = "voce", .DataSource = voci, .DisplayMember = "VOC_descrizione", .ValueMember = "VOC_codice", .HeaderText = My.Resources.Voce_di_contabilita})
        dgv.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "importo", .DataPropertyName = "importo", .HeaderText = My.Resources.Importo})
        dgv.DataSource = dt
        Return dgv
    End Function

    ''' <summary>
    ''' Columns fill the grid's width; amounts show two decimals, right aligned.
    ''' </summary>
    Public Sub formatViewGrid(ByVal dgv As DataGridView)
        dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgv.Columns("importo").DefaultCellStyle.Format = "N2"
        dgv.Columns("importo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Docks the grid at the top of its container (frmRiConProg's are in flow panels, where Fill
    ''' shrinks a grid to nothing). modifica lets the user edit and delete rows, aggiungi add them.
    ''' </summary>
    Public Shared Sub tailorDataGrid(ByVal dgv As DataGridView, ByVal modifica As Boolean, Optional ByVal aggiungi As Boolean = False)
        dgv.Dock = DockStyle.Top
        dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgv.ReadOnly = Not modifica
        dgv.AllowUserToDeleteRows = modifica
        dgv.AllowUserToAddRows = aggiungi
    End Sub

End Class

''' <summary>
''' Helpers that frmProgrammed, frmRiConProg and frmSaldoManuale call by name: their titles, the
''' shading of labels, their grids and the saving of planned rows.
''' </summary>
Module Funzioni

    Public Const Delta As Integer = 20

    ''' <summary>
    ''' The colour made darker by d in each channel, down to 0.
    ''' </summary>
    Public Function ShadeColor(ByVal c As Color, ByVal d As Integer) As Color
        Return Color.FromArgb(c.A, Math.Max(c.R - d, 0), Math.Max(c.G - d, 0), Math.Max(c.B - d, 0))
    End Function

    Public Function frmProgrammedText() As String
        Return My.Resources.frmProgrammed001
    End Function

    Public Function frmSaldoManualeText() As String
        Return My.Resources.frmSaldoManuale001
    End Function

    Public Function frmSaldoManualeBtnSave() As String
        Return My.Resources.frmSaldoManuale002
    End Function

    Public Function DaDettagLi_Int(ByVal anno As Integer) As DataGridView
        Return DaDettagLi(anno, "I")
    End Function

    Public Function DaDettagLi_Esi(ByVal anno As Integer) As DataGridView
        Return DaDettagLi(anno, "E")
    End Function

    ''' <summary>
    ''' The year's planned rows of one type; rows added in the grid take that year and type.
    ''' </summary>
    Private Function DaDettagLi(ByVal anno As Integer, ByVal tipo As String) As DataGridView
        Dim db As New Model
        Dim ds As New DataSet
        db.getProgrammazioneAdapter(anno, tipo).Fill(ds)
        Dim dt As DataTable = ds.Tables(0)
        dt.Columns("anno").DefaultValue = anno
        dt.Columns("tipo").DefaultValue = tipo
        Return Common.GroupingGridItem(dt)
    End Function

    ''' <summary>
    ''' The year's carried balances, one row per closing, with the key as iID.
    ''' </summary>
    Public Function DaDettagLi_Saldo(ByVal anno As Integer) As DataGridView
        Dim db As New Model
        db.params.Add(New OleDbParameter("@anno", OleDbType.Integer) With {.Value = anno})
        Dim dgv As New DataGridView
        dgv.DataSource = db.query("SELECT ID AS iID, Mese, Anno, Importo FROM tblSaldo WHERE Anno = @anno ORDER BY Mese, ID")
        Return dgv
    End Function

    ''' <summary>
    ''' Writes the grid's edited, added and deleted rows to tblProgrammazione.
    ''' </summary>
    Public Sub updateGrid(ByVal DT As DataTable, ByVal DataGridView1 As DataGridView)
        Dim nProg As New Model

        If Not DT.GetChanges() Is Nothing Then


            nProg.exec("BEGIN TRANSACTION ;")

            For Each dr As DataRow In DT.Rows
                Dim updateSql As String = ""
                Select Case dr.RowState
                    Case DataRowState.Modified
                        updateSql = "UPDATE tblProgrammazione SET [anno] = @anno, [tipo] = @tipo, [voce] = @voce, [importo] = @importo WHERE [id] = @id ;"

                        nProg.params.Add(New OleDbParameter("@anno", OleDbType.Integer) With {.Value = dr!anno})
                        nProg.params.Add(New OleDbParameter("@tipo", OleDbType.VarChar) With {.Value = dr!tipo})
                        ' A missing item is stored as code 0.
                        nProg.params.Add(New OleDbParameter("@voce", OleDbType.Integer) With {.Value = IIf(IsDBNull(dr!voce), 0, dr!voce)})
                        nProg.params.Add(New OleDbParameter("@importo", OleDbType.Double) With {.Value = dr!importo})
                        nProg.params.Add(New OleDbParameter("@id", OleDbType.Integer) With {.Value = dr!id})
                    Case DataRowState.Added
                        ' id is left to the COUNTER column.
                        updateSql = "INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (@anno, @tipo, @voce, @importo); "

                        nProg.params.Add(New OleDbParameter("@anno", OleDbType.Integer) With {.Value = dr!anno})
                        nProg.params.Add(New OleDbParameter("@tipo", OleDbType.VarChar) With {.Value = dr!tipo})
                        nProg.params.Add(New OleDbParameter("@voce", OleDbType.Integer) With {.Value = IIf(IsDBNull(dr!voce), 0, dr!voce)})
                        nProg.params.Add(New OleDbParameter("@importo", OleDbType.Double) With {.Value = dr!importo})

                    Case DataRowState.Deleted
                        updateSql = "DELETE FROM tblProgrammazione WHERE [id]=@id ;"

                        ' The current values of a deleted row cannot be read, so the key comes
                        ' from its Original version.
                        nProg.params.Add(New OleDbParameter("@id", OleDbType.Integer) With {.Value = dr("id", DataRowVersion.Original)})
                End Select
                If updateSql <> "" Then nProg.exec(updateSql)
                ' A new row takes the key the data file gave it, so a later edit updates it by id.
                If dr.RowState = DataRowState.Added AndAlso nProg.ex = "" Then dr!id = nProg.lastID
            Next

            nProg.exec("COMMIT")
            ' The rows are stored: the next save sends only what changes after this one.
            DT.AcceptChanges()
        End If
    End Sub

End Module
