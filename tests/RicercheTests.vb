Imports EasyCensus2

''' <summary>
''' frmRicerche opened as frmHome opens it, on an upgraded data file with three offerings of last
''' year (March 5 and 20, April 2) and one expense (March 10), entered through Model.
''' </summary>
Public Class RicercheTests
    Implements IDisposable

    Private ReadOnly main As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1024, 768)}
    ''' <summary>
    ''' Last year, so every date entered lies in the past whenever the tests run.
    ''' </summary>
    Private ReadOnly anno As Integer = Now.Year - 1
    Private ricerche As frmRicerche

    ''' <summary>
    ''' Sets up a fresh upgraded file, enters the data through Model, then opens frmRicerche as an
    ''' MDI child of main.
    ''' </summary>
    Public Sub New()
        TestData.UpgradedDataFile()
        Dim m As New Model()
        m.insertDati("I", New Date(anno, 3, 5), 100, "Offerta chiesa", 74)
        m.insertDati("I", New Date(anno, 3, 20), 50, "Offerta festa", 80)
        m.insertDati("I", New Date(anno, 4, 2), 30, "Offerta aprile", 74)
        m.insertDati("E", New Date(anno, 3, 10), 40, "Luce marzo", 25)
        main.Show()
        ricerche = New frmRicerche With {.Name = "frmRicerche", .MdiParent = main}
        ricerche.Show()
    End Sub

    ''' <summary>
    ''' Fills the search tab and clicks Cerca; the form must switch to the results tab. Returns each
    ''' result's description and amount, skipping the grid's row for new records.
    ''' </summary>
    Private Function Cerca(testo As String, dal As Date, al As Date) As String
        With ricerche
            .TabControl1.SelectedTab = .TabPage1
            .testoDescrizione.Text = testo
            .dataDal.Value = dal
            .dataAl.Value = al
            .btnCerca.PerformClick()
            Assert.AreSame(.TabPage2, .TabControl1.SelectedTab)
            Return String.Join("|", .dgResults.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("descrizione").Value & " " & r.Cells("importo").Value))
        End With
    End Function

    <Test>
    Public Sub CercaIntroitiEdEsiti()
        Using d As New Dialogs()
            ' Only the two March offerings fall in the range; the April one is left out.
            Assert.AreEqual("Offerta chiesa 100|Offerta festa 50", Cerca("offerta", New Date(anno, 3, 1), New Date(anno, 3, 31)))
            Assert.AreEqual(Format(150, "n2"), ricerche.txtTotal.Text)
            Assert.IsTrue(ricerche.btnPrint.Visible)
            ' Choosing an item by its display text limits results to item 74: March 5's 100 and
            ' April's 30.
            ricerche.contoDal.SelectedIndex = ricerche.contoDal.FindStringExact("ALS -> ALTRI STIPENDI")
            Assert.AreEqual("Offerta chiesa 100|Offerta aprile 30", Cerca("", New Date(anno, 1, 1), New Date(anno, 12, 31)))
            ' Switches the search from income to expenses.
            ricerche.sceltaEsiti.Checked = True
            Assert.AreEqual("Luce marzo 40", Cerca("", New Date(anno, 1, 1), New Date(anno, 12, 31)))
            Assert.AreEqual(Format(40, "n2"), ricerche.txtTotal.Text)
            ' No expense matches "offerta"; an empty result hides the print button.
            Assert.AreEqual("", Cerca("offerta", New Date(anno, 1, 1), New Date(anno, 12, 31)))
            Assert.IsFalse(ricerche.btnPrint.Visible)
            Assert.IsEmpty(d.Messages)
        End Using
    End Sub

    <Test>
    Public Sub NessunFiltroDateSeIlPrimoGiornoSegueLUltimo()
        Using d As New Dialogs()
            ' With the first day after the last, no date filter applies: all three offerings, 100
            ' + 50 + 30 = 180.
            Assert.AreEqual("Offerta chiesa 100|Offerta festa 50|Offerta aprile 30", Cerca("offerta", New Date(anno, 3, 31), New Date(anno, 3, 1)))
            Assert.AreEqual(Format(180, "n2"), ricerche.txtTotal.Text)
        End Using
    End Sub

    <Test>
    Public Sub LaStampaSegueLOrdineScelto()
        Using d As New Dialogs()
            Cerca("offerta", New Date(anno, 1, 1), New Date(anno, 12, 31))
            ' The grid is sorted by amount before printing; the report's "results" grid must
            ' follow that order, 30, 50, 100.
            ricerche.dgResults.Sort(ricerche.dgResults.Columns("importo"), ComponentModel.ListSortDirection.Ascending)
            ricerche.btnPrint.PerformClick()
            Dim stampa = CType(main.MdiChildren.OfType(Of frmReport).Single().rv.Controls("results"), DataGridView)
            Assert.AreEqual({"Offerta aprile", "Offerta festa", "Offerta chiesa"}, stampa.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("descrizione").Value).ToArray())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

End Class
