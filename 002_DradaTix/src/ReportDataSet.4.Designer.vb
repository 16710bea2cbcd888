Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonthlyStatusTableRow)
        
        Private columnEmployeeId As Global.System.Data.DataColumn
        
        Private columnEmployeeName As Global.System.Data.DataColumn
        
        Private columnAttendanceMonth As Global.System.Data.DataColumn
        
        Private columnDepartmentGrade As Global.System.Data.DataColumn
        
        Private columnDepartmentname As Global.System.Data.DataColumn
        
        Private columnShiftName As Global.System.Data.DataColumn
        
        Private columnShiftCode As Global.System.Data.DataColumn
        
        Private columnIn1 As Global.System.Data.DataColumn
        
        Private columnOut1 As Global.System.Data.DataColumn
        
        Private columnDuration1 As Global.System.Data.DataColumn
        
        Private columnStatus1 As Global.System.Data.DataColumn
        
        Private columnOverStay1 As Global.System.Data.DataColumn
        
        Private columnIn2 As Global.System.Data.DataColumn
        
        Private columnOut2 As Global.System.Data.DataColumn
        
        Private columnDuration2 As Global.System.Data.DataColumn
        
        Private columnStatus2 As Global.System.Data.DataColumn
        
        Private columnOverStay2 As Global.System.Data.DataColumn
        
        Private columnIn3 As Global.System.Data.DataColumn
        
        Private columnOut3 As Global.System.Data.DataColumn
        
        Private columnDuration3 As Global.System.Data.DataColumn
        
        Private columnStatus3 As Global.System.Data.DataColumn
        
        Private columnOverStay3 As Global.System.Data.DataColumn
        
        Private columnIn4 As Global.System.Data.DataColumn
        
        Private columnOut4 As Global.System.Data.DataColumn
        
        Private columnDuration4 As Global.System.Data.DataColumn
        
        Private columnStatus4 As Global.System.Data.DataColumn
        
        Private columnOverStay4 As Global.System.Data.DataColumn
        
        Private columnIn5 As Global.System.Data.DataColumn
        
        Private columnOut5 As Global.System.Data.DataColumn
        
        Private columnDuration5 As Global.System.Data.DataColumn
        
        Private columnStatus5 As Global.System.Data.DataColumn
        
        Private columnOverStay5 As Global.System.Data.DataColumn
        
        Private columnIn6 As Global.System.Data.DataColumn
        
        Private columnOut6 As Global.System.Data.DataColumn
        
        Private columnDuration6 As Global.System.Data.DataColumn
        
        Private columnStatus6 As Global.System.Data.DataColumn
        
        Private columnOverStay6 As Global.System.Data.DataColumn
        
        Private columnIn7 As Global.System.Data.DataColumn
        
        Private columnOut7 As Global.System.Data.DataColumn
        
        Private columnDuration7 As Global.System.Data.DataColumn
        
        Private columnStatus7 As Global.System.Data.DataColumn
        
        Private columnOverStay7 As Global.System.Data.DataColumn
        
        Private columnIn8 As Global.System.Data.DataColumn
        
        Private columnOut8 As Global.System.Data.DataColumn
        
        Private columnDuration8 As Global.System.Data.DataColumn
        
        Private columnStatus8 As Global.System.Data.DataColumn
        
        Private columnOverStay8 As Global.System.Data.DataColumn
        
        Private columnIn9 As Global.System.Data.DataColumn
        
        Private columnOut9 As Global.System.Data.DataColumn
        
        Private columnDuration9 As Global.System.Data.DataColumn
        
        Private columnStatus9 As Global.System.Data.DataColumn
        
        Private columnOverStay9 As Global.System.Data.DataColumn
        
        Private columnIn10 As Global.System.Data.DataColumn
        
        Private columnOut10 As Global.System.Data.DataColumn
        
        Private columnDuration10 As Global.System.Data.DataColumn
        
        Private columnStatus10 As Global.System.Data.DataColumn
        
        Private columnOverStay10 As Global.System.Data.DataColumn
        
        Private columnIn11 As Global.System.Data.DataColumn
        
        Private columnOut11 As Global.System.Data.DataColumn
        
        Private columnDuration11 As Global.System.Data.DataColumn
        
        Private columnStatus11 As Global.System.Data.DataColumn
        
        Private columnOverStay11 As Global.System.Data.DataColumn
        
        Private columnIn12 As Global.System.Data.DataColumn
        
        Private columnOut12 As Global.System.Data.DataColumn
        
        Private columnDuration12 As Global.System.Data.DataColumn
        
        Private columnStatus12 As Global.System.Data.DataColumn
        
        Private columnOverStay12 As Global.System.Data.DataColumn
        
        Private columnIn13 As Global.System.Data.DataColumn
        
        Private columnOut13 As Global.System.Data.DataColumn
        
        Private columnDuration13 As Global.System.Data.DataColumn
        
        Private columnStatus13 As Global.System.Data.DataColumn
        
        Private columnOverStay13 As Global.System.Data.DataColumn
        
        Private columnIn14 As Global.System.Data.DataColumn
        
        Private columnOut14 As Global.System.Data.DataColumn
        
        Private columnDuration14 As Global.System.Data.DataColumn
        
        Private columnStatus14 As Global.System.Data.DataColumn
        
        Private columnOverStay14 As Global.System.Data.DataColumn
        
        Private columnIn15 As Global.System.Data.DataColumn
        
        Private columnOut15 As Global.System.Data.DataColumn
        
        Private columnDuration15 As Global.System.Data.DataColumn
        
        Private columnStatus15 As Global.System.Data.DataColumn
        
        Private columnOverStay15 As Global.System.Data.DataColumn
        
        Private columnIn16 As Global.System.Data.DataColumn
        
        Private columnOut16 As Global.System.Data.DataColumn
        
        Private columnDuration16 As Global.System.Data.DataColumn
        
        Private columnStatus16 As Global.System.Data.DataColumn
        
        Private columnOverStay16 As Global.System.Data.DataColumn
        
        Private columnIn17 As Global.System.Data.DataColumn
        
        Private columnOut17 As Global.System.Data.DataColumn
        
        Private columnDuration17 As Global.System.Data.DataColumn
        
        Private columnStatus17 As Global.System.Data.DataColumn
        
        Private columnOverStay17 As Global.System.Data.DataColumn
        
        Private columnIn18 As Global.System.Data.DataColumn
        
        Private columnOut18 As Global.System.Data.DataColumn
        
        Private columnDuration18 As Global.System.Data.DataColumn
        
        Private columnStatus18 As Global.System.Data.DataColumn
        
        Private columnOverStay18 As Global.System.Data.DataColumn
        
        Private columnIn19 As Global.System.Data.DataColumn
        
        Private columnOut19 As Global.System.Data.DataColumn
        
        Private columnDuration19 As Global.System.Data.DataColumn
        
        Private columnStatus19 As Global.System.Data.DataColumn
        
        Private columnOverStay19 As Global.System.Data.DataColumn
        
        Private columnIn20 As Global.System.Data.DataColumn
        
        Private columnOut20 As Global.System.Data.DataColumn
        
        Private columnDuration20 As Global.System.Data.DataColumn
        
        Private columnStatus20 As Global.System.Data.DataColumn
        
        Private columnOverStay20 As Global.System.Data.DataColumn
        
        Private columnIn21 As Global.System.Data.DataColumn
        
        Private columnOut21 As Global.System.Data.DataColumn
        
        Private columnDuration21 As Global.System.Data.DataColumn
        
        Private columnStatus21 As Global.System.Data.DataColumn
        
        Private columnOverStay21 As Global.System.Data.DataColumn
        
        Private columnIn22 As Global.System.Data.DataColumn
        
        Private columnOut22 As Global.System.Data.DataColumn
        
        Private columnDuration22 As Global.System.Data.DataColumn
        
        Private columnStatus22 As Global.System.Data.DataColumn
        
        Private columnOverStay22 As Global.System.Data.DataColumn
        
        Private columnIn23 As Global.System.Data.DataColumn
        
        Private columnOut23 As Global.System.Data.DataColumn
        
        Private columnDuration23 As Global.System.Data.DataColumn
        
        Private columnStatus23 As Global.System.Data.DataColumn
        
        Private columnOverStay23 As Global.System.Data.DataColumn
        
        Private columnIn24 As Global.System.Data.DataColumn
        
        Private columnOut24 As Global.System.Data.DataColumn
        
        Private columnDuration24 As Global.System.Data.DataColumn
        
        Private columnStatus24 As Global.System.Data.DataColumn
        
        Private columnOverStay24 As Global.System.Data.DataColumn
        
        Private columnIn25 As Global.System.Data.DataColumn
        
        Private columnOut25 As Global.System.Data.DataColumn
        
        Private columnDuration25 As Global.System.Data.DataColumn
        
        Private columnStatus25 As Global.System.Data.DataColumn
        
        Private columnOverStay25 As Global.System.Data.DataColumn
        
        Private columnIn26 As Global.System.Data.DataColumn
        
        Private columnOut26 As Global.System.Data.DataColumn
        
        Private columnDuration26 As Global.System.Data.DataColumn
        
        Private columnStatus26 As Global.System.Data.DataColumn
        
        Private columnOverStay26 As Global.System.Data.DataColumn
        
        Private columnIn27 As Global.System.Data.DataColumn
        
        Private columnOut27 As Global.System.Data.DataColumn
        
        Private columnDuration27 As Global.System.Data.DataColumn
        
        Private columnStatus27 As Global.System.Data.DataColumn
        
        Private columnOverStay27 As Global.System.Data.DataColumn
        
        Private columnIn28 As Global.System.Data.DataColumn
        
        Private columnOut28 As Global.System.Data.DataColumn
        
        Private columnDuration28 As Global.System.Data.DataColumn
        
        Private columnStatus28 As Global.System.Data.DataColumn
        
        Private columnOverStay28 As Global.System.Data.DataColumn
        
        Private columnIn29 As Global.System.Data.DataColumn
        
        Private columnOut29 As Global.System.Data.DataColumn
        
        Private columnDuration29 As Global.System.Data.DataColumn
        
        Private columnStatus29 As Global.System.Data.DataColumn
        
        Private columnOverStay29 As Global.System.Data.DataColumn
        
        Private columnIn30 As Global.System.Data.DataColumn
        
        Private columnOut30 As Global.System.Data.DataColumn
        
        Private columnDuration30 As Global.System.Data.DataColumn
        
        Private columnStatus30 As Global.System.Data.DataColumn
        
        Private columnOverStay30 As Global.System.Data.DataColumn
        
        Private columnIn31 As Global.System.Data.DataColumn
        
        Private columnOut31 As Global.System.Data.DataColumn
        
        Private columnDuration31 As Global.System.Data.DataColumn
        
        Private columnStatus31 As Global.System.Data.DataColumn
        
        Private columnOverStay31 As Global.System.Data.DataColumn
        
        Private columnP As Global.System.Data.DataColumn
        
        Private columnA As Global.System.Data.DataColumn
        
        Private columnH As Global.System.Data.DataColumn
        
        Private columnWO As Global.System.Data.DataColumn
        
        Private columnLeave As Global.System.Data.DataColumn
        
        Private columnLate As Global.System.Data.DataColumn
        
        Private columnEarly As Global.System.Data.DataColumn
        
        Private columnWOP As Global.System.Data.DataColumn
        
        Private columnShift1 As Global.System.Data.DataColumn
        
        Private columnShift2 As Global.System.Data.DataColumn
        
        Private columnShift3 As Global.System.Data.DataColumn
        
        Private columnShift4 As Global.System.Data.DataColumn
        
        Private columnShift5 As Global.System.Data.DataColumn
        
        Private columnShift6 As Global.System.Data.DataColumn
        
        Private columnShift7 As Global.System.Data.DataColumn
        
        Private columnShift8 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEmployeeId = MyBase.Columns("EmployeeId")
            Me.columnEmployeeName = MyBase.Columns("EmployeeName")
            Me.columnAttendanceMonth = MyBase.Columns("AttendanceMonth")
            Me.columnDepartmentGrade = MyBase.Columns("DepartmentGrade")
            Me.columnDepartmentname = MyBase.Columns("Departmentname")
            Me.columnShiftName = MyBase.Columns("ShiftName")
            Me.columnShiftCode = MyBase.Columns("ShiftCode")
            Me.columnIn1 = MyBase.Columns("In1")
            Me.columnOut1 = MyBase.Columns("Out1")
            Me.columnDuration1 = MyBase.Columns("Duration1")
            Me.columnStatus1 = MyBase.Columns("Status1")
            Me.columnOverStay1 = MyBase.Columns("OverStay1")
            Me.columnIn2 = MyBase.Columns("In2")
            Me.columnOut2 = MyBase.Columns("Out2")
            Me.columnDuration2 = MyBase.Columns("Duration2")
            Me.columnStatus2 = MyBase.Columns("Status2")
            Me.columnOverStay2 = MyBase.Columns("OverStay2")
            Me.columnIn3 = MyBase.Columns("In3")
            Me.columnOut3 = MyBase.Columns("Out3")
            Me.columnDuration3 = MyBase.Columns("Duration3")
            Me.columnStatus3 = MyBase.Columns("Status3")
            Me.columnOverStay3 = MyBase.Columns("OverStay3")
            Me.columnIn4 = MyBase.Columns("In4")
            Me.columnOut4 = MyBase.Columns("Out4")
            Me.columnDuration4 = MyBase.Columns("Duration4")
            Me.columnStatus4 = MyBase.Columns("Status4")
            Me.columnOverStay4 = MyBase.Columns("OverStay4")
            Me.columnIn5 = MyBase.Columns("In5")
            Me.columnOut5 = MyBase.Columns("Out5")
            Me.columnDuration5 = MyBase.Columns("Duration5")
            Me.columnStatus5 = MyBase.Columns("Status5")
            Me.columnOverStay5 = MyBase.Columns("OverStay5")
            Me.columnIn6 = MyBase.Columns("In6")
            Me.columnOut6 = MyBase.Columns("Out6")
            Me.columnDuration6 = MyBase.Columns("Duration6")
            Me.columnStatus6 = MyBase.Columns("Status6")
            Me.columnOverStay6 = MyBase.Columns("OverStay6")
            Me.columnIn7 = MyBase.Columns("In7")
            Me.columnOut7 = MyBase.Columns("Out7")
            Me.columnDuration7 = MyBase.Columns("Duration7")
            Me.columnStatus7 = MyBase.Columns("Status7")
            Me.columnOverStay7 = MyBase.Columns("OverStay7")
            Me.columnIn8 = MyBase.Columns("In8")
            Me.columnOut8 = MyBase.Columns("Out8")
            Me.columnDuration8 = MyBase.Columns("Duration8")
            Me.columnStatus8 = MyBase.Columns("Status8")
            Me.columnOverStay8 = MyBase.Columns("OverStay8")
            Me.columnIn9 = MyBase.Columns("In9")
            Me.columnOut9 = MyBase.Columns("Out9")
            Me.columnDuration9 = MyBase.Columns("Duration9")
            Me.columnStatus9 = MyBase.Columns("Status9")
            Me.columnOverStay9 = MyBase.Columns("OverStay9")
            Me.columnIn10 = MyBase.Columns("In10")
            Me.columnOut10 = MyBase.Columns("Out10")
            Me.columnDuration10 = MyBase.Columns("Duration10")
            Me.columnStatus10 = MyBase.Columns("Status10")
            Me.columnOverStay10 = MyBase.Columns("OverStay10")
            Me.columnIn11 = MyBase.Columns("In11")
            Me.columnOut11 = MyBase.Columns("Out11")
            Me.columnDuration11 = MyBase.Columns("Duration11")
            Me.columnStatus11 = MyBase.Columns("Status11")
            Me.columnOverStay11 = MyBase.Columns("OverStay11")
            Me.columnIn12 = MyBase.Columns("In12")
            Me.columnOut12 = MyBase.Columns("Out12")
            Me.columnDuration12 = MyBase.Columns("Duration12")
            Me.columnStatus12 = MyBase.Columns("Status12")
            Me.columnOverStay12 = MyBase.Columns("OverStay12")
            Me.columnIn13 = MyBase.Columns("In13")
            Me.columnOut13 = MyBase.Columns("Out13")
            Me.columnDuration13 = MyBase.Columns("Duration13")
            Me.columnStatus13 = MyBase.Columns("Status13")
            Me.columnOverStay13 = MyBase.Columns("OverStay13")
            Me.columnIn14 = MyBase.Columns("In14")
            Me.columnOut14 = MyBase.Columns("Out14")
            Me.columnDuration14 = MyBase.Columns("Duration14")
            Me.columnStatus14 = MyBase.Columns("Status14")
            Me.columnOverStay14 = MyBase.Columns("OverStay14")
            Me.columnIn15 = MyBase.Columns("In15")
            Me.columnOut15 = MyBase.Columns("Out15")
            Me.columnDuration15 = MyBase.Columns("Duration15")
            Me.columnStatus15 = MyBase.Columns("Status15")
            Me.columnOverStay15 = MyBase.Columns("OverStay15")
            Me.columnIn16 = MyBase.Columns("In16")
            Me.columnOut16 = MyBase.Columns("Out16")
            Me.columnDuration16 = MyBase.Columns("Duration16")
            Me.columnStatus16 = MyBase.Columns("Status16")
            Me.columnOverStay16 = MyBase.Columns("OverStay16")
            Me.columnIn17 = MyBase.Columns("In17")
            Me.columnOut17 = MyBase.Columns("Out17")
            Me.columnDuration17 = MyBase.Columns("Duration17")
            Me.columnStatus17 = MyBase.Columns("Status17")
            Me.columnOverStay17 = MyBase.Columns("OverStay17")
            Me.columnIn18 = MyBase.Columns("In18")
            Me.columnOut18 = MyBase.Columns("Out18")
            Me.columnDuration18 = MyBase.Columns("Duration18")
            Me.columnStatus18 = MyBase.Columns("Status18")
            Me.columnOverStay18 = MyBase.Columns("OverStay18")
            Me.columnIn19 = MyBase.Columns("In19")
            Me.columnOut19 = MyBase.Columns("Out19")
            Me.columnDuration19 = MyBase.Columns("Duration19")
            Me.columnStatus19 = MyBase.Columns("Status19")
            Me.columnOverStay19 = MyBase.Columns("OverStay19")
            Me.columnIn20 = MyBase.Columns("In20")
            Me.columnOut20 = MyBase.Columns("Out20")
            Me.columnDuration20 = MyBase.Columns("Duration20")
            Me.columnStatus20 = MyBase.Columns("Status20")
            Me.columnOverStay20 = MyBase.Columns("OverStay20")
            Me.columnIn21 = MyBase.Columns("In21")
            Me.columnOut21 = MyBase.Columns("Out21")
            Me.columnDuration21 = MyBase.Columns("Duration21")
            Me.columnStatus21 = MyBase.Columns("Status21")
            Me.columnOverStay21 = MyBase.Columns("OverStay21")
            Me.columnIn22 = MyBase.Columns("In22")
            Me.columnOut22 = MyBase.Columns("Out22")
            Me.columnDuration22 = MyBase.Columns("Duration22")
            Me.columnStatus22 = MyBase.Columns("Status22")
            Me.columnOverStay22 = MyBase.Columns("OverStay22")
            Me.columnIn23 = MyBase.Columns("In23")
            Me.columnOut23 = MyBase.Columns("Out23")
            Me.columnDuration23 = MyBase.Columns("Duration23")
            Me.columnStatus23 = MyBase.Columns("Status23")
            Me.columnOverStay23 = MyBase.Columns("OverStay23")
            Me.columnIn24 = MyBase.Columns("In24")
            Me.columnOut24 = MyBase.Columns("Out24")
            Me.columnDuration24 = MyBase.Columns("Duration24")
            Me.columnStatus24 = MyBase.Columns("Status24")
            Me.columnOverStay24 = MyBase.Columns("OverStay24")
            Me.columnIn25 = MyBase.Columns("In25")
            Me.columnOut25 = MyBase.Columns("Out25")
            Me.columnDuration25 = MyBase.Columns("Duration25")
            Me.columnStatus25 = MyBase.Columns("Status25")
            Me.columnOverStay25 = MyBase.Columns("OverStay25")
            Me.columnIn26 = MyBase.Columns("In26")
            Me.columnOut26 = MyBase.Columns("Out26")
            Me.columnDuration26 = MyBase.Columns("Duration26")
            Me.columnStatus26 = MyBase.Columns("Status26")
            Me.columnOverStay26 = MyBase.Columns("OverStay26")
            Me.columnIn27 = MyBase.Columns("In27")
            Me.columnOut27 = MyBase.Columns("Out27")
            Me.columnDuration27 = MyBase.Columns("Duration27")
            Me.columnStatus27 = MyBase.Columns("Status27")
            Me.columnOverStay27 = MyBase.Columns("OverStay27")
            Me.columnIn28 = MyBase.Columns("In28")
            Me.columnOut28 = MyBase.Columns("Out28")
            Me.columnDuration28 = MyBase.Columns("Duration28")
            Me.columnStatus28 = MyBase.Columns("Status28")
            Me.columnOverStay28 = MyBase.Columns("OverStay28")
            Me.columnIn29 = MyBase.Columns("In29")
            Me.columnOut29 = MyBase.Columns("Out29")
            Me.columnDuration29 = MyBase.Columns("Duration29")
            Me.columnStatus29 = MyBase.Columns("Status29")
            Me.columnOverStay29 = MyBase.Columns("OverStay29")
            Me.columnIn30 = MyBase.Columns("In30")
            Me.columnOut30 = MyBase.Columns("Out30")
            Me.columnDuration30 = MyBase.Columns("Duration30")
            Me.columnStatus30 = MyBase.Columns("Status30")
            Me.columnOverStay30 = MyBase.Columns("OverStay30")
            Me.columnIn31 = MyBase.Columns("In31")
            Me.columnOut31 = MyBase.Columns("Out31")
            Me.columnDuration31 = MyBase.Columns("Duration31")
            Me.columnStatus31 = MyBase.Columns("Status31")
            Me.columnOverStay31 = MyBase.Columns("OverStay31")
            Me.columnP = MyBase.Columns("P")
            Me.columnA = MyBase.Columns("A")
            Me.columnH = MyBase.Columns("H")
            Me.columnWO = MyBase.Columns("WO")
            Me.columnLeave = MyBase.Columns("Leave")
            Me.columnLate = MyBase.Columns("Late")
            Me.columnEarly = MyBase.Columns("Early")
            Me.columnWOP = MyBase.Columns("WOP")
            Me.columnShift1 = MyBase.Columns("Shift1")
            Me.columnShift2 = MyBase.Columns("Shift2")
            Me.columnShift3 = MyBase.Columns("Shift3")
            Me.columnShift4 = MyBase.Columns("Shift4")
            Me.columnShift5 = MyBase.Columns("Shift5")
            Me.columnShift6 = MyBase.Columns("Shift6")
            Me.columnShift7 = MyBase.Columns("Shift7")
            Me.columnShift8 = MyBase.Columns("Shift8")
            Me.columnShift9 = MyBase.Columns("Shift9")
            Me.columnShift10 = MyBase.Columns("Shift10")
            Me.columnShift11 = MyBase.Columns("Shift11")
            Me.columnShift12 = MyBase.Columns("Shift12")
            Me.columnShift13 = MyBase.Columns("Shift13")
            Me.columnShift14 = MyBase.Columns("Shift14")
            Me.columnShift15 = MyBase.Columns("Shift15")
            Me.columnShift16 = MyBase.Columns("Shift16")
            Me.columnShift17 = MyBase.Columns("Shift17")
            Me.columnShift18 = MyBase.Columns("Shift18")
            Me.columnShift19 = MyBase.Columns("Shift19")
            Me.columnShift20 = MyBase.Columns("Shift20")
            Me.columnShift21 = MyBase.Columns("Shift21")
            Me.columnShift22 = MyBase.Columns("Shift22")
            Me.columnShift23 = MyBase.Columns("Shift23")
            Me.columnShift24 = MyBase.Columns("Shift24")
            Me.columnShift25 = MyBase.Columns("Shift25")
            Me.columnShift26 = MyBase.Columns("Shift26")
            Me.columnShift27 = MyBase.Columns("Shift27")
            Me.columnShift28 = MyBase.Columns("Shift28")
            Me.columnShift29 = MyBase.Columns("Shift29")
            Me.columnShift30 = MyBase.Columns("Shift30")
            Me.columnShift31 = MyBase.Columns("Shift31")
            Me.columnTotalDuration = MyBase.Columns("TotalDuration")
            Me.columnTotalBreakHrs = MyBase.Columns("TotalBreakHrs")
        End Sub
    End Class
    
End Class
