''' <summary>
''' The notes of tblNote, newest first, that frmStampa's cmbNotes offers to the reports. Notes
''' added or edited are written when the dialog closes; a deleted note is deleted from the file at
''' once, when the user confirms.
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

    ''' <summary>
    ''' Writes the notes added or edited since the dialog opened, when it closes.
    ''' </summary>
    Private Sub frmNotes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The cell and row being edited are committed first, so the last typing is written too.
        dgvNotes.EndEdit()
        bs.EndEdit()

        ' Select returns a copy of the rows, so a row that RejectChanges removes does not disturb
        ' the loop.
        For Each r As DataRow In notes.Select()
            If r.RowState <> DataRowState.Added AndAlso r.RowState <> DataRowState.Modified Then Continue For

            ' OleDb binds parameters by position: the Add order follows the placeholders.
            Dim par As New OleDb.OleDbParameter("@pNote", OleDb.OleDbType.VarChar)
            par.Value = r("Note")
            db.params.Add(par)
            par = New OleDb.OleDbParameter("@pData", OleDb.OleDbType.Date)
            par.Value = r("data")
            db.params.Add(par)
            par = New OleDb.OleDbParameter("@pID", OleDb.OleDbType.Integer)
            db.params.Add(par)

            If r.RowState = DataRowState.Added Then
                ' tblNote.ID is a plain INTEGER key, so a new note takes the next number itself.
                Dim maxId As Object = notes.Compute("MAX(ID)", "")
                r("ID") = If(IsDBNull(maxId), 0, maxId) + 1
                par.Value = r("ID")
                db.exec("INSERT INTO tblNote ([Note], [data], ID) VALUES (@pNote, @pData, @pID)")
            Else
                par.Value = r("ID")
                db.exec("UPDATE tblNote SET [Note] = @pNote, [data] = @pData WHERE ID = @pID")
            End If

            If db.ex = "" Then
                r.AcceptChanges()
            Else
                r.RejectChanges()
            End If
        Next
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
