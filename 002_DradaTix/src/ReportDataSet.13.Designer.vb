Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration20() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration20' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status20() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status20' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay20() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay20' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In21() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In21' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out21() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out21' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration21() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration21' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status21() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status21' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay21() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay21' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In22() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In22' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out22() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out22' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration22() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration22' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status22() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status22' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay22() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay22' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In23() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In23' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out23() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out23' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration23() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration23' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status23() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status23' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay23() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay23' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In24() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In24' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out24() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out24' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration24() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration24' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status24() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status24' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay24() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay24' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In25() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In25' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out25() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out25' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration25() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration25' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status25() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status25' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay25() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay25' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In26() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In26' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out26() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out26' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration26() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration26' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status26() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status26' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay26() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay26' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In27() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In27' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out27() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out27' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration27() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration27' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status27() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status27' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay27() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay27' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay27Column) = value
            End Set
        End Property
        
    End Class
    
End Class
