Option Strict Off
Option Explicit On

Partial Public Class EasyCensus
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryStatoDiCassaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Prestiti1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Prestiti1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prestiti1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Prestiti1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detrazioni1() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Detrazioni1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detrazioni1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Detrazioni1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detrazioni2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Detrazioni2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detrazioni2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Detrazioni2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo1' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo2' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo5' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo6' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo7' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo8' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo9() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo9' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo10() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo10' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo11() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo11Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo11' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo12' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo13() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo13Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo13' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo14() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo14Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo14' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo15() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo15Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo15' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo16() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo16Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo16' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo17() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo17Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo17' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo18() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo18Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo18' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo19() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo19Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo19' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo20() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo20Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo20' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo21() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo21Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo21' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Liquido3() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Liquido3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquido3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Liquido3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Liquido4() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Liquido4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquido4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Liquido4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi3() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Detrazioni3() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Detrazioni3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Detrazioni3' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Detrazioni3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo16A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo16AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo16A' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo16AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo16B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo16BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo16B' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo16BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo19A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo19AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo19A' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo19AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importo21A() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Importo21AColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importo21A' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Importo21AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi4() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi4' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi5() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi5' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sospesi6() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryStatoDiCassa.Sospesi6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sospesi6' in table 'qryStatoDiCassa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryStatoDiCassa.Sospesi6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
