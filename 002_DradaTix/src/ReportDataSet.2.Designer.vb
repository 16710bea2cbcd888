Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DailyAttendanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyAttendanceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInDevice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutDeviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutDevice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiftInTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftInTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiftOutTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftOutTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PunchRecordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPunchRecords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReportNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReportTakenByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportTakenBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompanyLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DesignationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DesignationGradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignationGrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmploymentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AbsentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WeeklyOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeeklyOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WeeklyOffPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeeklyOffPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LateComingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateComing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EarlyGoingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEarlyGoing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HolidayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoliday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BreakHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakHrs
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyAttendanceRow
            Get
                Return CType(Me.Rows(index),DailyAttendanceRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDailyAttendanceRow(ByVal row As DailyAttendanceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDailyAttendanceRow( _
                    ByVal AttendanceDate As Date,  _
                    ByVal EmployeeId As String,  _
                    ByVal CompanyGrade As String,  _
                    ByVal CompanyName As String,  _
                    ByVal DepartmentGrade As Decimal,  _
                    ByVal Departmentname As String,  _
                    ByVal EmployeeName As String,  _
                    ByVal EmployeeIdStr As String,  _
                    ByVal EmployeeIdInt As String,  _
                    ByVal Shift As String,  _
                    ByVal InTime As String,  _
                    ByVal OutTime As String,  _
                    ByVal DurationInt As Integer,  _
                    ByVal Duration As String,  _
                    ByVal InDevice As String,  _
                    ByVal OutDevice As String,  _
                    ByVal ShiftInTime As String,  _
                    ByVal ShiftOutTime As String,  _
                    ByVal Status As String,  _
                    ByVal PunchRecords As String,  _
                    ByVal ReportName As String,  _
                    ByVal ReportTakenBy As String,  _
                    ByVal ReportDate As String,  _
                    ByVal CompanyLogo() As Byte,  _
                    ByVal Designation As String,  _
                    ByVal DesignationGrade As Decimal,  _
                    ByVal EmploymentType As String,  _
                    ByVal Present As Double,  _
                    ByVal Absent As Double,  _
                    ByVal OverStay As String,  _
                    ByVal WeeklyOff As Double,  _
                    ByVal WeeklyOffPresent As Double,  _
                    ByVal LateComing As Double,  _
                    ByVal EarlyGoing As Double,  _
                    ByVal Holiday As Double,  _
                    ByVal BreakHrs As String) As DailyAttendanceRow
            Dim rowDailyAttendanceRow As DailyAttendanceRow = CType(Me.NewRow,DailyAttendanceRow)
            Dim columnValuesArray() As Object = New Object() {AttendanceDate, EmployeeId, CompanyGrade, CompanyName, DepartmentGrade, Departmentname, EmployeeName, EmployeeIdStr, EmployeeIdInt, Shift, InTime, OutTime, DurationInt, Duration, InDevice, OutDevice, ShiftInTime, ShiftOutTime, Status, PunchRecords, ReportName, ReportTakenBy, ReportDate, CompanyLogo, Designation, DesignationGrade, EmploymentType, Present, Absent, OverStay, WeeklyOff, WeeklyOffPresent, LateComing, EarlyGoing, Holiday, BreakHrs}
            rowDailyAttendanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyAttendanceRow)
            Return rowDailyAttendanceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyAttendanceDataTable = CType(MyBase.Clone,DailyAttendanceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyAttendanceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAttendanceDate = MyBase.Columns("AttendanceDate")
            Me.columnEmployeeId = MyBase.Columns("EmployeeId")
            Me.columnCompanyGrade = MyBase.Columns("CompanyGrade")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnDepartmentGrade = MyBase.Columns("DepartmentGrade")
            Me.columnDepartmentname = MyBase.Columns("Departmentname")
            Me.columnEmployeeName = MyBase.Columns("EmployeeName")
            Me.columnEmployeeIdStr = MyBase.Columns("EmployeeIdStr")
            Me.columnEmployeeIdInt = MyBase.Columns("EmployeeIdInt")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnInTime = MyBase.Columns("InTime")
            Me.columnOutTime = MyBase.Columns("OutTime")
            Me.columnDurationInt = MyBase.Columns("DurationInt")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnInDevice = MyBase.Columns("InDevice")
            Me.columnOutDevice = MyBase.Columns("OutDevice")
            Me.columnShiftInTime = MyBase.Columns("ShiftInTime")
            Me.columnShiftOutTime = MyBase.Columns("ShiftOutTime")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnPunchRecords = MyBase.Columns("PunchRecords")
            Me.columnReportName = MyBase.Columns("ReportName")
            Me.columnReportTakenBy = MyBase.Columns("ReportTakenBy")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnCompanyLogo = MyBase.Columns("CompanyLogo")
            Me.columnDesignation = MyBase.Columns("Designation")
            Me.columnDesignationGrade = MyBase.Columns("DesignationGrade")
            Me.columnEmploymentType = MyBase.Columns("EmploymentType")
            Me.columnPresent = MyBase.Columns("Present")
            Me.columnAbsent = MyBase.Columns("Absent")
            Me.columnOverStay = MyBase.Columns("OverStay")
            Me.columnWeeklyOff = MyBase.Columns("WeeklyOff")
            Me.columnWeeklyOffPresent = MyBase.Columns("WeeklyOffPresent")
            Me.columnLateComing = MyBase.Columns("LateComing")
            Me.columnEarlyGoing = MyBase.Columns("EarlyGoing")
            Me.columnHoliday = MyBase.Columns("Holiday")
            Me.columnBreakHrs = MyBase.Columns("BreakHrs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAttendanceDate = New Global.System.Data.DataColumn("AttendanceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceDate)
            Me.columnEmployeeId = New Global.System.Data.DataColumn("EmployeeId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeId)
            Me.columnCompanyGrade = New Global.System.Data.DataColumn("CompanyGrade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyGrade)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnDepartmentGrade = New Global.System.Data.DataColumn("DepartmentGrade", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentGrade)
            Me.columnDepartmentname = New Global.System.Data.DataColumn("Departmentname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentname)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnEmployeeIdStr = New Global.System.Data.DataColumn("EmployeeIdStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeIdStr)
            Me.columnEmployeeIdInt = New Global.System.Data.DataColumn("EmployeeIdInt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeIdInt)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnInTime = New Global.System.Data.DataColumn("InTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInTime)
            Me.columnOutTime = New Global.System.Data.DataColumn("OutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutTime)
            Me.columnDurationInt = New Global.System.Data.DataColumn("DurationInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurationInt)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnInDevice = New Global.System.Data.DataColumn("InDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInDevice)
            Me.columnOutDevice = New Global.System.Data.DataColumn("OutDevice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutDevice)
            Me.columnShiftInTime = New Global.System.Data.DataColumn("ShiftInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftInTime)
            Me.columnShiftOutTime = New Global.System.Data.DataColumn("ShiftOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftOutTime)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnPunchRecords = New Global.System.Data.DataColumn("PunchRecords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchRecords)
            Me.columnReportName = New Global.System.Data.DataColumn("ReportName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportName)
            Me.columnReportTakenBy = New Global.System.Data.DataColumn("ReportTakenBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportTakenBy)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnCompanyLogo = New Global.System.Data.DataColumn("CompanyLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyLogo)
            Me.columnDesignation = New Global.System.Data.DataColumn("Designation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignation)
            Me.columnDesignationGrade = New Global.System.Data.DataColumn("DesignationGrade", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignationGrade)
            Me.columnEmploymentType = New Global.System.Data.DataColumn("EmploymentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentType)
            Me.columnPresent = New Global.System.Data.DataColumn("Present", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresent)
            Me.columnAbsent = New Global.System.Data.DataColumn("Absent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbsent)
            Me.columnOverStay = New Global.System.Data.DataColumn("OverStay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay)
            Me.columnWeeklyOff = New Global.System.Data.DataColumn("WeeklyOff", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklyOff)
            Me.columnWeeklyOffPresent = New Global.System.Data.DataColumn("WeeklyOffPresent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklyOffPresent)
            Me.columnLateComing = New Global.System.Data.DataColumn("LateComing", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateComing)
            Me.columnEarlyGoing = New Global.System.Data.DataColumn("EarlyGoing", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEarlyGoing)
            Me.columnHoliday = New Global.System.Data.DataColumn("Holiday", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoliday)
            Me.columnBreakHrs = New Global.System.Data.DataColumn("BreakHrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreakHrs)
            Me.columnShift.Caption = "Id"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDailyAttendanceRow() As DailyAttendanceRow
            Return CType(Me.NewRow,DailyAttendanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyAttendanceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyAttendanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailyAttendanceRowChangedEvent) Is Nothing) Then
                RaiseEvent DailyAttendanceRowChanged(Me, New DailyAttendanceRowChangeEvent(CType(e.Row,DailyAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailyAttendanceRowChangingEvent) Is Nothing) Then
                RaiseEvent DailyAttendanceRowChanging(Me, New DailyAttendanceRowChangeEvent(CType(e.Row,DailyAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailyAttendanceRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailyAttendanceRowDeleted(Me, New DailyAttendanceRowChangeEvent(CType(e.Row,DailyAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailyAttendanceRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailyAttendanceRowDeleting(Me, New DailyAttendanceRowChangeEvent(CType(e.Row,DailyAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDailyAttendanceRow(ByVal row As DailyAttendanceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataSet = New ReportDataSet()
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
            attribute2.FixedValue = "DailyAttendanceDataTable"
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

        Private Sub DailyAttendanceDataTable_DailyAttendanceRowChanging(ByVal sender As System.Object, ByVal e As DradaTix.ReportDataSet.DailyAttendanceRowChangeEvent) Handles Me.DailyAttendanceRowChanging

        End Sub
    End Class
    
End Class
