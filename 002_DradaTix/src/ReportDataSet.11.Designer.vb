Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out5() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out5' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration5() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration5' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status5() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status5' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay5() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay5' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In12() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In12' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out12() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out12' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration12() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration12' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status12() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status12' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status12Column) = value
            End Set
        End Property
        
    End Class
    
End Class
