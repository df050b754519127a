Imports EasyCensus2

''' <summary>
''' frmProgrammazione opened as frmHome opens it, on an upgraded data file where last year has three
''' planned incomes (items 74, 80, 62) and one expense (25), and the year before one income.
''' </summary>
Public Class ProgrammazioneTests
    Implements IDisposable

    Private ReadOnly main As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1024, 768)}
    Private ReadOnly anno As Integer = Now.Year - 1

    Private Function Apri() As frmProgrammazione
        TestData.UpgradedDataFile()
        Sql(String.Format("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES ({0}, 'I', 74, 90), ({1}, 'I', 74, 100), ({1}, 'I', 80, 50), ({1}, 'I', 62, 30), ({1}, 'E', 25, 40)", anno - 1, anno))
        main.Show()
        Dim f As New frmProgrammazione
        f.Name = "frmProgrammazione"
        f.MdiParent = main
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Function Righe(a As Integer) As String
        Return String.Join(" ", Sql("SELECT tipo, voce, importo FROM tblProgrammazione WHERE anno = " & a & " ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    <Test>
    Public Sub RigheDellAnno()
        Dim f = Apri()
        Using d As New Dialogs()
            Assert.AreEqual(CStr(anno), f.cmbAnno.Text)
            Assert.AreEqual(FormatNumber(180, 2), f.tintroiti.Text)
            Assert.AreEqual(FormatNumber(40, 2), f.tesiti.Text)
            ' Each change is saved when its row is left: a line deleted, one added, one changed.
            Dim g = f.dgvIntroiti
            Elimina(g, 0)
            Vai(g, 1)
            Assert.AreEqual("I,80,50 I,62,30 E,25,40", Righe(anno))
            Dim n = NuovaRiga(g)
            Scrivi(g, n, "voce", "ALS -> ALTRI STIPENDI")
            Scrivi(g, n, "importo", "25")
            Scrivi(g, 0, "importo", "60")
            Vai(g, 1)
            Assert.AreEqual("I,80,60 I,62,30 E,25,40 I,74,25", Righe(anno))
            Assert.AreEqual(FormatNumber(115, 2), f.tintroiti.Text)
            ' The year before: Mono's grid shows a reloaded table badly, so the table itself is read.
            f.cmbAnno.SelectedIndex = 1
            Assert.AreEqual({90.0}, CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("importo")).ToArray())
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub EliminaAttendeLaSuaGriglia()
        Dim f = Apri()
        Using d As New Dialogs()
            ' A line removed with Elimina or changed is saved when its own grid next leaves a row,
            ' even if the other grid saved a line meanwhile; Aggiungi then goes to the row for new
            ' entries.
            Dim i = f.dgvIntroiti, e = f.dgvEsiti
            Rimuovi(i, 2)
            f.tabDati.SelectedTab = f.tabEsiti
            Dim n = NuovaRiga(e)
            Scrivi(e, n, "voce", "UTA -> UTENZE ACQUA")
            Scrivi(e, n, "importo", "15")
            Vai(e, 0)
            Scrivi(e, 0, "importo", "45")
            f.tabDati.SelectedTab = f.tabIntroiti
            Scrivi(i, 0, "importo", "60")
            Vai(i, 1)
            f.tabDati.SelectedTab = f.tabEsiti
            Vai(e, 1)
            Assert.AreEqual("I,74,60 I,80,50 E,25,45 E,12,15", Righe(anno))
            Rimuovi(e, 0)
            f.btnAdd.PerformClick()
            Assert.AreEqual("voce", e.CurrentCell.OwningColumn.Name)
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Elimina on a row, as .NET carries it out: its Rows.Remove deletes a bound grid's DataRow
    ''' (Mono's takes the row off the grid only), and the grid, not focused, saves nothing yet.
    ''' </summary>
    Private Sub Rimuovi(g As DataGridView, row As Integer)
        CType(g.BindingContext(g.DataSource), CurrencyManager).RemoveAt(row)
    End Sub

    <Test>
    Public Sub AggiungiSenzaAnni()
        ' A data file with nothing planned yet: no year is loaded, and Aggiungi does nothing.
        TestData.UpgradedDataFile()
        main.Show()
        Dim f As New frmProgrammazione With {.Name = "frmProgrammazione", .MdiParent = main}
        f.Show()
        Using d As New Dialogs()
            f.btnAdd.PerformClick()
            f.tabDati.SelectedTab = f.tabEsiti
            f.btnAdd.PerformClick()
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub NuovoAnnoCopiaLeVoci()
        Dim f = Apri()
        Using d As New Dialogs()
            NuovoAnno(f, anno + 1)
            Assert.AreEqual("I,74,0 I,80,0 I,62,0 E,25,0", Righe(anno + 1))
            Assert.AreEqual(CStr(anno + 1), f.cmbAnno.Text)
            Assert.AreEqual({0.0, 0.0, 0.0}, CType(f.dgvIntroiti.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("importo")).ToArray())
            Assert.AreEqual({EasyCensus2.My.Resources.frmProgrammazioneNuovoAnno005, EasyCensus2.My.Resources.frmProgrammazioneNuovoAnno003}, d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub AnnoGiaProgrammato()
        Dim f = Apri()
        Using d As New Dialogs()
            NuovoAnno(f, anno)
            Assert.AreEqual("I,74,100 I,80,50 I,62,30 E,25,40", Righe(anno))
            Assert.AreEqual({EasyCensus2.My.Resources.frmProgrammazioneNuovoAnno005, EasyCensus2.My.Resources.frmProgrammazioneNuovoAnno001}, d.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks "new year"; in the dialog that opens, chooses the year and clicks Creare.
    ''' </summary>
    Private Sub NuovoAnno(f As frmProgrammazione, a As Integer)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each dlg In Application.OpenForms.OfType(Of frmProgrammazioneNuovoAnno)().ToList()
                                       t.Stop()
                                       dlg.cmbAnno.SelectedItem = a
                                       dlg.btnOk.PerformClick()
                                   Next
                               End Sub
            t.Start()
            f.btnNewYear.PerformClick()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

End Class
