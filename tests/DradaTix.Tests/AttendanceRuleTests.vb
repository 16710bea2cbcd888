Imports Xunit
Imports FentaTec

' Calculate Attendance and the rules it rests on: punches entered for one employee, attendance calculated the way
' frmCalculateAttendance does it, and the stored Attendance row read back. The test rule: shift
' 09:00-18:00, 10 minutes grace, full day 480 and half day 240 minutes, Sunday weekly off.
Public Class AttendanceRuleTests
    ''' <summary>
    ''' Loads the data set for one employee code and runs the calculation with the single day as
    ''' both start and end. It then reads the log back into a fresh DataSet, so the returned row is
    ''' what was saved, not the DataSet the calculation worked on. Rows(0) throws
    ''' IndexOutOfRangeException if nothing was stored for that day.
    ''' </summary>
    Private Shared Function Calculate(ByVal Code As String, ByVal Id As Integer, ByVal Day As Date) As DataRow
        Dim am As New AttendanceManagement
        Dim ds As New DataSet
        am.LoadAttendanceDataSet(CompanyId, "", Code, 1, "", 0, ds, Day, Day)
        am.CalculateEmployeeAttendance(Id, ds, Day, Day, True, True)
        Dim result As New DataSet
        Call New EmployeeManagement().GetAttendanceLogDetails(result, Id, Day)
        Return result.Tables(0).Rows(0)
    End Function

    <Fact>
    Public Sub LateComingBeyondGraceIsMarked()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        ' The in punch is 30 minutes after the 09:00 start, past the 10 minute grace. The out
        ' punch is after 18:00, so only LateComing is set.
        Punch(Code, #3/4/2024 9:30:00 AM#)
        Punch(Code, #3/4/2024 6:05:00 PM#)
        Dim r As DataRow = Calculate(Code, Id, #3/4/2024#)
        Assert.Equal(1, CInt(r("LateComing")))
        Assert.Equal(0, CInt(r("EarlyGoing")))
        Assert.Equal("Present (Late Coming)", r("Status"))
        Assert.Equal(#3/4/2024 9:30:00 AM#, CDate(r("InTime")))
        Assert.Equal(#3/4/2024 6:05:00 PM#, CDate(r("OutTime")))
        ' 09:30 to 18:05 is 8 h 35 min = 515 minutes, the plain span between the two punches with
        ' nothing deducted and no cut at the shift's end.
        Assert.Equal(515, CInt(r("WorkDuration")))
    End Sub

    <Fact>
    Public Sub EarlyGoingBeyondGraceIsMarked()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        ' 09:05 is within the 10 minute grace, so it is not late. 17:40 is 20 minutes before
        ' 18:00, past the grace, so it counts as early going.
        Punch(Code, #3/5/2024 9:05:00 AM#)
        Punch(Code, #3/5/2024 5:40:00 PM#)
        Dim r As DataRow = Calculate(Code, Id, #3/5/2024#)
        Assert.Equal(0, CInt(r("LateComing")))
        Assert.Equal(1, CInt(r("EarlyGoing")))
        Assert.Equal("Present (Early Going)", r("Status"))
    End Sub

    <Fact>
    Public Sub ShortDayCountsHalfPresentHalfAbsent()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        ' 09:00 to 13:00 gives 240 minutes. That reaches the 240 half-day mark but falls short of
        ' the 480 full day, so the day splits 0.5 present and 0.5 absent.
        Punch(Code, #3/6/2024 9:00:00 AM#)
        Punch(Code, #3/6/2024 1:00:00 PM#)
        Dim r As DataRow = Calculate(Code, Id, #3/6/2024#)
        Assert.Equal(0.5, CDbl(r("Present")))
        Assert.Equal(0.5, CDbl(r("Absent")))
        Assert.Equal("½A", r("ShortStatus"))
    End Sub

    <Fact>
    Public Sub SundayIsWeeklyOff()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        ' There are no punches at all. The day is a Sunday, a weekly off, so the missing punches
        ' count no absence.
        Dim r As DataRow = Calculate(Code, Id, #3/10/2024#)
        Assert.Equal(1, CInt(r("WeeklyOff")))
        Assert.Equal("WO", r("ShortStatus"))
        Assert.Equal(0, CDbl(r("Absent")))
    End Sub

    ' Under a Single Punch rule the out punch is moved to the shift's end only on a working day:
    ' on the weekly off the two punches give the hours between them.
    <Fact>
    Public Sub SinglePunchOnWeeklyOffKeepsItsOutPunch()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        Dim SingleRuleId, err As Integer
        ' Adds a second rule with the same grace, the same 480 and 240 minute limits and Sunday in
        ' its day list. It is named with Tag and the employee code so the name stays unique. Its
        ' new id comes back in SingleRuleId, and the next line gives it to the employee.
        Call New Masters().AddEditAttendanceRule("Single" & Tag & Code, 10, 10, "Single Punch", "Sunday;True;True;True;True;True;", ";False;False;False;False;False;", ";False;False;False;False;False;", 480, 240, SingleRuleId, 0, err)
        Call New EmployeeManagement().EditEmployee(Id, 0, 0, 0, ShiftId, SingleRuleId, 0, 0, err, 1)
        ' These Sunday punches are two hours apart: 09:00 to 11:00 is 120 minutes. WorkDuration
        ' must keep that figure rather than running to the shift's 18:00 end.
        Punch(Code, #3/17/2024 9:00:00 AM#)
        Punch(Code, #3/17/2024 11:00:00 AM#)
        Dim r As DataRow = Calculate(Code, Id, #3/17/2024#)
        Assert.Equal(1, CInt(r("WeeklyOff")))
        Assert.Equal(120, CInt(r("WorkDuration")))
    End Sub

    <Fact>
    Public Sub HolidayOfEmployeesGroupIsHoliday()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        Dim m As New Masters
        Dim GroupId, HolidayId, err As Integer
        m.AddEditHolidayGroup("HG" & Tag & Code, "", GroupId, err)
        ' The holiday falls on a Tuesday, a working day, and there are no punches. Only the
        ' holiday keeps the day from counting as absent.
        m.AddEditHoliday("Founders Day", #3/12/2024#, GroupId, HolidayId, err)
        Dim e As Employee = LoadEmployee(Id)
        e.HolidayGroupId1 = GroupId
        ' The group reaches the calculation only once it is saved on the employee as
        ' HolidayGroupId1.
        Call New EmployeeManagement().EditEmployeeBasicDetails(e, err, 1)
        Dim r As DataRow = Calculate(Code, Id, #3/12/2024#)
        Assert.Equal(1, CInt(r("Holiday")))
        Assert.Equal("Holiday", r("Status"))
        Assert.Equal(0, CDbl(r("Absent")))
    End Sub

    <Fact>
    Public Sub ApprovedLeaveIsNotAbsence()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        Dim LeaveId, err As Integer
        ' Records an approved full-day leave of duration 1 that covers only this one Wednesday,
        ' which has no punches.
        Call New EmployeeManagement().AddEmployeeLeaveRecord(Id, #3/13/2024#, #3/13/2024#, 1, LeaveTypeId, "Full Day", "", "Approved", "admin", "2024-03-01", "", 1, LeaveId, err, 1)
        Dim r As DataRow = Calculate(Code, Id, #3/13/2024#)
        ' StartsWith is used because the status carries more text after the leave count.
        Assert.StartsWith("On Leave (1L", r("Status"))
        Assert.Equal(1, CDbl(r("LeaveDuration")))
        Assert.Equal(0, CDbl(r("Absent")))
    End Sub

    <Fact>
    Public Sub NightShiftOutPunchNextMorningBelongsToTheDay()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        Dim err As Integer
        ' Moves the employee onto NightShiftId, passed in the same position as ShiftId in the
        ' Single Punch test.
        Call New EmployeeManagement().EditEmployee(Id, 0, 0, 0, NightShiftId, 0, 0, 0, err, 1)
        Punch(Code, #3/14/2024 10:02:00 PM#)
        ' The out punch falls on the next calendar day. The calculation is run for the in punch's
        ' day alone and still picks it up.
        Punch(Code, #3/15/2024 6:05:00 AM#)
        Dim r As DataRow = Calculate(Code, Id, #3/14/2024#)
        Assert.Equal(#3/15/2024 6:05:00 AM#, CDate(r("OutTime")))
        ' 22:02 to 06:05 across midnight is 8 h 03 min = 483 minutes.
        Assert.Equal(483, CInt(r("WorkDuration")))
        Assert.Equal("Present", r("Status"))
    End Sub
End Class
