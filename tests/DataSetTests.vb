''' <summary>
''' The typed DataSet EasyCensus (the schemas of the reports): a table holds rows of its own Row class.
''' </summary>
Public Class DataSetTests

    <Test>
    Public Sub TabellaTieneRigheTipizzate()
        Dim t As New EasyCensus.tblIntroitiDataTable()
        Dim r As EasyCensus.tblIntroitiRow = CType(t.NewRow(), EasyCensus.tblIntroitiRow)
        r.importo = 12.5D
        r.VOC_descrizione = "Offerte"
        r.Mese = 3
        t.AddtblIntroitiRow(r)

        Assert.AreEqual(1, t.Count)
        Assert.AreEqual(12.5D, t(0).importo)
        Assert.AreEqual("Offerte", t(0).VOC_descrizione)
        Assert.AreEqual(CShort(3), t(0).Mese)
        Assert.IsTrue(t(0).IsAnnoNull())
    End Sub

End Class
