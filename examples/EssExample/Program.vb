Imports FentaTec

' What an employee self-service front end does with FentaTec.EssManagement: log an employee in
' with the ESS login given in Edit Employee, list their shifts and holidays, apply for a leave and
' an on-duty record, and read them back. The database is the one db.dat (beside the program) names.
' Usage: mono EssExample.exe <ESS login> <ESS password>
Module Program
    ''' <summary>
    ''' Main returns 2 when an argument is missing, 1 when the login is refused and 0 once every
    ''' step has run. Each listing below reads ds.Tables(0) right after its own call and treats
    ''' those rows as that call's result, so a step must finish reading before the next call on ds.
    ''' </summary>
    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.WriteLine("Usage: EssExample <ESS login> <ESS password>")
            Return 2
        End If
        Dim ess As New EssManagement
        Dim ds As New DataSet

        ess.Login(args(0), args(1), ds)
        ' An empty first table counts as a refused login. Otherwise its first row names the
        ' employee and gives the Id that keys every later call.
        If ds.Tables(0).Rows.Count = 0 Then
            Console.WriteLine("ESS login refused.")
            Return 1
        End If
        ' Id is joined into the filter strings as text. For example, Id 7 gives " and
        ' EmployeeShifts.EmployeeId = 7".
        Dim Id As Integer = ds.Tables(0).Rows(0)("Id")
        Console.WriteLine("Logged in: " & ds.Tables(0).Rows(0)("EmployeeId").ToString & " " & ds.Tables(0).Rows(0)("EmployeeName").ToString)

        ess.GetShiftList(ds, " and EmployeeShifts.EmployeeId = " & Id)
        Console.WriteLine("Shifts:")
        For Each r As DataRow In ds.Tables(0).Rows
            Console.WriteLine("  " & CDate(r("AttendanceDate")).ToString("yyyy-MM-dd") & " " & r("ShiftCode").ToString & " " & r("Shift").ToString)
        Next

        Console.WriteLine("Holidays:")
        ess.GetHolidayList(ds, "")
        For Each r As DataRow In ds.Tables(0).Rows
            Console.WriteLine("  " & CDate(r("HolidayDate")).ToString("yyyy-MM-dd") & " " & r("Holiday").ToString)
        Next
        ' These rows also carry HolidayGroupName, which is printed in brackets so they can be told
        ' apart from the list printed just above.
        ess.GetOtherHolidayList(ds, "", Id)
        For Each r As DataRow In ds.Tables(0).Rows
            Console.WriteLine("  " & CDate(r("HolidayDate")).ToString("yyyy-MM-dd") & " " & r("Holiday").ToString & " (" & r("HolidayGroupName").ToString & ")")
        Next

        ' Both applications cover tomorrow alone. FromDate and ToDate are the same yyyy-MM-dd
        ' text.
        Dim day As Date = Today.AddDays(1)
        ' ErrorCode is passed to both Add calls, but its value is never read here.
        Dim ErrorCode As Integer
        ess.GetLeaveTypes(ds)
        ' With no leave types, only the leave application is skipped. The on-duty entry below is
        ' still added.
        If ds.Tables(0).Rows.Count = 0 Then
            Console.WriteLine("No leave types: add one under Masters first.")
        Else
            Dim leave As New EssEmployee
            leave.EmployeeId = Id
            ' The first leave type listed is the one applied for.
            leave.LeaveTypeId = ds.Tables(0).Rows(0)("LeaveTypeId")
            leave.FromDate = day.ToString("yyyy-MM-dd")
            leave.ToDate = day.ToString("yyyy-MM-dd")
            ' Totaldays "1" and Duration "1" match the single-day span from FromDate to ToDate.
            leave.Totaldays = "1"
            leave.Leavevalue = "Full Day"
            leave.Duration = "1"
            leave.Reason = "Applied through ESS"
            leave.Remarks = ""
            leave.Status = "Pending"
            ess.AddEmpLeaveEntry(leave, ErrorCode)
        End If

        Dim onDuty As New EssEmployee
        onDuty.EmployeeId = Id
        onDuty.FromDate = day.ToString("yyyy-MM-dd")
        onDuty.ToDate = day.ToString("yyyy-MM-dd")
        onDuty.Intime = day.ToString("yyyy-MM-dd") & " 10:00:00"
        onDuty.OutTime = day.ToString("yyyy-MM-dd") & " 12:00:00"
        ' Duration "120" is the minutes from 10:00 to 12:00 on the same day.
        onDuty.Duration = "120"
        onDuty.Reason = "Customer visit"
        onDuty.Remarks = ""
        onDuty.Status = "Pending"
        ess.AddODEntry(onDuty, ErrorCode)

        ' The read-back should include the leave just added, shown with its Status text, such as
        ' "Pending".
        ess.GetLeaveList(ds, " and Employees.Id = " & Id)
        Console.WriteLine("Leaves:")
        For Each r As DataRow In ds.Tables(0).Rows
            Console.WriteLine("  " & CDate(r("FromDate")).ToString("yyyy-MM-dd") & " to " & CDate(r("ToDate")).ToString("yyyy-MM-dd") & " " & r("LeaveType").ToString & " " & r("Status").ToString)
        Next
        ess.GetODEntries(ds, " and Employees.Id = " & Id)
        Console.WriteLine("On duty:")
        For Each r As DataRow In ds.Tables(0).Rows
            ' Only HH:mm is printed for OutTime, because the entry added above starts and ends on
            ' the same day.
            Console.WriteLine("  " & CDate(r("InTime")).ToString("yyyy-MM-dd HH:mm") & " to " & CDate(r("OutTime")).ToString("HH:mm") & " " & r("Reason").ToString & " " & r("Status").ToString)
        Next
        Return 0
    End Function
End Module
