''' <summary>
''' Computes day-by-day attendance for employees from device punches, shifts, holidays, leaves and
''' on-duty records, and stores one Attendance row per employee per date. LoadAttendanceDataSet
''' fills a shared DataSet with master tables and empty per-employee tables.
''' CalculateEmployeeAttendance then reloads one employee's tables through LoadEmployeeDataSet and,
''' for each date, calls GetShift, GetDayStatus and GetWorkStatus in that order; each reads what the
''' previous one left on the nested Employee object. The recomputed rows replace that date's rows in
''' memory, and UpdateAttendanceLogs rewrites the whole date range inside one transaction. The
''' remaining loaders return joined or paged Attendance listings, each through its own DatabaseOp
''' connection.
''' </summary>
Public Class AttendanceManagement

    ''' <summary>
    ''' Passed to every DatabaseOp.OpenConnection call in the class; each method that touches the
    ''' database opens its own connection with it and closes it at the end.
    ''' </summary>
    Private SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"

    Dim vw_Employees As String = "select * from Employees"
    ''' <summary>
    ''' Holidays carry their group name so that GetDayStatus can recognise the group named General
    ''' Holidays, which applies to every employee, alongside the employee's two optional group ids.
    ''' </summary>
    Dim vw_Holidays As String = "SELECT Holidays.*, HolidayGroups.HolidayGroupName FROM Holidays INNER JOIN HolidayGroups ON Holidays.HolidayGroupId = HolidayGroups.HolidayGroupId"
    Dim vw_Shifts As String = "select * from Shifts"
    Dim vw_AttendanceRules As String = "select * from AttendanceRules"
    Dim vw_LeaveTypes As String = "select * from LeaveTypes"
    Dim vw_MasterSettings As String = "select * from MasterSettings"
    ''' <summary>
    ''' A three-way join written in the WHERE clause: it gives one row per employee per rostered
    ''' shift date, with Employees.Id exposed as Id. LoadAttendanceDataSet stores it under the name
    ''' ShiftRostersShifts, and GetShift filters it by Id and ShiftDate, so renaming either column
    ''' or the table breaks roster lookup. Employees without a roster produce no rows.
    ''' </summary>
    Dim vw_ShiftRosters As String = "select Employees.Id, Employees.EmployeeId,ShiftRosters.*,ShiftRostersShifts.ShiftRosterShiftId,ShiftRostersShifts.ShiftDate,ShiftRostersShifts.ShiftId from ShiftRosters, ShiftRostersShifts,Employees where ShiftRosters.ShiftRosterId=ShiftRostersShifts.ShiftRosterId and Employees.ShiftRosterId=ShiftRosters.ShiftRosterId "

    ''' <summary>
    ''' Per-employee base queries. LoadEmployeeDataSet appends a WHERE clause on EmployeeId (the
    ''' numeric Employees.Id), so these strings must end without a WHERE of their own.
    ''' </summary>
    Dim vw_EmployeeOnDutyRecords As String = "select * from EmployeeOnDutyRecords"
    Dim vw_EmployeeShifts As String = "select * from EmployeeShifts"
    Dim vw_EmployeeLeaves As String = "select * from EmployeeLeaves"
    ''' <summary>
    ''' Totals leave days per employee and leave type as Duration times TotalDays. The string stops
    ''' after the join so the caller can append the WHERE and then a GROUP BY, which must list every
    ''' non-aggregated column selected here.
    ''' </summary>
    Dim vw_EmployeeLeavesSummary As String = "SELECT Sum(EmployeeLeaves.Duration*EmployeeLeaves.TotalDays) AS TotalLeave, EmployeeLeaves.EmployeeId, LeaveTypes.LeaveType, LeaveTypes.LeaveTypeId FROM EmployeeLeaves INNER JOIN LeaveTypes ON EmployeeLeaves.LeaveTypeId = LeaveTypes.LeaveTypeId "
    Dim vw_EmployeeLeaveTypes As String = "SELECT * FROM EmployeeLeaveTypes"
    Dim vw_DeviceLogs As String = "select * from DeviceLogs"
    Dim vw_Attendance As String = "select * from Attendance"
    ''' <summary>
    ''' Sums the day flags and fractions of Attendance per employee. The caller appends the date
    ''' WHERE and GROUP BY Attendance.EmployeeId, which is required because EmployeeId is the only
    ''' column not aggregated.
    ''' </summary>
    Dim vw_AttendanceSummary As String = "SELECT Sum(Attendance.Present) AS SumOfPresent, Sum(Attendance.WeeklyOff) AS SumOfWeeklyOff, Sum(Attendance.Absent) AS SumOfAbsent, Sum(Attendance.LateComing) AS SumOfLateComing, Sum(Attendance.EarlyGoing) AS SumOfEarlyGoing, Sum(Attendance.Holiday) AS SumOfHoliday, Sum(Attendance.WeeklyOffPresent) AS SumOfWeeklyOffPresent,  Attendance.EmployeeId FROM Attendance"

    ''' <summary>
    ''' Replaces the caller's DataSet with a fresh one, so anything it held is lost. The six
    ''' per-employee tables are added empty because LoadEmployeeDataSet and
    ''' LoadEmployeeAttendanceLogs remove them by name before refilling, and
    ''' DataTableCollection.Remove throws ArgumentException for a table that is not there. In this
    ''' method StartDate and EndDate affect only the employee filter.
    ''' </summary>
    Public Sub LoadAttendanceDataSet(CompanyId As Integer, ByVal DepartmentIds As String, ByVal EmployeeId As String, ByVal EmployeeIdExact As Integer, ByVal EmployeeName As String, ByVal EmployeeNameExact As Integer, ByRef AttendanceDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date)
        AttendanceDataset = New DataSet()
        AttendanceDataset.Tables.Add("EmployeeOnDutyRecords")
        AttendanceDataset.Tables.Add("EmployeeShifts")
        AttendanceDataset.Tables.Add("EmployeeLeaves")
        AttendanceDataset.Tables.Add("EmployeeLeaveTypes")
        AttendanceDataset.Tables.Add("DeviceLogs")
        AttendanceDataset.Tables.Add("Attendance")

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        ' Keeps active employees (RecordStatus 1) whose service overlaps the range: joined on or
        ' before EndDate and relieved on or after StartDate. An employee relieved the day before
        ' StartDate is left out, and LoadEmployee then has no Employees row to read for them.
        Dim Condition As String = " where RecordStatus = 1  "
        Condition &= " and DOJ <= #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "# and DOR >= #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "#   "

        ' Zero means no company restriction. Any other value is concatenated as an integer and
        ' needs no quoting.
        If CompanyId <> 0 Then
            Condition += " and CompanyId = " & CompanyId
        End If

        ' DepartmentIdList rebuilds the list from parsed integers, so only digits and commas reach
        ' the SQL. A non-numeric entry throws before the employee query runs.
        If DepartmentIds <> "" Then
            Condition += " and Employees.DepartmentId in  " & DepartmentIdList(DepartmentIds) & " "
        End If

        ' EmployeeIdExact = 1 asks for equality; any other value does a contains-match by wrapping
        ' the text in % wildcards. Single quotes are doubled so the text stays inside its literal;
        ' for example, A'1 becomes A''1.
        If EmployeeId <> "" Then
            If EmployeeIdExact = 1 Then
                Condition += " and EmployeeId = '" & Replace(EmployeeId, "'", "''") & "' "
            Else
                Condition += " and EmployeeId like '%" & Replace(EmployeeId, "'", "''") & "%' "
            End If

        End If
        ' Follows the same exact-or-contains rule as the employee code, driven by
        ' EmployeeNameExact.
        If EmployeeName <> "" Then
            If EmployeeNameExact = 1 Then
                Condition += " and EmployeeName = '" & Replace(EmployeeName, "'", "''") & "' "
            Else
                Condition += " and EmployeeName like '%" & Replace(EmployeeName, "'", "''") & "%' "
            End If

        End If
        ' ORDER BY must come last, so it is appended after every optional filter. The Employees
        ' table therefore comes out ordered by EmployeeIdstr and then EmployeeIdint.
        Condition += " ORDER BY EmployeeIdstr ASC, EmployeeIdint ASC "
        ' The inner joins to Departments, EmploymentTypes and Designations mean that an employee
        ' lacking any of those links is dropped from the Employees table and cannot be calculated
        ' later.
        objDatabaseOp.ExecuteQuery("SELECT Departments.DepartmentName, Departments.Grade, Designations.Designation, Designations.Grade as DesignationGrade, Departments.CompanyId, EmploymentTypes.EmploymentType, Employees.* FROM ((Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId) INNER JOIN Designations ON Employees.DesignationId = Designations.DesignationId " & Condition, Nothing, True)
        ' DefaultView.ToTable copies the result into a new table named Employees, so the table
        ' added belongs to AttendanceDataset alone; a DataTable already owned by another DataSet
        ' cannot be added.
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Employees"))

        ' Master tables are loaded unfiltered. Every holiday, shift, rule and roster entry is held
        ' in memory, and LoadEmployee, GetShift and GetDayStatus pick rows per id or date with
        ' DataViews.
        objDatabaseOp.ExecuteQuery(vw_Holidays, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Holidays"))

        objDatabaseOp.ExecuteQuery(vw_Shifts, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Shifts"))

        objDatabaseOp.ExecuteQuery(vw_AttendanceRules, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("AttendanceRules"))

        objDatabaseOp.ExecuteQuery(vw_MasterSettings, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("MasterSettings"))

        objDatabaseOp.ExecuteQuery(vw_ShiftRosters, Nothing, True)
        ' Stored as ShiftRostersShifts, the name GetShift filters on, not as ShiftRosters.
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("ShiftRostersShifts"))

        objDatabaseOp.ExecuteQuery(vw_LeaveTypes, Nothing, True)
        ' LeaveTypes supplies the LeaveTypeCode that GetWorkStatus appends to leave details. A
        ' leave whose type has no row here makes that lookup fail.
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("LeaveTypes"))


        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Turns a comma-separated list into an SQL IN list of integers. Each part is trimmed of
    ''' spaces, parentheses and single quotes, and empty parts are skipped, so ('3', '7') gives
    ''' (3,7) and 3,,7 also gives (3,7). A part that still is not an integer, such as 3;4, throws
    ''' ArgumentException. Input with no usable parts yields ().
    ''' </summary>
    Private Function DepartmentIdList(ByVal DepartmentIds As String) As String
        Dim Ids As New System.Collections.Generic.List(Of String)
        For Each Part As String In DepartmentIds.Split(","c)
            Dim Value As String = Part.Trim(" "c, "("c, ")"c, "'"c)
            If Value = "" Then Continue For
            Dim Id As Integer
            If Not Integer.TryParse(Value, Id) Then
                Throw New ArgumentException("Invalid department id list.", "DepartmentIds")
            End If
            Ids.Add(Id.ToString())
        Next
        Return "(" & String.Join(",", Ids.ToArray()) & ")"
    End Function

    ''' <summary>
    ''' Prepares a value for a quoted SQL literal. Convert.ToString turns DBNull and Nothing into an
    ''' empty string, so null columns are written as '' rather than NULL, and single quotes are
    ''' doubled.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        Return Replace(Convert.ToString(Value), "'", "''")
    End Function

    ''' <summary>
    ''' Refreshes the six per-employee tables in an existing DataSet. Remove throws if a table is
    ''' absent, so LoadAttendanceDataSet must have run first. EmployeeId is the numeric Employees.Id
    ''' used by the leave, shift and attendance tables; UserId is the employee code matched against
    ''' DeviceLogs.UserId. With LoadOnlyAttendanceSummary, EmployeeLeaves and Attendance receive
    ''' aggregated rows instead of per-day rows, under the same table names.
    ''' </summary>
    Public Sub LoadEmployeeDataSet(ByVal EmployeeId As Integer, ByVal UserId As String, ByRef AttendanceDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date, Optional ByVal LoadOnlyAttendanceSummary As Boolean = False)

        AttendanceDataset.Tables.Remove("EmployeeOnDutyRecords")
        AttendanceDataset.Tables.Remove("EmployeeShifts")
        AttendanceDataset.Tables.Remove("EmployeeLeaves")
        AttendanceDataset.Tables.Remove("DeviceLogs")
        AttendanceDataset.Tables.Remove("EmployeeLeaveTypes")
        AttendanceDataset.Tables.Remove("Attendance")

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        ' These tables are filtered by employee only, not by date. The per-date selection happens
        ' in memory in GetShift and GetWorkStatus.
        objDatabaseOp.ExecuteQuery(vw_EmployeeOnDutyRecords & " where EmployeeId=" & EmployeeId, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("EmployeeOnDutyRecords"))

        objDatabaseOp.ExecuteQuery(vw_EmployeeShifts & " where EmployeeId=" & EmployeeId, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("EmployeeShifts"))

        objDatabaseOp.ExecuteQuery(vw_EmployeeLeaveTypes & " where EmployeeId=" & EmployeeId, Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("EmployeeLeaveTypes"))

        ' Only logs flagged IsAttendance = 1 for this device user are loaded, across all dates.
        ' GetWorkStatus later narrows them to each day's punch window.
        objDatabaseOp.ExecuteQuery(vw_DeviceLogs & " where IsAttendance = 1 and UserId='" & Replace(UserId, "'", "''") & "'", Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("DeviceLogs"))


        If LoadOnlyAttendanceSummary = False Then
            objDatabaseOp.ExecuteQuery(vw_EmployeeLeaves & " where EmployeeId=" & EmployeeId, Nothing, True)
            AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("EmployeeLeaves"))


            ' Both bounds are midnight, so rows stored at midnight on EndDate are included.
            ' CalculateEmployeeAttendance writes AttendanceDate at midnight, which keeps the two
            ' consistent.
            objDatabaseOp.ExecuteQuery(vw_Attendance & " where EmployeeId=" & EmployeeId & " and AttendanceDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "# ", Nothing, True)
            AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Attendance"))
        Else
            ' Only approved leaves whose FromDate lies in the range are summed, so a leave that
            ' starts before StartDate adds nothing even if it runs into the range. The result has
            ' one row per leave type, ordered by type name, with the total in TotalLeave.
            objDatabaseOp.ExecuteQuery(vw_EmployeeLeavesSummary & " where EmployeeId=" & EmployeeId & " and EmployeeLeaves.Status='Approved'  and FromDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "#   GROUP BY EmployeeLeaves.EmployeeId, LeaveTypes.LeaveType, LeaveTypes.LeaveTypeId  order by  LeaveTypes.LeaveType", Nothing, True)
            AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("EmployeeLeaves"))

            ' Yields a single totals row for the employee, or no row when the range holds no
            ' attendance.
            objDatabaseOp.ExecuteQuery(vw_AttendanceSummary & " where EmployeeId=" & EmployeeId & " and AttendanceDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "#   GROUP BY Attendance.EmployeeId", Nothing, True)
            AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Attendance"))
        End If




        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Returns every employee's Attendance rows in the range, joined to the employee, department,
    ''' designation and employment type names and to both device names. varDataset becomes
    ''' DatabaseOp's own DataSet. Rows whose employee lacks any inner-joined link are omitted. The
    ''' two outer joins to Devices, aliased apart, keep rows whose device ids match nothing and
    ''' leave InDevice or OutDevice null.
    ''' </summary>
    Public Sub LoadAttendanceLogs(ByRef varDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("SELECT Attendance.AttendanceDate, Employees.EmployeeId, Employees.EmployeeName, Departments.DepartmentName, Designations.Designation, EmploymentTypes.EmploymentType, ShiftBeginTime, ShiftEndTime, ShiftCode, InTime, Devices.DeviceName as InDevice, OutTime, Devices_1.DeviceName as OutDevice, PunchRecords, WorkDuration, LateComing, EarlyGoing, ApprovedStatus, ApproverRemarks, ApprovedOverTime, ApprovedDate, ApprovedBy, Attendance.Status, LeaveDuration, LeaveDetails, OnDuty, ManualEntryDetails, WeeklyOff, Holiday, HalfDayWeeklyOff, ShortStatus, EditStatus, OverStay, Departments.DepartmentId FROM (((Attendance INNER JOIN (Designations INNER JOIN (Departments INNER JOIN Employees ON Departments.DepartmentId = Employees.DepartmentId) ON Designations.DesignationId = Employees.DesignationId) ON Attendance.EmployeeId = Employees.Id) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId) LEFT Outer JOIN Devices ON Attendance.InDeviceId = Devices.DeviceId) Left Outer JOIN Devices AS Devices_1 ON Attendance.OutDeviceId = Devices_1.DeviceId  where AttendanceDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "# order by AttendanceDate ASC", Nothing, True)
        varDataset = objDatabaseOp.objDataSet
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Swaps only the Attendance table of an existing DataSet for one employee's full per-day rows,
    ''' with the InDevice and OutDevice names added. The Attendance table must already exist,
    ''' because Remove throws otherwise.
    ''' </summary>
    Public Sub LoadEmployeeAttendanceLogs(ByVal EmployeeId As Integer, ByVal UserId As String, ByRef AttendanceDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date)

        AttendanceDataset.Tables.Remove("Attendance")

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("SELECT Attendance.*, Devices.DeviceName as InDevice, Devices_1.DeviceName as OutDevice FROM (Attendance LEFT Outer JOIN Devices ON Attendance.InDeviceId = Devices.DeviceId) Left Outer JOIN Devices AS Devices_1 ON Attendance.OutDeviceId = Devices_1.DeviceId  where EmployeeId=" & EmployeeId & " and AttendanceDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "# order by AttendanceDate ASC", Nothing, True)
        AttendanceDataset.Tables.Add(objDatabaseOp.objDataSet.Tables(0).DefaultView.ToTable("Attendance"))

        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Rewrites one employee's Attendance rows for a date range: one delete covering the whole
    ''' range, then one insert per row of AttendanceLogsDataTable, all between BeginTransaction and
    ''' EndTransaction. The connection is closed in Finally whether or not a statement throws.
    ''' </summary>
    Public Sub UpdateAttendanceLogs(ByVal EmployeeId As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal AttendanceLogsDataTable As DataTable)

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Try
        objDatabaseOp.BeginTransaction()
        ' The upper bound is 23:59:59 on EndDate, so every row dated that day is removed whatever
        ' its time part.
        objDatabaseOp.ExecuteQuery("delete from ATTENDANCE WHERE EMPLOYEEID=" & EmployeeId & " and ATTENDANCEDATE BETWEEN #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 23:59:59") & "# ", Nothing, True)

        ' Every row of the table is inserted without checking its employee or date. The table must
        ' therefore contain only rows for this employee inside StartDate..EndDate; a row outside
        ' that range is not covered by the delete above and would be added next to the stored row
        ' for its date.
        For i As Integer = 0 To AttendanceLogsDataTable.Rows.Count - 1

            ' Values are concatenated into the statement. EmployeeId is written unquoted and every
            ' other value is quoted; dates are formatted through CDate and text is passed through
            ' SqlText. AttendanceDate, InTime, OutTime, ShiftBeginTime and ShiftEndTime all go
            ' through CDate, so a null in any of them throws and leaves the loop before
            ' EndTransaction.
            objDatabaseOp.ExecuteQuery("insert into Attendance ([EmployeeId],[AttendanceDate],[PunchRecords],[ShiftId],[ShiftCode],[InTime],[InDeviceId]," _
                                           & "[OutTime],[OutDeviceId],[ShiftBeginTime],[ShiftEndTime],[WorkDuration],[OverStay],[LateComing],[EarlyGoing]," _
                                           & "[LeaveDuration],[Status],[ShortStatus],[LeaveDetails],[Absent],[Present],[ManualEntryDetails],[WeeklyOff]," _
                                           & "[WeeklyOffPresent],[Holiday],[BreakHrs],[OnDuty],[HalfDayWeeklyOff] " _
                                           & ") values( " & AttendanceLogsDataTable.Rows(i).Item("EmployeeId") & "," _
                                           & "'" & CDate(AttendanceLogsDataTable.Rows(i).Item("AttendanceDate")).ToString("yyyy-MM-dd 00:00:00") & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("PunchRecords")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("ShiftId")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("ShiftCode")) & "'," _
                                           & "'" & CDate(AttendanceLogsDataTable.Rows(i).Item("InTime")).ToString("yyyy-MM-dd HH:mm:ss") & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("InDeviceId")) & "'," _
                                           & "'" & CDate(AttendanceLogsDataTable.Rows(i).Item("OutTime")).ToString("yyyy-MM-dd HH:mm:ss") & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("OutDeviceId")) & "'," _
                                           & "'" & CDate(AttendanceLogsDataTable.Rows(i).Item("ShiftBeginTime")).ToString("yyyy-MM-dd HH:mm:ss") & "'," _
                                           & "'" & CDate(AttendanceLogsDataTable.Rows(i).Item("ShiftEndTime")).ToString("yyyy-MM-dd HH:mm:ss") & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("WorkDuration")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("OverStay")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("LateComing")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("EarlyGoing")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("LeaveDuration")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("Status")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("ShortStatus")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("LeaveDetails")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("Absent")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("Present")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("ManualEntryDetails")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("WeeklyOff")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("WeeklyOffPresent")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("Holiday")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("BreakHrs")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("OnDuty")) & "'," _
                                           & "'" & SqlText(AttendanceLogsDataTable.Rows(i).Item("HalfDayWeeklyOff")) & "'" _
                                           & ")", Nothing, True)

        Next
        objDatabaseOp.EndTransaction()
        Finally
            objDatabaseOp.CloseConnection()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same joined listing as LoadAttendanceLogs without the approval columns; the
    ''' DataSet returned is DatabaseOp's own.
    ''' </summary>
    Public Sub LoadEmployeeAttendanceLogsScheduler(ByRef AttendanceDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date)


        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("SELECT Attendance.AttendanceDate, Employees.EmployeeId, Employees.EmployeeName, Departments.DepartmentName, Designations.Designation, EmploymentTypes.EmploymentType, ShiftBeginTime, ShiftEndTime, ShiftCode, InTime, Devices.DeviceName as InDevice, OutTime, Devices_1.DeviceName as OutDevice, PunchRecords, WorkDuration, LateComing, EarlyGoing,Attendance.Status, LeaveDuration, LeaveDetails, OnDuty, ManualEntryDetails, WeeklyOff, Holiday, HalfDayWeeklyOff, ShortStatus, EditStatus, OverStay, Departments.DepartmentId FROM (((Attendance INNER JOIN (Designations INNER JOIN (Departments INNER JOIN Employees ON Departments.DepartmentId = Employees.DepartmentId) ON Designations.DesignationId = Employees.DesignationId) ON Attendance.EmployeeId = Employees.Id) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId) LEFT Outer JOIN Devices ON Attendance.InDeviceId = Devices.DeviceId) Left Outer JOIN Devices AS Devices_1 ON Attendance.OutDeviceId = Devices_1.DeviceId  where AttendanceDate Between #" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and #" & EndDate.ToString("yyyy-MM-dd 00:00:00") & "# order by AttendanceDate ASC", Nothing, True)

        AttendanceDataset = objDatabaseOp.objDataSet

        objDatabaseOp.CloseConnection()


    End Sub


    ''' <summary>
    ''' Recomputes and saves one employee's attendance for each date from StartDate to EndDate.
    ''' Recalculate = False returns at once. AttendanceDataset must come from LoadAttendanceDataSet
    ''' with this employee in its Employees table. LoadEmployee fills the settings,
    ''' LoadEmployeeDataSet reloads the employee's own tables, each date is built by GetShift,
    ''' GetDayStatus and GetWorkStatus, and the range is written through UpdateAttendanceLogs.
    ''' </summary>
    Public Sub CalculateEmployeeAttendance(ByVal EmployeeId As Integer, ByRef AttendanceDataset As DataSet, ByVal StartDate As Date, ByVal EndDate As Date, ByVal OverwriteValues As Boolean, Optional ByVal Recalculate As Boolean = True)
        If Recalculate = False Then
            Exit Sub
        End If

        Dim objEmployee As New Employee()
        objEmployee.DBId = EmployeeId
        LoadEmployee(objEmployee, AttendanceDataset)

        ' A second instance handles loading and saving. The methods it calls use only its query
        ' and password fields, which every instance initialises identically.
        Dim objAttendanceManagement As New AttendanceManagement()
        objAttendanceManagement.LoadEmployeeDataSet(objEmployee.DBId, objEmployee.UserId, AttendanceDataset, StartDate, EndDate)

        Dim vwAttendance As New DataView(AttendanceDataset.Tables("Attendance"), " EmployeeId = " & objEmployee.DBId & "  and AttendanceDate >=#" & StartDate.ToString("yyyy-MM-dd 00:00:00") & "# and AttendanceDate <=#" & EndDate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)

        Dim varCurrentDate As Date = StartDate
        Dim Flag As Boolean = False
        ' The date advances by one day per pass and the loop stops once past EndDate. When both
        ' bounds carry the same time of day, EndDate itself is included, so equal bounds run
        ' exactly once.
        While varCurrentDate <= EndDate

            ' Order matters. GetDayStatus reads the ShiftCode and IsNightShift chosen by GetShift
            ' and may move the shift times. GetWorkStatus uses both the shift and the day flags to
            ' pick punches and classify the day.
            GetShift(objEmployee, varCurrentDate, AttendanceDataset)

            GetDayStatus(objEmployee, varCurrentDate, AttendanceDataset)

            GetWorkStatus(objEmployee, varCurrentDate, AttendanceDataset)

            ' Existing rows for this date are deleted first, so the date ends with at most one
            ' row. The loop runs backwards because a deleted row leaves a CurrentRows view, which
            ' would shift the indices of rows not yet visited.
            Dim vwAttendnace1 As New DataView(AttendanceDataset.Tables("Attendance"), " EmployeeId = " & objEmployee.DBId & " and AttendanceDate >= #" & varCurrentDate.ToString("yyyy-MM-dd 00:00:00") & "# and AttendanceDate <= #" & varCurrentDate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)
            If vwAttendnace1.Count <> 0 Then
                For i As Integer = vwAttendnace1.Count To 1 Step -1
                    vwAttendnace1.Delete(i - 1)
                Next
            End If

            Dim rowAttendance As DataRow = AttendanceDataset.Tables("Attendance").NewRow()
            rowAttendance.BeginEdit()
            ' AttendanceDate is stored at midnight so that the whole-day filters and the midnight
            ' Between queries elsewhere match it.
            rowAttendance.Item("AttendanceDate") = varCurrentDate.ToString("yyyy-MM-dd 00:00:00")
            rowAttendance.Item("EmployeeId") = objEmployee.DBId

            rowAttendance.Item("PunchRecords") = objEmployee.objWorkStatus.PunchRecords

            rowAttendance.Item("ShiftId") = objEmployee.objDayShift.ShiftId
            rowAttendance.Item("ShiftCode") = objEmployee.objDayShift.ShiftCode
            rowAttendance.Item("InTime") = objEmployee.objWorkStatus.InTime.ToString("yyyy-MM-dd HH:mm:ss")
            rowAttendance.Item("InDeviceId") = objEmployee.objWorkStatus.InDeviceId
            rowAttendance.Item("OutTime") = objEmployee.objWorkStatus.OutTime.ToString("yyyy-MM-dd HH:mm:ss")
            rowAttendance.Item("OutDeviceId") = objEmployee.objWorkStatus.OutDeviceId
            rowAttendance.Item("WorkDuration") = objEmployee.objWorkStatus.WorkDuration
            rowAttendance.Item("BreakHrs") = objEmployee.objWorkStatus.BreakHrs
            rowAttendance.Item("LeaveDuration") = objEmployee.objWorkStatus.LeaveDuration
            rowAttendance.Item("Overstay") = objEmployee.objWorkStatus.OverStay
            ' Fractions in the status text are shown as symbols and semicolons are dropped: short
            ' status H0.5P becomes H½P, and leave details 1CL;0.5SL; inside a status become
            ' 1CL½SL. LeaveDetails itself is stored unchanged.
            rowAttendance.Item("Status") = objEmployee.objWorkStatus.Status.Replace("0.25", "¼").Replace("0.5", "½").Replace(0.75, "¾").Replace(";", "")
            rowAttendance.Item("ShortStatus") = objEmployee.objWorkStatus.ShortStatus.Replace("0.25", "¼").Replace("0.5", "½").Replace(0.75, "¾").Replace(";", "")
            rowAttendance.Item("ShiftBeginTime") = objEmployee.objDayShift.ShiftBeginTime
            rowAttendance.Item("ShiftEndTime") = objEmployee.objDayShift.ShiftEndTime

            rowAttendance.Item("LeaveDetails") = objEmployee.objWorkStatus.LeaveDetails
            rowAttendance.Item("ManualEntryDetails") = objEmployee.objWorkStatus.ManualEntriesDetails
            rowAttendance.Item("WeeklyOff") = objEmployee.objDayStatus.IsWeeklyOff
            rowAttendance.Item("Holiday") = objEmployee.objDayStatus.IsHoliday
            rowAttendance.Item("HalfDayWeeklyOff") = objEmployee.objDayStatus.IsHalfDayWeeklyOff
            rowAttendance.Item("Present") = objEmployee.objWorkStatus.Present
            rowAttendance.Item("Absent") = objEmployee.objWorkStatus.Absent
            rowAttendance.Item("OnDuty") = objEmployee.objWorkStatus.OnDuty
            ' WeeklyOffPresent repeats the Present fraction only on weekly-off days, so summing it
            ' gives the days worked on weekly offs; other days store 0.
            If objEmployee.objDayStatus.IsWeeklyOff = 1 Then
                rowAttendance.Item("WeeklyOffPresent") = objEmployee.objWorkStatus.Present
            Else
                rowAttendance.Item("WeeklyOffPresent") = 0
            End If

            ' The stored LateComing and EarlyGoing are flags. Any positive minute count from
            ' GetWorkStatus becomes 1, so the minutes themselves are not kept in the row.
            rowAttendance.Item("LateComing") = objEmployee.objWorkStatus.LateComing
            If objEmployee.objWorkStatus.LateComing > 0 Then
                rowAttendance.Item("LateComing") = 1
            End If
            rowAttendance.Item("EarlyGoing") = objEmployee.objWorkStatus.EarlyGoing
            If objEmployee.objWorkStatus.EarlyGoing > 0 Then
                rowAttendance.Item("EarlyGoing") = 1
            End If
            Flag = True
            rowAttendance.EndEdit()


            ' The new row is added only between DOJ and DOR inclusive. Outside that span the
            ' date's old rows have still been deleted above, so the date ends with no row.
            If objEmployee.DOJ <= varCurrentDate And objEmployee.DOR >= varCurrentDate Then

                AttendanceDataset.Tables("Attendance").Rows.Add(rowAttendance)
            End If

            varCurrentDate = varCurrentDate.AddDays(1)

        End While

        ' The whole in-memory Attendance table goes to UpdateAttendanceLogs, which deletes the
        ' range in the database and reinserts these rows.
        objAttendanceManagement.UpdateAttendanceLogs(objEmployee.DBId, StartDate, EndDate, AttendanceDataset.Tables("Attendance"))

    End Sub

    ''' <summary>
    ''' Fills the Employee from its Employees row and the settings it works under. Defaults come
    ''' from the first MasterSettings row. A nonzero AttendanceRuleId replaces the grace times,
    ''' formula, weekly-off patterns, durations and break flag with that rule's values. The
    ''' Employees row, and the rule row when one is referenced, must exist, because the first row of
    ''' each view is read unchecked.
    ''' </summary>
    Private Sub LoadEmployee(ByRef ObjEmployee As Employee, ByRef AttendanceDataset As DataSet)

        Dim vwEmployees As New DataView(AttendanceDataset.Tables("Employees"), " Id = " & ObjEmployee.DBId & " ", "", DataViewRowState.CurrentRows)
        ' UserId takes the employee code column, the value matched against DeviceLogs.UserId.
        ObjEmployee.UserId = vwEmployees(0).Item("EmployeeId")
        ObjEmployee.DOJ = CDate(vwEmployees(0).Item("DOJ"))
        ObjEmployee.DOR = CDate(vwEmployees(0).Item("DOR"))

        ObjEmployee.AttendanceRuleId = 0
        ObjEmployee.ShiftId = 0
        ' Settings go through ToString before CInt, so a null becomes an empty string and CInt
        ' throws. MasterSettings must hold at least one row with these columns filled.
        ObjEmployee.LateComingGraceTime = CInt(AttendanceDataset.Tables("MasterSettings").Rows(0)("LateComingGraceTime").ToString)
        ObjEmployee.EarlyGoingGraceTime = CInt(AttendanceDataset.Tables("MasterSettings").Rows(0)("EarlyGoingGraceTime").ToString)
        ObjEmployee.AttendanceFormula = AttendanceDataset.Tables("MasterSettings").Rows(0)("AttendanceFormula").ToString
        ObjEmployee.WeeklyOff1 = AttendanceDataset.Tables("MasterSettings").Rows(0)("WeeklyOff1").ToString
        ObjEmployee.WeeklyOff2 = AttendanceDataset.Tables("MasterSettings").Rows(0)("WeeklyOff2").ToString
        ObjEmployee.WeeklyHalfDay = AttendanceDataset.Tables("MasterSettings").Rows(0)("WeeklyHalfDay").ToString
        ' This is a fixed punch window: logs from 240 minutes before shift start to 480 minutes
        ' after shift end count for the day. Rules do not override these two values.
        ObjEmployee.AllowedEarlyEntryMins = 240
        ObjEmployee.AllowedLateGoingMins = 480
        ObjEmployee.FullDayDuration = CInt(AttendanceDataset.Tables("MasterSettings").Rows(0)("FullDayDuration").ToString)
        ObjEmployee.HalfDayDuration = CInt(AttendanceDataset.Tables("MasterSettings").Rows(0)("HalfDayDuration").ToString)
        ObjEmployee.DeductBreakHrs = CInt(AttendanceDataset.Tables("MasterSettings").Rows(0)("DeductBreakHrs").ToString)
        ObjEmployee.objDayShift.IsNightShift = False

        ' A null ShiftId leaves 0, which GetShift takes to mean the master default shift.
        If IsDBNull(vwEmployees(0).Item("ShiftId")) = False Then
            ObjEmployee.ShiftId = vwEmployees(0).Item("ShiftId")
        End If
        If IsDBNull(vwEmployees(0).Item("OptionalHolidayGroupId1")) = False Then
            ObjEmployee.OptionalHolidayGroupId1 = vwEmployees(0).Item("OptionalHolidayGroupId1")
        End If
        If IsDBNull(vwEmployees(0).Item("OptionalHolidayGroupId2")) = False Then
            ObjEmployee.OptionalHolidayGroupId2 = vwEmployees(0).Item("OptionalHolidayGroupId2")
        End If

        ' A null or 0 rule id keeps the master defaults.
        If IsDBNull(vwEmployees(0).Item("AttendanceRuleId")) = False Then
            If vwEmployees(0).Item("AttendanceRuleId") <> 0 Then
                ObjEmployee.AttendanceRuleId = vwEmployees(0).Item("AttendanceRuleId")
                Dim vwRule As New DataView(AttendanceDataset.Tables("AttendanceRules"), " AttendanceRuleId = " & ObjEmployee.AttendanceRuleId & " ", "", DataViewRowState.CurrentRows)
                ObjEmployee.LateComingGraceTime = vwRule(0).Item("LateComingGraceTime")
                ObjEmployee.EarlyGoingGraceTime = vwRule(0).Item("EarlyGoingGraceTime")
                ObjEmployee.AttendanceFormula = vwRule(0).Item("AttendanceFormula")
                ObjEmployee.WeeklyOff1 = vwRule(0).Item("WeeklyOff1").ToString
                ObjEmployee.WeeklyOff2 = vwRule(0).Item("WeeklyOff2").ToString
                ObjEmployee.WeeklyHalfDay = vwRule(0).Item("WeeklyHalfDay").ToString
                ObjEmployee.FullDayDuration = vwRule(0).Item("FullDayDuration").ToString
                ObjEmployee.HalfDayDuration = vwRule(0).Item("HalfDayDuration").ToString
                ObjEmployee.DeductBreakHrs = vwRule(0).Item("DeductBreakHrs").ToString
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chooses the day's shift by layering sources, each later one overwriting the earlier: the
    ''' master default, the employee's fixed ShiftId, an EmployeeShifts entry for the date, then a
    ''' ShiftRostersShifts entry for the date. Begin and end are the attendance date joined to the
    ''' shift's time of day. A night shift moves the end to the next day, so 22:00 to 06:00 becomes
    ''' 22:00 on the date to 06:00 the day after. The later sources only ever set IsNightShift to
    ''' True, so a True from the master stays.
    ''' </summary>
    Private Sub GetShift(ByRef ObjEmployee As Employee, ByVal AttendanceDate As Date, ByRef AttendanceDataset As DataSet)

        ' Get Office Generic Shift from master settings

        ObjEmployee.objDayShift = New Shift()
        ObjEmployee.objDayShift.ShiftCode = AttendanceDataset.Tables("MasterSettings").Rows(0)("ShiftCode").ToString
        ' ShiftId "0" marks the master default shift in the stored row.
        ObjEmployee.objDayShift.ShiftId = "0"
        ' The string is converted to Date on assignment, so BeginTime contributes only its time of
        ' day.
        ObjEmployee.objDayShift.ShiftBeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("BeginTime").ToString()).ToString(" HH:mm:ss")
        ObjEmployee.objDayShift.ShiftEndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("EndTime").ToString()).ToString(" HH:mm:ss")
        ObjEmployee.objDayShift.IsNightShift = CBool(AttendanceDataset.Tables("MasterSettings").Rows(0)("IsNightShift").ToString)

        ObjEmployee.objDayShift.isBreak1 = CBool(AttendanceDataset.Tables("MasterSettings").Rows(0)("IsBreak1").ToString)
        ObjEmployee.objDayShift.Break1BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("Break1BeginTime").ToString()).ToString(" HH:mm:ss")
        ObjEmployee.objDayShift.Break1EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("Break1EndTime").ToString()).ToString(" HH:mm:ss")

        ObjEmployee.objDayShift.isBreak2 = CBool(AttendanceDataset.Tables("MasterSettings").Rows(0)("IsBreak2").ToString)
        ObjEmployee.objDayShift.Break2BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("Break2BeginTime").ToString()).ToString(" HH:mm:ss")
        ObjEmployee.objDayShift.Break2EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(AttendanceDataset.Tables("MasterSettings").Rows(0)("Break2EndTime").ToString()).ToString(" HH:mm:ss")

        ObjEmployee.objDayShift.isFlexible = CBool(AttendanceDataset.Tables("MasterSettings").Rows(0)("IsFlexShift").ToString)
        ' The end moves one day forward so that it lies after the begin, which the punch window
        ' and the duration differences rely on.
        If ObjEmployee.objDayShift.IsNightShift = True Then
            ObjEmployee.objDayShift.IsNightShift = True
            ObjEmployee.objDayShift.ShiftEndTime = ObjEmployee.objDayShift.ShiftEndTime.AddDays(1)
        End If


        ' retrieve shift from defined shift, if exists

        If ObjEmployee.ShiftId <> 0 Then


            ' The fixed shift must exist in Shifts, because the first row of the view is read
            ' without a count check.
            Dim vwShifts As New DataView(AttendanceDataset.Tables("Shifts"), " ShiftId = " & ObjEmployee.ShiftId & "  ", "", DataViewRowState.CurrentRows)
            ObjEmployee.objDayShift.ShiftId = vwShifts(0).Item("ShiftId")
            ObjEmployee.objDayShift.ShiftCode = vwShifts(0).Item("ShiftCode")
            ObjEmployee.objDayShift.ShiftBeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("BeginTime")).ToString(" HH:mm:ss")
            ObjEmployee.objDayShift.ShiftEndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("EndTime")).ToString(" HH:mm:ss")
            If vwShifts(0).Item("IsNightShift") = 1 Then
                ObjEmployee.objDayShift.IsNightShift = True
                ObjEmployee.objDayShift.ShiftEndTime = ObjEmployee.objDayShift.ShiftEndTime.AddDays(1)
            End If

            ObjEmployee.objDayShift.isBreak1 = CBool(vwShifts(0).Item("IsBreak1").ToString)
            ' A null or unparseable break time makes CDate throw. The empty Catch then keeps the
            ' value from the previous source, ultimately the master setting.
            Try
                ObjEmployee.objDayShift.Break1BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break1EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try


            ObjEmployee.objDayShift.isBreak2 = CBool(vwShifts(0).Item("IsBreak2").ToString)
            Try
                ObjEmployee.objDayShift.Break2BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break2EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try

            ObjEmployee.objDayShift.isFlexible = CBool(vwShifts(0).Item("IsFlexShift").ToString)

        End If


        ' Get Shift From EmployeeShifts
        Dim vwEmployeeShifts As New DataView(AttendanceDataset.Tables("EmployeeShifts"), " EmployeeId = " & ObjEmployee.DBId & " and AttendanceDate >= #" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00# and AttendanceDate <=#" & AttendanceDate.ToString("yyyy-MM-dd") & " 23:59:59# ", "", DataViewRowState.CurrentRows)
        ' A per-date shift assignment matches any AttendanceDate within the day. When several rows
        ' match, the first in table order wins.
        If vwEmployeeShifts.Count > 0 Then
            Dim vwShifts As New DataView(AttendanceDataset.Tables("Shifts"), " ShiftId = " & vwEmployeeShifts(0).Item("ShiftId") & "  ", "", DataViewRowState.CurrentRows)
            ObjEmployee.objDayShift.ShiftId = vwShifts(0).Item("ShiftId")
            ObjEmployee.objDayShift.ShiftCode = vwShifts(0).Item("ShiftCode")
            ObjEmployee.objDayShift.ShiftBeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("BeginTime")).ToString(" HH:mm:ss")
            ObjEmployee.objDayShift.ShiftEndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("EndTime")).ToString(" HH:mm:ss")
            If vwShifts(0).Item("IsNightShift") = 1 Then
                ObjEmployee.objDayShift.IsNightShift = True
                ObjEmployee.objDayShift.ShiftEndTime = ObjEmployee.objDayShift.ShiftEndTime.AddDays(1)
            End If


            ObjEmployee.objDayShift.isBreak1 = CBool(vwShifts(0).Item("IsBreak1").ToString)
            Try
                ObjEmployee.objDayShift.Break1BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break1EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try


            ObjEmployee.objDayShift.isBreak2 = CBool(vwShifts(0).Item("IsBreak2").ToString)
            Try
                ObjEmployee.objDayShift.Break2BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break2EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try

            ObjEmployee.objDayShift.isFlexible = CBool(vwShifts(0).Item("IsFlexShift").ToString)

        End If

        ' Get Shift from ShiftRoster

        Dim vwShiftRoster As New DataView(AttendanceDataset.Tables("ShiftRostersShifts"), " Id = " & ObjEmployee.DBId & " and ShiftDate= #" & AttendanceDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
        If vwShiftRoster.Count > 0 Then
            Dim vwShifts As New DataView(AttendanceDataset.Tables("Shifts"), " ShiftId = " & vwShiftRoster(0).Item("ShiftId") & "  ", "", DataViewRowState.CurrentRows)
            ObjEmployee.objDayShift.ShiftId = vwShifts(0).Item("ShiftId")
            ObjEmployee.objDayShift.ShiftCode = vwShifts(0).Item("ShiftCode")
            ObjEmployee.objDayShift.ShiftBeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("BeginTime")).ToString(" HH:mm:ss")
            ObjEmployee.objDayShift.ShiftEndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("EndTime")).ToString(" HH:mm:ss")
            If vwShifts(0).Item("IsNightShift") = 1 Then
                ObjEmployee.objDayShift.IsNightShift = True
                ObjEmployee.objDayShift.ShiftEndTime = ObjEmployee.objDayShift.ShiftEndTime.AddDays(1)
            End If

            ObjEmployee.objDayShift.isBreak1 = CBool(vwShifts(0).Item("IsBreak1").ToString)
            Try
                ObjEmployee.objDayShift.Break1BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break1EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break1EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try


            ObjEmployee.objDayShift.isBreak2 = CBool(vwShifts(0).Item("IsBreak2").ToString)
            Try
                ObjEmployee.objDayShift.Break2BeginTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2BeginTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try
            Try
                ObjEmployee.objDayShift.Break2EndTime = AttendanceDate.ToString("yyyy-MM-dd") & CDate(vwShifts(0).Item("Break2EndTime").ToString()).ToString(" HH:mm:ss")
            Catch ex As Exception

            End Try

            ObjEmployee.objDayShift.isFlexible = CBool(vwShifts(0).Item("IsFlexShift").ToString)

        End If
    End Sub

    ''' <summary>
    ''' Sets the holiday, weekly-off and half-day weekly-off flags for one date and, on a rest day,
    ''' neutralises the shift times. A holiday counts when its group is named General Holidays or is
    ''' one of the employee's two optional groups.
    ''' </summary>
    Private Sub GetDayStatus(ByRef ObjEmployee As Employee, ByVal AttendanceDate As Date, ByRef AttendanceDataset As DataSet)

        ' Check for Holiday
        ObjEmployee.objDayStatus = New DayStatus()
        Dim vwHolidays As New DataView(AttendanceDataset.Tables("Holidays"), " HolidayDate >=#" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00# and HolidayDate <=#" & AttendanceDate.ToString("yyyy-MM-dd") & " 23:59:59#", "", DataViewRowState.CurrentRows)
        For i As Integer = 0 To vwHolidays.Count - 1
            If vwHolidays(i).Item("HolidayGroupName") = "General Holidays" Or vwHolidays(i).Item("HolidayGroupId") = ObjEmployee.OptionalHolidayGroupId1 Or vwHolidays(i).Item("HolidayGroupId") = ObjEmployee.OptionalHolidayGroupId2 Then
                ObjEmployee.objDayStatus.IsHoliday = 1
            End If
        Next
        ' Check for Weekly OFF
        ObjEmployee.objDayStatus.IsWeeklyOff = 0
        ObjEmployee.objDayStatus.IsHalfDayWeeklyOff = 0


        'Check for weekly off based on date
        Dim WeekNo As Integer = AttendanceDate.Day \ 7
        ' WeekNo is the zero-based week of the month: days 1–7 give 0, 8–14 give 1, and 29–31 give
        ' 4. Day 14 gives 14 \ 7 = 2, and because it divides evenly by 7 the adjustment brings it
        ' to 1. Day 15 gives 2.
        If AttendanceDate.Day Mod 7 = 0 Then
            WeekNo -= 1
        End If
        Dim WeeklyOffDetails() As String
        ' Each pattern is split on semicolons without trimming. Part 0 must equal the full day
        ' name as formatted by the current culture. Parts 1 to 5 are per-week flags converted to
        ' Boolean, and the flag at WeekNo + 1 decides the current week. Patterns with fewer than
        ' six parts are ignored.
        WeeklyOffDetails = ObjEmployee.WeeklyOff1.Split(";")
        If WeeklyOffDetails.Length > 5 Then
            ' Iam Considering '23432243; Wed; W1; W2; W3; W4; W5'
            If WeeklyOffDetails(0) = AttendanceDate.ToString("dddd") Then
                If WeeklyOffDetails(WeekNo + 1) = True Then
                    ObjEmployee.objDayStatus.IsWeeklyOff = 1
                End If
            End If
        End If

        WeeklyOffDetails = ObjEmployee.WeeklyOff2.Split(";")

        If WeeklyOffDetails.Length > 5 Then
            ' Iam Considering '23432243; Wed; W1; W2; W3; W4; W5'
            If WeeklyOffDetails(0) = AttendanceDate.ToString("dddd") Then
                If WeeklyOffDetails(WeekNo + 1) = True Then
                    ObjEmployee.objDayStatus.IsWeeklyOff = 1
                End If
            End If
        End If

        WeeklyOffDetails = ObjEmployee.WeeklyHalfDay.Split(";")
        If WeeklyOffDetails.Length > 5 Then
            ' Iam Considering '23432243; Wed; W1; W2; W3; W4; W5'
            If WeeklyOffDetails(0) = AttendanceDate.ToString("dddd") Then
                If WeeklyOffDetails(WeekNo + 1) = True Then
                    ObjEmployee.objDayStatus.IsHalfDayWeeklyOff = 1
                End If
            End If
        End If

        ' Check for Weekly OFF, from Shift
        If ObjEmployee.objDayShift.ShiftCode = "WO" Then
            ' A shift coded WO makes the day a weekly off whatever the calendar patterns say; a
            ' shift coded H below does the same for holidays.
            ObjEmployee.objDayStatus.IsWeeklyOff = 1
        End If
        If ObjEmployee.objDayShift.ShiftCode = "H" Then
            ObjEmployee.objDayStatus.IsHoliday = 1
        End If

        ' Reset shift timing if weekly off or holiday, because otherwise punch will be considered based on those shift timing.
        If ObjEmployee.objDayStatus.IsWeeklyOff = 1 Or ObjEmployee.objDayStatus.IsHoliday = 1 Then
            ' Only non-night shifts are reset. Begin and end both become noon, so with the fixed
            ' window GetWorkStatus reads punches from 08:00 to 20:00 (noon minus 240 minutes, noon
            ' plus 480).
            If ObjEmployee.objDayShift.IsNightShift = False Then
                ObjEmployee.objDayShift.ShiftBeginTime = AttendanceDate.ToString("yyyy-MM-dd") & " 12:00"
                ObjEmployee.objDayShift.ShiftEndTime = AttendanceDate.ToString("yyyy-MM-dd") & " 12:00"
            End If
        End If


    End Sub

    ''' <summary>
    ''' Builds the day's WorkStatus from approved on-duty records, approved leaves and the device
    ''' punches in the shift window. It then classifies the day into present, absent, leave, holiday
    ''' or weekly-off fractions and status text. It relies on GetShift and GetDayStatus having run
    ''' for the same date. It also writes to the shared DeviceLogs table: directions and times are
    ''' normalised in place, and on-duty periods are added as extra rows.
    ''' </summary>
    Private Sub GetWorkStatus(ByRef ObjEmployee As Employee, ByVal AttendanceDate As Date, ByRef AttendanceDataset As DataSet)

        ObjEmployee.objWorkStatus = New WorkStatus()
        ObjEmployee.objWorkStatus.OnDuty = 0

        ' get Onduty

        Dim vwOnduty As New DataView(AttendanceDataset.Tables("EmployeeOnDutyRecords"), " EmployeeId = " & ObjEmployee.DBId & " and FromDate <= #" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00# and Todate >=#" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00#   and status='Approved'", "", DataViewRowState.CurrentRows)
        ' OnDutyDetails starts as OD(), and each record's times are inserted before the closing
        ' bracket. One record from 09:00 to 11:00 gives OD(09:00 - 11:00. ); a second from 14:00
        ' to 16:00 gives OD(09:00 - 11:00. 14:00 - 16:00. ). If it is still OD(), it is not
        ' appended to the punch record later.
        ObjEmployee.objWorkStatus.OnDutyDetails = "OD()"
        For j As Integer = 0 To vwOnduty.Count - 1
            ObjEmployee.objWorkStatus.OnDuty += vwOnduty(j).Item("Duration")
            ObjEmployee.objWorkStatus.OnDutyDetails = ObjEmployee.objWorkStatus.OnDutyDetails.Replace(")", CDate(vwOnduty(j).Item("InTime")).ToString("HH:mm") & " - " & CDate(vwOnduty(j).Item("OutTime")).ToString("HH:mm") & ". )")

            ' Adding fake entries in Devicelogs to calculate Intime and outtime
            Dim rowLog As DataRow

            ' Each approved on-duty period becomes an IN log and an OUT log for this user on the
            ' attendance date, with DeviceId 0 and IsManual 0, so the pairing below treats the
            ' period like device punches. The rows stay in the in-memory DeviceLogs table until
            ' LoadEmployeeDataSet reloads it.
            rowLog = AttendanceDataset.Tables("DeviceLogs").NewRow()
            rowLog.Item("Direction") = "IN"
            rowLog.Item("UserId") = ObjEmployee.UserId
            rowLog.Item("LogDate") = AttendanceDate.ToString("yyyy-MM-dd ") & CDate(vwOnduty(j).Item("InTime")).ToString("HH:mm")
            rowLog.Item("IsManual") = 0
            rowLog.Item("DeviceId") = 0
            AttendanceDataset.Tables("DeviceLogs").Rows.Add(rowLog)

            rowLog = AttendanceDataset.Tables("DeviceLogs").NewRow()
            rowLog.Item("Direction") = "OUT"
            rowLog.Item("UserId") = ObjEmployee.UserId
            rowLog.Item("LogDate") = AttendanceDate.ToString("yyyy-MM-dd ") & CDate(vwOnduty(j).Item("OutTime")).ToString("HH:mm")
            rowLog.Item("IsManual") = 0
            rowLog.Item("DeviceId") = 0
            AttendanceDataset.Tables("DeviceLogs").Rows.Add(rowLog)

        Next


        ' get leavedetails
        Dim vwLeaves As New DataView(AttendanceDataset.Tables("EmployeeLeaves"), " EmployeeId = " & ObjEmployee.DBId & " and FromDate <= #" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00# and ToDate >=#" & AttendanceDate.ToString("yyyy-MM-dd") & " 00:00:00#   and status='Approved'", "", DataViewRowState.CurrentRows)
        ObjEmployee.objWorkStatus.LeaveDuration = 0
        ' Each approved leave covering the date appends its duration and type code, so 0.5 and CL
        ' give 0.5CL;, and adds to LeaveDuration; its LeaveTypes row must exist. LeaveDetails
        ' stays Nothing when no leave matches, and VB string comparison treats that as equal to an
        ' empty string in the checks further down.
        For j As Integer = 0 To vwLeaves.Count - 1
            Dim vwLeaveTypes As New DataView(AttendanceDataset.Tables("LeaveTypes"), " LeaveTypeId = " & vwLeaves(j).Item("LeaveTypeId") & " ", "", DataViewRowState.CurrentRows)
            ObjEmployee.objWorkStatus.LeaveDetails &= vwLeaves(j).Item("duration") & vwLeaveTypes(0).Item("LeaveTypeCode") & ";"

            ObjEmployee.objWorkStatus.LeaveDuration += vwLeaves(j).Item("duration")

        Next


        ' Midnight on 1900-01-01 is the no-punch sentinel; later checks compare InTime and OutTime
        ' against it.
        ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01 00:00:00")
        ObjEmployee.objWorkStatus.InDeviceId = CInt("0")
        ObjEmployee.objWorkStatus.OutTime = CDate("1900-01-01 00:00:00")
        ObjEmployee.objWorkStatus.OutDeviceId = CInt("0")


        ' get the punch details
        Dim varShiftBeginTime As Date = ObjEmployee.objDayShift.ShiftBeginTime.AddMinutes(ObjEmployee.AllowedEarlyEntryMins * -1)
        Dim varShiftEndTime As Date = ObjEmployee.objDayShift.ShiftEndTime.AddMinutes(ObjEmployee.AllowedLateGoingMins)

        ' Logs are sorted by LogDate so the pairing below sees them in time order.
        Dim vwDeviceLogs As New DataView(AttendanceDataset.Tables("DeviceLogs"), " UserId = '" & Replace(ObjEmployee.UserId, "'", "''") & "' and LogDate >= #" & varShiftBeginTime.ToString("yyyy-MM-dd HH:mm:ss") & "# and LogDate <=#" & varShiftEndTime.ToString("yyyy-MM-dd HH:mm:ss") & "#  ", "LogDate", DataViewRowState.CurrentRows)
        Dim i As Integer = 0
        ObjEmployee.objWorkStatus.WorkDuration = 0
        ObjEmployee.objWorkStatus.EarlyGoing = 0
        ObjEmployee.objWorkStatus.LateComing = 0
        ObjEmployee.objWorkStatus.ManualEntriesDetails = ""

        ObjEmployee.objWorkStatus.Present = 0
        ObjEmployee.objWorkStatus.Absent = 0
        Dim outindex, inindex As Integer
        outindex = 0
        inindex = 0
        Dim varArray As New ArrayList()
        Dim PreviousPunch As String = "OUT"
        Dim PreviousPunchTime As Date = CDate("1900-01-01 00:00:00")

        ObjEmployee.objWorkStatus.PunchRecords = ""
        While i < vwDeviceLogs.Count

            Dim varPunchEntry As New PunchRecord()
            ' Direction is upper-cased and LogDate is cut to the minute in the DeviceLogs row
            ' itself. Unless the formula is All Punches, every log becomes IN/OUT, so recorded
            ' directions are ignored and accepted punches simply alternate IN and OUT.
            vwDeviceLogs(i)("Direction") = vwDeviceLogs(i)("Direction").ToString.ToUpper()
            vwDeviceLogs(i)("LogDate") = CDate(vwDeviceLogs(i)("LogDate")).ToString("yyyy-MM-dd HH:mm")
            If ObjEmployee.AttendanceFormula <> "All Punches" Then
                vwDeviceLogs(i)("Direction") = "IN/OUT"
            End If
            ' Pairing rules: the first accepted punch must be IN or IN/OUT, so a leading OUT is
            ' skipped. A later log counts only if it is at least one minute after the last
            ' accepted punch. IN follows only an OUT, OUT follows only an IN, and IN/OUT takes the
            ' opposite of the last one. IN/OUT logs at 09:00, 09:00, 13:00, 14:00 and 18:00 give
            ' IN 09:00, OUT 13:00, IN 14:00, OUT 18:00; the repeated 09:00 is dropped.
            If varArray.Count = 0 Then
                If vwDeviceLogs(i)("Direction") = "IN" Or vwDeviceLogs(i)("Direction") = "IN/OUT" Then
                    varPunchEntry.DeviceId = vwDeviceLogs(i)("DeviceId")
                    varPunchEntry.Direction = "IN"
                    varPunchEntry.PunchDate = CDate(vwDeviceLogs(i)("LogDate"))
                    varPunchEntry.IsManual = vwDeviceLogs(i)("IsManual")
                    varArray.Add(varPunchEntry)
                End If
            Else
                Dim varLastEntry As PunchRecord = varArray(varArray.Count - 1)
                If DateDiff(DateInterval.Minute, varLastEntry.PunchDate, CDate(vwDeviceLogs(i)("LogDate"))) > 0 Then
                    If vwDeviceLogs(i)("Direction") = "IN" Then
                        If varLastEntry.Direction = "OUT" Then
                            varPunchEntry.DeviceId = vwDeviceLogs(i)("DeviceId")
                            varPunchEntry.Direction = "IN"
                            varPunchEntry.PunchDate = CDate(vwDeviceLogs(i)("LogDate"))
                            varPunchEntry.IsManual = vwDeviceLogs(i)("IsManual")
                            varArray.Add(varPunchEntry)
                        End If
                    ElseIf vwDeviceLogs(i)("Direction") = "OUT" Then
                        If varLastEntry.Direction = "IN" Then
                            varPunchEntry.DeviceId = vwDeviceLogs(i)("DeviceId")
                            varPunchEntry.Direction = "OUT"
                            varPunchEntry.PunchDate = CDate(vwDeviceLogs(i)("LogDate"))
                            varPunchEntry.IsManual = vwDeviceLogs(i)("IsManual")
                            varArray.Add(varPunchEntry)
                        End If
                    Else
                        ' At most one of these two blocks adds a punch, since varLastEntry still
                        ' refers to the entry before anything added here.
                        If varLastEntry.Direction = "IN" Then
                            varPunchEntry.DeviceId = vwDeviceLogs(i)("DeviceId")
                            varPunchEntry.Direction = "OUT"
                            varPunchEntry.PunchDate = CDate(vwDeviceLogs(i)("LogDate"))
                            varPunchEntry.IsManual = vwDeviceLogs(i)("IsManual")
                            varArray.Add(varPunchEntry)
                        End If

                        If varLastEntry.Direction = "OUT" Then
                            varPunchEntry.DeviceId = vwDeviceLogs(i)("DeviceId")
                            varPunchEntry.Direction = "IN"
                            varPunchEntry.PunchDate = CDate(vwDeviceLogs(i)("LogDate"))
                            varPunchEntry.IsManual = vwDeviceLogs(i)("IsManual")
                            varArray.Add(varPunchEntry)
                        End If

                    End If
                End If
            End If

            ' PunchRecords lists every log in the window, accepted or not, as time plus direction,
            ' such as 09:00IN; 13:00OUT; . Manual logs are also listed by time in
            ' ManualEntriesDetails.
            ObjEmployee.objWorkStatus.PunchRecords &= CDate(vwDeviceLogs(i)("LogDate")).ToString("HH:mm") & vwDeviceLogs(i)("Direction") & "; "
            If vwDeviceLogs(i)("IsManual") = 1 Then
                ObjEmployee.objWorkStatus.ManualEntriesDetails &= CDate(vwDeviceLogs(i)("LogDate")).ToString("HH:mm") & "; "
            End If

            i += 1

        End While
        ' For IN/OUT logs the direction text is removed, leaving entries like 09:00; .
        ObjEmployee.objWorkStatus.PunchRecords = ObjEmployee.objWorkStatus.PunchRecords.Replace("IN/OUT", "")

        ' InTime and OutTime are the first and last accepted punches. Under All Punches an odd
        ' count ends with an unmatched IN, so OutTime falls back to the punch before it: IN 09:00,
        ' OUT 13:00, IN 14:00 gives OutTime 13:00. A single punch leaves OutTime equal to InTime.
        If varArray.Count > 0 Then
            ObjEmployee.objWorkStatus.InTime = CType(varArray(0), PunchRecord).PunchDate
            ObjEmployee.objWorkStatus.InDeviceId = CType(varArray(0), PunchRecord).DeviceId
            ObjEmployee.objWorkStatus.OutTime = CType(varArray(varArray.Count - 1), PunchRecord).PunchDate
            ObjEmployee.objWorkStatus.OutDeviceId = CType(varArray(varArray.Count - 1), PunchRecord).DeviceId

            If ObjEmployee.AttendanceFormula = "All Punches" Then
                Dim punches As Integer = varArray.Count
                If punches Mod 2 <> 0 Then
                    punches = punches - 1
                    If punches > 0 Then
                        ObjEmployee.objWorkStatus.OutTime = CType(varArray(punches - 1), PunchRecord).PunchDate
                        ObjEmployee.objWorkStatus.OutDeviceId = CType(varArray(punches - 1), PunchRecord).DeviceId
                    End If
                End If
            End If
        End If

        If ObjEmployee.AttendanceFormula = "All Punches" Then
            'Calculating workduration
            i = 0
            ObjEmployee.objWorkStatus.WorkDuration = 0
            ' Under All Punches, work is the sum of each IN–OUT pair, ignoring a trailing
            ' unmatched IN. Pairs 09:00–13:00 and 14:00–18:00 give 240 + 240 = 480 minutes.
            While (i + 1) < varArray.Count
                ObjEmployee.objWorkStatus.WorkDuration += DateDiff(DateInterval.Minute, CType(varArray(i), PunchRecord).PunchDate, CType(varArray(i + 1), PunchRecord).PunchDate)
                i = i + 2
            End While
        Else
            ' Under Single Punch on a working day, OutTime is stretched to the shift end when it
            ' is earlier, so one punch at 09:05 on a 09:00–18:00 shift counts 535 minutes. Other
            ' formulas take the plain span from first to last punch. With no punches, both times
            ' are the sentinel and the span is 0.
            If ObjEmployee.AttendanceFormula = "Single Punch" Then
                If ObjEmployee.objWorkStatus.InTime.ToString("yyyy-MM-dd") <> "1900-01-01" Then
                    If (ObjEmployee.objDayStatus.IsHoliday <> 1 And ObjEmployee.objDayStatus.IsWeeklyOff <> 1) Then
                        If ObjEmployee.objWorkStatus.OutTime < ObjEmployee.objDayShift.ShiftEndTime Then
                            ObjEmployee.objWorkStatus.OutTime = ObjEmployee.objDayShift.ShiftEndTime
                        End If


                    End If
                End If
            End If

            ObjEmployee.objWorkStatus.WorkDuration = DateDiff(DateInterval.Minute, ObjEmployee.objWorkStatus.InTime, ObjEmployee.objWorkStatus.OutTime)
        End If

        ' Break deduction applies only when DeductBreakHrs is 1 and the shift is not flexible.
        ' Each enabled break is subtracted whole once OutTime passes its end, whatever InTime was.
        ' A 09:00–18:00 day with a 13:00–14:00 break gives 540 − 60 = 480 minutes and BreakHrs 60.
        ' A negative result is reset to 0.
        If ObjEmployee.DeductBreakHrs = 1 Then
            ObjEmployee.objWorkStatus.BreakHrs = 0
            Dim Break1 As Integer = 0
            Dim Break2 As Integer = 0
            Break1 = DateDiff(DateInterval.Minute, ObjEmployee.objDayShift.Break1BeginTime, ObjEmployee.objDayShift.Break1EndTime)
            Break2 = DateDiff(DateInterval.Minute, ObjEmployee.objDayShift.Break2BeginTime, ObjEmployee.objDayShift.Break2EndTime)
            If Not ObjEmployee.objDayShift.isFlexible Then
                '' Deduct Break
                If ObjEmployee.objDayShift.isBreak1 Then
                    If ObjEmployee.objWorkStatus.OutTime > ObjEmployee.objDayShift.Break1EndTime Then
                        ObjEmployee.objWorkStatus.BreakHrs += Break1
                        ObjEmployee.objWorkStatus.WorkDuration = ObjEmployee.objWorkStatus.WorkDuration - Break1
                    End If
                End If
                If ObjEmployee.objDayShift.isBreak2 Then
                    If ObjEmployee.objWorkStatus.OutTime > ObjEmployee.objDayShift.Break2EndTime Then
                        ObjEmployee.objWorkStatus.BreakHrs += Break2
                        ObjEmployee.objWorkStatus.WorkDuration = ObjEmployee.objWorkStatus.WorkDuration - Break2
                    End If
                End If

                If ObjEmployee.objWorkStatus.WorkDuration.ToString.Contains("-") Then
                    ObjEmployee.objWorkStatus.WorkDuration = 0
                End If
            End If
        End If


        ' On-duty times are appended so the punch record shows them beside the device punches.
        If ObjEmployee.objWorkStatus.OnDutyDetails <> "OD()" Then
            ObjEmployee.objWorkStatus.PunchRecords &= "; " & ObjEmployee.objWorkStatus.OnDutyDetails
        End If


        ' LateComing is the minutes from shift start to InTime, kept only when it reaches the
        ' grace time. With a 09:00 start and 15-minute grace, 09:20 gives 20 and 09:10 gives 0.
        ' EarlyGoing below measures OutTime to shift end the same way. Each is skipped when its
        ' time is the sentinel.
        If ObjEmployee.objWorkStatus.InTime <> CDate("1900-01-01") Then
            ObjEmployee.objWorkStatus.LateComing = DateDiff(DateInterval.Minute, ObjEmployee.objDayShift.ShiftBeginTime, ObjEmployee.objWorkStatus.InTime)
            If ObjEmployee.objWorkStatus.LateComing < ObjEmployee.LateComingGraceTime Then
                ObjEmployee.objWorkStatus.LateComing = 0
            End If
        End If

        If ObjEmployee.objWorkStatus.OutTime <> CDate("1900-01-01") Then
            ObjEmployee.objWorkStatus.EarlyGoing = DateDiff(DateInterval.Minute, ObjEmployee.objWorkStatus.OutTime, ObjEmployee.objDayShift.ShiftEndTime)
            If ObjEmployee.objWorkStatus.EarlyGoing < ObjEmployee.EarlyGoingGraceTime Then
                ObjEmployee.objWorkStatus.EarlyGoing = 0
            End If

        End If
        Dim varPresent As Double = 0
        Dim varAbsent As Double = 0

        ' Holds WorkDuration in minutes, so FullDayDuration and HalfDayDuration are compared as
        ' minutes. It is captured here, before the rest-day branch below may reset WorkDuration to
        ' 0.
        Dim WorkDurationInDays As Double = ObjEmployee.objWorkStatus.WorkDuration


        If ObjEmployee.AttendanceFormula = "Single Punch" Then
            If ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01") Then
                ObjEmployee.objWorkStatus.LateComing = 0
                ObjEmployee.objWorkStatus.EarlyGoing = 0
            End If
        End If

        'Calculate Present
        If ObjEmployee.objDayStatus.IsHoliday = 1 Or ObjEmployee.objDayStatus.IsWeeklyOff = 1 Then
            ' On a holiday or weekly off the shift collapses to midnight of the date at both ends.
            ' This makes the shift length used for overstay 0, so all work that day counts as
            ' overstay, and late and early are cleared. With one accepted punch, OutTime goes back
            ' to the sentinel and WorkDuration to 0.
            ObjEmployee.objDayShift.ShiftBeginTime = CDate(AttendanceDate.ToString("yyyy-MM-dd 00:00"))
            ObjEmployee.objDayShift.ShiftEndTime = CDate(AttendanceDate.ToString("yyyy-MM-dd 00:00"))
            If varArray.Count = 0 Then
                ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01")
                ObjEmployee.objWorkStatus.OutTime = CDate("1900-01-01")
            ElseIf varArray.Count = 1 Then
                ObjEmployee.objWorkStatus.OutTime = CDate("1900-01-01")
                ObjEmployee.objWorkStatus.WorkDuration = 0
            End If


            ObjEmployee.objWorkStatus.LateComing = 0
            ObjEmployee.objWorkStatus.EarlyGoing = 0

            ' Rest-day work counts 0.5 from HalfDayDuration and 1 from FullDayDuration: with 240
            ' and 480, 300 minutes gives 0.5. Under Single Punch, any punch counts 1.
            If WorkDurationInDays >= ObjEmployee.HalfDayDuration Then
                varPresent = 0.5
                If WorkDurationInDays >= ObjEmployee.FullDayDuration Then
                    varPresent = 1
                End If
            End If

            If ObjEmployee.AttendanceFormula = "Single Punch" Then
                varAbsent = 0
                If ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01") Then
                    varPresent = 0
                Else
                    varPresent = 1
                End If
            End If
        ElseIf ObjEmployee.objDayStatus.IsHalfDayWeeklyOff = 1 Then
            ' On a half-day weekly off, HalfDayDuration alone earns a full present day; otherwise
            ' the day is absent. Early going is not counted.
            ObjEmployee.objWorkStatus.EarlyGoing = 0

            If WorkDurationInDays >= ObjEmployee.HalfDayDuration Then
                varPresent = 1
            Else
                varAbsent = 1
            End If

            If ObjEmployee.AttendanceFormula = "Single Punch" Then
                If ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01") Then
                    varPresent = 0
                    varAbsent = 1
                Else
                    varPresent = 1
                    varAbsent = 0

                End If
            End If
        Else
            ' On a working day, at least FullDayDuration is present, less is half present and half
            ' absent, and less than HalfDayDuration is absent. With 480 and 240, 500 minutes gives
            ' 1/0, 300 gives 0.5/0.5 and 200 gives 0/1. Single Punch overrides this: any punch
            ' gives present 1, none gives absent 1.
            varPresent = 1

            If WorkDurationInDays < ObjEmployee.FullDayDuration Then
                varPresent = 0.5
                varAbsent = 0.5
                If WorkDurationInDays < ObjEmployee.HalfDayDuration Then
                    varAbsent = 1
                    varPresent = 0
                End If
            Else
                If WorkDurationInDays < ObjEmployee.HalfDayDuration Then
                    varPresent = 0.5
                    varAbsent = 0.5
                End If


            End If

            If ObjEmployee.AttendanceFormula = "Single Punch" Then
                If ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01") Then
                    varPresent = 0
                    varAbsent = 1

                Else
                    varPresent = 1
                    varAbsent = 0

                End If
            End If

        End If


        ' Holidays and weekly offs take their status from the worked fraction. Present is raised
        ' here but replaced by varPresent further down. When a day is both, the weekly-off block
        ' runs second and its text wins.
        If ObjEmployee.objDayStatus.IsHoliday = 1 Then
            ObjEmployee.objWorkStatus.Present += 1
            ObjEmployee.objWorkStatus.Status = "Holiday"
            If varPresent = 0 Then
                ObjEmployee.objWorkStatus.ShortStatus = "H"
            ElseIf varPresent = 0.5 Then
                ObjEmployee.objWorkStatus.ShortStatus = "H0.5P"
                ObjEmployee.objWorkStatus.Status = "Holiday Half day Present"
            Else
                ObjEmployee.objWorkStatus.ShortStatus = "HP"
                ObjEmployee.objWorkStatus.Status = "Holiday Present"
            End If
        End If

        If ObjEmployee.objDayStatus.IsWeeklyOff = 1 Then
            ObjEmployee.objWorkStatus.Present += 1
            ObjEmployee.objWorkStatus.Status = "Weekly Off"
            ObjEmployee.objWorkStatus.ShortStatus = "WO"

            If varPresent = 0 Then
                ObjEmployee.objWorkStatus.ShortStatus = "WO"
                ObjEmployee.objWorkStatus.Status = "Weekly Off"
            ElseIf varPresent = 0.5 Then
                ObjEmployee.objWorkStatus.ShortStatus = "WO0.5P"
                ObjEmployee.objWorkStatus.Status = "Weekly Off Half day Present"
            Else
                ObjEmployee.objWorkStatus.ShortStatus = "WOP"
                ObjEmployee.objWorkStatus.Status = "Weekly Off Present"
            End If
        End If

        ' On a working day with leave, the status becomes the leave text, and the leave can cancel
        ' absence. Half a day of leave turns a half-absent day into half present; a day or more of
        ' leave turns a fully absent day into neither present nor absent. Late and early are
        ' cleared, and the suffix records what remains, as in On Leave (0.5CL;) and Half day
        ' Present.
        If ObjEmployee.objDayStatus.IsWeeklyOff = 0 And ObjEmployee.objDayStatus.IsHoliday = 0 Then

            If ObjEmployee.objWorkStatus.LeaveDetails <> "" And ObjEmployee.objDayStatus.IsWeeklyOff = 0 And ObjEmployee.objDayStatus.IsHoliday = 0 Then
                ObjEmployee.objWorkStatus.Status = "On Leave (" & ObjEmployee.objWorkStatus.LeaveDetails & ")"
                ObjEmployee.objWorkStatus.ShortStatus = ObjEmployee.objWorkStatus.LeaveDetails

                If ObjEmployee.objWorkStatus.LeaveDuration = 0.5 Then
                    If varAbsent = 0.5 Then
                        varAbsent = 0
                        varPresent = 0.5
                    End If
                ElseIf ObjEmployee.objWorkStatus.LeaveDuration >= 1 Then
                    If varAbsent = 1 Then
                        varAbsent = 0
                        varPresent = 0
                    End If
                End If


                ObjEmployee.objWorkStatus.LateComing = 0
                ObjEmployee.objWorkStatus.EarlyGoing = 0
                ' Under Single Punch with a leave of 0.5, or of 1 or more: no punch gives half
                ' absent for the half-day leave and nothing for the full one. Any punch gives
                ' present equal to 0.5 or 1 to match the leave.
                If ObjEmployee.AttendanceFormula = "Single Punch" Then
                    If ObjEmployee.objWorkStatus.InTime = CDate("1900-01-01") Then
                        If ObjEmployee.objWorkStatus.LeaveDuration = 0.5 Then
                            varAbsent = 0.5
                            varPresent = 0
                        ElseIf ObjEmployee.objWorkStatus.LeaveDuration >= 1 Then
                            varAbsent = 0
                            varPresent = 0
                        End If
                    Else
                        varAbsent = 0
                        If ObjEmployee.objWorkStatus.LeaveDuration = 0.5 Then
                            varPresent = 0.5
                        ElseIf ObjEmployee.objWorkStatus.LeaveDuration >= 1 Then
                            varPresent = 1
                        End If
                    End If
                End If

                If varAbsent = 1 Then
                    ObjEmployee.objWorkStatus.Status &= " and Absent"
                    ObjEmployee.objWorkStatus.ShortStatus &= "A"
                ElseIf varAbsent = 0.5 Then
                    ObjEmployee.objWorkStatus.Status &= " and Half day Absent"
                    ObjEmployee.objWorkStatus.ShortStatus &= "0.5A"
                ElseIf varPresent = 1 Then
                    ObjEmployee.objWorkStatus.Status &= " and Present"
                    ObjEmployee.objWorkStatus.ShortStatus &= "P"
                ElseIf varPresent = 0.5 Then
                    ObjEmployee.objWorkStatus.Status &= " and Half day Present"
                    ObjEmployee.objWorkStatus.ShortStatus &= "0.5P"
                End If
            Else
                ' Without leave, the status follows the fractions, checking full present first,
                ' then half absent, half present and absent.
                If varPresent = 1 Then
                    ObjEmployee.objWorkStatus.Status = "Present"
                    ObjEmployee.objWorkStatus.ShortStatus = "P"
                ElseIf varAbsent = 0.5 Then
                    ObjEmployee.objWorkStatus.Status = "Half Day Absent"
                    ObjEmployee.objWorkStatus.ShortStatus = "0.5A"
                ElseIf varPresent = 0.5 Then
                    ObjEmployee.objWorkStatus.Status = "Half day Present"
                    ObjEmployee.objWorkStatus.ShortStatus = "0.5P"
                ElseIf varAbsent = 1 Then
                    ObjEmployee.objWorkStatus.Status = "Absent"
                    ObjEmployee.objWorkStatus.ShortStatus = "A"
                End If
            End If
        End If

        'Adding Late coming, Early Going Details
        Dim LateEarlyStatus As String = ""
        ' Late and early flags are appended in brackets, as in Present (Late Coming, Early Going).
        If ObjEmployee.objWorkStatus.LateComing > 0 Then
            LateEarlyStatus = "(Late Coming"
            If ObjEmployee.objWorkStatus.EarlyGoing > 0 Then
                LateEarlyStatus &= ", Early Going)"
            Else
                LateEarlyStatus &= ")"
            End If
        ElseIf ObjEmployee.objWorkStatus.EarlyGoing > 0 Then
            LateEarlyStatus = "(Early Going)"
        End If
        If LateEarlyStatus <> "" Then
            ObjEmployee.objWorkStatus.Status &= " " & LateEarlyStatus
        End If


        ' These are the final fractions. When present plus leave exceed one day, Present is cut by
        ' the leave and floored at 0, so present 1 with a 0.5 leave becomes 0.5. On a working day,
        ' Absent is what remains of the day, 1 − Present − LeaveDuration floored at 0, so 0.5
        ' present and 0.5 leave give 0 absent. Rest days are never absent.
        ObjEmployee.objWorkStatus.Present = varPresent
        ObjEmployee.objWorkStatus.Absent = varAbsent
        If ObjEmployee.objWorkStatus.LeaveDuration + ObjEmployee.objWorkStatus.Present > 1 Then
            ObjEmployee.objWorkStatus.Present = ObjEmployee.objWorkStatus.Present - ObjEmployee.objWorkStatus.LeaveDuration
            If ObjEmployee.objWorkStatus.Present < 0 Then
                ObjEmployee.objWorkStatus.Present = 0
            End If
        End If

        If ObjEmployee.objDayStatus.IsWeeklyOff = 0 And ObjEmployee.objDayStatus.IsHoliday = 0 Then
            ObjEmployee.objWorkStatus.Absent = 1 - ObjEmployee.objWorkStatus.Present - ObjEmployee.objWorkStatus.LeaveDuration

            If ObjEmployee.objWorkStatus.Absent < 0 Then
                ObjEmployee.objWorkStatus.Absent = 0
            End If
        Else
            ObjEmployee.objWorkStatus.Absent = 0
        End If

        ' Overstay is work beyond the shift length in minutes, with the length halved on a
        ' half-day weekly off. A 09:00–18:00 shift is 540 minutes, so 600 minutes worked gives 60;
        ' the length includes break time. On rest days the shift was collapsed above, so the
        ' length is 0. When work does not exceed the length, OverStay keeps its initial 0.
        Dim FullDayDurationInMinutes As String = DateDiff(DateInterval.Minute, ObjEmployee.objDayShift.ShiftBeginTime, ObjEmployee.objDayShift.ShiftEndTime)
        If ObjEmployee.objDayStatus.IsHalfDayWeeklyOff Then
            FullDayDurationInMinutes = FullDayDurationInMinutes / 2
        End If
        If ObjEmployee.objWorkStatus.WorkDuration > FullDayDurationInMinutes Then
            ObjEmployee.objWorkStatus.OverStay = ObjEmployee.objWorkStatus.WorkDuration - FullDayDurationInMinutes
        End If


    End Sub


    ''' <summary>
    ''' Returns one page of Attendance rows joined to employee and department fields, and the total
    ''' row count in TotalRecords. FilterCondition is raw SQL placed after WHERE. The clauses added
    ''' here all begin with and, so they need a non-empty FilterCondition ahead of them. Columns
    ''' selects what the final page exposes.
    ''' </summary>
    Public Sub GetAttendanceLogs(ByRef varDataSet As DataSet, ByVal FilterCondition As String, ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal EmployeeId As String, ByVal Employeename As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional ByVal Columns As String = " AttendanceDate,EmployeeId,EmployeeCode,EmployeeName,ShiftCode,InTime,OutTime,LateComing,EarlyGoing,LeaveDuration,LeaveDetails,OnDuty,WorkDuration,OverStay,BreakHrs,Status")

        If FilterCondition <> "" Then
            FilterCondition = " where " & FilterCondition
        End If


        ' A nonzero CompanyId filters directly. With zero, the system user's CompanyAccess list
        ' limits the result instead; the list is semicolon-terminated, so 1;4; becomes 1,4, and
        ' dropping its last character gives IN (1,4). An empty list adds no company restriction.
        ' GetSystemUserDetails must return at least one row.
        If CompanyId <> 0 Then

            FilterCondition &= " and CompanyId = " & CompanyId

        Else
            Dim dsaccess As New DataSet()
            Dim objUser As New SystemUsersManagement()
            objUser.GetSystemUserDetails(SystemUserId, dsaccess)

            If dsaccess.Tables(0).Rows(0)("CompanyAccess").ToString <> "" Then
                Dim AccessCompany As String = dsaccess.Tables(0).Rows(0)("CompanyAccess").ToString.Replace(";", ",")
                FilterCondition &= " and CompanyId in (" & Mid(AccessCompany, 1, AccessCompany.Length - 1) & ")"
            End If

        End If


        If DepartmentId <> 0 Then
            FilterCondition &= " and Employees.DepartmentId = " & DepartmentId
        End If
        If EmployeeId <> "" Then
            ' A value containing the marker 'E' means an exact match on the code with the marker
            ' removed, so 'E'A102 searches for A102. Any other value is a contains-match.
            If EmployeeId.Contains("'E'") Then
                FilterCondition &= " and Employees.EmployeeId = '" & Replace(EmployeeId.Replace("'E'", ""), "'", "''") & "'"
            Else
                FilterCondition &= " and Employees.EmployeeId like '%" & Replace(EmployeeId, "'", "''") & "%'"
            End If

        End If
        If Employeename <> "" Then
            FilterCondition &= " and EmployeeName like '%" & Replace(Employeename, "'", "''") & "%'"
        End If

        ' This local query hides the class field of the same name. EmployeeIdstr and EmployeeIdint
        ' are selected so that the paging queries can sort on them.
        Dim vw_Attendance As String = "SELECT Attendance.*, Employees.Id, Employees.EmployeeId as EmployeeCode,Employees.EmployeeName, Departments.DepartmentName, Departments.CompanyId, Employees.DOJ, Employees.DOR, Employees.RecordStatus, Employees.EmployeeIdstr, Employees.EmployeeIdint, Employees.EmployeeStatus FROM (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN Attendance ON Employees.Id = Attendance.EmployeeId"

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        ' The count runs over the same filtered query, so TotalRecords matches what paging can
        ' reach.
        objDatabaseOp.ExecuteQuery("select count(1) from ( " & vw_Attendance & FilterCondition & ")  a", Nothing, True)
        varDataSet = objDatabaseOp.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0)(0)

        Dim RecordsToDisplay As Integer = PageSize

        ' On the last page only the remainder is shown: 45 records at page size 20 on page 3 give
        ' 20 − (60 − 45) = 5. Past the end the remainder drops below 1 and a full page size is
        ' used instead; page 4 gives −15, replaced by 20.
        If PageNumber * PageSize > TotalRecords Then
            RecordsToDisplay = PageSize - (PageNumber * PageSize - TotalRecords)
        End If
        If RecordsToDisplay < 1 Then
            RecordsToDisplay = PageSize
        End If


        ' Paging uses nested TOP queries. The first takes PageNumber × PageSize rows in ascending
        ' order. The second takes the last RecordsToDisplay of those by sorting descending. The
        ' third restores ascending order and projects Columns. Page 3 of 45 records at size 20
        ' takes the first 60 (all 45), then the last 5, which are rows 41 to 45; page 4 yields
        ' rows 26 to 45.
        Dim sqlQuerySubSet1 As String = "select Top " & PageNumber * PageSize & " * FROM ( " & vw_Attendance & FilterCondition & ")  a ORDER BY AttendanceDate, EMPLOYEEIDSTR , EMPLOYEEIDINT "
        Dim sqlQuerySubSet2 As String = "SELECT TOP " & RecordsToDisplay & " * FROM ( " & sqlQuerySubSet1 & " )  b ORDER BY AttendanceDate DESC, EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "
        Dim sqlQuerySubSet3 As String = " SELECT " & Columns & "  FROM (" & sqlQuerySubSet2 & ")  c   ORDER BY AttendanceDate, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        objDatabaseOp.ExecuteQuery(sqlQuerySubSet3, Nothing, True)

        ' varDataSet ends up holding the page result, not the count.
        varDataSet = objDatabaseOp.objDataSet
        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Holds the state for one employee during a calculation: identity and service dates, the
    ''' settings from LoadEmployee, and the current date's shift, day flags and work results.
    ''' GetShift, GetDayStatus and GetWorkStatus replace the last three for every date.
    ''' </summary>
    Public Class Employee

        ''' <summary>
        ''' DBId is Employees.Id, the key of the per-employee tables; UserId is the employee code
        ''' matched against DeviceLogs.UserId.
        ''' </summary>
        Public DBId As Integer
        Public UserId As String
        Public DOJ As Date
        Public DOR As Date

        Public AttendanceRuleId As Integer
        Public ShiftId As Integer
        Public OptionalHolidayGroupId1 As Integer
        Public OptionalHolidayGroupId2 As Integer

        ''' <summary>
        ''' The grace times and the two day durations are in minutes; DeductBreakHrs set to 1
        ''' enables break deduction.
        ''' </summary>
        Public LateComingGraceTime As Integer
        Public EarlyGoingGraceTime As Integer
        ''' <summary>
        ''' Compared against All Punches and Single Punch. Any other value uses the first-to-last
        ''' span with directions ignored.
        ''' </summary>
        Public AttendanceFormula As String
        ''' <summary>
        ''' Semicolon-separated patterns read by GetDayStatus: a full day name followed by five
        ''' per-week flags.
        ''' </summary>
        Public WeeklyOff1 As String
        Public WeeklyOff2 As String
        Public WeeklyHalfDay As String
        Public AllowedEarlyEntryMins As Integer
        Public AllowedLateGoingMins As Integer
        Public FullDayDuration As Integer
        Public HalfDayDuration As Integer
        Public DeductBreakHrs As Integer

        Public objDayShift As New Shift()
        Public objDayStatus As New DayStatus()
        Public objWorkStatus As New WorkStatus()

    End Class

    ''' <summary>
    ''' The shift for one attendance date, held as full date-times rather than times of day;
    ''' ShiftEndTime falls on the next day for night shifts.
    ''' </summary>
    Public Class Shift

        Public ShiftId As String = "0"
        Public ShiftCode As String = ""
        Public ShiftBeginTime As Date
        Public ShiftEndTime As Date
        Public IsNightShift As Boolean
        Public isBreak1 As Boolean
        Public Break1BeginTime As Date
        Public Break1EndTime As Date
        Public isBreak2 As Boolean
        Public Break2BeginTime As Date
        Public Break2EndTime As Date
        Public isFlexible As Boolean
    End Class

    ''' <summary>
    ''' Integer flags for the current date, 1 when set and 0 otherwise.
    ''' </summary>
    Public Class DayStatus
        Public IsHoliday As Integer
        Public IsWeeklyOff As Integer
        Public IsHalfDayWeeklyOff As Integer
    End Class

    ''' <summary>
    ''' Results for one date. GetWorkStatus creates a fresh instance each day, so values never carry
    ''' over from the previous date.
    ''' </summary>
    Public Class WorkStatus
        Public LeaveDetails As String
        Public OnDuty As Integer
        Public OnDutyDetails As String
        Public LeaveDuration As Double ' Format 0.25, 0.5, 1
        Public ManualEntriesDetails As String
        Public PunchRecords As String
        ''' <summary>
        ''' InTime and OutTime hold midnight on 1900-01-01 when there is no punch.
        ''' </summary>
        Public InTime As Date
        Public OutTime As Date
        Public InDeviceId As Integer
        Public OutDeviceId As Integer
        ''' <summary>
        ''' Minutes worked, after any break deduction.
        ''' </summary>
        Public WorkDuration As Integer
        Public BreakHrs As Integer = 0 ' 60 minutes
        Public OverStay As Integer ' 120 minutes
        ''' <summary>
        ''' Minutes late or early beyond the grace time; CalculateEmployeeAttendance stores them as
        ''' 0/1 flags.
        ''' </summary>
        Public LateComing As Integer
        Public EarlyGoing As Integer
        ''' <summary>
        ''' Fractions of a day, after the leave adjustments.
        ''' </summary>
        Public Present As Double
        Public Absent As Double
        Public Status As String
        Public ShortStatus As String
        Public DayStatus As String
        Public DayStatusCode As String
        Public PresentStatus As String
        Public PresentStatusCode As String
    End Class

    ''' <summary>
    ''' One accepted punch after pairing; Direction is IN or OUT, never IN/OUT.
    ''' </summary>
    Public Class PunchRecord
        Public PunchDate As Date
        Public Direction As String
        Public DeviceId As Integer
        Public IsManual As Integer
    End Class


End Class
