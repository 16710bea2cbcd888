Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonthlyStatusTableRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEmployeeId = New Global.System.Data.DataColumn("EmployeeId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeId)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnAttendanceMonth = New Global.System.Data.DataColumn("AttendanceMonth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceMonth)
            Me.columnDepartmentGrade = New Global.System.Data.DataColumn("DepartmentGrade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentGrade)
            Me.columnDepartmentname = New Global.System.Data.DataColumn("Departmentname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentname)
            Me.columnShiftName = New Global.System.Data.DataColumn("ShiftName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftName)
            Me.columnShiftCode = New Global.System.Data.DataColumn("ShiftCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftCode)
            Me.columnIn1 = New Global.System.Data.DataColumn("In1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn1)
            Me.columnOut1 = New Global.System.Data.DataColumn("Out1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut1)
            Me.columnDuration1 = New Global.System.Data.DataColumn("Duration1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration1)
            Me.columnStatus1 = New Global.System.Data.DataColumn("Status1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus1)
            Me.columnOverStay1 = New Global.System.Data.DataColumn("OverStay1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay1)
            Me.columnIn2 = New Global.System.Data.DataColumn("In2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn2)
            Me.columnOut2 = New Global.System.Data.DataColumn("Out2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut2)
            Me.columnDuration2 = New Global.System.Data.DataColumn("Duration2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration2)
            Me.columnStatus2 = New Global.System.Data.DataColumn("Status2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus2)
            Me.columnOverStay2 = New Global.System.Data.DataColumn("OverStay2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay2)
            Me.columnIn3 = New Global.System.Data.DataColumn("In3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn3)
            Me.columnOut3 = New Global.System.Data.DataColumn("Out3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut3)
            Me.columnDuration3 = New Global.System.Data.DataColumn("Duration3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration3)
            Me.columnStatus3 = New Global.System.Data.DataColumn("Status3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus3)
            Me.columnOverStay3 = New Global.System.Data.DataColumn("OverStay3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay3)
            Me.columnIn4 = New Global.System.Data.DataColumn("In4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn4)
            Me.columnOut4 = New Global.System.Data.DataColumn("Out4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut4)
            Me.columnDuration4 = New Global.System.Data.DataColumn("Duration4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration4)
            Me.columnStatus4 = New Global.System.Data.DataColumn("Status4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus4)
            Me.columnOverStay4 = New Global.System.Data.DataColumn("OverStay4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay4)
            Me.columnIn5 = New Global.System.Data.DataColumn("In5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn5)
            Me.columnOut5 = New Global.System.Data.DataColumn("Out5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut5)
            Me.columnDuration5 = New Global.System.Data.DataColumn("Duration5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration5)
            Me.columnStatus5 = New Global.System.Data.DataColumn("Status5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus5)
            Me.columnOverStay5 = New Global.System.Data.DataColumn("OverStay5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay5)
            Me.columnIn6 = New Global.System.Data.DataColumn("In6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn6)
            Me.columnOut6 = New Global.System.Data.DataColumn("Out6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut6)
            Me.columnDuration6 = New Global.System.Data.DataColumn("Duration6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration6)
            Me.columnStatus6 = New Global.System.Data.DataColumn("Status6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus6)
            Me.columnOverStay6 = New Global.System.Data.DataColumn("OverStay6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay6)
            Me.columnIn7 = New Global.System.Data.DataColumn("In7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn7)
            Me.columnOut7 = New Global.System.Data.DataColumn("Out7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut7)
            Me.columnDuration7 = New Global.System.Data.DataColumn("Duration7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration7)
            Me.columnStatus7 = New Global.System.Data.DataColumn("Status7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus7)
            Me.columnOverStay7 = New Global.System.Data.DataColumn("OverStay7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay7)
            Me.columnIn8 = New Global.System.Data.DataColumn("In8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn8)
            Me.columnOut8 = New Global.System.Data.DataColumn("Out8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut8)
            Me.columnDuration8 = New Global.System.Data.DataColumn("Duration8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration8)
            Me.columnStatus8 = New Global.System.Data.DataColumn("Status8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus8)
            Me.columnOverStay8 = New Global.System.Data.DataColumn("OverStay8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay8)
            Me.columnIn9 = New Global.System.Data.DataColumn("In9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn9)
            Me.columnOut9 = New Global.System.Data.DataColumn("Out9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut9)
            Me.columnDuration9 = New Global.System.Data.DataColumn("Duration9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration9)
            Me.columnStatus9 = New Global.System.Data.DataColumn("Status9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus9)
            Me.columnOverStay9 = New Global.System.Data.DataColumn("OverStay9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay9)
            Me.columnIn10 = New Global.System.Data.DataColumn("In10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn10)
            Me.columnOut10 = New Global.System.Data.DataColumn("Out10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut10)
            Me.columnDuration10 = New Global.System.Data.DataColumn("Duration10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration10)
            Me.columnStatus10 = New Global.System.Data.DataColumn("Status10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus10)
            Me.columnOverStay10 = New Global.System.Data.DataColumn("OverStay10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay10)
            Me.columnIn11 = New Global.System.Data.DataColumn("In11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn11)
            Me.columnOut11 = New Global.System.Data.DataColumn("Out11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut11)
            Me.columnDuration11 = New Global.System.Data.DataColumn("Duration11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration11)
            Me.columnStatus11 = New Global.System.Data.DataColumn("Status11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus11)
            Me.columnOverStay11 = New Global.System.Data.DataColumn("OverStay11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay11)
            Me.columnIn12 = New Global.System.Data.DataColumn("In12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn12)
            Me.columnOut12 = New Global.System.Data.DataColumn("Out12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut12)
            Me.columnDuration12 = New Global.System.Data.DataColumn("Duration12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration12)
            Me.columnStatus12 = New Global.System.Data.DataColumn("Status12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus12)
            Me.columnOverStay12 = New Global.System.Data.DataColumn("OverStay12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay12)
            Me.columnIn13 = New Global.System.Data.DataColumn("In13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn13)
            Me.columnOut13 = New Global.System.Data.DataColumn("Out13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut13)
            Me.columnDuration13 = New Global.System.Data.DataColumn("Duration13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration13)
            Me.columnStatus13 = New Global.System.Data.DataColumn("Status13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus13)
            Me.columnOverStay13 = New Global.System.Data.DataColumn("OverStay13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay13)
            Me.columnIn14 = New Global.System.Data.DataColumn("In14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn14)
            Me.columnOut14 = New Global.System.Data.DataColumn("Out14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut14)
            Me.columnDuration14 = New Global.System.Data.DataColumn("Duration14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration14)
            Me.columnStatus14 = New Global.System.Data.DataColumn("Status14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus14)
            Me.columnOverStay14 = New Global.System.Data.DataColumn("OverStay14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay14)
            Me.columnIn15 = New Global.System.Data.DataColumn("In15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn15)
            Me.columnOut15 = New Global.System.Data.DataColumn("Out15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut15)
            Me.columnDuration15 = New Global.System.Data.DataColumn("Duration15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration15)
            Me.columnStatus15 = New Global.System.Data.DataColumn("Status15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus15)
            Me.columnOverStay15 = New Global.System.Data.DataColumn("OverStay15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay15)
            Me.columnIn16 = New Global.System.Data.DataColumn("In16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn16)
            Me.columnOut16 = New Global.System.Data.DataColumn("Out16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut16)
            Me.columnDuration16 = New Global.System.Data.DataColumn("Duration16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration16)
            Me.columnStatus16 = New Global.System.Data.DataColumn("Status16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus16)
            Me.columnOverStay16 = New Global.System.Data.DataColumn("OverStay16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay16)
            Me.columnIn17 = New Global.System.Data.DataColumn("In17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn17)
            Me.columnOut17 = New Global.System.Data.DataColumn("Out17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut17)
            Me.columnDuration17 = New Global.System.Data.DataColumn("Duration17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration17)
            Me.columnStatus17 = New Global.System.Data.DataColumn("Status17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus17)
            Me.columnOverStay17 = New Global.System.Data.DataColumn("OverStay17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay17)
            Me.columnIn18 = New Global.System.Data.DataColumn("In18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn18)
            Me.columnOut18 = New Global.System.Data.DataColumn("Out18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut18)
            Me.columnDuration18 = New Global.System.Data.DataColumn("Duration18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration18)
            Me.columnStatus18 = New Global.System.Data.DataColumn("Status18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus18)
            Me.columnOverStay18 = New Global.System.Data.DataColumn("OverStay18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay18)
            Me.columnIn19 = New Global.System.Data.DataColumn("In19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn19)
            Me.columnOut19 = New Global.System.Data.DataColumn("Out19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut19)
            Me.columnDuration19 = New Global.System.Data.DataColumn("Duration19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration19)
            Me.columnStatus19 = New Global.System.Data.DataColumn("Status19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus19)
            Me.columnOverStay19 = New Global.System.Data.DataColumn("OverStay19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay19)
            Me.columnIn20 = New Global.System.Data.DataColumn("In20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn20)
            Me.columnOut20 = New Global.System.Data.DataColumn("Out20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut20)
            Me.columnDuration20 = New Global.System.Data.DataColumn("Duration20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration20)
            Me.columnStatus20 = New Global.System.Data.DataColumn("Status20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus20)
            Me.columnOverStay20 = New Global.System.Data.DataColumn("OverStay20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay20)
            Me.columnIn21 = New Global.System.Data.DataColumn("In21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn21)
            Me.columnOut21 = New Global.System.Data.DataColumn("Out21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut21)
            Me.columnDuration21 = New Global.System.Data.DataColumn("Duration21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration21)
            Me.columnStatus21 = New Global.System.Data.DataColumn("Status21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus21)
            Me.columnOverStay21 = New Global.System.Data.DataColumn("OverStay21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay21)
            Me.columnIn22 = New Global.System.Data.DataColumn("In22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn22)
            Me.columnOut22 = New Global.System.Data.DataColumn("Out22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut22)
            Me.columnDuration22 = New Global.System.Data.DataColumn("Duration22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration22)
            Me.columnStatus22 = New Global.System.Data.DataColumn("Status22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus22)
            Me.columnOverStay22 = New Global.System.Data.DataColumn("OverStay22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay22)
            Me.columnIn23 = New Global.System.Data.DataColumn("In23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn23)
            Me.columnOut23 = New Global.System.Data.DataColumn("Out23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut23)
            Me.columnDuration23 = New Global.System.Data.DataColumn("Duration23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration23)
            Me.columnStatus23 = New Global.System.Data.DataColumn("Status23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus23)
            Me.columnOverStay23 = New Global.System.Data.DataColumn("OverStay23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay23)
            Me.columnIn24 = New Global.System.Data.DataColumn("In24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn24)
            Me.columnOut24 = New Global.System.Data.DataColumn("Out24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut24)
            Me.columnDuration24 = New Global.System.Data.DataColumn("Duration24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration24)
            Me.columnStatus24 = New Global.System.Data.DataColumn("Status24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus24)
            Me.columnOverStay24 = New Global.System.Data.DataColumn("OverStay24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay24)
            Me.columnIn25 = New Global.System.Data.DataColumn("In25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn25)
            Me.columnOut25 = New Global.System.Data.DataColumn("Out25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut25)
            Me.columnDuration25 = New Global.System.Data.DataColumn("Duration25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration25)
            Me.columnStatus25 = New Global.System.Data.DataColumn("Status25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus25)
            Me.columnOverStay25 = New Global.System.Data.DataColumn("OverStay25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay25)
            Me.columnIn26 = New Global.System.Data.DataColumn("In26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn26)
            Me.columnOut26 = New Global.System.Data.DataColumn("Out26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut26)
            Me.columnDuration26 = New Global.System.Data.DataColumn("Duration26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration26)
            Me.columnStatus26 = New Global.System.Data.DataColumn("Status26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus26)
            Me.columnOverStay26 = New Global.System.Data.DataColumn("OverStay26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay26)
            Me.columnIn27 = New Global.System.Data.DataColumn("In27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn27)
            Me.columnOut27 = New Global.System.Data.DataColumn("Out27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut27)
            Me.columnDuration27 = New Global.System.Data.DataColumn("Duration27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration27)
            Me.columnStatus27 = New Global.System.Data.DataColumn("Status27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus27)
            Me.columnOverStay27 = New Global.System.Data.DataColumn("OverStay27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay27)
            Me.columnIn28 = New Global.System.Data.DataColumn("In28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn28)
            Me.columnOut28 = New Global.System.Data.DataColumn("Out28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut28)
            Me.columnDuration28 = New Global.System.Data.DataColumn("Duration28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration28)
            Me.columnStatus28 = New Global.System.Data.DataColumn("Status28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus28)
            Me.columnOverStay28 = New Global.System.Data.DataColumn("OverStay28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay28)
            Me.columnIn29 = New Global.System.Data.DataColumn("In29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn29)
            Me.columnOut29 = New Global.System.Data.DataColumn("Out29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut29)
            Me.columnDuration29 = New Global.System.Data.DataColumn("Duration29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration29)
            Me.columnStatus29 = New Global.System.Data.DataColumn("Status29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus29)
            Me.columnOverStay29 = New Global.System.Data.DataColumn("OverStay29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay29)
            Me.columnIn30 = New Global.System.Data.DataColumn("In30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn30)
            Me.columnOut30 = New Global.System.Data.DataColumn("Out30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut30)
            Me.columnDuration30 = New Global.System.Data.DataColumn("Duration30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration30)
            Me.columnStatus30 = New Global.System.Data.DataColumn("Status30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus30)
            Me.columnOverStay30 = New Global.System.Data.DataColumn("OverStay30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay30)
            Me.columnIn31 = New Global.System.Data.DataColumn("In31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn31)
            Me.columnOut31 = New Global.System.Data.DataColumn("Out31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut31)
            Me.columnDuration31 = New Global.System.Data.DataColumn("Duration31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration31)
            Me.columnStatus31 = New Global.System.Data.DataColumn("Status31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus31)
            Me.columnOverStay31 = New Global.System.Data.DataColumn("OverStay31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverStay31)
            Me.columnP = New Global.System.Data.DataColumn("P", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP)
            Me.columnA = New Global.System.Data.DataColumn("A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA)
            Me.columnH = New Global.System.Data.DataColumn("H", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH)
            Me.columnWO = New Global.System.Data.DataColumn("WO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWO)
            Me.columnLeave = New Global.System.Data.DataColumn("Leave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeave)
            Me.columnLate = New Global.System.Data.DataColumn("Late", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLate)
            Me.columnEarly = New Global.System.Data.DataColumn("Early", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEarly)
            Me.columnWOP = New Global.System.Data.DataColumn("WOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOP)
            Me.columnShift1 = New Global.System.Data.DataColumn("Shift1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift1)
            Me.columnShift2 = New Global.System.Data.DataColumn("Shift2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift2)
            Me.columnShift3 = New Global.System.Data.DataColumn("Shift3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift3)
            Me.columnShift4 = New Global.System.Data.DataColumn("Shift4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift4)
            Me.columnShift5 = New Global.System.Data.DataColumn("Shift5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift5)
            Me.columnShift6 = New Global.System.Data.DataColumn("Shift6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift6)
            Me.columnShift7 = New Global.System.Data.DataColumn("Shift7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift7)
            Me.columnShift8 = New Global.System.Data.DataColumn("Shift8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift8)
            Me.columnShift9 = New Global.System.Data.DataColumn("Shift9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift9)
            Me.columnShift10 = New Global.System.Data.DataColumn("Shift10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift10)
            Me.columnShift11 = New Global.System.Data.DataColumn("Shift11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift11)
            Me.columnShift12 = New Global.System.Data.DataColumn("Shift12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift12)
            Me.columnShift13 = New Global.System.Data.DataColumn("Shift13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift13)
            Me.columnShift14 = New Global.System.Data.DataColumn("Shift14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift14)
            Me.columnShift15 = New Global.System.Data.DataColumn("Shift15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift15)
            Me.columnShift16 = New Global.System.Data.DataColumn("Shift16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift16)
            Me.columnShift17 = New Global.System.Data.DataColumn("Shift17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift17)
            Me.columnShift18 = New Global.System.Data.DataColumn("Shift18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift18)
            Me.columnShift19 = New Global.System.Data.DataColumn("Shift19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift19)
            Me.columnShift20 = New Global.System.Data.DataColumn("Shift20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift20)
            Me.columnShift21 = New Global.System.Data.DataColumn("Shift21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift21)
            Me.columnShift22 = New Global.System.Data.DataColumn("Shift22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift22)
            Me.columnShift23 = New Global.System.Data.DataColumn("Shift23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift23)
            Me.columnShift24 = New Global.System.Data.DataColumn("Shift24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift24)
            Me.columnShift25 = New Global.System.Data.DataColumn("Shift25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift25)
            Me.columnShift26 = New Global.System.Data.DataColumn("Shift26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift26)
            Me.columnShift27 = New Global.System.Data.DataColumn("Shift27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift27)
            Me.columnShift28 = New Global.System.Data.DataColumn("Shift28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift28)
            Me.columnShift29 = New Global.System.Data.DataColumn("Shift29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift29)
            Me.columnShift30 = New Global.System.Data.DataColumn("Shift30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift30)
            Me.columnShift31 = New Global.System.Data.DataColumn("Shift31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift31)
            Me.columnTotalDuration = New Global.System.Data.DataColumn("TotalDuration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDuration)
            Me.columnTotalBreakHrs = New Global.System.Data.DataColumn("TotalBreakHrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBreakHrs)
            Me.columnAttendanceMonth.Caption = "AttendanceDate"
            Me.columnIn1.Caption = "In"
            Me.columnOut1.Caption = "Out"
            Me.columnDuration1.Caption = "Duration"
            Me.columnStatus1.Caption = "Status"
            Me.columnOverStay1.Caption = "OverStay"
            Me.columnIn2.Caption = "In"
            Me.columnOut2.Caption = "Out"
            Me.columnDuration2.Caption = "Duration"
            Me.columnStatus2.Caption = "Status"
            Me.columnOverStay2.Caption = "OverStay"
            Me.columnIn3.Caption = "In"
            Me.columnOut3.Caption = "Out"
            Me.columnDuration3.Caption = "Duration"
            Me.columnStatus3.Caption = "Status"
            Me.columnOverStay3.Caption = "OverStay"
            Me.columnIn4.Caption = "In"
            Me.columnOut4.Caption = "Out"
            Me.columnDuration4.Caption = "Duration"
            Me.columnStatus4.Caption = "Status"
            Me.columnOverStay4.Caption = "OverStay"
            Me.columnIn5.Caption = "In"
            Me.columnOut5.Caption = "Out"
            Me.columnDuration5.Caption = "Duration"
            Me.columnStatus5.Caption = "Status"
            Me.columnOverStay5.Caption = "OverStay"
            Me.columnIn6.Caption = "In"
            Me.columnOut6.Caption = "Out"
            Me.columnDuration6.Caption = "Duration"
            Me.columnStatus6.Caption = "Status"
            Me.columnOverStay6.Caption = "OverStay"
            Me.columnIn7.Caption = "In"
            Me.columnOut7.Caption = "Out"
            Me.columnDuration7.Caption = "Duration"
            Me.columnStatus7.Caption = "Status"
            Me.columnOverStay7.Caption = "OverStay"
            Me.columnIn8.Caption = "In"
            Me.columnOut8.Caption = "Out"
            Me.columnDuration8.Caption = "Duration"
            Me.columnStatus8.Caption = "Status"
            Me.columnOverStay8.Caption = "OverStay"
            Me.columnIn9.Caption = "In"
            Me.columnOut9.Caption = "Out"
            Me.columnDuration9.Caption = "Duration"
            Me.columnStatus9.Caption = "Status"
            Me.columnOverStay9.Caption = "OverStay"
            Me.columnIn10.Caption = "In"
            Me.columnOut10.Caption = "Out"
            Me.columnDuration10.Caption = "Duration"
            Me.columnStatus10.Caption = "Status"
            Me.columnOverStay10.Caption = "OverStay"
            Me.columnIn11.Caption = "In"
            Me.columnOut11.Caption = "Out"
            Me.columnDuration11.Caption = "Duration"
            Me.columnStatus11.Caption = "Status"
            Me.columnOverStay11.Caption = "OverStay"
            Me.columnIn12.Caption = "In"
            Me.columnOut12.Caption = "Out"
            Me.columnDuration12.Caption = "Duration"
            Me.columnStatus12.Caption = "Status"
            Me.columnOverStay12.Caption = "OverStay"
            Me.columnIn13.Caption = "In"
            Me.columnOut13.Caption = "Out"
            Me.columnDuration13.Caption = "Duration"
            Me.columnStatus13.Caption = "Status"
            Me.columnOverStay13.Caption = "OverStay"
            Me.columnIn14.Caption = "In"
            Me.columnOut14.Caption = "Out"
            Me.columnDuration14.Caption = "Duration"
            Me.columnStatus14.Caption = "Status"
            Me.columnOverStay14.Caption = "OverStay"
            Me.columnIn15.Caption = "In"
            Me.columnOut15.Caption = "Out"
            Me.columnDuration15.Caption = "Duration"
            Me.columnStatus15.Caption = "Status"
            Me.columnOverStay15.Caption = "OverStay"
            Me.columnIn16.Caption = "In"
            Me.columnOut16.Caption = "Out"
            Me.columnDuration16.Caption = "Duration"
            Me.columnStatus16.Caption = "Status"
            Me.columnOverStay16.Caption = "OverStay"
            Me.columnIn17.Caption = "In"
            Me.columnOut17.Caption = "Out"
            Me.columnDuration17.Caption = "Duration"
            Me.columnStatus17.Caption = "Status"
            Me.columnOverStay17.Caption = "OverStay"
            Me.columnIn18.Caption = "In"
            Me.columnOut18.Caption = "Out"
            Me.columnDuration18.Caption = "Duration"
            Me.columnStatus18.Caption = "Status"
            Me.columnOverStay18.Caption = "OverStay"
            Me.columnIn19.Caption = "In"
            Me.columnOut19.Caption = "Out"
            Me.columnDuration19.Caption = "Duration"
            Me.columnStatus19.Caption = "Status"
            Me.columnOverStay19.Caption = "OverStay"
            Me.columnIn20.Caption = "In"
            Me.columnOut20.Caption = "Out"
            Me.columnDuration20.Caption = "Duration"
            Me.columnStatus20.Caption = "Status"
            Me.columnOverStay20.Caption = "OverStay"
            Me.columnIn21.Caption = "In"
            Me.columnOut21.Caption = "Out"
            Me.columnDuration21.Caption = "Duration"
            Me.columnStatus21.Caption = "Status"
            Me.columnOverStay21.Caption = "OverStay"
            Me.columnIn22.Caption = "In"
            Me.columnOut22.Caption = "Out"
            Me.columnDuration22.Caption = "Duration"
            Me.columnStatus22.Caption = "Status"
            Me.columnOverStay22.Caption = "OverStay"
            Me.columnIn23.Caption = "In"
            Me.columnOut23.Caption = "Out"
            Me.columnDuration23.Caption = "Duration"
            Me.columnStatus23.Caption = "Status"
            Me.columnOverStay23.Caption = "OverStay"
            Me.columnIn24.Caption = "In"
            Me.columnOut24.Caption = "Out"
            Me.columnDuration24.Caption = "Duration"
            Me.columnStatus24.Caption = "Status"
            Me.columnOverStay24.Caption = "OverStay"
            Me.columnIn25.Caption = "In"
            Me.columnOut25.Caption = "Out"
            Me.columnDuration25.Caption = "Duration"
            Me.columnStatus25.Caption = "Status"
            Me.columnOverStay25.Caption = "OverStay"
            Me.columnIn26.Caption = "In"
            Me.columnOut26.Caption = "Out"
            Me.columnDuration26.Caption = "Duration"
            Me.columnStatus26.Caption = "Status"
            Me.columnOverStay26.Caption = "OverStay"
            Me.columnIn27.Caption = "In"
            Me.columnOut27.Caption = "Out"
            Me.columnDuration27.Caption = "Duration"
            Me.columnStatus27.Caption = "Status"
            Me.columnOverStay27.Caption = "OverStay"
            Me.columnIn28.Caption = "In"
            Me.columnOut28.Caption = "Out"
            Me.columnDuration28.Caption = "Duration"
            Me.columnStatus28.Caption = "Status"
            Me.columnOverStay28.Caption = "OverStay"
            Me.columnIn29.Caption = "In"
            Me.columnOut29.Caption = "Out"
            Me.columnDuration29.Caption = "Duration"
            Me.columnStatus29.Caption = "Status"
            Me.columnOverStay29.Caption = "OverStay"
            Me.columnIn30.Caption = "In"
            Me.columnOut30.Caption = "Out"
            Me.columnDuration30.Caption = "Duration"
            Me.columnStatus30.Caption = "Status"
            Me.columnOverStay30.Caption = "OverStay"
            Me.columnIn31.Caption = "In"
            Me.columnOut31.Caption = "Out"
            Me.columnDuration31.Caption = "Duration"
            Me.columnStatus31.Caption = "Status"
            Me.columnOverStay31.Caption = "OverStay"
            Me.columnLeave.Caption = "L"
        End Sub
        
    End Class
    
End Class
