Option Strict Off
Option Explicit On

Partial Public Class EasyCensus
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryStatoDiCassaDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryStatoDiCassaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDescrizione1 = New Global.System.Data.DataColumn("Descrizione1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione1)
            Me.columnDescrizione2 = New Global.System.Data.DataColumn("Descrizione2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione2)
            Me.columnDescrizione3 = New Global.System.Data.DataColumn("Descrizione3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione3)
            Me.columnDescrizione4 = New Global.System.Data.DataColumn("Descrizione4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione4)
            Me.columnDescrizione5 = New Global.System.Data.DataColumn("Descrizione5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione5)
            Me.columnDescrizione6 = New Global.System.Data.DataColumn("Descrizione6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione6)
            Me.columnDescrizione7 = New Global.System.Data.DataColumn("Descrizione7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione7)
            Me.columnDescrizione8 = New Global.System.Data.DataColumn("Descrizione8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione8)
            Me.columnDescrizione9 = New Global.System.Data.DataColumn("Descrizione9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione9)
            Me.columnDescrizione10 = New Global.System.Data.DataColumn("Descrizione10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione10)
            Me.columnDescrizione11 = New Global.System.Data.DataColumn("Descrizione11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione11)
            Me.columnDescrizione12 = New Global.System.Data.DataColumn("Descrizione12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione12)
            Me.columnTitoli1 = New Global.System.Data.DataColumn("Titoli1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitoli1)
            Me.columnTitoli2 = New Global.System.Data.DataColumn("Titoli2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitoli2)
            Me.columnLiquido1 = New Global.System.Data.DataColumn("Liquido1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquido1)
            Me.columnLiquido2 = New Global.System.Data.DataColumn("Liquido2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquido2)
            Me.columnPrestiti1 = New Global.System.Data.DataColumn("Prestiti1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrestiti1)
            Me.columnSospesi1 = New Global.System.Data.DataColumn("Sospesi1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi1)
            Me.columnSospesi2 = New Global.System.Data.DataColumn("Sospesi2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi2)
            Me.columnDetrazioni1 = New Global.System.Data.DataColumn("Detrazioni1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetrazioni1)
            Me.columnDetrazioni2 = New Global.System.Data.DataColumn("Detrazioni2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetrazioni2)
            Me.columnImporto1 = New Global.System.Data.DataColumn("Importo1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto1)
            Me.columnImporto2 = New Global.System.Data.DataColumn("Importo2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto2)
            Me.columnImporto3 = New Global.System.Data.DataColumn("Importo3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto3)
            Me.columnImporto4 = New Global.System.Data.DataColumn("Importo4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto4)
            Me.columnImporto5 = New Global.System.Data.DataColumn("Importo5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto5)
            Me.columnImporto6 = New Global.System.Data.DataColumn("Importo6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto6)
            Me.columnImporto7 = New Global.System.Data.DataColumn("Importo7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto7)
            Me.columnImporto8 = New Global.System.Data.DataColumn("Importo8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto8)
            Me.columnImporto9 = New Global.System.Data.DataColumn("Importo9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto9)
            Me.columnImporto10 = New Global.System.Data.DataColumn("Importo10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto10)
            Me.columnImporto11 = New Global.System.Data.DataColumn("Importo11", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto11)
            Me.columnImporto12 = New Global.System.Data.DataColumn("Importo12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto12)
            Me.columnImporto13 = New Global.System.Data.DataColumn("Importo13", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto13)
            Me.columnImporto14 = New Global.System.Data.DataColumn("Importo14", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto14)
            Me.columnImporto15 = New Global.System.Data.DataColumn("Importo15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto15)
            Me.columnImporto16 = New Global.System.Data.DataColumn("Importo16", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto16)
            Me.columnImporto17 = New Global.System.Data.DataColumn("Importo17", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto17)
            Me.columnImporto18 = New Global.System.Data.DataColumn("Importo18", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto18)
            Me.columnImporto19 = New Global.System.Data.DataColumn("Importo19", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto19)
            Me.columnImporto20 = New Global.System.Data.DataColumn("Importo20", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto20)
            Me.columnImporto21 = New Global.System.Data.DataColumn("Importo21", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto21)
            Me.columnLiquido3 = New Global.System.Data.DataColumn("Liquido3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquido3)
            Me.columnLiquido4 = New Global.System.Data.DataColumn("Liquido4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquido4)
            Me.columnSospesi3 = New Global.System.Data.DataColumn("Sospesi3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi3)
            Me.columnDetrazioni3 = New Global.System.Data.DataColumn("Detrazioni3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetrazioni3)
            Me.columnImporto16A = New Global.System.Data.DataColumn("Importo16A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto16A)
            Me.columnImporto16B = New Global.System.Data.DataColumn("Importo16B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto16B)
            Me.columnImporto19A = New Global.System.Data.DataColumn("Importo19A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto19A)
            Me.columnImporto21A = New Global.System.Data.DataColumn("Importo21A", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto21A)
            Me.columnSospesi4 = New Global.System.Data.DataColumn("Sospesi4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi4)
            Me.columnSospesi5 = New Global.System.Data.DataColumn("Sospesi5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi5)
            Me.columnSospesi6 = New Global.System.Data.DataColumn("Sospesi6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSospesi6)
            Me.columnDetrazioni4 = New Global.System.Data.DataColumn("Detrazioni4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetrazioni4)
            Me.columnDetrazioni5 = New Global.System.Data.DataColumn("Detrazioni5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetrazioni5)
            Me.columnImporto19B = New Global.System.Data.DataColumn("Importo19B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto19B)
            Me.columnImporto19C = New Global.System.Data.DataColumn("Importo19C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto19C)
            Me.columnImporto19D = New Global.System.Data.DataColumn("Importo19D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto19D)
            Me.columnImporto21B = New Global.System.Data.DataColumn("Importo21B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto21B)
            Me.columnImporto21C = New Global.System.Data.DataColumn("Importo21C", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto21C)
            Me.columncc1 = New Global.System.Data.DataColumn("cc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc1)
            Me.columncc2 = New Global.System.Data.DataColumn("cc2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc2)
            Me.columncc3 = New Global.System.Data.DataColumn("cc3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc3)
            Me.columncc4 = New Global.System.Data.DataColumn("cc4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc4)
            Me.columncc5 = New Global.System.Data.DataColumn("cc5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc5)
            Me.columncc6 = New Global.System.Data.DataColumn("cc6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc6)
            Me.columncc7 = New Global.System.Data.DataColumn("cc7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc7)
            Me.columncc8 = New Global.System.Data.DataColumn("cc8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc8)
            Me.columncc9 = New Global.System.Data.DataColumn("cc9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc9)
            Me.columncc10 = New Global.System.Data.DataColumn("cc10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc10)
            Me.columncc11 = New Global.System.Data.DataColumn("cc11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc11)
            Me.columncc12 = New Global.System.Data.DataColumn("cc12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc12)
            Me.columnid_cassa = New Global.System.Data.DataColumn("id_cassa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_cassa)
            Me.columncc13 = New Global.System.Data.DataColumn("cc13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc13)
            Me.columncc14 = New Global.System.Data.DataColumn("cc14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc14)
            Me.columncc15 = New Global.System.Data.DataColumn("cc15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc15)
            Me.columncc16 = New Global.System.Data.DataColumn("cc16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncc16)
            Me.columnImporto13F = New Global.System.Data.DataColumn("Importo13F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto13F)
            Me.columnImporto14F = New Global.System.Data.DataColumn("Importo14F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto14F)
            Me.columnImporto15F = New Global.System.Data.DataColumn("Importo15F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto15F)
            Me.columnImporto16F = New Global.System.Data.DataColumn("Importo16F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporto16F)
            Me.columnDescrizione13 = New Global.System.Data.DataColumn("Descrizione13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione13)
            Me.columnDescrizione14 = New Global.System.Data.DataColumn("Descrizione14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione14)
            Me.columnDescrizione15 = New Global.System.Data.DataColumn("Descrizione15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione15)
            Me.columnDescrizione16 = New Global.System.Data.DataColumn("Descrizione16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione16)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_cassa}, true))
            Me.columnDescrizione1.MaxLength = 50
            Me.columnDescrizione2.MaxLength = 50
            Me.columnDescrizione3.MaxLength = 50
            Me.columnDescrizione4.MaxLength = 50
            Me.columnDescrizione5.MaxLength = 50
            Me.columnDescrizione6.MaxLength = 50
            Me.columnDescrizione7.MaxLength = 50
            Me.columnDescrizione8.MaxLength = 50
            Me.columnDescrizione9.MaxLength = 50
            Me.columnDescrizione10.MaxLength = 50
            Me.columnDescrizione11.MaxLength = 50
            Me.columnDescrizione12.MaxLength = 50
            Me.columnTitoli1.MaxLength = 50
            Me.columnTitoli2.MaxLength = 50
            Me.columnLiquido1.MaxLength = 50
            Me.columnLiquido2.MaxLength = 50
            Me.columnPrestiti1.MaxLength = 50
            Me.columnSospesi1.MaxLength = 50
            Me.columnSospesi2.MaxLength = 50
            Me.columnDetrazioni1.MaxLength = 50
            Me.columnDetrazioni2.MaxLength = 50
            Me.columnLiquido3.MaxLength = 50
            Me.columnLiquido4.MaxLength = 50
            Me.columnSospesi3.MaxLength = 50
            Me.columnDetrazioni3.MaxLength = 50
            Me.columnSospesi4.MaxLength = 100
            Me.columnSospesi5.MaxLength = 100
            Me.columnSospesi6.MaxLength = 100
            Me.columnDetrazioni4.MaxLength = 100
            Me.columnDetrazioni5.MaxLength = 100
            Me.columncc1.MaxLength = 30
            Me.columncc2.MaxLength = 30
            Me.columncc3.MaxLength = 30
            Me.columncc4.MaxLength = 30
            Me.columncc5.MaxLength = 30
            Me.columncc6.MaxLength = 30
            Me.columncc7.MaxLength = 30
            Me.columncc8.MaxLength = 30
            Me.columncc9.MaxLength = 30
            Me.columncc10.MaxLength = 30
            Me.columncc11.MaxLength = 30
            Me.columncc12.MaxLength = 30
            Me.columnid_cassa.AutoIncrement = true
            Me.columnid_cassa.AutoIncrementSeed = -1
            Me.columnid_cassa.AutoIncrementStep = -1
            Me.columnid_cassa.AllowDBNull = false
            Me.columnid_cassa.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewqryStatoDiCassaRow() As qryStatoDiCassaRow
            Return CType(Me.NewRow,qryStatoDiCassaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryStatoDiCassaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryStatoDiCassaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qryStatoDiCassaRowChanged(Me, New qryStatoDiCassaRowChangeEvent(CType(e.Row,qryStatoDiCassaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qryStatoDiCassaRowChanging(Me, New qryStatoDiCassaRowChangeEvent(CType(e.Row,qryStatoDiCassaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qryStatoDiCassaRowDeleted(Me, New qryStatoDiCassaRowChangeEvent(CType(e.Row,qryStatoDiCassaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qryStatoDiCassaRowDeleting(Me, New qryStatoDiCassaRowChangeEvent(CType(e.Row,qryStatoDiCassaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveqryStatoDiCassaRow(ByVal row As qryStatoDiCassaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As EasyCensus = New EasyCensus()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qryStatoDiCassaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class qryObbligazioniDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryObbligazioniRow)
        
        Private columnddare As Global.System.Data.DataColumn
        
        Private columnidare As Global.System.Data.DataColumn
        
        Private columndavere As Global.System.Data.DataColumn
        
        Private columniavere As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnAnno As Global.System.Data.DataColumn
        
        Private columnMese As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryObbligazioni"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ddareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnddare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property davereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndavere
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iavereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniavere
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AnnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MeseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMese
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qryObbligazioniRow
            Get
                Return CType(Me.Rows(index),qryObbligazioniRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qryObbligazioniRowChanging As qryObbligazioniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qryObbligazioniRowChanged As qryObbligazioniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qryObbligazioniRowDeleting As qryObbligazioniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qryObbligazioniRowDeleted As qryObbligazioniRowChangeEventHandler
        
    End Class
    
End Class
