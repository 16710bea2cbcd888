Imports System.Windows.Forms
Imports Xunit

' The employee list screens (leaves, on duty, punches, shifts, leave summary), run as forms under Xvfb against the database that
' .ci/db-setup creates. Each test makes its own employee; modal dialogs are answered by a timer.
Public Class EmployeeScreenTests
    Implements IDisposable
    ''' <summary>
    ''' Set once in the constructor; xUnit makes a new instance for each test and calls Dispose
    ''' after it, so each test has its own company, employee and shift.
    ''' </summary>
    Private ReadOnly Id As Integer
    Private ReadOnly Code As String
    Private ReadOnly ShiftId As Integer
    ''' <summary>
    ''' Keys of the company, department, designation and employment type, in that order; Dispose
    ''' deletes them by position.
    ''' </summary>
    Private ReadOnly Masters() As Object

    Public Sub New()
        ' The login runs before any row is inserted or any form is built.
        JobScreens.LogIn()
        ' EST plus the first eight hex digits of a new GUID; a GUID starting 1a2b3c4d gives Code
        ' "EST1a2b3c4d", and Code.Substring(3, 4) gives the shift code "1a2b".
        Code = "EST" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Each ? is filled from the following arguments in order, and the insert's return value is
        ' taken as the new key.
        Dim companyId As Object = Sql("insert into Companies (CompanyName, Description) values (?, '')", "EST Co " & Code)
        Dim departmentId As Object = Sql("insert into Departments (DepartmentName, CompanyId) values ('EST Dept', ?)", companyId)
        Dim designationId As Object = Sql("insert into Designations (Designation) values ('EST Designation')")
        Dim typeId As Object = Sql("insert into EmploymentTypes (EmploymentType) values ('EST Type')")
        Masters = {companyId, departmentId, designationId, typeId}
        ' The shift code is what the shift grid shows in a day cell, so the scheduling test
        ' compares cells with Code.Substring(3, 4).
        ShiftId = Sql("insert into Shifts (Shift, ShiftCode, BeginTime, EndTime) values ('EST Shift', ?, '1900-01-01 09:00:00', '1900-01-01 18:00:00')", Code.Substring(3, 4))
        ' Code goes into both EmployeeId and EmployeeIdstr, and AttendanceRuleId is 0; the list
        ' screens find this employee by filtering on Code.
        Id = Sql("insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId, EmploymentTypeId, ShiftId, AttendanceRuleId, DOJ, DOC, DOR, DOB) " &
                 "values (?, 'EST Employee', 'Active', ?, 0, ?, ?, ?, ?, 0, '2020-01-01', '2020-01-01', '2099-01-01', '1990-01-01')", Code, Code, departmentId, designationId, typeId, ShiftId)
    End Sub

    ' Removes what the test made, so that other tests on the same database do not see it.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Rows keyed by this employee's Id are removed before the employee itself is deleted
        ' below.
        For Each table As String In {"EmployeeShifts", "EmployeeLeaves", "EmployeeLeaveTypes", "EmployeeOnDutyRecords", "Attendance", "EmployeeAuditLogs"}
            Sql("delete from " & table & " where EmployeeId = ?", Id)
        Next
        ' Punches are stored under the employee code, so they are deleted by Code, not Id.
        Sql("delete from DeviceLogs where UserId = ?", Code)
        Sql("delete from Devices where DeviceName = ?", "EST Device " & Code)
        ' Covers the leave types both leave tests may add; a code that no test made deletes
        ' nothing.
        Sql("delete from LeaveTypes where LeaveTypeCode in (?, ?)", "L" & Code, "S" & Code)
        Sql("delete from Employees where Id = ?", Id)
        Sql("delete from Shifts where ShiftId = ?", ShiftId)
        Sql("delete from Companies where CompanyId = ?", Masters(0))
        Sql("delete from Departments where DepartmentId = ?", Masters(1))
        Sql("delete from Designations where DesignationId = ?", Masters(2))
        Sql("delete from EmploymentTypes where EmploymentTypeId = ?", Masters(3))
    End Sub

    Private Shared Function Grid(ByVal form As Form) As DataGridView
        ' Every screen used here names its grid DataGridView1.
        Return Find(Of DataGridView)(form, "DataGridView1")
    End Function

    ' Picks this test's employee in the employee chooser that the list screens' Add opens first.
    Private Sub ChooseEmployee(ByVal f As Form)
        ' Filters the chooser to this test's code; Rows(0) then throws if the filter found nobody.
        Find(Of TextBox)(f, "txtEmployeeId").Text = Code
        Find(Of Button)(f, "btnFilter").PerformClick()
        Grid(f).Rows(0).Selected = True
        Find(Of Button)(f, "OK_Button").PerformClick()
    End Sub

    ' Opens a list screen, clicks its context menu Add and answers the chooser and the add dialog.
    Private Sub AddThroughList(ByVal list As Form, ByVal dialogType As Type, ByVal fill As Action(Of Form))
        list.Show()
        Try
            ' The handlers are keyed by form type: the chooser is answered with this employee,
            ' then the add dialog is filled and saved.
            JobScreens.WithDialogs(Sub() Grid(list).ContextMenuStrip.Items("AddToolStripMenuItem").PerformClick(),
                        New Dictionary(Of Type, Action(Of Form)) From {
                            {GetType(DradaTix.frmSelectEmployees), AddressOf ChooseEmployee},
                            {dialogType, Sub(f)
                                             fill(f)
                                             Find(Of Button)(f, "OK_Button").PerformClick()
                                             ' A refused save leaves the dialog open.
                                             If f.Visible Then Find(Of Button)(f, "Cancel_Button").PerformClick()
                                         End Sub}})
        Finally
            ' Closing in Finally keeps a failed assertion or dialog from leaving the list open for
            ' the next test.
            list.Close()
        End Try
    End Sub

    ' Opens a list screen, filters it to this test's employee, clicks Edit on the first row and
    ' saves the dialog unchanged.
    Private Sub EditThroughList(ByVal list As Form, ByVal dialogType As Type)
        list.Show()
        Try
            ' The same filter as in the chooser, so the first row is this test's record.
            Find(Of TextBox)(list, "txtEmployeeId").Text = Code
            Find(Of Button)(list, "btnFilter").PerformClick()
            Grid(list).Rows(0).Selected = True
            ' The edit dialog is saved unchanged; the callers then look for the edit entry in the
            ' audit log.
            JobScreens.WithDialogs(Sub() Grid(list).ContextMenuStrip.Items("EditToolStripMenuItem").PerformClick(),
                        New Dictionary(Of Type, Action(Of Form)) From {{dialogType, Sub(f) Find(Of Button)(f, "OK_Button").PerformClick()}})
        Finally
            list.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShiftSchedulingAssignsAndClearsSelectedDays()
        Dim frm As New DradaTix.FrmEmployeeShifts
        frm.Show()
        Try
            Find(Of TextBox)(frm, "txtEmployeeId").Text = Code
            Find(Of Button)(frm, "btnFilter").PerformClick()
            Dim dg As DataGridView = Grid(frm)
            ' Code is unique, so the filter leaves exactly one employee row.
            Assert.Equal(1, dg.Rows.Count)
            ' Column 3 is day 1; days 2 and 3 of the month are selected.
            dg.ClearSelection()
            ' Cells 4 and 5 are days 2 and 3.
            dg.Rows(0).Cells(4).Selected = True
            dg.Rows(0).Cells(5).Selected = True
            ' The shift is written for the selected cells; LoadGrid reloads so that the cells show
            ' what was stored.
            frm.AssignShift(ShiftId)
            frm.LoadGrid()
            Assert.Equal(Code.Substring(3, 4), Grid(frm).Rows(0).Cells(4).Value)
            Assert.Equal(Code.Substring(3, 4), Grid(frm).Rows(0).Cells(5).Value)
            ' Day 4 was not selected and still shows "-".
            Assert.Equal("-", Grid(frm).Rows(0).Cells(6).Value)
            ' count(*) comes back as a Long, hence 2L: one stored row per assigned day.
            Assert.Equal(2L, Sql("select count(*) from EmployeeShifts where EmployeeId = ?", Id))

            Grid(frm).ClearSelection()
            Grid(frm).Rows(0).Cells(4).Selected = True
            ' Shift 0 clears the selected day, so day 2 goes back to "-" while day 3 keeps the
            ' shift.
            frm.AssignShift(0)
            frm.LoadGrid()
            Assert.Equal("-", Grid(frm).Rows(0).Cells(4).Value)
            Assert.Equal(Code.Substring(3, 4), Grid(frm).Rows(0).Cells(5).Value)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeaveListAddCreatesLeaveForChosenEmployee()
        ' A yearly limit of 10 under the code L & Code, which Dispose deletes.
        Dim leaveTypeId As Integer = Sql("insert into LeaveTypes (LeaveType, LeaveTypeCode, YearlyLimit, CarryForwardLimit, IsPaidLeave) values ('EST Leave', ?, 10, 0, 1)", "L" & Code)
        AddThroughList(New DradaTix.frmEmployeeLeaves, GetType(DradaTix.frmAddEditLeave),
                       Sub(f)
                           Find(Of ComboBox)(f, "cmbLeaveType").SelectedValue = leaveTypeId
                           ' From and to are both today, making a one-day leave.
                           Find(Of DateTimePicker)(f, "DTPickerFromDate").Value = Today
                           Find(Of DateTimePicker)(f, "DTToDate").Value = Today
                       End Sub)
        ' One stored leave of this type for this employee shows that both the chooser and the
        ' dialog took effect.
        Assert.Equal(1L, Sql("select count(*) from EmployeeLeaves where EmployeeId = ? and LeaveTypeId = ?", Id, leaveTypeId))
        EditThroughList(New DradaTix.frmEmployeeLeaves, GetType(DradaTix.frmAddEditLeave))
        ' AuditLogs is searched by employee code for the entry the unchanged edit wrote.
        Assert.Contains("Employee Leave record edited by Admin", JobScreens.AuditLogs(Code))
    End Sub

    <Fact>
    Public Sub OnDutyListAddCreatesRecordForChosenEmployee()
        AddThroughList(New DradaTix.frmEmployeeOnDuty, GetType(DradaTix.frmAddEditOnDuty),
                       Sub(f)
                           ' The dates are left as the list's Add sets them.
                           Find(Of DateTimePicker)(f, "DTPickerInTime").Value = Today.AddHours(9)
                           ' The on-duty window runs from 9 AM to 5 PM today.
                           Find(Of DateTimePicker)(f, "DTPickerOutTime").Value = Today.AddHours(17)
                       End Sub)
        Assert.Equal(1L, Sql("select count(*) from EmployeeOnDutyRecords where EmployeeId = ?", Id))
        EditThroughList(New DradaTix.frmEmployeeOnDuty, GetType(DradaTix.frmAddEditOnDuty))
        Assert.Contains("Employee Od record edited by Admin", JobScreens.AuditLogs(Code))
    End Sub

    <Fact>
    Public Sub PunchListAddRefusesFrozenDayAndCreatesManualPunch()
        ' The device is named after Code so that Dispose can find and delete it.
        Sql("insert into Devices (DeviceName, IPAddress, IsAttendance, Direction, RecordStatus) values (?, '127.0.0.1', 1, 'In', 1)", "EST Device " & Code)
        ' A frozen month whose FromDate and ToDate cover it; the first day tried below lies
        ' inside.
        Dim freezeId As Integer = Sql("insert into FreezeMonths (FreezeDay, FreezeMonth, FreezeYear, FromDate, ToDate) values (1, 1, 2031, '2031-01-01', '2031-01-31')")
        Try
            ' The first day falls in the frozen month, so its save is refused and AddThroughList
            ' cancels the dialog; today's save goes through.
            For Each day As Date In {New Date(2031, 1, 15), Today}
                AddThroughList(New DradaTix.frmEmployeePunch, GetType(DradaTix.frmAddEditPunchLog),
                               Sub(f) Find(Of DateTimePicker)(f, "DTPickerLogDate").Value = day)
            Next
        Finally
            ' Deleted in Finally so that a failed add cannot leave the month frozen for other
            ' tests.
            Sql("delete from FreezeMonths where FreezeMonthId = ?", freezeId)
        End Try
        ' No punch may exist in the frozen year, so the refused save stored nothing.
        Assert.Equal(0L, Sql("select count(*) from DeviceLogs where UserId = ? and LogDate < '2032-01-01' and LogDate >= '2031-01-01'", Code))
        ' Exactly one punch, marked manual, from today's save.
        Assert.Equal(1L, Sql("select count(*) from DeviceLogs where UserId = ? and IsManual = 1", Code))
        EditThroughList(New DradaTix.frmEmployeePunch, GetType(DradaTix.frmAddEditPunchLog))
        Assert.Contains("Employee punch record edited by Admin", JobScreens.AuditLogs(Code))
    End Sub

    <Fact>
    Public Sub LeaveSummaryShowsBalanceAndUpdatesAllocated()
        Dim leaveCode As String = "S" & Code
        Dim leaveTypeId As Integer = Sql("insert into LeaveTypes (LeaveType, LeaveTypeCode, YearlyLimit, CarryForwardLimit, IsPaidLeave) values ('EST Leave', ?, 10, 0, 1)", leaveCode)
        ' An approved two-day leave of this type in March of the current year.
        Sql("insert into EmployeeLeaves (EmployeeId, FromDate, ToDate, TotalDays, LeaveTypeId, LeaveValue, Status, Duration) values (?, ?, ?, 2, ?, 'Full Day', 'Approved', 1)",
            Id, New Date(Today.Year, 3, 2), New Date(Today.Year, 3, 3), leaveTypeId)
        Dim frm As New DradaTix.frmEmployeeLeaveSummary
        frm.Show()
        Try
            Find(Of TextBox)(frm, "txtEmployeeId").Text = Code
            Find(Of Button)(frm, "btnFilter").PerformClick()
            ' The LeaveType column shows the leave type code, which is unique to this test.
            Dim row As DataGridViewRow = Grid(frm).Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("LeaveType").Value = leaveCode)
            ' Allocated 10 from the yearly limit, 2 taken by the leave above, balance 10 - 2 = 8.
            Assert.Equal({10.0, 2.0, 8.0}, {CDbl(row.Cells("LeavesAllocated").Value), CDbl(row.Cells("LeavesTaken").Value), CDbl(row.Cells("Balance").Value)})

            Grid(frm).ClearSelection()
            row.Selected = True
            JobScreens.WithDialogs(Sub() Grid(frm).ContextMenuStrip.Items("UpdateLeaveAllocatedToolStripMenuItem").PerformClick(),
                        New Dictionary(Of Type, Action(Of Form)) From {
                            {GetType(DradaTix.frmEditLeaveBeginYearBalance), Sub(f)
                                                                                   ' The allocation is raised to 12 through the update
                                                                                   ' dialog.
                                                                                   Find(Of TextBox)(f, "txt_actualleave").Text = "12"
                                                                                   Find(Of Button)(f, "btn_update").PerformClick()
                                                                               End Sub}})
            ' The row is looked up again after the update, so the values come from the grid as it
            ' now stands.
            row = Grid(frm).Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("LeaveType").Value = leaveCode)
            ' The balance follows the new allocation, 12 - 2 = 10, and taken is unchanged.
            Assert.Equal({12.0, 2.0, 10.0}, {CDbl(row.Cells("LeavesAllocated").Value), CDbl(row.Cells("LeavesTaken").Value), CDbl(row.Cells("Balance").Value)})
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AttendanceLogsListsEmployeeDaysAndFiltersByStatus()
        Dim first As New Date(Today.Year, Today.Month, 1)
        ' Present on the first of this month and absent on the second, so the unfiltered list
        ' shows 2 rows.
        Sql("insert into Attendance (EmployeeId, AttendanceDate, ShiftCode, Present, Absent, LateComing, EarlyGoing, Status) values (?, ?, 'GS', 1, 0, 0, 0, 'Present')", Id, first)
        Sql("insert into Attendance (EmployeeId, AttendanceDate, ShiftCode, Present, Absent, LateComing, EarlyGoing, Status) values (?, ?, 'GS', 0, 1, 0, 0, 'Absent')", Id, first.AddDays(1))
        Dim frm As New DradaTix.frmAttendanceLogs
        frm.Show()
        Try
            Find(Of TextBox)(frm, "txtEmployeeId").Text = Code
            Find(Of Button)(frm, "btnFilter").PerformClick()
            Assert.Equal(2, Grid(frm).Rows.Count)
            ' The status filter narrows the same list to the one Absent day.
            Find(Of ComboBox)(frm, "cmbStatus").Text = "Absent"
            Find(Of Button)(frm, "btnFilter").PerformClick()
            Assert.Equal(1, Grid(frm).Rows.Count)
            Assert.Equal("Absent", Grid(frm).Rows(0).Cells("Status").Value)
        Finally
            frm.Close()
        End Try
    End Sub
    ' Every paged list: a page size of 0 falls back to the screen's default instead of dividing by
    ' zero, and a filter that matches nobody shows an empty range.
    <Fact>
    Public Sub ListScreensTakePageSizeZeroAndAnEmptyFilter()
        ' This screen's user id and permissions are set before it is shown.
        Dim slips As New DradaTix.frmEmployeePaySlips With {.LoggedInUserId = 1, .LoggedInUserPermissions = "MainAdmin"}
        For Each list As Form In New Form() {New DradaTix.frmEmployeeLeaves, New DradaTix.frmEmployeeOnDuty, New DradaTix.frmEmployeePunch,
                                             New DradaTix.frmEmployeeDailyAttendance, New DradaTix.frmEmployeeMonthlyAttendance, New DradaTix.FrmEmployeeList,
                                             New DradaTix.frmSelectEmployees, New DradaTix.frmAttendanceLogs, New DradaTix.frmEmployeeLeaveSummary,
                                             New DradaTix.FrmEmployeeShifts, slips}
            ' Using disposes each form after its check, even when an assertion fails.
            Using list
                ' The whole check runs inside WithDialogs, so a message box raised by any step is
                ' answered instead of blocking.
                JobScreens.WithDialogs(Sub()
                                           list.Show()
                                           Find(Of TextBox)(list, "txtPageSize").Text = "0"
                                           Find(Of Button)(list, "btnPageSize").PerformClick()
                                           Assert.NotEqual("0", Find(Of TextBox)(list, "txtPageSize").Text)
                                           ' None & Code matches no employee, so the page label
                                           ' must report an empty range.
                                           Find(Of TextBox)(list, "txtEmployeeId").Text = "None" & Code
                                           Find(Of Button)(list, "btnFilter").PerformClick()
                                           Assert.StartsWith("Displaying 0 to 0 of 0 ", Find(Of Label)(list, "lblPage").Text)
                                       End Sub)
            End Using
        Next
    End Sub
End Class
