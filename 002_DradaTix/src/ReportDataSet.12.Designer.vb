Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay12() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay12' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In13() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In13' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out13() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out13' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration13() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration13' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status13() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status13' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay13() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay13' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In14() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In14' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out14() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out14' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration14() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration14' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status14() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status14' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay14() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay14' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In15() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In15' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out15() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out15' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration15() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration15' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status15() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status15' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay15() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay15' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In16() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In16' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out16() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out16' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration16() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration16' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status16() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status16' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay16() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay16' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In17() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In17' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out17() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out17' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration17() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration17' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status17() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status17' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay17() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay17' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In18() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In18' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out18() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out18' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration18() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration18' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status18() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status18' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay18() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay18' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In19() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In19' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out19() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out19' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration19() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration19' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status19() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status19' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay19() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay19' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In20() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In20' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out20() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out20' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out20Column) = value
            End Set
        End Property
        
    End Class
    
End Class
