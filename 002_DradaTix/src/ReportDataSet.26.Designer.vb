Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DailyAttendanceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PunchRecords() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.PunchRecordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PunchRecords' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.PunchRecordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReportName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.ReportNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReportName' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.ReportNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Designation() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.DesignationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Designation' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.DesignationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DesignationGrade() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.DesignationGradeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesignationGrade' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.DesignationGradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmploymentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.EmploymentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmploymentType' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.EmploymentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Present() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.PresentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Present' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.PresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Absent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.AbsentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Absent' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.AbsentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OverStay() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.OverStayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverStay' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.OverStayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyOff() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.WeeklyOffColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyOff' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.WeeklyOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyOffPresent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.WeeklyOffPresentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyOffPresent' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.WeeklyOffPresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LateComing() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.LateComingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LateComing' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.LateComingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EarlyGoing() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.EarlyGoingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EarlyGoing' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.EarlyGoingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Holiday() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.HolidayColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Holiday' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.HolidayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BreakHrs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyAttendance.BreakHrsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BreakHrs' in table 'DailyAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyAttendance.BreakHrsColumn) = value
            End Set
        End Property
    End Class
End Class
