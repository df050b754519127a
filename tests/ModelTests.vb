Imports System.Globalization

''' <summary>
''' The data layer (Model) on data files made from src/dati.sql through the Jet/OleDb stand-in.
''' </summary>
Public Class ModelTests

    ''' <summary>
    ''' Builds one line per table holding its name, its column names in the order getColumnNames
    ''' returns them, and its row count from COUNT(*). Two snapshots are equal only if those nine
    ''' tables kept the same columns and row counts; cell values are not compared.
    ''' </summary>
    Private Function Snapshot(m As EasyCensus2.Model) As String
        Dim s As String = ""
        For Each t In {"tbl_versioni", "tbl_StatoDiCassa", "TAB_introiti", "TAB_esiti", "TAB_voci", "TAB_voci_info", "tblProgrammazione", "tblNote", "TAB_nome_casa"}
            s &= t & ":" & String.Join(",", m.getColumnNames(t).Rows.Cast(Of DataRow).Select(Function(r) r("COLUMN_NAME"))) & ":" & m.query("SELECT COUNT(*) FROM " & t).Rows(0)(0) & vbLf
        Next
        Return s
    End Function

    <Test>
    Public Sub Upgrade_BringsAFreshFileToTheLastVersion_AndASecondRunChangesNothing()
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        ' TOP 1 with ORDER BY versione DESC reads the highest version recorded, so this holds only
        ' if the upgrade recorded every step up to 2016122101.
        Assert.AreEqual("2016122101", m.query("SELECT TOP 1 versione FROM tbl_versioni ORDER BY versione DESC").Rows(0)(0))
        For Each t In {"tbl_versioni", "tblNote", "TAB_voci", "TAB_voci_info", "tblProgrammazione", "TAB_nome_casa"}
            Assert.IsTrue(m.TableExists(t), t)
        Next
        ' These columns of tbl_StatoDiCassa are checked by name after the upgrade; a name with a
        ' slash or a space, such as "C/C num16", is passed as it stands.
        For Each c In {"Sospesi6", "Detrazioni5", "Importo19D", "Importo21C", "Descrizione13", "C/C num16", "Importo16F"}
            Assert.IsTrue(m.columnExists(c, "tbl_StatoDiCassa"), c)
        Next
        Assert.AreEqual("Casa di prova", m.getNomeCasa())
        Assert.AreEqual("Provincia di prova", m.getNomeProvincia())
        Dim voci As DataTable = m.query("SELECT VOC_lang, COUNT(*) AS n FROM TAB_voci_info GROUP BY VOC_lang ORDER BY VOC_lang")
        ' Each of the five languages must hold 98 item texts, the same count as the 98 rows of
        ' TAB_voci checked next.
        Assert.AreEqual("en:98 es:98 fr:98 it:98 pt:98", String.Join(" ", voci.Rows.Cast(Of DataRow).Select(Function(r) r("VOC_lang") & ":" & r("n"))))
        Assert.AreEqual(98, m.query("SELECT COUNT(*) FROM TAB_voci").Rows(0)(0))
        ' New income rows take the 0 default the upgrade gives INT_importo2.
        m.insertDati("I", New Date(2016, 3, 5), 10, "x", 61)
        Assert.AreEqual(0, m.query("SELECT INT_importo2 FROM TAB_introiti").Rows(0)(0))

        ' Taken after the insert above, so the second upgrade run is compared on a file that
        ' already holds data.
        Dim before As String = Snapshot(m)
        Using d As New Dialogs(), owner As New Form
            m.aggiornaFileDati(owner)
            ' Dialogs collects the messages the upgrade would show; none must appear on a file
            ' that is already up to date.
            Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
        End Using
        ' The second snapshot comes from a new Model, so it reflects what the rerun left in the
        ' data file rather than the state of m.
        Assert.AreEqual(before, Snapshot(New EasyCensus2.Model()))
    End Sub

    <Test>
    Public Sub Upgrade_MigratesTheOldProgrammazioneLayout()
        ' A file that is not upgraded, given the old tblProgrammazione layout: one row per year
        ' and item pair, with the income item and amount and the expense item and amount side by
        ' side.
        TestData.NewDataFile()
        Dim m As New EasyCensus2.Model()
        m.exec("CREATE TABLE TAB_nome_casa (id COUNTER PRIMARY KEY, nome_prov VARCHAR(100), nome_casa VARCHAR(100), prov INTEGER, casa INTEGER, [tipo] VARCHAR(10))")
        m.exec("CREATE TABLE tblProgrammazione (id COUNTER PRIMARY KEY, anno INTEGER, introiti BYTE, iintroiti DOUBLE, esiti BYTE, iesiti DOUBLE)")
        m.exec("INSERT INTO tblProgrammazione (anno, introiti, iintroiti, esiti, iesiti) VALUES (2016, 60, 500, 12, 0)")
        m.exec("INSERT INTO tblProgrammazione (anno, introiti, iintroiti, esiti, iesiti) VALUES (2016, 61, 0, 13, 250)")
        Using d As New Dialogs(), owner As New Form
            m.aggiornaFileDati(owner)
            Assert.AreEqual(0, d.Messages.Count, String.Join(vbLf, d.Messages))
        End Using
        Dim dt As DataTable = m.query("SELECT anno, tipo, voce, importo FROM tblProgrammazione ORDER BY id")
        ' Each old row splits by type and zero amounts are dropped: (60, 500 | 12, 0) gives only
        ' "I 60 500", and (61, 0 | 13, 250) gives only "E 13 250".
        Assert.AreEqual("2016 I 60 500|2016 E 13 250", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
        ' The old table stays, renamed old_tblProgrammazione, with both of its rows.
        Assert.AreEqual(2, m.query("SELECT COUNT(*) FROM old_tblProgrammazione").Rows(0)(0))
    End Sub

    <Test>
    Public Sub InsertDati_ComesBackFromGetTabDati()
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        m.insertDati("I", New Date(2016, 3, 5), 150.5, "Offerta dell'anno", 61)
        ' Read right after the first insert, so it is that row's id; the two later inserts would
        ' change it.
        Dim id As Integer = m.lastID
        m.insertDati("I", New Date(2016, 4, 1), 20, "Aprile", 61)
        m.insertDati("E", New Date(2016, 3, 7), 30, "Spesa", 12)

        ' Filters by type, year and month: the April income and the March expense must both be
        ' left out, leaving a single row.
        Dim dt As DataTable = m.getTabDati("I", 2016, 3)
        Assert.AreEqual(1, dt.Rows.Count)
        Dim r As DataRow = dt.Rows(0)
        Assert.AreEqual(id, r("INT_num"))
        ' giorno is the day of the month of the date passed to insertDati, 5 for March 5.
        Assert.AreEqual(5, r("giorno"))
        Assert.AreEqual("Offerta dell'anno", r("descrizione"))
        Assert.AreEqual(61, r("voce"))
        Assert.AreEqual(150.5, r("importo"))
        Assert.AreEqual("Spesa", m.getTabDati("E", 2016, 3).Rows(0)("descrizione"))
        Assert.AreEqual(0, m.getTabDati("I", 2016, 2).Rows.Count)

        ' Calls whose connection cannot open drop the parameters they staged: none binds later.
        Using New Dialogs()
            m.setFileDati(EasyCensus2.My.Settings.fileDati & ".missing")
            m.insertDati("I", New Date(2016, 3, 9), 1, "x", 61)
            m.getTabDati("I", 2015, 1)
        End Using
        m.setFileDati(EasyCensus2.My.Settings.fileDati)
        ' Still one row after switching back: the failed insert added nothing and did not change
        ' what the query returns.
        Assert.AreEqual(1, m.getTabDati("I", 2016, 3).Rows.Count)
    End Sub

    ''' <summary>
    ''' February 2016 (statement 1000, closed with balance 1000) and March 2016: income 1000 +
    ''' 500, expenses 1200.5, statement 1399.5 - 100, obligations Dare 100 + 50 and Avere 30; April
    ''' 2016: income 70, statement 5000.
    ''' </summary>
    Private Function TwoMonths() As EasyCensus2.Model
        TestData.UpgradedDataFile()
        Dim m As New EasyCensus2.Model()
        ' Each array is the day record id (used for both [ID Giorni] and [ID StatoCassa]), the
        ' month, the statement total Importo1 and Importo20; InvariantCulture writes 1399.5 with a
        ' dot, which the SQL text needs whatever the current culture.
        For Each row In {New Double() {1, 2, 1000, 0}, New Double() {2, 3, 1399.5, 100}, New Double() {3, 4, 5000, 0}}
            m.exec(String.Format(CultureInfo.InvariantCulture, "INSERT INTO tbl_Giorni ([ID Giorni], Mese, Anno, Flag) VALUES ({0}, {1}, 2016, false)", row(0), row(1)))
            m.exec(String.Format(CultureInfo.InvariantCulture, "INSERT INTO tbl_StatoDiCassa ([ID StatoCassa], [ID Giorni], Importo1, Importo20) VALUES ({0}, {0}, {1}, {2})", row(0), row(2), row(3)))
        Next
        ' February's closing balance; it is what March reports as carried from the month before.
        m.exec("INSERT INTO tblSaldo (Importo, Mese, Anno) VALUES (1000, 2, 2016)")
        m.exec("INSERT INTO tbl_Obbligazioni ([ID Giorni], [Descrizione Dare], [Importo Dare], [Descrizione Avere], [Importo Avere]) VALUES (2, 'a', 100, 'b', 30)")
        m.exec("INSERT INTO tbl_Obbligazioni ([ID Giorni], [Descrizione Dare], [Importo Dare], [Descrizione Avere], [Importo Avere]) VALUES (2, 'c', 50, 'd', 0)")
        m.insertDati("I", New Date(2016, 3, 5), 1000, "Messe", 61)
        m.insertDati("I", New Date(2016, 3, 20), 500, "Messe", 61)
        m.insertDati("I", New Date(2016, 4, 2), 70, "Apostolato", 62)
        m.insertDati("E", New Date(2016, 3, 31), 1200.5, "Acqua", 12)
        Return m
    End Function

    <Test>
    Public Sub MonthTotals()
        Dim m As EasyCensus2.Model = TwoMonths()
        Assert.AreEqual(1500, m.totIntroiti(2016, 3))
        ' Without a month the total covers the whole year: 1500 in March plus 70 in April.
        Assert.AreEqual(1570, m.totIntroiti(2016))
        Assert.AreEqual(1200.5, m.totEsiti(2016, 3))
        Assert.AreEqual(0, m.totEsiti(2016, 4))
        ' The March statement 1399.5 less the 100 in Importo20.
        Assert.AreEqual(1299.5, m.totCassa(2016, 3))
        Assert.AreEqual(150, m.totDare(2016, 3))
        Assert.AreEqual(30, m.totAvere(2016, 3))
        Assert.AreEqual(0, m.totDare(2016, 4))
        Assert.AreEqual(1000, m.totSaldoPrecedente(2016, 3))
        ' January has no tblSaldo row for December, so the carried balance is 0.
        Assert.AreEqual(0, m.totSaldoPrecedente(2016, 1))
        Dim g As DataRow = m.totGenerale(2016, 3).Rows(0)
        ' totGenerale returns these six totals as columns of one row; formatting with
        ' InvariantCulture keeps the decimal point stable.
        Assert.AreEqual("1200.5 1500 1000 1299.5 150 30", String.Join(" ", {"Esiti", "Introiti", "TotMesePrec", "TotCassa", "TotDare", "TotAvere"}.Select(Function(c) Convert.ToString(g(c), CultureInfo.InvariantCulture))))
    End Sub

    <Test>
    Public Sub ChiudereCassa_ClosesABalancedMonth_AndRefusesOneThatDoesNotBalance()
        Dim m As EasyCensus2.Model = TwoMonths()
        Using d As New Dialogs()
            ' March: 1500 - 1200.5 + 1000 carried = 1299.5, the statement's total.
            Assert.IsTrue(m.chiudereCassa(2016, 3))
            Assert.IsTrue(m.cassaChiusa(2016, 3))
            ' Closing writes March's total into tblSaldo, which then becomes April's TotMesePrec.
            Assert.AreEqual(1299.5, m.query("SELECT Importo FROM tblSaldo WHERE Mese = 3 AND Anno = 2016").Rows(0)(0))
            Assert.AreEqual(1299.5, m.totGenerale(2016, 4).Rows(0)("TotMesePrec"))
            ' Only the two March income rows are flagged; the April row stays open.
            Assert.AreEqual(2, m.query("SELECT COUNT(*) FROM Tab_introiti WHERE flag = true").Rows(0)(0))
            ' April: 70 + 1299.5 is not 5000. May has no day record.
            Assert.IsFalse(m.chiudereCassa(2016, 4))
            Assert.IsFalse(m.cassaChiusa(2016, 4))
            Assert.AreEqual(0, m.query("SELECT COUNT(*) FROM tblSaldo WHERE Mese = 4").Rows(0)(0))
            Assert.IsFalse(m.chiudereCassa(2016, 5))
            ' Three calls, three messages in order: success for March, a mismatch for April, no
            ' day record for May.
            Assert.AreEqual(3, d.Messages.Count)
            StringAssert.StartsWith("Tutto ok!", d.Messages(0))
            StringAssert.StartsWith("Attenzione lo Stato di Cassa", d.Messages(1))
            StringAssert.StartsWith("Attenzione, non esistono conti", d.Messages(2))
        End Using
    End Sub

    <Test>
    Public Sub Riassuntiva_HasOneColumnPerMonthWithData()
        Dim m As EasyCensus2.Model = TwoMonths()
        Dim dt As DataTable = m.getRiassuntivaIntroiti(2015, 2016)
        ' One column per month that has income, here March and April, after the Anno column; 2015
        ' has no data and gives no row.
        Assert.AreEqual("Anno Mese3 Mese4", String.Join(" ", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        Assert.AreEqual(1, dt.Rows.Count)
        Assert.AreEqual("2016 1500 70", String.Join(" ", dt.Rows(0).ItemArray))
        Assert.AreEqual("Anno Mese3", String.Join(" ", m.getRiassuntivaEsiti(2016, 2016).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        ' A range with no data gives a table with no rows.
        Assert.AreEqual(0, m.getRiassuntivaIntroiti(2017, 2018).Rows.Count)
    End Sub

    <Test>
    Public Sub VoceDataIntroiti_GroupsByItem()
        Dim m As EasyCensus2.Model = TwoMonths()
        Dim dt As DataTable = m.getVoceDataIntroiti("it", 2016, 3, 4)
        ' Sorted so the comparison does not depend on the order of the query's rows.
        Dim righe = dt.Rows.Cast(Of DataRow).Select(Function(r) r("voce") & "/" & r("sottovoce") & "=" & r("importo")).OrderBy(Function(s) s)
        ' Item 61 (both March entries, 1000 + 500) and item 62 (April's 70) are grouped under
        ' their item and sub-item names in Italian.
        Assert.AreEqual("MINISTERO/APOSTOLATO=70|MINISTERO/SS. MESSE=1500", String.Join("|", righe))
        ' With the range narrowed to March, only item 61 has data.
        Assert.AreEqual(1, m.getVoceDataIntroiti("it", 2016, 3, 3).Rows.Count)
    End Sub

End Class
