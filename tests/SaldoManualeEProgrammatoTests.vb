''' <summary>
''' frmSaldoManuale, frmRiConProg and frmProgrammed on an upgraded data file.
''' </summary>
Public Class SaldoManualeEProgrammatoTests

    ''' <summary>
    ''' Types value into the cell as a user does, then moves to another row, which commits the row.
    ''' </summary>
    Private Sub Edit(g As DataGridView, row As Integer, col As String, value As String, nextRow As Integer)
        ' Edit: setting CurrentCell first makes the target the cell that BeginEdit(True) opens,
        ' and the editing control exists only after BeginEdit, so the Text assignment must come
        ' between BeginEdit and EndEdit.
        g.CurrentCell = g.Rows(row).Cells(col)
        g.BeginEdit(True)
        g.EditingControl.Text = value
        g.EndEdit()
        ' Moving to nextRow is what commits the row, so nextRow must be a different row than row
        ' or the edit stays pending.
        g.CurrentCell = g.Rows(nextRow).Cells(col)
    End Sub

    ''' <summary>
    ''' frmProgrammazione opened as frmHome opens it (an MDI child named frmProgrammazione).
    ''' </summary>
    Private Function apriProgrammazione(parent As Form) As EasyCensus2.frmProgrammazione
        parent.Show()
        Dim p As New EasyCensus2.frmProgrammazione With {.Name = "frmProgrammazione", .MdiParent = parent}
        p.Show()
        Return p
    End Function

    <Test>
    Public Sub SaldoManuale_EditedBalanceIsCarriedByTheNextClosing()
        ' UpgradedDataFile points My.Settings.fileDati at a fresh upgraded file, so each Model
        ' made after it in the test works on that file.
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        ' Two day records, January and February 2016, whose statements are 1000 and 1400;
        ' February's 1400 is what 300 income, minus 100 expense, plus a carried 1200 gives.
        m.exec("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES (1, 1, 2016, false)")
        m.exec("INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES (2, 2, 2016, false)")
        m.exec("INSERT INTO tbl_StatoDiCassa ([ID Giorni], Importo1) VALUES (1, 1000)")
        m.exec("INSERT INTO tbl_StatoDiCassa ([ID Giorni], Importo1) VALUES (2, 1400)")
        ' January's only income is 1000, so each January closing records a balance of 1000.
        m.insertDati("I", New Date(2016, 1, 10), 1000, "Gennaio", 61)
        m.insertDati("I", New Date(2016, 2, 10), 300, "Febbraio", 61)
        m.insertDati("E", New Date(2016, 2, 11), 100, "Febbraio", 12)
        Using d As New Dialogs(), parent As New Form With {.IsMdiContainer = True}
            ' January closed twice: two balance rows of 1000.
            Assert.IsTrue(m.chiudereCassa(2016, 1))
            Assert.IsTrue(m.chiudereCassa(2016, 1))
            parent.Show()
            Dim c As New EasyCensus2.frmCassa With {.Name = "frmCassa", .MdiParent = parent}
            c.Show()
            c.btnSaldoManuale.PerformClick()
            ' The manual-balance form is looked up by its Name, so btnSaldoManuale must open it
            ' named frmSaldoManuale.
            Dim f As EasyCensus2.frmSaldoManuale = Application.OpenForms("frmSaldoManuale")
            Dim g As DataGridView = f.pnlMain.Controls(0)
            ' Two rows, one for each January closing.
            Assert.AreEqual(2, g.Rows.Count)
            ' February balances only on a carried 1200: 300 - 100 + 1200 = 1400.
            Edit(g, 0, "Importo", "1200", 1)
            ' The user selects the second row and presses Delete.
            g.Rows(1).Selected = True
            ' ProcessDeleteKey is non-public, so reflection calls it to delete the selected row as
            ' the Delete key would, without sending a key message.
            GetType(DataGridView).GetMethod("ProcessDeleteKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {Keys.Delete})
            f.btnSave.PerformClick()
            ' After saving, only the edited January row is left: the duplicate is gone and 1200 is
            ' stored.
            Assert.AreEqual("1 2016 1200", String.Join("|", m.query("SELECT Mese, Anno, Importo FROM tblSaldo").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
            ' frmCassa shows the last month made, February.
            c.btnChiudiCassa.PerformClick()
            ' February's closing carries January's 1200: 1200 + 300 - 100 = 1400.
            Assert.AreEqual(1400, m.query("SELECT Importo FROM tblSaldo WHERE Mese = 2").Rows(0)(0))
            ' Salva once more: the deleted balance's key was not given to February's, so nothing changes.
            f.btnSave.PerformClick()
            ' ORDER BY ID lists January before February, and both amounts are unchanged by the
            ' second save.
            Assert.AreEqual("1 2016 1200|2 2016 1400", String.Join("|", m.query("SELECT Mese, Anno, Importo FROM tblSaldo ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
            ' Dialogs records each message box shown; the failure text lists them if the count
            ' differs from three.
            Assert.AreEqual(3, d.Messages.Count, String.Join(vbLf, d.Messages))
        End Using
    End Sub

    <Test>
    Public Sub RiConProg_SavesAChangedPlannedAmount()
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'I', 60, 500)")
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'I', 61, 200)")
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'E', 12, 300)")
        Using d As New Dialogs(), parent As New Form With {.IsMdiContainer = True}
            ' frmRiConProg is opened only through frmProgrammazione's button, as a user reaches
            ' it.
            apriProgrammazione(parent).btnRiConProg.PerformClick()
            ' Single fails the test unless exactly one frmRiConProg is open.
            Dim f = Application.OpenForms.OfType(Of EasyCensus2.frmRiConProg).Single()
            Dim sp As SplitContainer = f.pnlMain.Controls(1)
            ' The grid is the first child of the first control in the split container's left
            ' panel.
            Dim g As DataGridView = sp.Panel1.Controls(0).Controls(0)
            Edit(g, 0, "importo", "750", 1)
            ' The first control in pnlMain is the button that saves the grid.
            CType(f.pnlMain.Controls(0), Button).PerformClick()
            Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
        End Using
        ' ORDER BY id keeps the insertion order, so only the first line should read 750 instead of
        ' 500.
        Dim dt As DataTable = m.query("SELECT anno, tipo, voce, importo FROM tblProgrammazione ORDER BY id")
        Assert.AreEqual("2016 I 60 750|2016 I 61 200|2016 E 12 300", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Test>
    Public Sub Programmed_LineAddedAndSavedKeepsItsYearAndType()
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'I', 61, 50)")
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'E', 13, 100)")
        Using d As New Dialogs(), parent As New Form With {.IsMdiContainer = True}
            apriProgrammazione(parent).btnProgrammed.PerformClick()
            ' Using disposes the form at the end, even if an assertion fails.
            Using f = Application.OpenForms.OfType(Of EasyCensus2.frmProgrammed).Single()
                Dim page As TabPage = f.TabControl1.SelectedTab
                Dim g As DataGridView = CType(page.Controls(0), SplitContainer).Panel1.Controls(0).Controls(0)
                Dim n = NuovaRiga(g)
                Scrivi(g, n, "voce", "ALTRI STIPENDI")
                Scrivi(g, n, "importo", "25")
                ' .NET's grid raises RowValidating on the row it leaves; Mono's does not.
                GetType(DataGridView).GetMethod("OnRowValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {New DataGridViewCellCancelEventArgs(0, n)})
                Vai(g, 0)
                ' The page's second control is its save button.
                CType(page.Controls(1), Button).PerformClick()
                ' Saved again after an edit, the line is updated, not stored a second time.
                Scrivi(g, n, "importo", "40")
                Vai(g, 0)
                ' A second save after the amount changes from 25 to 40.
                CType(page.Controls(1), Button).PerformClick()
                Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
            End Using
        End Using
        Dim dt As DataTable = m.query("SELECT anno, tipo, voce, importo FROM tblProgrammazione ORDER BY id")
        Assert.AreEqual("2016 I 61 50|2016 E 13 100|2016 I 74 40", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Test>
    Public Sub Programmed_ShowsOneTabPerPlannedYear()
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'I', 60, 500)")
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2015, 'E', 12, 300)")
        m.exec("INSERT INTO tblProgrammazione (anno, tipo, voce, importo) VALUES (2016, 'E', 13, 100)")
        Using d As New Dialogs(), parent As New Form With {.IsMdiContainer = True}
            apriProgrammazione(parent).btnProgrammed.PerformClick()
            Dim f = Application.OpenForms.OfType(Of EasyCensus2.frmProgrammed).Single()
            ' The tabs are one per distinct year in ascending order: 2016 appears once although it
            ' has two lines.
            Assert.AreEqual("2015 2016", String.Join(" ", f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text)))
            Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
            ' Closed, it only hides, and the main window still closes.
            f.Close()
            parent.Close()
            ' Closing the MDI parent disposes it, which shows the hidden frmProgrammed did not
            ' stop the main window from closing.
            Assert.IsTrue(parent.IsDisposed)
        End Using
    End Sub

End Class
