' Edits the detail lines linked to one record, keeping a bound grid and the database in step one
' row at a time. Loading builds the grid columns and fills the shared DataTable with the row whose
' number equals id plus the rows whose num points to it, then shows the required and current
' totals. RowValidating checks a changed row, RowValidated writes it with an INSERT or UPDATE, and
' AcceptChanges then clears the pending changes so the same row is not written twice. Each write
' first adds its parameters to db.params in placeholder order, because OleDb binds them by
' position. Closing is refused while the two formatted totals differ, and every close attempt also
' updates the head row's num and importo2.
Imports System.ComponentModel
Imports System.Globalization

Public Class frmDetails
    ''' <summary>
    ''' Date value written into the data column of every inserted or updated detail row.
    ''' </summary>
    Public data As Object
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Required total, shown formatted in txtTotNeeded and stored in importo2 when the form closes.
    ''' </summary>
    Public TotalNeeded As Object
#Enable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Column-name prefix joined onto most column names in every statement; num and Dettaglio are
    ''' used without it.
    ''' </summary>
    Public dbPrefix As String
    ''' <summary>
    ''' Number of the head row; inserted details get it in num so the load query finds them again.
    ''' </summary>
    Public id As Integer = 0
    Public dbTableName As String
    ''' <summary>
    ''' Declared WithEvents so row_deleted can handle RowDeleted; Load replaces it with the query
    ''' result, and the handler follows the new table.
    ''' </summary>
    Private WithEvents ddt As New DataTable
    ''' <summary>
    ''' Passed to getTabVoci to choose which voce codes the combo column offers.
    ''' </summary>
    Public dbTableType As String
    ''' <summary>
    ''' Shared model whose params list collects the parameters for the next query or exec call.
    ''' </summary>
    Private db As New Model
    Dim lastDescrizione As String = " "
    Dim lastVoce As Integer = 0

    Private Sub frmDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dgvid As New DataGridViewTextBoxColumn With {
            .Visible = False,
            .DataPropertyName = "id",
            .Name = "id"
        }
        dgvid.Visible = False

        ' Colonna descrizione
        Dim dgvcdes As New DataGridViewTextBoxColumn With {
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .FillWeight = 50,
            .DataPropertyName = "descrizione",
            .Name = "descrizione",
            .HeaderText = My.Resources.Descrizione,
            .MaxInputLength = 60
        }
        ' Voce di contabilita

        Dim m = New Model
        Dim dgvVoce As New DataGridViewComboBoxColumn
        ' The combo shows each code's Completo text but stores VOC_codice in the row, so voce
        ' holds a number that RowValidating checks with IsNumeric.
        Dim dt As DataTable = m.getTabVoci(dbTableType)
        With dgvVoce
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .FillWeight = 35
            .DataPropertyName = "voce"
            .DataSource = dt
            .DisplayMember = "Completo"
            .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            .Name = "voce"
            .Resizable = DataGridViewTriState.[True]
            .SortMode = DataGridViewColumnSortMode.Automatic
            .ValueMember = "VOC_codice"
            .HeaderText = My.Resources.Voce_di_contabilita
        End With

        ' Importo
        Dim dgvimp As New DataGridViewTextBoxColumn
        With dgvimp
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Width = 15
            .DataPropertyName = "importo"
            .HeaderText = "Importo"
            .Name = "importo"
            ' N2 shows two decimals and right-aligns the amounts, matching the two-decimal totals
            ' below.
            Dim dgvcs As New DataGridViewCellStyle
            With dgvcs
                .Alignment = DataGridViewContentAlignment.MiddleRight
                .Format = "N2"
            End With
            .DefaultCellStyle = dgvcs
        End With

        Dim dad As New OleDb.OleDbDataAdapter
        Dim bs As New BindingSource


        ' The same id feeds both placeholders: @p1 matches the head row through its own number,
        ' and @p2 matches details through num.
        Dim p As OleDb.OleDbParameter = New OleDb.OleDbParameter("@p1", id)
        db.params.Add(p)
        p = New OleDb.OleDbParameter("@p2", id)
        db.params.Add(p)

        ' With id = 42 the result holds the row numbered 42 and every row whose num is 42, ordered
        ' by number, with columns aliased to the grid's DataPropertyName values.
        ddt = db.query("SELECT " & dbPrefix & "num as id, " & dbPrefix & "descrizione as descrizione, " & dbPrefix & "codice as voce, " & dbPrefix & "importo as importo FROM " & dbTableName & "  WHERE " & dbPrefix & "num = @p1 OR num = @p2 ORDER BY " & dbPrefix & "num")

        bs.DataSource = ddt


        dgvDetails.Columns.AddRange({dgvid, dgvcdes, dgvVoce, dgvimp})

        ' Only the four columns built above are shown; the BindingSource is shared with the
        ' navigator, so both move over the same rows.
        dgvDetails.AutoGenerateColumns = False
        dgvDetails.DataSource = bs

        dad.Update(ddt)
        bnvDetails.BindingSource = bs

        ' The required total and the partial total are both formatted with two decimals and digit
        ' grouping, so the close check can compare the two strings directly.
        txtTotNeeded.Text = FormatNumber(TotalNeeded, 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
        updateTotal()
    End Sub

    ''' <summary>
    ''' Sums every grid row whose importo is numeric, skipping the empty new row, so the head row
    ''' loaded by the query counts as well.
    ''' </summary>
    Private Sub updateTotal()
        Dim total As Double = 0
        For i = 0 To dgvDetails.RowCount - 1
            If IsNumeric(dgvDetails.Rows(i).Cells("importo").Value) Then
                total += dgvDetails.Rows(i).Cells("importo").Value
            End If
        Next
        txtTotPartial.Text = FormatNumber(total, 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
    End Sub

    ''' <summary>
    ''' A new row starts at amount 0 and copies the description and voce of the row above it, so
    ''' similar lines can be entered quickly.
    ''' </summary>
    Private Sub dgvDetails_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgvDetails.DefaultValuesNeeded
        With e.Row
            .Cells("importo").Value = 0
            .Cells("descrizione").Value = dgvDetails.Rows(e.Row.Index - 1).Cells("descrizione").Value
            .Cells("voce").Value = dgvDetails.Rows(e.Row.Index - 1).Cells("voce").Value

        End With
    End Sub

    Private Sub dgvDetails_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDetails.RowValidated
        ' GetChanges returns Nothing once AcceptChanges has run, so a row that only lost focus is
        ' not written again.
        Dim store As DataTable = ddt.GetChanges

        If store IsNot Nothing Then
            ' A null id marks a row that has not reached the database yet.
            If IsDBNull(dgvDetails.Rows(e.RowIndex).Cells("id").Value) Then
                Try

                    ' Parameters are added in the same order as the VALUES placeholders; Dettaglio
                    ' is set True to mark the row as a detail.
                    Dim par As New OleDb.OleDbParameter("@pDate", OleDb.OleDbType.Date)
                    par.Value = data
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pImporto", OleDb.OleDbType.Double)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("importo").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pDescrizione", OleDb.OleDbType.VarChar)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("descrizione").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pVoce", OleDb.OleDbType.Integer)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("voce").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pNum", OleDb.OleDbType.Integer)
                    par.Value = id
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pDettaglio", OleDb.OleDbType.Boolean)
                    par.Value = True
                    db.params.Add(par)
                    db.exec("INSERT INTO " & dbTableName & " (" & dbPrefix & "data, " & dbPrefix & "importo, " & dbPrefix & "descrizione, " & dbPrefix & "codice, num, Dettaglio) VALUES (@pDate, @pImporto, @pDescrizione, @pVoce, @pNum, @pDettaglio)")

                    Dim did As Integer

                    ' When the model reports no last id, the highest prefix num in the table is
                    ' taken as the new row's number.
                    If db.lastID = 0 Then
                        did = db.getMaxId(dbTableName, dbPrefix & "num")
                    Else
                        did = db.lastID
                    End If

                    ' Writing the new number into the hidden id cell makes the next validation of
                    ' this row take the UPDATE branch.
                    dgvDetails.Rows(e.RowIndex).Cells("id").Value = did

                    ddt.AcceptChanges()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    ' On failure the pending edits in the table are rolled back, so the grid shows
                    ' the last accepted values.
                    ddt.RejectChanges()
                End Try


            ElseIf dgvDetails.Rows(e.RowIndex).Cells("id").Value Then
                ' A non-zero id means the row already exists; only its date, amount, description
                ' and voce are rewritten, so num and Dettaglio keep the values set on insert.
                Try
                    Dim par As New OleDb.OleDbParameter("@pData", OleDb.OleDbType.Date)
                    par.Value = data
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pImporto", OleDb.OleDbType.Double)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("importo").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pDescrizione", OleDb.OleDbType.VarChar)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("descrizione").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pVoce", OleDb.OleDbType.Integer)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("voce").Value
                    db.params.Add(par)
                    par = New OleDb.OleDbParameter("@pNum", OleDb.OleDbType.Integer)
                    par.Value = dgvDetails.Rows(e.RowIndex).Cells("id").Value
                    db.params.Add(par)
                    db.exec("UPDATE " & dbTableName & " SET " & dbPrefix & "data = @pData, " & dbPrefix & "importo = @pImporto, " & dbPrefix & "descrizione = @pDescrizione, " & dbPrefix & "codice = @pVoce WHERE " & dbPrefix & "num = @pNum")
                    lastDescrizione = dgvDetails.Rows(e.RowIndex).Cells("descrizione").Value
                    lastVoce = dgvDetails.Rows(e.RowIndex).Cells("voce").Value
                    ddt.AcceptChanges()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    ddt.RejectChanges()
                End Try
            End If
        End If

        ' The total is recomputed after every validated row, whether or not anything was written.
        updateTotal()
    End Sub

    ''' <summary>
    ''' Only a dirty row is checked, one field at a time in the order description, amount, voce; the
    ''' first failing field stops the check.
    ''' </summary>
    Private Sub dgvDetails_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvDetails.RowValidating
        If dgvDetails.IsCurrentRowDirty Then
            Try
                If IsDBNull(dgvDetails.Rows(e.RowIndex).Cells("descrizione").Value) Or IsNothing(dgvDetails.Rows(e.RowIndex).Cells("descrizione").Value) Then
                    ' Any answer other than Cancel keeps the row focused for correction.
                    Dim msg = MsgBox(My.Resources.NonValidoDescrizione, MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical, My.Resources.NonValidoErrore)

                    If msg = MsgBoxResult.Cancel Then
                        ' Cancel drops the pending edit, so the row reverts and validation goes on
                        ' with its old values.
                        dgvDetails.CancelEdit()
                    Else
                        dgvDetails.Rows(e.RowIndex).Cells("descrizione").Selected = True
                        e.Cancel = True
                    End If

                ElseIf IsDBNull(dgvDetails.Rows(e.RowIndex).Cells("importo").Value) Or Not IsNumeric(dgvDetails.Rows(e.RowIndex).Cells("importo").Value) Then
                    Dim msg = MsgBox(My.Resources.NonValidoImporto, MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical, My.Resources.NonValidoErrore)

                    If msg = MsgBoxResult.Cancel Then
                        dgvDetails.CancelEdit()
                    Else
                        dgvDetails.Rows(e.RowIndex).Cells("importo").Selected = True
                        e.Cancel = True
                    End If

                ElseIf IsDBNull(dgvDetails.Rows(e.RowIndex).Cells("voce").Value) Or Not IsNumeric(dgvDetails.Rows(e.RowIndex).Cells("voce").Value) Then
                    Dim msg = MsgBox(My.Resources.NonValidoCodice, MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical, My.Resources.NonValidoErrore)

                    If msg = MsgBoxResult.Cancel Then
                        dgvDetails.CancelEdit()
                    Else
                        dgvDetails.Rows(e.RowIndex).Cells("voce").Selected = True
                        e.Cancel = True
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Any error while checking also keeps the row focused, so nothing unchecked
                ' reaches RowValidated.
                e.Cancel = True
            End Try
        End If
    End Sub

    Private Sub frmDetails_Closing(sender As Object, e As CancelEventArgs) Handles Me.FormClosing
        ' Because both boxes hold strings formatted the same way, equal amounts give equal text.
        If txtTotPartial.Text <> txtTotNeeded.Text Then
            ' Subtracting the two strings converts them to numbers; the difference is rounded to
            ' cents, so 100 against 99.80 asks for 0.2 more.
            Dim scarto As Double = Math.Round(txtTotNeeded.Text - txtTotPartial.Text, 2)
            If scarto > 0 Then
                MsgBox("Attenzione Importi Non Corrispondenti - Inserire il Rimanente di: " & scarto)

            Else
                MsgBox("Attenzione Importi non corrispondenti - Ridure l'importo di: " & scarto)
            End If


            ' Closing is refused, but the head row update below still runs on each attempt.
            e.Cancel = True
        End If

        ' With more than one row in the table (the grid also counts its new row), the head row is
        ' linked to itself through num and the required total goes into importo2. Otherwise
        ' importo2 is reset to 0.
        If ddt.Rows.Count > 1 Then
            ' @p1 and @p2 are added in the order of their placeholders; the WHERE clause joins id
            ' into the text as a number.
            Dim par As New OleDb.OleDbParameter("@p1", OleDb.OleDbType.Integer)
            par.Value = id
            db.params.Add(par)

            par = New OleDb.OleDbParameter("@p2", OleDb.OleDbType.Double)
            par.Value = TotalNeeded
            db.params.Add(par)

            db.exec("UPDATE " & dbTableName & " SET num = @p1,  " & dbPrefix & "importo2 = @p2 WHERE " & dbPrefix & "num = " & id)
        Else
            db.exec("UPDATE " & dbTableName & " SET " & dbPrefix & "importo2 = 0 WHERE " & dbPrefix & "num = " & id)
        End If


    End Sub


    ''' <summary>
    ''' Handles deletions made through the grid or navigator; the row is already marked deleted when
    ''' this runs.
    ''' </summary>
    Private Sub row_deleted(sender As Object, e As DataRowChangeEventArgs) Handles ddt.RowDeleted

        Dim res As MsgBoxResult = MsgBox("Delete?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
        If res = MsgBoxResult.Ok Then
            Try

                Dim par As New OleDb.OleDbParameter("@pNum", OleDb.OleDbType.Integer)
                ' A deleted row only exposes its Original version, so its number is read from
                ' there.
                par.Value = e.Row("id", DataRowVersion.Original)
                db.params.Add(par)
                db.exec("DELETE FROM " & dbTableName & " WHERE " & dbPrefix & "num = @pNum")
                ' AcceptChanges removes the deleted row from the table for good, so later
                ' GetChanges calls no longer see it.
                e.Row.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                e.Row.RejectChanges()
            End Try

        Else
            ' Refusing the prompt restores the row, leaving both grid and database unchanged.
            e.Row.RejectChanges()
        End If
    End Sub

    ''' <summary>
    ''' Closing goes through the total check in the Closing handler, so the form stays open while
    ''' the totals differ.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the current culture uses a comma as decimal separator, the keypad decimal key is
    ''' swapped for a comma so amounts can be typed in the local format.
    ''' </summary>
    Private Sub frmDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Decimal Then
            If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
                e.SuppressKeyPress = True
                My.Computer.Keyboard.SendKeys(",")
                Exit Sub
            End If
        End If
    End Sub
End Class
