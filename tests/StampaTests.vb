Imports System.Globalization
Imports EasyCensus2

''' <summary>
''' Printing and exporting: the reports of Gestione Stampa (frmStampa) in the report viewer, the
''' notes they carry (frmNotes), and the export of months to their own data files.
''' </summary>
Public Class StampaTests
    Implements IDisposable

    Private ReadOnly main As New Form With {.IsMdiContainer = True}
    Private ReadOnly anno As Integer = Today.Year - 1
    Private stampa As frmStampa

    ''' <summary>
    ''' A data file with three months of last year, March closed, and frmStampa opened on March as
    ''' frmHome opens it. March: income 500, expenses 120.50 and 10. April: income 70 and a
    ''' statement of 70, so it can be closed. May: a day record only.
    ''' </summary>
    Public Sub New()
        TestData.UpgradedDataFile()
        Dim m As New Model()
        For Each row In {New Object() {1, 3, True, 0}, New Object() {2, 4, False, 70}, New Object() {3, 5, False, 0}}
            m.exec(String.Format("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES ({0}, {1}, {2}, {3})", row(0), row(1), anno, row(2)))
            m.exec(String.Format("INSERT INTO tbl_StatoDiCassa ([ID StatoCassa], [ID Giorni], Importo1) VALUES ({0}, {0}, {1})", row(0), row(3)))
        Next
        m.insertDati("I", New Date(anno, 3, 5), 500, "Offerte", 61)
        m.insertDati("E", New Date(anno, 3, 6), 120.5, "Luce", 12)
        m.insertDati("E", New Date(anno, 3, 9), 10, "Gas", 12)
        m.insertDati("I", New Date(anno, 4, 2), 70, "Apostolato", 62)

        main.Show()
        stampa = New frmStampa With {.Name = "frmStampa", .MdiParent = main}
        stampa.Show()
        stampa.Mese.SelectedIndex = 2
        stampa.Anno.SelectedItem = anno
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    ''' <summary>
    ''' The viewer of the report opened last: its line for a parameter, or its grid for a data set.
    ''' </summary>
    Private Function Shown(name As String) As Control
        Return main.MdiChildren.OfType(Of frmReport).Last().rv.Controls(name)
    End Function

    Private Function Rows(dataSet As String, ParamArray columns() As String) As String
        Return String.Join("|", CType(Shown(dataSet), DataGridView).Rows.Cast(Of DataGridViewRow).Select(
            Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r.Cells(c).Value, CultureInfo.InvariantCulture)))))
    End Function

    <Test>
    Public Sub Reports_ShowTheRowsAndParametersTheirButtonsSet()
        Using d As New Dialogs()
            stampa.cmdEsiti.PerformClick()
            Assert.AreEqual("casa: Casa di prova", Shown("casa").Text)
            Assert.AreEqual("titolo: MASTRO ESITI", Shown("titolo").Text)
            Assert.AreEqual("annomese: Marzo " & anno, Shown("annomese").Text)
            Assert.AreEqual("Luce 120.5|Gas 10", Rows("DataSet1", "descrizione", "importo"))

            ' The summary tables take the years of their dialog, last year to this one by default.
            Dim ok As New Timer With {.Interval = 100}
            AddHandler ok.Tick, Sub() Application.OpenForms.OfType(Of dlgRiassuntive).FirstOrDefault()?.OK_Button.PerformClick()
            ok.Start()
            stampa.cmdRiassuntive.PerformClick()
            ok.Dispose()
            Assert.AreEqual("tipo: Introiti", Shown("tipo").Text)
            Assert.AreEqual(anno & " 500 70", Rows("Riassuntivi", "Anno", "Mese3", "Mese4"))

            ' Every other button opens its report with what the report declares, nothing refused.
            For Each b In {stampa.cmdEsitiRaggr, stampa.cmdIntroiti, stampa.cmdIntroitiRaggr, stampa.cmdRiepilogoGenerale, stampa.cmdSenzaSottovoci, stampa.cmdStatoDiCassa,
                           stampa.cmdObbligazioni, stampa.cmdConSottovoci, stampa.cmdPrimoSem, stampa.cmdSecondoSem, stampa.cmdAnnuale, stampa.Button5}
                Dim reports As Integer = main.MdiChildren.Length
                b.PerformClick()
                Assert.AreEqual(reports + 1, main.MdiChildren.Length, b.Name)
                Assert.IsNull(Shown("error"), b.Name)
            Next
            Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
        End Using
    End Sub

    <Test>
    Public Sub IntroitiRaggruppati_CarryEachRowsNum()
        ' num ties the detail lines of a split entry together; the grouped report groups on it.
        Call New Model().exec("UPDATE Tab_introiti SET num = 9")
        Using d As New Dialogs()
            stampa.cmdIntroitiRaggr.PerformClick()
        End Using
        Assert.AreEqual("9 500", Rows("DataSet1", "num", "importo"))
    End Sub

    <Test>
    Public Sub Report_RefusesAParameterItDoesNotDeclare()
        ' The program reads reports\<name>.rdlc from its current folder: here a copy whose
        ' rptObbligazioni no longer declares provincia.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "reports"))
        IO.File.WriteAllText(IO.Path.Combine(folder, "reports", "rptObbligazioni.rdlc"),
            Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText("reports/rptObbligazioni.rdlc"), "<ReportParameter Name=""provincia"">.*?</ReportParameter>", ""))
        Dim current As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            Using d As New Dialogs()
                stampa.cmdObbligazioni.PerformClick()
                Assert.AreEqual(1, d.Messages.Count)
                StringAssert.Contains("'provincia'", d.Messages(0))
            End Using
            Assert.AreEqual(0, main.MdiChildren.OfType(Of frmReport).Count())
        Finally
            Environment.CurrentDirectory = current
        End Try
    End Sub

    <Test>
    Public Sub ProgrammazionePrint_ShowsTheYearsPlannedLinesAndTheYearBeforesCash()
        Dim m As New Model()
        m.exec(String.Format("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES ({0}, 'I', 61, 1200)", anno))
        m.exec(String.Format("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES ({0}, 'E', 12, 300)", anno))
        m.exec(String.Format("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES (4, 12, {0}, True)", anno - 1))
        m.exec("INSERT INTO tbl_StatoDiCassa ([ID StatoCassa], [ID Giorni], Importo1) VALUES (4, 4, 250)")
        Dim programmazione As New frmProgrammazione With {.Name = "frmProgrammazione", .MdiParent = main}
        programmazione.Show()
        Using d As New Dialogs()
            programmazione.btnPrint.PerformClick()
            Assert.IsEmpty(d.Messages)
        End Using
        Assert.AreEqual("anno: " & anno, Shown("anno").Text)
        Assert.AreEqual("resto_precedente: 250", Shown("resto_precedente").Text)
        Assert.AreEqual("1200", Rows("Introiti", "importo"))
        Assert.AreEqual("300", Rows("Esiti", "importo"))
    End Sub

    ''' <summary>
    ''' Opens the notes dialog with frmStampa's button, lets work act on it as a user would, and
    ''' closes it with its close button.
    ''' </summary>
    Private Sub Notes(work As Action(Of frmNotes))
        Dim user As New Timer With {.Interval = 100}
        AddHandler user.Tick, Sub()
                                  Dim dlg As frmNotes = Application.OpenForms.OfType(Of frmNotes).FirstOrDefault()
                                  If dlg Is Nothing OrElse Not dlg.Visible Then Exit Sub
                                  user.Stop()
                                  work(dlg)
                                  dlg.btnClose.PerformClick()
                              End Sub
        user.Start()
        stampa.btnNotes.PerformClick()
        user.Dispose()
    End Sub

    Private Sub Write(dlg As frmNotes, row As Integer, text As String)
        dlg.dgvNotes.CurrentCell = dlg.dgvNotes.Rows(row).Cells("note")
        dlg.dgvNotes.BeginEdit(True)
        dlg.dgvNotes.EditingControl.Text = text
    End Sub

    <Test>
    Public Sub NoteAddedInTheNotesDialog_ReachesTheGeneralSummary()
        Notes(Sub(dlg)
                  dlg.BindingNavigatorAddNewItem.PerformClick()
                  Write(dlg, 0, "Verificato dal revisore")
              End Sub)
        stampa.cmbNotes.Focus()
        stampa.cmbNotes.SelectedIndex = 0
        stampa.cmdRiepilogoGenerale.PerformClick()
        Assert.AreEqual("strNote: Note : Verificato dal revisore", Shown("strNote").Text)
        Assert.AreEqual("strData: " & CStr(Today), Shown("strData").Text)
    End Sub

    <Test>
    Public Sub NotesDialog_EditsAndDeletesNotes_AfterTheUserConfirms()
        Notes(Sub(dlg)
                  For Each nota In {"Prima", "Seconda"}
                      dlg.BindingNavigatorAddNewItem.PerformClick()
                      Write(dlg, dlg.dgvNotes.Rows.Count - 1, nota)
                  Next
              End Sub)
        Using d As New Dialogs(DialogResult.Cancel, DialogResult.OK)
            Notes(Sub(dlg)
                      Dim row = Function(text As String) dlg.dgvNotes.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("note").Value = text).Index
                      Write(dlg, row("Prima"), "Prima, corretta")
                      ' Cancelled, then confirmed: only the second deletion is carried out.
                      For i = 1 To 2
                          dlg.dgvNotes.CurrentCell = dlg.dgvNotes.Rows(row("Seconda")).Cells("note")
                          dlg.BindingNavigatorDeleteItem.PerformClick()
                      Next
                  End Sub)
            Assert.AreEqual(2, d.Messages.Count)
        End Using
        Dim saved As DataTable = New Model().getNotes()
        Assert.AreEqual("Prima, corretta", String.Join("|", saved.Rows.Cast(Of DataRow).Select(Function(r) r("Note"))))
    End Sub

    ''' <summary>
    ''' What an exported file holds for its month: "Mese Introiti Esiti TotFinale" of tbltotali, then
    ''' the sums of tblintroiti and tblesiti.
    ''' </summary>
    Private Function Totals(file As String) As String
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file), cmd As New Mono.Data.Sqlite.SqliteCommand(
            "SELECT Mese, Introiti, Esiti, TotFinale, (SELECT SUM(SommaDitot_introiti) FROM tblintroiti), (SELECT SUM(SommaDitot_esiti) FROM tblesiti) FROM tbltotali", c)
            c.Open()
            Using r = cmd.ExecuteReader()
                r.Read()
                Return String.Format(CultureInfo.InvariantCulture, "{0} {1} {2} {3} {4} {5}", r(0), r(1), r(2), r(3), r(4), r(5))
            End Using
        End Using
    End Function

    <Test>
    Public Sub Export_WritesClosedMonths_AndSkipsOneTheUserWontClose()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim file = Function(mese As Integer) IO.Path.Combine(folder, "datiesp_" & anno & "_" & mese & ".mdb")

        ' One month: April is not closed; the user closes it on the spot.
        stampa.Mese.SelectedIndex = 3
        Using d As New Dialogs(folder, DialogResult.Yes)
            stampa.btnBackup.PerformClick()
            StringAssert.StartsWith("Tutto ok!", d.Messages(1))
        End Using
        Assert.AreEqual("4 70 0 70 70 ", Totals(file(4)))

        ' The whole year: March (closed) and April again, May refused by the user, no other month
        ' has a day record.
        stampa.sceltaBkpAnno.Checked = True
        Using d As New Dialogs(folder, DialogResult.No)
            stampa.btnBackup.PerformClick()
        End Using
        Assert.AreEqual("3 500 130.5 369.5 500 130.5", Totals(file(3)))
        Assert.AreEqual("4 70 0 70 70 ", Totals(file(4)))
        Assert.IsFalse(IO.File.Exists(file(5)))
        Assert.AreEqual(2, IO.Directory.GetFiles(folder).Length)
        Assert.IsFalse(New Model().cassaChiusa(anno, 5))
    End Sub

End Class
