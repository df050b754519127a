Partial Public Class EasyCensus
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryInterniEsterniRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property voce() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryInterniEsterni.voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'voce' in table 'qryInterniEsterni' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryInterniEsterni.voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property importo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqryInterniEsterni.importoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importo' in table 'qryInterniEsterni' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryInterniEsterni.importoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsvoceNull() As Boolean
            Return Me.IsNull(Me.tableqryInterniEsterni.voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetvoceNull()
            Me(Me.tableqryInterniEsterni.voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsimportoNull() As Boolean
            Return Me.IsNull(Me.tableqryInterniEsterni.importoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetimportoNull()
            Me(Me.tableqryInterniEsterni.importoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblIntroitiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblIntroiti As tblIntroitiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblIntroiti = CType(Me.Table,tblIntroitiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property importo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.importoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importo' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.importoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VOC_descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.VOC_descrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOC_descrizione' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.VOC_descrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Anno() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.AnnoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Anno' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.AnnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mese() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.MeseColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mese' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.MeseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ESI_codice() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.ESI_codiceColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESI_codice' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.ESI_codiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VOC_tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.VOC_tipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOC_tipo' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.VOC_tipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VOC_voce() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.VOC_voceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOC_voce' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.VOC_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VOC_sottovoce() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.VOC_sottovoceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOC_sottovoce' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.VOC_sottovoceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VOC_estint() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblIntroiti.VOC_estintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOC_estint' in table 'tblIntroiti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblIntroiti.VOC_estintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsimportoNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.importoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetimportoNull()
            Me(Me.tabletblIntroiti.importoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVOC_descrizioneNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.VOC_descrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVOC_descrizioneNull()
            Me(Me.tabletblIntroiti.VOC_descrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAnnoNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.AnnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAnnoNull()
            Me(Me.tabletblIntroiti.AnnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeseNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.MeseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMeseNull()
            Me(Me.tabletblIntroiti.MeseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsESI_codiceNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.ESI_codiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetESI_codiceNull()
            Me(Me.tabletblIntroiti.ESI_codiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVOC_tipoNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.VOC_tipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVOC_tipoNull()
            Me(Me.tabletblIntroiti.VOC_tipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVOC_voceNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.VOC_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVOC_voceNull()
            Me(Me.tabletblIntroiti.VOC_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVOC_sottovoceNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.VOC_sottovoceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVOC_sottovoceNull()
            Me(Me.tabletblIntroiti.VOC_sottovoceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVOC_estintNull() As Boolean
            Return Me.IsNull(Me.tabletblIntroiti.VOC_estintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVOC_estintNull()
            Me(Me.tabletblIntroiti.VOC_estintColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryStatoDiCassaRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryStatoDiCassa As qryStatoDiCassaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryStatoDiCassa = CType(Me.Table,qryStatoDiCassaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione3() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione4() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione5() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione5' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione6() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione6' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione7() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione7' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione8() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione8' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione9() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione9' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione10() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione10' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione11() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione11' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione12() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione12' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Titoli1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Titoli1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titoli1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Titoli1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Titoli2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Titoli2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titoli2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Titoli2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Liquido1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Liquido1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquido1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Liquido1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Liquido2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Liquido2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquido2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Liquido2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
