' Lets the user edit the stored monthly saldo rows of tblSaldo for one year. The year combo lists
' the years found in tbl_Giorni, and choosing one puts a grid from DaDettagLi_Saldo into pnlMain.
' Save sends one statement per modified or deleted row through the Model's exec, between a BEGIN
' TRANSACTION statement and a COMMIT statement.
Imports System.Data.OleDb
Public Class frmSaldoManuale

    ''' <summary>
    ''' One Model for the form; each statement's parameters are staged right before its exec.
    ''' </summary>
    Dim nSaldo As New Model

    ''' <summary>
    ''' Hides instead of closing when the user closes it, so the same instance can be shown again.
    ''' </summary>
    Private Sub frmSaldoManuale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Other close reasons, such as the application exiting, fall through and let the form
        ' close.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub frmSaldoManuale_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = nSaldo.query("SELECT DISTINCT Anno FROM tbl_Giorni ORDER BY Anno")
        Dim lista As New List(Of Integer)
        For Each r As DataRow In dt.Rows
            lista.Add(r("Anno"))
        Next

        ' Binding a non-empty list selects its first year and raises SelectedIndexChanged, which
        ' builds the grid.
        Me.cmbAnno.DataSource = lista
        Me.Text = frmSaldoManualeText
        Me.btnSave.Text = frmSaldoManualeBtnSave
    End Sub

    Private Sub cmbAnno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAnno.SelectedIndexChanged
        createDataGridView(Me.cmbAnno.SelectedItem)
    End Sub

    ''' <summary>
    ''' pnlMain is cleared first, so the new grid is its only control, the one btnSave_Click reads
    ''' at Controls(0).
    ''' </summary>
    Private Sub createDataGridView(ByVal anno As Integer)
        Dim ddi As DataGridView = DaDettagLi_Saldo(anno)

        Common.tailorDataGrid(ddi, True)
        pnlMain.Controls.Clear()
        pnlMain.Controls.Add(ddi)
    End Sub


    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' With no year in tbl_Giorni no grid was made.
        If pnlMain.Controls.Count = 0 Then Exit Sub
        Dim g As DataGridView = pnlMain.Controls(0)
        Dim t As DataTable = g.DataSource

        ' GetChanges returns Nothing when no row has changed, so nothing at all is sent then.
        If Not t.GetChanges Is Nothing Then
            nSaldo.exec("BEGIN TRANSACTION ;")
            Dim updateSql As String = ""
            ' Deleted rows stay in t.Rows with state Deleted until changes are accepted, so this
            ' loop sees them; only Modified and Deleted rows produce a statement.
            For Each r As DataRow In t.Rows
                updateSql = ""
                Select Case r.RowState
                    Case DataRowState.Modified
                        ' Parameters are staged as mese, anno, importo, id, the order of the
                        ' placeholders in the SET list and the WHERE clause; the key comes from
                        ' the iID column.
                        updateSql = "UPDATE tblSaldo SET [Mese] = @mese, [Anno] = @anno, [Importo] = @importo WHERE [ID] = @id ;"
                        nSaldo.params.Add(New OleDbParameter("@mese", OleDbType.Integer) With {.Value = r("Mese")})
                        nSaldo.params.Add(New OleDbParameter("@anno", OleDbType.Integer) With {.Value = r("Anno")})
                        nSaldo.params.Add(New OleDbParameter("@importo", OleDbType.Double) With {.Value = r("Importo")})
                        nSaldo.params.Add(New OleDbParameter("@id", OleDbType.Integer) With {.Value = r("iID")})
                    Case DataRowState.Deleted
                        updateSql = "DELETE FROM tblSaldo WHERE [ID] = @id ;"
                        ' A deleted row's current values cannot be read, so the key comes from its
                        ' Original version.
                        nSaldo.params.Add(New OleDbParameter("@id", OleDbType.Integer) With {.Value = r("iID", DataRowVersion.Original)})
                End Select
                ' Each statement runs through exec, which opens and closes the shared connection
                ' on every call.
                If updateSql <> "" Then nSaldo.exec(updateSql)
            Next
            nSaldo.exec("COMMIT")
        End If
    End Sub
End Class
