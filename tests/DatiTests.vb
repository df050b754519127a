Imports System.Reflection
Imports EasyCensus2
Imports R = EasyCensus2.My.Resources.Resources

''' <summary>
''' Mastro Introiti / Esiti (frmDati) and the breakdown of an entry into detail lines (frmDetails),
''' on a fresh upgraded data file, with frmDati opened as frmHome.openFormIntroiti opens it.
''' </summary>
Public Class DatiTests
    Implements IDisposable

    Private ReadOnly main As Form
    Private ReadOnly dialogs As Dialogs
    Private ReadOnly voce As Integer

    Public Sub New()
        TestData.UpgradedDataFile()
        dialogs = New Dialogs()
        main = New Form With {.IsMdiContainer = True}
        main.Show()
        voce = New Model().getTabVoci("I").Rows(0)("VOC_codice")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
        main.Dispose()
        dialogs.Dispose()
    End Sub

    Private Function ApriIntroiti(anno As Integer, mese As Integer) As frmDati
        Dim f As New frmDati
        With f
            .Name = "frmIntroiti"
            .dbTableType = "I"
            .MdiParent = main
            .Text = R.frmMastroIntroiti
            .Show()
        End With
        f.dtpMese.Value = New Date(anno, mese, 1)
        Return f
    End Function

    ''' <summary>Types text into a cell of the current row: edit control, then commit.</summary>
    Private Sub Scrivi(g As DataGridView, colonna As String, testo As String)
        g.CurrentCell = g.CurrentRow.Cells(colonna)
        g.BeginEdit(True)
        g.EditingControl.Text = testo
        g.EndEdit()
    End Sub

    ''' <summary>
    ''' Leaves the current row as the grid does on .NET: RowValidating while the edited row reads
    ''' as dirty, then (unless refused) the row's edit ended and RowValidated. Mono's DataGridView
    ''' raises neither event, and its IsCurrentRowDirty is only the current cell's dirty flag,
    ''' cleared as each cell is committed: the flag is set here while RowValidating runs.
    ''' </summary>
    Private Function LasciaRiga(g As DataGridView) As Boolean
        Dim c As DataGridViewCell = g.CurrentCell
        Dim args As New DataGridViewCellCancelEventArgs(c.ColumnIndex, c.RowIndex)
        Dim dirty As FieldInfo = GetType(DataGridView).GetField("isCurrentCellDirty", BindingFlags.Instance Or BindingFlags.NonPublic)
        dirty.SetValue(g, True)
        Raise(g, "OnRowValidating", args)
        dirty.SetValue(g, False)
        If args.Cancel Then Return False
        CType(g.DataSource, BindingSource).EndEdit()
        Raise(g, "OnRowValidated", New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex))
        Return True
    End Function

    Private Sub Raise(g As DataGridView, nome As String, args As EventArgs)
        GetType(DataGridView).GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(g, {args})
    End Sub

    ''' <summary>
    ''' The grid's new row entered as a user clicks it (raising DefaultValuesNeeded as the grid does
    ''' on .NET, not on Mono), its cells typed in, then left. voce Nothing keeps the default item.
    ''' </summary>
    Private Function NuovaRiga(g As DataGridView, giorno As String, descrizione As String, voce As Object, importo As String) As Boolean
        g.CurrentCell = g.Rows(g.NewRowIndex).Cells("descrizione")
        Raise(g, "OnDefaultValuesNeeded", New DataGridViewRowEventArgs(g.CurrentRow))
        If giorno IsNot Nothing Then Scrivi(g, "giorno", giorno)
        Scrivi(g, "descrizione", descrizione)
        ' Mono's combo cell cannot parse its own display text back: the item is set as a value.
        If voce IsNot Nothing Then g.CurrentRow.Cells("voce").Value = voce
        Scrivi(g, "importo", importo)
        Return LasciaRiga(g)
    End Function

    Private Function Mese(anno As Integer, m As Integer) As DataTable
        Return New Model().getTabDati("I", anno, m)
    End Function

    <Test>
    Public Sub AddedEntryIsInTheMonthAndItsTotal()
        Dim f As frmDati = ApriIntroiti(2024, 4)
        Assert.IsTrue(NuovaRiga(f.dgvDati, "12", "Offerta", voce, "150"))

        Dim dt As DataTable = Mese(2024, 4)
        Assert.AreEqual(1, dt.Rows.Count)
        Assert.AreEqual("Offerta", dt.Rows(0)("descrizione"))
        Assert.AreEqual(12, CInt(dt.Rows(0)("giorno")))
        Assert.AreEqual(150, CDbl(dt.Rows(0)("importo")))
        Assert.AreEqual(150, New Model().totIntroiti(2024, 4))
        Assert.AreEqual(FormatNumber(150, 2, , , TriState.True), f.txtTotale.Text)

        ' The row now has its key: an edit updates it in place.
        Scrivi(f.dgvDati, "importo", "200")
        Assert.IsTrue(LasciaRiga(f.dgvDati))
        Assert.AreEqual(1, Mese(2024, 4).Rows.Count)
        Assert.AreEqual(200, New Model().totIntroiti(2024, 4))
        Assert.AreEqual(FormatNumber(200, 2, , , TriState.True), f.txtTotale.Text)
        Assert.IsEmpty(dialogs.Messages)
        f.Close()
    End Sub

    <Test>
    Public Sub RowIsCheckedBeforeItIsSaved()
        ' April has 30 days.
        Dim f As frmDati = ApriIntroiti(2024, 4)
        Assert.IsFalse(NuovaRiga(f.dgvDati, "31", "Offerta", voce, "10"))
        Assert.AreEqual(R.InsericiGiornoValido, dialogs.Messages.Last())
        Assert.AreEqual(0, Mese(2024, 4).Rows.Count)

        Scrivi(f.dgvDati, "giorno", "30")
        f.dgvDati.CurrentRow.Cells("voce").Value = 0
        Assert.IsFalse(LasciaRiga(f.dgvDati))
        Assert.AreEqual(R.VoceScegliUnValore, dialogs.Messages.Last())

        f.dgvDati.CurrentRow.Cells("voce").Value = voce
        Assert.IsTrue(LasciaRiga(f.dgvDati))
        Assert.AreEqual(30, CInt(Mese(2024, 4).Rows(0)("giorno")))
        f.Close()
    End Sub

    <Test>
    Public Sub EntryWithDetailsCannotBeDeleted()
        Dim m As New Model
        m.insertDati("I", New Date(2024, 4, 10), 100, "Offerta", voce)
        Dim id As Integer = m.getMaxId("TAB_introiti", "INT_num")
        m.insertDati("I", New Date(2024, 4, 10), 40, "Parte", voce)
        m.exec("UPDATE TAB_introiti SET num = " & id & " WHERE INT_num = " & m.getMaxId("TAB_introiti", "INT_num"))

        Dim f As frmDati = ApriIntroiti(2024, 4)
        f.dgvDati.CurrentCell = f.dgvDati.Rows(0).Cells("descrizione")
        f.BindingNavigatorDeleteItem.PerformClick()
        Assert.AreEqual(R.frmDati_HasDetailsCannotBeDeleted.Replace("%1", "1"), dialogs.Messages.Last())
        Assert.AreEqual(2, Mese(2024, 4).Rows.Count)
        Assert.AreEqual(2, f.dgvDati.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

        ' The detail line itself has nothing hanging on it: it goes, and the total follows.
        f.dgvDati.CurrentCell = f.dgvDati.Rows(1).Cells("descrizione")
        f.BindingNavigatorDeleteItem.PerformClick()
        Assert.AreEqual(1, Mese(2024, 4).Rows.Count)
        Assert.AreEqual(FormatNumber(100, 2, , , TriState.True), f.txtTotale.Text)
        Assert.AreEqual(1, dialogs.Messages.Count)
        f.Close()
    End Sub

    <Test>
    Public Sub DetailsSplitAnEntryWhoseSumMustEqualItsTotal()
        Dim m As New Model
        m.insertDati("I", New Date(2024, 4, 10), 100, "Offerta", voce)
        Dim id As Integer = m.getMaxId("TAB_introiti", "INT_num")
        Dim f As frmDati = ApriIntroiti(2024, 4)
        f.dgvDati.CurrentCell = f.dgvDati.Rows(0).Cells("descrizione")

        ' frmDetails is modal: it is driven from a timer inside its own loop. Saved untouched, the
        ' entry is not split.
        Dim t0 As New Timer With {.Interval = 100}
        AddHandler t0.Tick, Sub()
                                Dim d As frmDetails = Application.OpenForms.OfType(Of frmDetails).FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Return
                                t0.Stop()
                                d.btnSave.PerformClick()
                            End Sub
        t0.Start()
        f.btnDettagli.PerformClick()
        t0.Dispose()
        Dim untouched As DataRow = m.query("SELECT INT_importo2, num FROM TAB_introiti").Rows(0)
        Assert.AreEqual(0, CDbl(untouched("INT_importo2")))
        Assert.IsTrue(IsDBNull(untouched("num")))
        f.dgvDati.CurrentCell = f.dgvDati.Rows(0).Cells("descrizione")

        Dim shown As Integer = -1, refused As Boolean
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d As frmDetails = Application.OpenForms.OfType(Of frmDetails).FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Return
                                tm.Stop()
                                shown = d.dgvDetails.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                d.dgvDetails.CurrentCell = d.dgvDetails.Rows(0).Cells("importo")
                                Scrivi(d.dgvDetails, "importo", "60")
                                LasciaRiga(d.dgvDetails)
                                NuovaRiga(d.dgvDetails, Nothing, "Parte", voce, "30")
                                ' 60 + 30 is not 100: the form stays open.
                                d.btnSave.PerformClick()
                                refused = d.Visible
                                Scrivi(d.dgvDetails, "importo", "40")
                                LasciaRiga(d.dgvDetails)
                                d.btnSave.PerformClick()
                            End Sub
        tm.Start()
        f.btnDettagli.PerformClick()
        tm.Dispose()

        Assert.AreEqual(1, shown)
        Assert.IsTrue(refused)
        Assert.That(dialogs.Messages.Single(), Does.Contain("10"))
        Dim dt As DataTable = Mese(2024, 4)
        Assert.AreEqual(2, dt.Rows.Count)
        Dim head As DataRow = dt.Select("INT_num = " & id)(0)
        Dim part As DataRow = dt.Select("INT_num <> " & id)(0)
        Assert.AreEqual(60, CDbl(head("importo")))
        Assert.AreEqual(id, CInt(head("num")))
        Assert.AreEqual(100, CDbl(head("importo2")))
        Assert.AreEqual(40, CDbl(part("importo")))
        Assert.AreEqual(id, CInt(part("num")))
        Assert.AreEqual(100, m.totIntroiti(2024, 4))
        ' frmDati reloaded after frmDetails closed.
        Assert.AreEqual(2, f.dgvDati.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.Close()
    End Sub

End Class
