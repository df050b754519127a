Option Strict Off
Option Explicit On

Partial Public Class EasyCensus
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryStatoDiCassaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detrazioni4() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Detrazioni4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detrazioni4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Detrazioni4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detrazioni5() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Detrazioni5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detrazioni5' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Detrazioni5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo19B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo19BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo19B' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo19BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo19C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo19CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo19C' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo19CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo19D() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo19DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo19D' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo19DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo21B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo21BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo21B' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo21BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo21C() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo21CColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo21C' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo21CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc3() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc4() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc5() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc5' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc6() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc6' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc7() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc7' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc8() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc8' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc9() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc9' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc10() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc10' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc11() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc11' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc12() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc12' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id_cassa() As Integer
            Get
                Return CType(Me(Me.tableqryStatoDiCassa.id_cassaColumn),Integer)
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.id_cassaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc13() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc13' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc14() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc14' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc15() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc15' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc16() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.cc16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc16' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.cc16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo13F() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo13FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo13F' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo13FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo14F() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo14FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo14F' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo14FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo15F() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo15FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo15F' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo15FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo16F() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo16FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo16F' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo16FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione13() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione13' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione14() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione14' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione15() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione15' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione16() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Descrizione16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descrizione16' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Descrizione16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione1Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione1Null()
            Me(Me.tableqryStatoDiCassa.Descrizione1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione2Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione2Null()
            Me(Me.tableqryStatoDiCassa.Descrizione2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione3Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione3Null()
            Me(Me.tableqryStatoDiCassa.Descrizione3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione4Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione4Null()
            Me(Me.tableqryStatoDiCassa.Descrizione4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione5Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione5Null()
            Me(Me.tableqryStatoDiCassa.Descrizione5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione6Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione6Null()
            Me(Me.tableqryStatoDiCassa.Descrizione6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione7Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizione7Null()
            Me(Me.tableqryStatoDiCassa.Descrizione7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizione8Null() As Boolean
            Return Me.IsNull(Me.tableqryStatoDiCassa.Descrizione8Column)
        End Function
        
    End Class
    
End Class
