''' <summary>
''' The notes of tblNote, newest first, that frmStampa's cmbNotes offers to the reports. A row is
''' written when the user leaves it: a new one as an INSERT, an edited one as an UPDATE. A deleted
''' row is deleted from the file once the user confirms.
''' </summary>
Public Class frmNotes
    Private WithEvents notes As New DataTable
    Private db As New Model
    Private bs As New BindingSource

    Private Sub frmNotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim colid As New DataGridViewTextBoxColumn With {
            .Visible = False,
            .DataPropertyName = "ID",
            .Name = "id"
        }
        Dim coldata As New DataGridViewTextBoxColumn With {
            .DataPropertyName = "data",
            .Name = "data",
            .HeaderText = My.Resources.Data
        }
        Dim colnote As New DataGridViewTextBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .DataPropertyName = "Note",
            .Name = "note",
            .HeaderText = "Note"
        }

        notes = db.getNotes()
        ' A new note is dated today unless the user changes it.
        notes.Columns("data").DefaultValue = Today
        bs.DataSource = notes

        dgvNotes.Columns.AddRange({colid, coldata, colnote})
        ' False before DataSource is set, or the grid adds its own columns next to the three above.
        dgvNotes.AutoGenerateColumns = False
        dgvNotes.DataSource = bs
        bnvNotes.BindingSource = bs
    End Sub

    Private Sub dgvNotes_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgvNotes.RowValidated
        ' GetChanges returns Nothing when no row changed, so leaving an untouched row writes nothing.
        If notes.GetChanges Is Nothing Then Exit Sub

        ' OleDb binds parameters by position: the Add order follows the placeholders.
        Dim par As New OleDb.OleDbParameter("@pNote", OleDb.OleDbType.VarChar)
        par.Value = dgvNotes.Rows(e.RowIndex).Cells("note").Value
        db.params.Add(par)
        par = New OleDb.OleDbParameter("@pData", OleDb.OleDbType.Date)
        par.Value = dgvNotes.Rows(e.RowIndex).Cells("data").Value
        db.params.Add(par)
        par = New OleDb.OleDbParameter("@pID", OleDb.OleDbType.Integer)
        db.params.Add(par)

        If IsDBNull(dgvNotes.Rows(e.RowIndex).Cells("id").Value) Then
            ' tblNote.ID is a plain INTEGER key, so a new note takes the next number itself.
            Dim maxId As Object = notes.Compute("MAX(ID)", "")
            par.Value = If(IsDBNull(maxId), 0, maxId) + 1
            db.exec("INSERT INTO tblNote ([Note], [data], ID) VALUES (@pNote, @pData, @pID)")
            If db.ex = "" Then dgvNotes.Rows(e.RowIndex).Cells("id").Value = par.Value
        Else
            par.Value = dgvNotes.Rows(e.RowIndex).Cells("id").Value
            db.exec("UPDATE tblNote SET [Note] = @pNote, [data] = @pData WHERE ID = @pID")
        End If

        If db.ex = "" Then
            notes.AcceptChanges()
        Else
            notes.RejectChanges()
        End If
    End Sub

    Private Sub notes_RowDeleted(sender As Object, e As DataRowChangeEventArgs) Handles notes.RowDeleted
        ' A row never written leaves the table at once and has nothing to delete in the file.
        If e.Row.RowState = DataRowState.Detached Then Exit Sub

        If MsgBox("Delete?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Dim par As New OleDb.OleDbParameter("@pID", OleDb.OleDbType.Integer)
            ' Once a row is deleted only its Original version can be read.
            par.Value = e.Row("ID", DataRowVersion.Original)
            db.params.Add(par)
            db.exec("DELETE FROM tblNote WHERE ID = @pID")
            If db.ex = "" Then
                e.Row.AcceptChanges()
            Else
                e.Row.RejectChanges()
            End If
        Else
            ' RejectChanges brings the row back to the table and the grid.
            e.Row.RejectChanges()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
