Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out28() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out28' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration28() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration28' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status28() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status28' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay28() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay28' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In29() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In29' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out29() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out29' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration29() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration29' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status29() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status29' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay29() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay29' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In30() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In30' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out30() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out30' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration30() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration30' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status30() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status30' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay30() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay30' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property In31() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.In31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In31' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.In31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Out31() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Out31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out31' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Out31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration31() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Duration31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration31' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Duration31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status31() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Status31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status31' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Status31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay31() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.OverStay31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay31' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.OverStay31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property P() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.PColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.PColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property H() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.HColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WO() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.WOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WO' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.WOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Leave() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.LeaveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Leave' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.LeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Late() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.LateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Late' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.LateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Early() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.EarlyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Early' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.EarlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WOP() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.WOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOP' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.WOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift1() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift1' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift2() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift2' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift3() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift3' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift4() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift4' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift5() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift5' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift6() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift6' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift7() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift7' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift8() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift8' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift9() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift9' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift10() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift10' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Shift11() As String
            Get
                Try 
                    Return CType(Me(Me.tableMonthlyStatusTable.Shift11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift11' in table 'MonthlyStatusTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMonthlyStatusTable.Shift11Column) = value
            End Set
        End Property
        
    End Class
    
End Class
