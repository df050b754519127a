Imports EasyCensus2

''' <summary>
''' Stato di Cassa: frmCassa opened as frmHome opens it (an MDI child named frmCassa), frmNuovaCassa
''' opened from its New month button.
''' </summary>
Public Class CassaTests
    Implements IDisposable

    ''' <summary>
    ''' The MDI container frmCassa is shown in; Dispose disposes it, and it stays Nothing until
    ''' apriCassa runs.
    ''' </summary>
    Private parent As Form
    ''' <summary>
    ''' Created by apriCassa after the data file is prepared; the tests use it to read and write the
    ''' tables behind the form.
    ''' </summary>
    Private m As Model

    ''' <summary>
    ''' Each test starts from a fresh upgraded data file and a new, visible MDI parent, so no state
    ''' carries over between tests.
    ''' </summary>
    Private Function apriCassa() As frmCassa
        TestData.UpgradedDataFile()
        m = New Model
        parent = New Form With {.IsMdiContainer = True}
        parent.Show()
        Dim f As New frmCassa With {.Name = "frmCassa", .MdiParent = parent}
        f.Show()
        Return f
    End Function

    ''' <summary>New month, then the month and year in frmNuovaCassa (a modal dialog), then Crea.</summary>
    Private Sub nuovoMese(c As frmCassa, mese As Integer, anno As Integer)
        ' btnNuovaCassa opens frmNuovaCassa modally, so PerformClick below returns only after the
        ' dialog closes; this timer keeps ticking inside the dialog's modal loop and fills it in
        ' from there.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of frmNuovaCassa).FirstOrDefault()
                               ' Ticks that come before the dialog is visible do nothing; the
                               ' first tick that finds it stops the timer, so the dialog is
                               ' answered once.
                               If f Is Nothing OrElse Not f.Visible Then Return
                               t.Stop()
                               f.cmbAnno.Text = anno
                               ' The month is set by value, as its number in text: 2 becomes "2"
                               ' for February.
                               f.cmbMese.SelectedValue = CStr(mese)
                               f.btnCreare.PerformClick()
                               ' Setting DialogResult on a modal form ends its loop, so the dialog
                               ' closes even when Crea leaves it open, for example after a
                               ' refusal.
                               f.DialogResult = DialogResult.Cancel
                           End Sub
        t.Start()
        c.btnNuovaCassa.PerformClick()
        t.Dispose()
    End Sub

    ''' <summary>
    ''' Selects the cell, types into its editing control and commits with EndEdit, so the form
    ''' handles the text as typed input, refusals included (see "abc" below).
    ''' </summary>
    Private Sub scrivi(c As frmCassa, riga As Integer, colonna As String, testo As String)
        c.dgvDati.CurrentCell = c.dgvDati.Rows(riga).Cells(colonna)
        c.dgvDati.BeginEdit(True)
        c.dgvDati.EditingControl.Text = testo
        c.dgvDati.EndEdit()
    End Sub

    ''' <summary>
    ''' Takes the first row of the month's statement; if the month has no statement, Rows(0) throws.
    ''' </summary>
    Private Function stato(anno As Integer, mese As Integer) As DataRow
        Return m.getStatoDiCassa(anno, mese).Rows(0)
    End Function

    ''' <summary>
    ''' parent is Nothing when apriCassa never ran.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If parent IsNot Nothing Then parent.Dispose()
    End Sub

    <Test> Public Sub NuovoMeseRiportaStatoEObbligazioni()
        Dim c = apriCassa()
        ' No answers are queued, so every message box gets OK or Yes and its text is recorded in
        ' d.Messages.
        Using d As New Dialogs()
            nuovoMese(c, 1, 2024)
            scrivi(c, 0, "descrizione", "Banca")
            scrivi(c, 0, "importo", "150")
            c.btnSalva.PerformClick()
            ' The obligations are written straight to the table after January is saved; creating
            ' February must carry them over, read back below as ddare = "Mutuo" and idare = 40.
            m.exec("UPDATE tbl_Obbligazioni SET [Descrizione Dare] = 'Mutuo', [Importo Dare] = 40")

            nuovoMese(c, 2, 2024)
            Assert.AreEqual(EasyCensus2.My.Resources.Febbraio, c.txtMese.Text)
            Assert.AreEqual("2024", c.txtAnno.Text)
            Assert.AreEqual("Banca", c.dgvDati.Rows(0).Cells("descrizione").Value)
            Assert.AreEqual(150, stato(2024, 2)("Importo1"))
            Dim o As DataTable = m.getObbligazioni(2024, 2)
            Assert.AreEqual(1, o.Rows.Count)
            Assert.AreEqual("Mutuo", o.Rows(0)("ddare"))
            Assert.AreEqual(40, o.Rows(0)("idare"))
        End Using
    End Sub

    <Test> Public Sub SalvaStatoCambiaTotale()
        Dim c = apriCassa()
        Using d As New Dialogs()
            nuovoMese(c, 3, 2024)
            ' A new month starts at a total of 0, shown with two decimals.
            Assert.AreEqual(FormatNumber(0, 2, , , TriState.True), c.ttotale.Text)
            ' Lines: 0 account 1, 12 account 13 (Importo13F), 16 Titoli1 (Importo13),
            ' 21 Liquido4 (Importo16B), 28 Sospesi6 (Importo19D), 29 Detrazioni1 (Importo20, subtracted).
            scrivi(c, 0, "descrizione", "Cassa")
            scrivi(c, 0, "cc", "123")
            ' An amount that is not a number is refused.
            scrivi(c, 0, "importo", "abc")
            Assert.Contains(EasyCensus2.My.Resources.NonValidoInformazioneInserita, d.Messages)
            scrivi(c, 0, "importo", "200")
            scrivi(c, 12, "importo", "5")
            scrivi(c, 16, "importo", "50")
            scrivi(c, 21, "importo", "7")
            scrivi(c, 28, "importo", "9")
            scrivi(c, 29, "importo", "30")
            c.btnSalva.PerformClick()

            Dim r As DataRow = stato(2024, 3)
            Assert.AreEqual("Cassa", r("Descrizione1"))
            Assert.AreEqual("123", r("cc1"))
            ' Each grid line is stored in its own column of the statement row, as listed in the
            ' comment above.
            Assert.AreEqual({200, 5, 50, 7, 9, 30}, {r("Importo1"), r("Importo13F"), r("Importo13"), r("Importo16B"), r("Importo19D"), r("Importo20")})
            ' 200 + 5 + 50 + 7 + 9 - 30: every line counts in the total.
            Assert.AreEqual(FormatNumber(241, 2, , , TriState.True), c.ttotale.Text)
        End Using
    End Sub

    <Test> Public Sub ChiudereMeseBilanciatoSolaLettura()
        Dim c = apriCassa()
        Using d As New Dialogs()
            nuovoMese(c, 4, 2024)
            ' No income and no expenses: a statement of 100 does not balance and is refused.
            scrivi(c, 0, "importo", "100")
            c.btnSalva.PerformClick()
            c.btnChiudiCassa.PerformClick()
            ' With the close refused, the month stays open and the grid stays editable.
            Assert.IsFalse(m.cassaChiusa(2024, 4))
            Assert.IsFalse(c.dgvDati.ReadOnly)

            ' 0 matches the empty income and expenses, so this close succeeds and the form locks
            ' editing.
            scrivi(c, 0, "importo", "0")
            c.btnSalva.PerformClick()
            c.btnChiudiCassa.PerformClick()
            Assert.IsTrue(m.cassaChiusa(2024, 4))
            Assert.IsTrue(c.dgvDati.ReadOnly)
            Assert.IsFalse(c.btnSalva.Enabled)
            Assert.IsFalse(c.btnChiudiCassa.Enabled)
        End Using
    End Sub

    <Test> Public Sub MeseConStatoNonCreatoDueVolte()
        Dim c = apriCassa()
        Using d As New Dialogs()
            nuovoMese(c, 5, 2024)
            ' The second request is refused with frmNCassa001 and leaves a single month row.
            nuovoMese(c, 5, 2024)
            Assert.Contains(EasyCensus2.My.Resources.frmNCassa001, d.Messages)
            Assert.AreEqual(1, m.query("SELECT * FROM tbl_Giorni WHERE Mese = 5 AND Anno = 2024").Rows.Count)

            ' A month row with no statement is replaced by the new month.
            m.exec("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES (9, 6, 2024, False)")
            nuovoMese(c, 6, 2024)
            Dim g As DataTable = m.query("SELECT * FROM tbl_Giorni WHERE Mese = 6 AND Anno = 2024")
            Assert.AreEqual(1, g.Rows.Count)
            ' The new month row has exactly one statement joined to it by its ID.
            Assert.AreEqual(1, m.query("SELECT * FROM tbl_StatoDiCassa WHERE [ID Giorni] = " & g.Rows(0)("ID Giorni")).Rows.Count)
        End Using
    End Sub

    <Test> Public Sub ChiudiChiudeLaFinestra()
        Dim c = apriCassa()
        Using d As New Dialogs()
            nuovoMese(c, 12, 2024)
            ' btnClose must dispose the form, not just hide it.
            c.btnClose.PerformClick()
            Assert.IsTrue(c.IsDisposed)
        End Using
    End Sub

End Class
