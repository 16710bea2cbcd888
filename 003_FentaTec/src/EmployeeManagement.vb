' Builds and runs the SQL behind employee shift rosters, payslip grids, leave and on-duty lookups
' and paged leave lists against an OleDb database that uses #...# date literals. The constructor
' stores query texts in fields, and each method appends a WHERE clause to one of them. Every
' method creates its own DatabaseOp, opens it with SDKLockPassword, runs queries, reads results
' from objDataSet and closes the connection. The roster and payslip methods first get a page of
' employees from GetEmployeesList, then add columns and fill them by matching result rows to each
' employee's Id through a DataView. RecalculateLeaves is the only method that writes: it inserts
' or updates yearly leave totals.
Imports System.Data
Imports System.Data.OleDb
Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Passed to OpenConnection on every DatabaseOp created in this class.
    ''' </summary>
    Dim SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"

    ''' <summary>
    ''' These untyped fields hold SQL text. They stay Nothing until the constructor assigns them, so
    ''' any query method used before construction would concatenate an empty prefix.
    ''' </summary>
    Dim vwEmployeeShift

    Dim vwEmployeeAttendanceStatus


    Dim vwEmployeeDetails
    Dim vwEmployeeForDevice


    Dim vwEmployeeLeaves
    Dim vwEmployeePayslipComponents
    Dim vwExportEmployees
    Dim vwExportEmployeesExcel

    ''' <summary>
    ''' Assigns every query text, including vwEmployees, vwEmployeeOnDuty, vwEmployeePunchLogs and
    ''' vwEmployeeAttendance, which are declared elsewhere in the class. Methods append " where ..."
    ''' or " and ..." to these strings, so none of them ends with a WHERE clause.
    ''' </summary>
    Public Sub New()
        ' Shifts and AttendanceRules are LEFT JOINed, so employees with no shift or rule still
        ' appear with nulls. The INNER JOINs drop any employee whose department, designation,
        ' employment type or company has no match.
        vwEmployees = "SELECT Employees.*, Departments.DepartmentName, Designations.Designation, EmploymentTypes.EmploymentType, Shifts.Shift, AttendanceRules.AttendanceRule, Companies.CompanyName " &
                            "FROM (((((Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN Designations ON Employees.DesignationId = Designations.DesignationId) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId) " &
                            "LEFT JOIN Shifts ON Employees.ShiftId = Shifts.ShiftId) LEFT JOIN AttendanceRules ON Employees.AttendanceRuleId = AttendanceRules.AttendanceRuleId) INNER JOIN Companies ON Departments.CompanyId = Companies.CompanyId"
        vwEmployeeShift = "Select EmployeeShifts.*, Shifts.* from EmployeeShifts INNER JOIN   Shifts ON EmployeeShifts.ShiftId = Shifts.ShiftId"
        vwEmployeeAttendanceStatus = "Select EmployeeId, ShortStatus, AttendanceDate from Attendance "


        vwEmployeeDetails = "select Employees.EmployeeId,Employees.EmployeeName,Employees.EmployeeStatus,Employees.EmployeeImage,Employees.DepartmentId,Employees.DesignationId,Employees.EmploymentTypeId,Employees.DOJ,Employees.DOC, Departments.CompanyId from Employees INNER JOIN Departments ON (Employees.DepartmentId = Departments.DepartmentId)"
        vwEmployeeForDevice = "select EmployeeId,EmployeeName,FacilityCode,CardNumber,Password,NumberOfFingerprint,AuthenticationMode,Fingerprint,EmployeeImage,DOB,Face,FaceCount  from Employees"
        ' Leaves link to employees through Employees.Id, the numeric key, not through the
        ' EmployeeId code. Filters therefore use the Id column to tie rows back to employees.
        vwEmployeeLeaves = "select EmployeeLeaves.FromDate, EmployeeLeaves.ToDate, LeaveTypes.LeaveTypeId, LeaveTypes.LeaveType, EmployeeLeaves.EmployeeLeaveId, EmployeeLeaves.LeaveValue, EmployeeLeaves.Reason, EmployeeLeaves.Remark, EmployeeLeaves.Status, EmployeeLeaves.ApprovedBy, EmployeeLeaves.ApprovedDate, Employees.EmployeeId, Employees.EmployeeName,Employees.EmployeeIdstr,Employees.EmployeeIdint, Departments.CompanyId, Departments.DepartmentId, Departments.DepartmentName, Employees.Id " &
                           "From (EmployeeLeaves INNER JOIN (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) ON EmployeeLeaves.EmployeeId = Employees.Id) INNER JOIN LeaveTypes ON EmployeeLeaves.LeaveTypeId = LeaveTypes.LeaveTypeId"
        vwEmployeeOnDuty = "select EmployeeOnDutyRecords.FromDate, EmployeeOnDutyRecords.ToDate,  EmployeeOnDutyRecords.Duration,EmployeeOnDutyRecords.EmployeeOnDutyRecordId, EmployeeOnDutyRecords.InTime, EmployeeOnDutyRecords.OutTime, EmployeeOnDutyRecords.Reason, EmployeeOnDutyRecords.Remark, EmployeeOnDutyRecords.Status, EmployeeOnDutyRecords.ApprovedBy, EmployeeOnDutyRecords.ApprovedDate, Employees.EmployeeId, Employees.EmployeeName,Employees.EmployeeIdstr,Employees.EmployeeIdint, Departments.CompanyId, Departments.DepartmentId, Departments.DepartmentName, Employees.Id " &
                        "FROM (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN EmployeeOnDutyRecords ON Employees.Id = EmployeeOnDutyRecords.EmployeeId"

        ' Punch logs are matched on DeviceLogs.UserId = Employees.EmployeeId, the employee code.
        ' This differs from the leave, on-duty and attendance views, which join on Employees.Id.
        vwEmployeePunchLogs = "select DeviceLogs.DeviceLogId, DeviceLogs.LogDate, DeviceLogs.FunctionCode,Devices.DeviceName,  DeviceLogs.DownLoadDate,DeviceLogs.IsManual, Employees.EmployeeId, Employees.EmployeeName,Employees.EmployeeIdstr,Employees.EmployeeIdint, Departments.CompanyId, Departments.DepartmentId, Departments.DepartmentName, Employees.Id,DeviceLogs.AuthenticationMode " &
                    "FROM (Devices INNER JOIN DeviceLogs ON Devices.DeviceId = DeviceLogs.DeviceId) INNER JOIN (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) ON DeviceLogs.UserId = Employees.EmployeeId"
        vwEmployeeAttendance = "SELECT Attendance.AttendanceDate, Employees.Id, Employees.EmployeeId, Employees.EmployeeName, Departments.DepartmentName, Departments.CompanyId, Attendance.PunchRecords, Attendance.ShiftId, Attendance.ShiftCode, Attendance.InTime, " &
                    "                      Attendance.OutTime, Attendance.WorkDuration, Attendance.ApprovedStatus, Attendance.ApprovedOverTime, " &
                    "                      Attendance.ApprovedBy, Attendance.ApprovedDate, Employees.DOJ, Employees.DOR, Employees.RecordStatus, " &
                    "                      Employees.EmployeeIdstr, Employees.EmployeeIdint, Employees.EmployeeStatus " &
                    "FROM (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN Attendance ON " &
                    "Employees.Id = Attendance.EmployeeId"

        vwEmployeePayslipComponents = "SELECT     EmployeePaySlips.EmployeeId, EmployeePaySlips.PayMonth, EmployeePaySlips.PayYear, PayRollComponents.PayRollComponent, PayRollComponents.PayRollComponentType, EmployeePaySlipComponents.Amount " &
                                      "FROM       (EmployeePaySlipComponents INNER JOIN EmployeePaySlips ON EmployeePaySlipComponents.EmployeePaySlipId = EmployeePaySlips.EmployeePaySlipId) INNER JOIN PayRollComponents ON EmployeePaySlipComponents.PayrollComponentId = PayRollComponents.PayRollComponentId"

        vwExportEmployees = "SELECT Employees.EmployeeId, Employees.EmployeeName, Employees.EmployeeSex," &
                            "Departments.DepartmentName, Designations.Designation,  EmploymentTypes.EmploymentType , Employees.FacilityCode, Employees.CardNumber, Employees.Password, Employees.EmployeeStatus, Employees.DOJ, Employees.DOC, Employees.DOR, Employees.DOB, Employees.BloodGroup, Employees.SpouseName, Employees.HealthInsurance, Employees.DrivingLicense, Employees.FatherName, Employees.MotherName, Employees.ContactNumber, Employees.EmergencyContact, Employees.EMail, Employees.PermanentAddress, Employees.PresentAddress, Employees.NationalID, Employees.BankAccount, Employees.IncomeTax FROM ((Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN Designations ON Employees.DesignationId = Designations.DesignationId) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId"

        ' HolidayGroups is joined twice, under the aliases a1 and a2, so both optional holiday
        ' group names come back as separately named columns.
        vwExportEmployeesExcel = "SELECT Employees.*, Departments.DepartmentName, Designations.Designation, EmploymentTypes.EmploymentType, Shifts.Shift, AttendanceRules.AttendanceRule,a1.HolidayGroupName as OptionalHolidayGroup1,a2.HolidayGroupName as OptionalHolidayGroup2 " &
                            "FROM (((((((Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN Designations ON Employees.DesignationId = Designations.DesignationId) INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId) " &
                            "LEFT JOIN Shifts ON Employees.ShiftId = Shifts.ShiftId) LEFT JOIN AttendanceRules ON Employees.AttendanceRuleId = AttendanceRules.AttendanceRuleId) " &
                            "LEFT JOIN HolidayGroups as a1  ON Employees.OptionalHolidayGroupId1=a1.HolidayGroupId) " &
                            "LEFT JOIN HolidayGroups as a2  ON Employees.OptionalHolidayGroupId2=a2.HolidayGroupId)"
    End Sub


    ''' <summary>
    ''' Produces a month roster with one row per employee on the requested page and one column per
    ''' day ("1".."31"). Days without a shift record show "-", and days with one show its ShiftCode.
    ''' </summary>
    Public Sub GetEmployeeShifts(ByRef varDataSet As DataSet, varDate As DateTime, _
                             ByVal CompanyId As Integer, _
                             ByVal DepartmentId As Integer, _
                             ByVal DesignationId As Integer, _
                             ByVal EmploymentTypeId As Integer, _
                             ByVal EmployeeId As String, _
                             ByVal Employeename As String, _
                             ByVal EmployeeStatus As String,
                             ByVal PageSize As Integer,
                             ByVal PageNumber As Integer,
                             ByRef TotalRecords As Integer, _
                             ByVal SystemUserId As Integer)
        Dim vDs As DataSet
        Dim vDo As DatabaseOp
        Dim v As Integer
        Dim D As Integer
        Dim vDv As DataView
        ' The grid code below assumes Tables(0) now holds the paged employees and has an Id
        ' column. That column is requested in this column list.
        GetEmployeesList(varDataSet, CompanyId, DepartmentId, DesignationId, EmploymentTypeId, EmployeeId, Employeename, EmployeeStatus, PageSize, PageNumber, TotalRecords, SystemUserId, " Id, EmployeeId, EmployeeName")

        v = 0
        ' Moves varDate to the last day of its month, so its Day value is the column count.
        ' Example: 2024-02-15 becomes "2024-02-01", then 2024-03-01, then 2024-02-29, which gives
        ' 29 day columns.
        varDate = CDate(varDate.ToString("yyyy-MM-01")).AddMonths(1).AddDays(-1)
        While v < varDate.Day
            varDataSet.Tables(0).Columns.Add(CStr(v + 1))
            v = v + 1
        End While
        v = 0
        D = 0
        While v < varDataSet.Tables(0).Rows.Count
            D = 1
            While D <= varDate.Day
                ' Every day cell is pre-filled so that days without a shift record show "-" rather
                ' than DBNull.
                varDataSet.Tables(0).Rows(v)(CStr(D)) = "-"
                D = D + 1
            End While
            v = v + 1
        End While
        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        ' The range runs from the 1st at 00:00:00 to the last day at 23:59:59. This relies on
        ' varDate having been moved to month end above; without that step, later days would be cut
        ' off.
        vDo.ExecuteQuery(vwEmployeeShift & " where AttendanceDate>=#" & varDate.ToString("yyyy-MM-01 00:00:00") & "# and AttendanceDate<=#" & varDate.ToString("yyyy-MM-dd 23:59:59") & "# ", Nothing, True)

        ' The connection is closed before the results are read; the code reads them from
        ' objDataSet afterwards.
        vDo.CloseConnection()
        vDs = vDo.objDataSet
        v = 0
        While v < varDataSet.Tables(0).Rows.Count
            ' EmployeeShifts.EmployeeId holds Employees.Id, so the filter uses the row's Id value.
            ' If two records fall on the same day, the later one in the view overwrites the
            ' earlier one.
            vDv = New DataView(vDs.Tables(0), " EmployeeId =" & CStr(varDataSet.Tables(0).Rows(v)("Id")) & " ", "", DataViewRowState.CurrentRows)
            D = 0
            While D < vDv.Count
                Dim varday = CDate(vDv(D)("AttendanceDate"))
                varDataSet.Tables(0).Rows(v)(CStr(varday.Day)) = vDv(D)("ShiftCode")
                D = D + 1
            End While
            v = v + 1
        End While
    End Sub

    ''' <summary>
    ''' Returns the raw shift records for export in varDataSet and always returns an empty string.
    ''' Zero CompanyId or DepartmentId means no filter on that field.
    ''' </summary>
    Public Function GetEmployeeShiftToExport(ByRef varDataSet As DataSet, varDate As DateTime, _
                             ByVal CompanyId As Integer, _
                             ByVal DepartmentId As Integer) As String
        Dim vDo As DatabaseOp
        ' The clause "Employees.Id > 0" gives a WHERE that later conditions can extend with "
        ' and". EmployeeId1 exposes the employee code because EmployeeShifts.EmployeeId holds the
        ' numeric Id.
        Dim commandtext As String = "Select EmployeeShifts.*, Shifts.*,Employees.EmployeeId as EmployeeId1 " &
        "from ((EmployeeShifts INNER JOIN   Shifts ON EmployeeShifts.ShiftId = Shifts.ShiftId) INNER JOIN Employees ON EmployeeShifts.EmployeeId = Employees.Id) INNER JOIN Departments ON Departments.DepartmentId = Employees.DepartmentId where Employees.Id > 0"
        If DepartmentId <> 0 Then
            commandtext = commandtext & " and Employees.DepartmentId=" & DepartmentId & " "
        End If
        If CompanyId <> 0 Then
            commandtext = commandtext & " and Departments.CompanyId=" & CompanyId & " "
        End If

        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        ' varDate is used as given, so the range ends on its own day. Example: 2024-02-15 covers
        ' 2024-02-01 00:00:00 through 2024-02-15 23:59:59.
        vDo.ExecuteQuery(commandtext & " and AttendanceDate>=#" & varDate.ToString("yyyy-MM-01 00:00:00") & "# and AttendanceDate<=#" & varDate.ToString("yyyy-MM-dd 23:59:59") & "# ", Nothing, True)

        vDo.CloseConnection()
        varDataSet = vDo.objDataSet
        Return ""
    End Function

    ''' <summary>
    ''' Builds a pay grid for one month. It adds one column per Payable component in SortOrder, then
    ''' GrossPay, then one column per Deductable component, then NetPay, and fills them from that
    ''' month's payslip components.
    ''' </summary>
    Public Sub GetEmployeePayslips(ByRef varDataSet As DataSet, varDate As DateTime, _
                             ByVal CompanyId As Integer, _
                             ByVal DepartmentId As Integer, _
                             ByVal DesignationId As Integer, _
                             ByVal EmploymentTypeId As Integer, _
                             ByVal EmployeeId As String, _
                             ByVal Employeename As String, _
                             ByVal EmployeeStatus As String,
                             ByVal PageSize As Integer,
                             ByVal PageNumber As Integer,
                             ByRef TotalRecords As Integer, _
                             ByVal SystemUserId As Integer)
        Dim vDs As DataSet
        Dim vDo As DatabaseOp
        Dim v As Integer
        Dim D As Integer

        Dim vDv As DataView

        GetEmployeesList(varDataSet, CompanyId, DepartmentId, DesignationId, EmploymentTypeId, EmployeeId, Employeename, EmployeeStatus, PageSize, PageNumber, TotalRecords, SystemUserId, " Id, EmployeeId, EmployeeName")

        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        Try
        ' Column names come from PayRollComponent values. DataColumnCollection.Add throws on a
        ' duplicate name, so component names must be unique and must not clash with existing
        ' columns such as GrossPay or NetPay.
        vDo.ExecuteQuery("select * from PayrollComponents where PayrollComponentType='Payable' order by SortOrder ", Nothing, True)
        Dim varDspayable = vDo.objDataSet
        v = 0
        While v < varDspayable.Tables(0).Rows.Count
            varDataSet.Tables(0).Columns.Add(varDspayable.Tables(0).Rows(v)("PayRollComponent"))
            v = v + 1
        End While
        varDataSet.Tables(0).Columns.Add("GrossPay")

        vDo.ExecuteQuery("select * from PayrollComponents where PayrollComponentType='Deductable'  order by SortOrder ", Nothing, True)
        Dim varDsdeductable = vDo.objDataSet
        v = 0
        While v < varDsdeductable.Tables(0).Rows.Count
            varDataSet.Tables(0).Columns.Add(varDsdeductable.Tables(0).Rows(v)("PayRollComponent")) 'Add Deductable(PayRoll) Components
            v = v + 1
        End While
        varDataSet.Tables(0).Columns.Add("NetPay")
        ' This query must run last inside the Try, because vDs below reads objDataSet and so gets
        ' this result rather than the component lists.
        vDo.ExecuteQuery(vwEmployeePayslipComponents & "  where PayMonth =" & varDate.Month & " and PayYear=" & varDate.Year & " ", Nothing, True)
        Finally
            ' Finally closes the connection even when a query or column add throws.
            vDo.CloseConnection()
        End Try
        vDs = vDo.objDataSet
        v = 0
        Dim D1 As Decimal
        Dim D2 As Decimal
        ' The totals are Decimal, so the amounts are summed as stored. For example, 0 + 100.5
        ' gives 100.5.
        Dim NetPay As Decimal
        While v < varDataSet.Tables(0).Rows.Count
            ' Payslips are matched by EmployeePaySlips.EmployeeId against the employee's Id, and
            ' each employee's totals restart at zero.
            vDv = New DataView(vDs.Tables(0), " EmployeeId =" & CStr(varDataSet.Tables(0).Rows(v)("Id")) & " ", "", DataViewRowState.CurrentRows)
            D = 0
            D1 = 0
            D2 = 0
            While (D < vDv.Count)


                ' The component name must exist as a column, so only components typed Payable or
                ' Deductable can be placed. A row naming any other component makes the indexer
                ' throw.
                varDataSet.Tables(0).Rows(v)(vDv(D)("PayrollComponent")) = vDv(D)("Amount")
                ' Every type other than "Payable" is summed as a deduction. Example: Payable 1000
                ' and 200 with a deduction of 150 give GrossPay 1200 and NetPay 1050.
                If vDv(D)("PayRollComponentType") = "Payable" Then
                    D1 = D1 + vDv(D)("Amount")
                Else
                    D2 = D2 + vDv(D)("Amount")
                End If
                D = D + 1
            End While
            NetPay = D1 - D2
            varDataSet.Tables(0).Rows(v)("GrossPay") = D1
            varDataSet.Tables(0).Rows(v)("NetPay") = NetPay

            v = v + 1
        End While
    End Sub



    ''' <summary>
    ''' Returns the single EmployeeLeaves row with the given id, or an empty table when there is
    ''' none.
    ''' </summary>
    Public Sub GetEmployeeLeaveDetails(ByRef varDataSet As DataSet, ByVal EmployeeLeaveId As Integer)
        Dim vDo As DatabaseOp
        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        vDo.ExecuteQuery("select * from Employeeleaves where EmployeeLeaveId = " & EmployeeLeaveId, Nothing, True)
        varDataSet = vDo.objDataSet

        vDo.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns the Attendance rows for one employee on one day. The EmployeeId argument is the
    ''' numeric Employees.Id that Attendance stores, and only the date part is compared.
    ''' </summary>
    Public Sub GetAttendanceLogDetails(ByRef varDataSet As DataSet, ByVal EmployeeId As Integer, ByVal AttendanceDate As Date)
        Dim vDo As DatabaseOp
        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        vDo.ExecuteQuery("select * from Attendance where EmployeeId = " & EmployeeId & " and attendanceDate = #" & AttendanceDate.ToString("yyyy-MM-dd") & "#", Nothing, True)
        varDataSet = vDo.objDataSet

        vDo.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns the single on-duty record with the given id, or an empty table when there is none.
    ''' </summary>
    Public Sub GetEmployeeOnDutyDetails(ByRef varDataSet As DataSet, ByVal EmployeeOnDutyRecordId As Integer)
        Dim vDo As DatabaseOp
        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        vDo.ExecuteQuery("select * from EmployeeOnDutyRecords where EmployeeOnDutyRecordId = " & EmployeeOnDutyRecordId, Nothing, True)
        varDataSet = vDo.objDataSet
        vDo.CloseConnection()
    End Sub

    ''' <summary>
    ''' Recomputes LeavesTaken for one employee for every leave type in one calendar year and
    ''' inserts the EmployeeLeaveTypes row if it is missing. All statements share one open
    ''' connection.
    ''' </summary>
    Public Sub RecalculateLeaves(ByVal LeaveYear As Integer, ByVal EmployeeId As Integer)
        Dim vDo As DatabaseOp
        Dim vDs As DataSet
        Dim ValuetobeUpdatedOrInsert As Double
        vDo = New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        vDo.ExecuteQuery("select * from LeaveTypes ", Nothing, True)
        vDs = vDo.objDataSet
        Dim v As Integer = 0
        While v < vDs.Tables(0).Rows.Count
            ' Each approved leave counts TotalDays * Duration, and only leaves lying entirely
            ' within the year are summed. Example: 3 days at 1 plus 1 day at 0.5 gives 3.5. A
            ' leave spanning Dec 31 to Jan 1 counts in neither year.
            vDo.ExecuteQuery("select sum(Total) from (Select   (TotalDays * Duration) AS Total " &
                             "from EmployeeLeaves " &
                             "where EmployeeId = " & EmployeeId & " and LeaveTypeId = " & vDs.Tables(0).Rows(v)("LeaveTypeId") & " and FromDate >= #" & LeaveYear & "-01-01# and ToDate <= #" & LeaveYear & "-12-31# and Status = 'Approved')  a", Nothing, True)

            ValuetobeUpdatedOrInsert = 0
            ' SUM over no rows returns NULL, which is treated as zero taken.
            If Not IsDBNull(vDo.objDataSet.Tables(0).Rows(0)(0)) Then
                ValuetobeUpdatedOrInsert = vDo.objDataSet.Tables(0).Rows(0)(0)
            End If

            vDo.ExecuteQuery("select * from EmployeeLeaveTypes " &
                             "where EmployeeId=" & EmployeeId & " and leaveTypeId=" & vDs.Tables(0).Rows(v)("LeaveTypeId") & " and LeaveYear =" & LeaveYear, Nothing, True)
            If vDo.objDataSet.Tables(0).Rows.Count = 0 Then
                ' A new row takes LeavesAllocated from the type's YearlyLimit. The invariant
                ' culture writes 3.5 as "3.5" even where the locale would write "3,5", which would
                ' break the SQL.
                vDo.ExecuteQuery("Insert into EmployeeLeaveTypes (EmployeeId, LeaveTypeId, LeavesTaken, LeavesAllocated, LeaveYear) values (" & EmployeeId & ", " & vDs.Tables(0).Rows(v)("LeaveTypeId") & ", " & ValuetobeUpdatedOrInsert.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & vDs.Tables(0).Rows(v)("YearlyLimit") & ", " & LeaveYear & ")", Nothing, True)

            Else 'update the LeavesTaken value of the employee's leave type record for the year in the table EmployeeLeaveTypes.
                ' Only LeavesTaken changes here, so an existing allocation is kept as it is.
                vDo.ExecuteQuery("Update EmployeeLeaveTypes set  LeavesTaken = " & ValuetobeUpdatedOrInsert.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where EmployeeId= " & EmployeeId & " and LeaveTypeId=" & vDs.Tables(0).Rows(v)("LeaveTypeId") & " and  LeaveYear=" & LeaveYear, Nothing, True)

            End If
            v = v + 1
        End While

        vDo.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns one page of leave records that overlap the date range, plus the total matching count
    ''' in TotalRecords. Columns chooses the projected fields, and the default list renames
    ''' EmployeeLeaveId to Id and Employees.Id to EmpID.
    ''' </summary>
    Public Sub GetEmployeeLeaves(ByRef varDataSet As DataSet, ByVal FromDate As DateTime, _
                                 ByVal Todate As DateTime, _
                                 ByVal CompanyId As Integer, _
                                 ByVal DepartmentId As Integer, _
                                 ByVal EmployeeId As String, _
                                 ByVal Employeename As String, _
                                 ByVal LeaveStatus As String, _
                                 ByVal LeaveTypeId As Integer, _
                                 ByVal PageSize As Integer,
                                 ByVal PageNumber As Integer,
                                 ByRef TotalRecords As Integer, _
                                 ByVal SystemUserId As Integer,
                                 Optional ByVal Columns As String = " EmployeeLeaveId as Id, FromDate, ToDate, EmployeeId, EmployeeName, LeaveType, LeaveValue as Duration, Status, ApprovedBy, ApprovedDate,ID as EmpID")

        ' A leave overlaps [FromDate, Todate] when it starts on or before Todate and ends on or
        ' after FromDate, so partly covered leaves are included.
        Dim commandtext As String = "  where RecordStatus <> 0 and FromDate <= #" & Todate.ToString("yyyy-MM-dd HH:mm:ss") & "# And ToDate >=#" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") & "#"
        If CompanyId <> 0 Then
            commandtext = commandtext & " and CompanyId = " & CompanyId
        Else
            ' With no company chosen, the list is limited to the companies in the system user's
            ' CompanyAccess. This assumes the user's row exists, because Rows(0) is read directly.
            Dim vDs As New DataSet
            Dim VDm As New SystemUsersManagement()
            VDm.GetSystemUserDetails(SystemUserId, vDs)
            If vDs.Tables(0).Rows(0)("CompanyAccess").ToString <> "" Then
                Dim CompIds As String = vDs.Tables(0).Rows(0)("CompanyAccess").ToString.Replace(";", ",")
                ' Mid drops the last character, which assumes a trailing separator. Example:
                ' "1;3;" becomes "1,3," and then "1,3". An empty CompanyAccess adds no company
                ' filter at all.
                commandtext = commandtext & " and CompanyId in (" & Mid(CompIds, 1, CompIds.Length - 1) & ")"
            End If
        End If

        If DepartmentId <> 0 Then
            commandtext = commandtext & " and Employees.DepartmentId = " & DepartmentId
        End If
        If EmployeeId <> "" Then
            ' A value containing the marker 'E' asks for an exact code match with the marker
            ' removed; otherwise the code is matched as a substring with LIKE. Single quotes are
            ' doubled in both cases.
            If EmployeeId.Contains("'E'") Then
                commandtext = commandtext & " and Employees.EmployeeId = '" & Replace(EmployeeId.Replace("'E'", ""), "'", "''") & "'"
            Else
                commandtext = commandtext & " and Employees.EmployeeId like '%" & Replace(EmployeeId, "'", "''") & "%'"
            End If
        End If
        If Employeename <> "" Then
            commandtext = commandtext & " and EmployeeName like '%" & Replace(Employeename, "'", "''") & "%'"
        End If
        If LeaveTypeId <> 0 Then
            commandtext = commandtext & " and LeaveTypes.LeaveTypeId = " & LeaveTypeId & ""
        End If
        ' The value "All" disables the status filter; any other value must equal Status exactly.
        If LeaveStatus <> "All" Then
            commandtext = commandtext & " and Status = '" & Replace(LeaveStatus, "'", "''") & "'"
        End If
        Dim vDo As New DatabaseOp
        vDo.OpenConnection(SDKLockPassword)
        vDo.ExecuteQuery("select count(1) from ( " & vwEmployeeLeaves & commandtext & ")  a", Nothing, True)
        varDataSet = vDo.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0)(0)
        Dim RecordsInLastPage As Integer
        RecordsInLastPage = PageSize
        ' Sizes the last page. Example: 23 records with PageSize 10 on page 3 gives 10 - (30 - 23)
        ' = 3. A page past the end, such as page 5, gives -17, which falls back to 10 below.
        If PageNumber * PageSize > TotalRecords Then
            RecordsInLastPage = PageSize - ((PageNumber * PageSize) - TotalRecords)
        End If
        If RecordsInLastPage < 1 Then
            RecordsInLastPage = PageSize
        End If
        ' Pages with nested TOP: take the first PageNumber*PageSize rows in ascending order, keep
        ' the last RecordsInLastPage of them by reversing the sort, then re-sort ascending and
        ' project Columns. Page 3 of 23 rows thus returns rows 21 to 23.
        Dim sql As String = "select Top " & (PageNumber * PageSize) & " * FROM ( " & vwEmployeeLeaves & commandtext & ")  a ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "
        Dim sql2 As String = "SELECT TOP " & RecordsInLastPage & " * FROM ( " & sql & " )  b ORDER BY Fromdate DESC, EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "
        Dim sql3 As String = " SELECT " & Columns & "  FROM (" & sql2 & ")  c   ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "
        vDo.ExecuteQuery(sql3, Nothing, True)

        ' This replaces the count result held in varDataSet by the page rows; TotalRecords already
        ' holds the count.
        varDataSet = vDo.objDataSet
        vDo.CloseConnection()

    End Sub



End Class
