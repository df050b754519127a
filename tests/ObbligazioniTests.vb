Imports System.Reflection
Imports EasyCensus2
Imports Mono.Data.Sqlite

''' <summary>
''' frmObbligazioni opened as frmHome opens it, on an upgraded data file with January 2024 closed
''' and February 2024 open in tbl_Giorni.
''' </summary>
Public Class ObbligazioniTests
    Implements IDisposable

    Private ReadOnly main As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1024, 768)}

    Private Sub Mesi()
        TestData.UpgradedDataFile()
        Sql("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES (1, 1, 2024, 1), (2, 2, 2024, 0)")
        Sql("INSERT INTO tbl_Obbligazioni ([ID Giorni], [Descrizione Dare], [Importo Dare], [Descrizione Avere], [Importo Avere]) VALUES (2, 'Affitto', 300, 'Prestito', 50)")
    End Sub

    Private Function Apri() As frmObbligazioni
        main.Show()
        Dim f As New frmObbligazioni
        f.Name = "frmObbligazioni"
        f.MdiParent = main
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Test>
    Public Sub RigheDareAvere()
        Mesi()
        Using d As New Dialogs()
            Dim f = Apri()
            Dim g = f.dgvDati
            Assert.AreEqual("Febbraio", f.txtMese.Text)
            Assert.AreEqual(FormatNumber(300, 2), f.tdare.Text)
            ' A new line, then the old line's amount changed; leaving the grid saves both.
            Dim n = NuovaRiga(g)
            Scrivi(g, n, "ddare", "Luce")
            Scrivi(g, n, "idare", "20")
            Scrivi(g, n, "iavere", "5")
            Scrivi(g, 0, "idare", "310")
            Vai(g, n)
            Assert.AreEqual(FormatNumber(330, 2), f.tdare.Text)
            Assert.AreEqual(FormatNumber(55, 2), f.tavere.Text)
            f.txtAnno.Focus()
            Dim t = Sql("SELECT [Descrizione Dare], [Importo Dare], [Importo Avere] FROM tbl_Obbligazioni WHERE [ID Giorni] = 2 ORDER BY [ID Obbligazioni]")
            Assert.AreEqual(2, t.Rows.Count)
            Assert.AreEqual(310, t.Rows(0)(1))
            Assert.AreEqual({"Luce", 20.0, 5.0}, t.Rows(1).ItemArray)
            ' The first line deleted.
            Elimina(g, 0)
            f.txtAnno.Focus()
            Assert.AreEqual("Luce", Sql("SELECT [Descrizione Dare] FROM tbl_Obbligazioni").Rows.Cast(Of DataRow).Single()(0))
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub MeseChiusoSolaLettura()
        Mesi()
        Using d As New Dialogs()
            Dim f = Apri()
            f.BindingNavigatorMovePreviousItem.PerformClick()
            Assert.AreEqual("Gennaio", f.txtMese.Text)
            Assert.IsTrue(f.dgvDati.ReadOnly)
            Assert.AreEqual(FormatNumber(0, 2), f.tdare.Text)
            f.BindingNavigatorMoveNextItem.PerformClick()
            Assert.AreEqual("Febbraio", f.txtMese.Text)
            Assert.IsFalse(f.dgvDati.ReadOnly)
            Assert.AreEqual(FormatNumber(300, 2), f.tdare.Text)
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub TabellaGiorniVuota()
        TestData.UpgradedDataFile()
        Using d As New Dialogs()
            Dim f = Apri()
            ' Mono validates every control on Close, so the grid's Validated may add a message.
            Assert.AreEqual(EasyCensus2.My.Resources.frmObb007, d.Messages(0))
            Assert.IsTrue(f.IsDisposed)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

End Class

''' <summary>
''' What the tests of the forms do with the data file and the grids.
''' </summary>
Friend Module Prove

    ''' <summary>
    ''' Runs SQL on the data file named in My.Settings.fileDati and returns the rows read.
    ''' </summary>
    Friend Function Sql(text As String) As DataTable
        Using c As New SqliteConnection("Data Source=" & EasyCensus2.My.Settings.fileDati), a As New SqliteDataAdapter(text, c)
            Dim t As New DataTable
            a.Fill(t)
            Return t
        End Using
    End Function

    ' Grid edits as a user makes them. Where Mono's DataGridView falls short of .NET's, these do
    ' what the .NET grid does: Mono's adds two rows on entering the row for new records and raises
    ' neither DefaultValuesNeeded nor RowValidated.
    Private Const Protetto As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Enters the row for new records: one AddNew on the bound list, then DefaultValuesNeeded.
    ''' Returns the row's index.
    ''' </summary>
    Friend Function NuovaRiga(g As DataGridView) As Integer
        g.Focus()
        Application.DoEvents()
        CType(g.BindingContext(g.DataSource), CurrencyManager).AddNew()
        GetType(DataGridView).GetMethod("OnDefaultValuesNeeded", Protetto).Invoke(g, {New DataGridViewRowEventArgs(g.CurrentRow)})
        Return g.CurrentRow.Index
    End Function

    ''' <summary>
    ''' Types text into a cell, moving to its row first as Vai does.
    ''' </summary>
    Friend Sub Scrivi(g As DataGridView, row As Integer, col As String, text As String)
        Vai(g, row)
        g.CurrentCell = g.Rows(row).Cells(col)
        Dim combo = TryCast(g.Columns(col), DataGridViewComboBoxColumn)
        If combo IsNot Nothing Then
            ' Mono's combo cell cannot turn the chosen item's text into its value; .NET's does so.
            g.CurrentCell.Value = CType(combo.DataSource, DataTable).Select(combo.DisplayMember & " = '" & text & "'")(0)(combo.ValueMember)
            Return
        End If
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.NotifyCurrentCellDirty(True)
        g.EndEdit()
    End Sub

    ''' <summary>
    ''' Moves to another row; the row left raises RowValidated.
    ''' </summary>
    Friend Sub Vai(g As DataGridView, row As Integer)
        g.Focus()
        Dim left As DataGridViewCell = g.CurrentCell
        If left.RowIndex = row Then Return
        g.CurrentCell = g.Rows(row).Cells(left.ColumnIndex)
        GetType(DataGridView).GetMethod("OnRowValidated", Protetto).Invoke(g, {New DataGridViewCellEventArgs(left.ColumnIndex, left.RowIndex)})
    End Sub

    ''' <summary>
    ''' Selects a row and presses Delete.
    ''' </summary>
    Friend Sub Elimina(g As DataGridView, row As Integer)
        Vai(g, row)
        g.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", Protetto).Invoke(g, {New KeyEventArgs(Keys.Delete)})
    End Sub

End Module
