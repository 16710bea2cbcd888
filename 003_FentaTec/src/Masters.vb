' Provides the data-access layer for the attendance and payroll master tables: designations,
' employment types, shifts, leave types, payroll components, attendance rules, holidays, freeze
' periods, companies, departments, shift rosters, company documents and a key-value Masters table.
' Every public method builds its own DatabaseOp, opens it with SDKLockPassword, runs one or more
' SQL statements built by string concatenation, closes it, and hands back either the DataSet from
' the last statement or values read from it through ByRef parameters. Text values pass through
' SqlText, date strings through SqlDateText and numeric strings through SqlNumber before being
' spliced into the SQL. Multi-step methods rely on objDataSet holding only the result of the most
' recent ExecuteQuery, so each existence check must be read before the next statement runs.
' Add/edit methods treat an id of 0 as "insert new", and they and the delete methods report a
' refusal by setting ErrorCode rather than by throwing.
Imports System.Net.Mail
Imports System.Management
Public Class Masters
    ''' <summary>
    ''' Passed unchanged to every OpenConnection call in this class; no method opens a connection
    ''' without it.
    ''' </summary>
    Dim SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"
    ''' <summary>
    ''' Base SELECT statements that the Get methods extend by appending WHERE and ORDER BY text, so
    ''' any clause added to them must still allow a trailing " where ..." or " Order by ...".
    ''' </summary>
    Dim vwDesignations = "Select * from Designations"
    Dim vwEmploymentTypes = "Select * from EmploymentTypes"
    Dim vwShifts = "Select * from Shifts"
    Dim vwLeaveTypes = "Select * from LeaveTypes"
    Dim vwPayRollComponents = "Select * from PayRollComponents"
    Dim vwAttendanceRules = "Select * from AttendanceRules"
    Dim vwHolidays = "Select * from Holidays"
    ''' <summary>
    ''' Selects HolidayGroupName, which lives in HolidayGroups, yet has no join of its own;
    ''' GetHolidays appends the INNER JOIN that makes the column resolvable, and the string cannot
    ''' be used on its own.
    ''' </summary>
    Dim vwHolidaysWithGroup = "Select Holidays.*,HolidayGroupName from Holidays"
    Dim vwHolidayGroups = "Select * from HolidayGroups"

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal without ending it,
    ''' e.g. O'Neil becomes O''Neil. A Nothing input is returned as Nothing, and concatenation then
    ''' treats it as empty text.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return Value
        Return Value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Removes every # so the value can be wrapped in the #...# date delimiters used by
    ''' CheckIsFreezed without closing the literal early. Other characters are left untouched.
    ''' </summary>
    Private Shared Function SqlDateText(ByVal Value As String) As String
        If Value Is Nothing Then Return Value
        Return Value.Replace("#", "")
    End Function
    ''' <summary>
    ''' Val reads the leading numeric part of the string and stops at the first character it cannot
    ''' use, so "12abc" gives 12 and "abc" or "" gives 0. Only a number's text ever reaches the SQL
    ''' through this function.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal Value As String) As String
        Return CStr(Val(Value))
    End Function

    ''' <summary>
    ''' Lists every designation ordered by Grade. The DataSet is read after CloseConnection, which
    ''' works because a DataSet holds its rows in memory once filled.
    ''' </summary>
    Public Sub GetDesignations(ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwDesignations & " Order by Grade")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns all columns of the single designation with this id; an unknown id yields an empty
    ''' table rather than an error.
    ''' </summary>
    Public Sub GetDesignationDetails(ByVal DesignationId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM Designations WHERE  DesignationId=" & DesignationId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetEmploymentTypes(ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwEmploymentTypes & " Order By EmploymentType ")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetEmploymentTypeDetails(ByVal EmploymentTypeId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM EmploymentTypes  WHERE EmploymentTypeId=" & EmploymentTypeId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' MasterKeyValue is written only when a row exists, so on a missing key it keeps whatever the
    ''' caller passed in. That lets the caller preload a default value.
    ''' </summary>
    Public Sub GetMasterKey(ByVal MasterKeyName As String, ByRef MasterKeyValue As String)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(" Select MasterKeyValue from Masters where MasterKey='" & SqlText(MasterKeyName) & "'")
        objDatabaseOp.CloseConnection()

        ' Item(0) is the only selected column, MasterKeyValue; if several rows share the key, only
        ' the first one returned is used.
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            MasterKeyValue = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0).ToString
        End If
    End Sub
    ''' <summary>
    ''' Performs an insert-or-update on one key: the existence probe decides which statement runs,
    ''' so the Masters table ends up with at most one row per key written through this method.
    ''' </summary>
    Public Sub SetMasterKey(ByVal MasterKeyName As String, ByRef MasterKeyValue As String)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Masters where MasterKey='" & SqlText(MasterKeyName) & "'")
        ' This count reflects the probe just above; the next ExecuteQuery replaces objDataSet, so
        ' the branch has to be decided here.
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into Masters (MasterKey, MasterKeyValue) values ('" & SqlText(MasterKeyName) & "','" & SqlText(MasterKeyValue) & "')")
        Else
            objDatabaseOp.ExecuteQuery(" Update Masters set MasterKeyValue ='" & SqlText(MasterKeyValue) & "' where MasterKey='" & SqlText(MasterKeyName) & "'")
        End If
        objDatabaseOp.CloseConnection()

    End Sub
    ''' <summary>
    ''' Guarantees the two reserved shifts, "WO" (Weekly Off) and "H" (Holiday), exist before
    ''' listing shifts. Both are seeded to span the whole day from 00:00:00 to 23:59:59 and are not
    ''' night shifts. With AllShifts False they are left out so pick-lists show only working shifts;
    ''' with True they are included.
    ''' </summary>
    Public Sub GetShifts(ByRef varDataSet As DataSet, Optional ByVal AllShifts As Boolean = False)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        ' The seeding runs on every call, not once, so the reserved rows reappear even if they
        ' were deleted after an earlier call.
        objDatabaseOp.ExecuteQuery("select * from Shifts where ShiftCode='WO'")
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into Shifts (ShiftCode, Shift, BeginTime, EndTime,IsNightShift) values ('WO','Weekly Off', '1900-01-01 00:00:00', '1900-01-01 23:59:59', 0)")
        End If
        objDatabaseOp.ExecuteQuery("select * from Shifts where ShiftCode='H'")
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into Shifts (ShiftCode, Shift, BeginTime, EndTime,IsNightShift) values ('H','Holiday', '1900-01-01 00:00:00', '1900-01-01 23:59:59', 0)")
        End If
        If AllShifts Then
            objDatabaseOp.ExecuteQuery(vwShifts & " Order by Shift")
        Else
            objDatabaseOp.ExecuteQuery(vwShifts & " where ShiftCode <> 'WO' and ShiftCode <> 'H' " & " Order by Shift")
        End If

        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetShiftDetails(ByVal ShiftId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM Shifts  WHERE ShiftId=" & ShiftId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Sets ShiftId to 0 before the lookup, so callers can treat 0 as "no shift with this code". If
    ''' several shifts share the code, the first returned row wins.
    ''' </summary>
    Public Sub GetShiftIdByShiftCode(ByVal ShiftCode As String, ByRef ShiftId As Integer)
        ShiftId = 0
        Dim objDatabaseOp As DatabaseOp
        objDatabaseOp = New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT ShiftId FROM Shifts  WHERE ShiftCode='" & SqlText(ShiftCode) & "' ")
        objDatabaseOp.CloseConnection()
        Dim objDsAttendanceRules As DataSet
        objDsAttendanceRules = New DataSet
        objDsAttendanceRules = objDatabaseOp.objDataSet
        If objDsAttendanceRules.Tables(0).Rows.Count > 0 Then
            ShiftId = CInt(objDsAttendanceRules.Tables(0).Rows(0)("ShiftId"))
        End If
    End Sub
    ''' <summary>
    ''' Maps an employee code, stored in the EmployeeId column, to the numeric Id key of Employees.
    ''' The result is 0 when no employee has that code.
    ''' </summary>
    Public Sub GetEmployeeIdByEmployeeCode(ByVal EmployeeCode As String, ByRef Id As Integer)
        Id = 0
        Dim objDatabaseOp As DatabaseOp
        objDatabaseOp = New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT Id FROM Employees  WHERE EmployeeId='" & SqlText(EmployeeCode) & "' ")
        objDatabaseOp.CloseConnection()
        Dim objDsEmployee As DataSet
        objDsEmployee = New DataSet
        objDsEmployee = objDatabaseOp.objDataSet
        If objDsEmployee.Tables(0).Rows.Count > 0 Then
            Id = CInt(objDsEmployee.Tables(0).Rows(0)("Id"))
        End If
    End Sub
    Public Sub GetLeaveTypes(ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwLeaveTypes)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetLeaveTypeDetails(ByVal LeaveTypeId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM LeaveTypes  WHERE LeaveTypeId=" & LeaveTypeId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' An empty PayrollComponentType returns every component; any other value returns only that
    ''' type. Both cases are ordered by SortOrder, and the WHERE clause is inserted before ORDER BY
    ''' so the SQL stays valid.
    ''' </summary>
    Public Sub GetPayRollComponents(ByRef varDataSet As DataSet, Optional ByVal PayrollComponentType As String = "")
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim ExtraWhere As String
        ExtraWhere = ""
        If PayrollComponentType <> "" Then
            ExtraWhere = " where PayRollComponentType='" & SqlText(PayrollComponentType) & "'"
        End If
        objDatabaseOp.ExecuteQuery(vwPayRollComponents & ExtraWhere & " order by SortOrder")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Two overloads share this name: this one lists every attendance rule, and the next one
    ''' returns only the rule with the given id.
    ''' </summary>
    Public Sub GetAttendanceRules(ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwAttendanceRules)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetAttendanceRules(ByVal AttendanceRuleId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM AttendanceRules  WHERE AttendanceRuleId=" & AttendanceRuleId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns holidays whose HolidayDate falls within the given calendar year, from Year-01-01
    ''' 00:00:00 through Year-12-31 23:59:59, joined to their group so HolidayGroupName is filled
    ''' in. For Year 2024 the range runs from the first second of January 1 to the last second of
    ''' December 31 of 2024.
    ''' </summary>
    Public Sub GetHolidays(ByVal Year As Integer, ByVal HolidayGroupId As String, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim myquery As String = vwHolidaysWithGroup & " INNER JOIN  HolidayGroups ON (Holidays.HolidayGroupId = HolidayGroups.HolidayGroupId) where HolidayDate between #" & Year & "-01-01 00:00:00# and #" & Year & "-12-31 23:59:59#"
        ' HolidayGroupId arrives as a string and is compared with the number 0, so VB converts it
        ' to a number for the test; "0" means "all groups" and skips the group filter.
        If HolidayGroupId <> 0 Then
            myquery = myquery & "and Holidays.HolidayGroupId=" & HolidayGroupId & ""
        End If

        objDatabaseOp.ExecuteQuery(myquery)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetHolidayDetails(ByVal HolidayId As Integer, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwHolidays & " where HolidayId=" & HolidayId)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Makes sure a group named 'General Holidays' exists, creating it if needed, before listing
    ''' groups. With IncludeAll False that built-in group is hidden, so callers see only the
    ''' user-defined groups; with True it is listed as well.
    ''' </summary>
    Public Sub GetHolidayGroups(ByRef varDataSet As DataSet, Optional ByVal IncludeAll As Boolean = False)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(" select HolidayGroupId from HolidayGroups where HolidayGroupName ='General Holidays'")
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into HolidayGroups (HolidayGroupName, Description) values('General Holidays','General Holidays')")
            ' The id read here is not kept, because the listing query below replaces objDataSet.
            objDatabaseOp.ExecuteQuery("Select Top 1 HolidayGroupId from HolidayGroups order by HolidayGroupId desc")
        End If

        Dim myquery As String = vwHolidayGroups
        If Not IncludeAll Then
            myquery &= " where HolidayGroupName <>'General Holidays'"
        End If
        objDatabaseOp.ExecuteQuery(myquery & "")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetHolidayGroupDetails(ByVal HolidayGroupId As Integer, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(vwHolidayGroups & " where HolidayGroupId=" & HolidayGroupId)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns the freeze rows recorded for one FreezeYear. Each row stores a FromDate to ToDate
    ''' span built by AddEditFreezeRecord.
    ''' </summary>
    Public Sub GetFreezeMonths(ByVal Year As Integer, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select * from FreezeMonths where FreezeYear = " & Year)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetFreezeMonthDetail(ByVal FreezeMonthId As Integer, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select * from FreezeMonths where FreezeMonthId = " & FreezeMonthId)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns 1 in IsAttendanceFreezed when CheckDay lies inside any freeze span, with both ends
    ''' inclusive, and 0 otherwise. The 0 is set first, so a query that finds nothing leaves a
    ''' definite answer.
    ''' </summary>
    Public Sub CheckIsFreezed(ByVal CheckDay As String, ByRef IsAttendanceFreezed As Integer)
        IsAttendanceFreezed = 0
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        ' CheckDay is inserted twice as a #-delimited date literal; its # characters are stripped
        ' first so the delimiters stay balanced. The string must be a date the database can parse.
        objDatabaseOp.ExecuteQuery("select 1 from FreezeMonths where #" & SqlDateText(CheckDay) & "# >= FromDate and #" & SqlDateText(CheckDay) & "# <= ToDate")
        objDatabaseOp.CloseConnection()
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            IsAttendanceFreezed = 1
        End If
    End Sub
    ''' <summary>
    ''' Refuses to delete a designation that any employee still points to, setting ErrorCode to 1.
    ''' ErrorCode is never reset here, so on success it keeps the caller's value; callers must pass
    ''' 0 to tell success from refusal.
    ''' </summary>
    Public Sub DeleteDesignation(ByVal DesignationId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where DesignationId = " & DesignationId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("delete from Designations where DesignationId = " & DesignationId)
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletion is allowed only when no employee pay structure and no payslip references the
    ''' component. Either reference sets ErrorCode to 1, and the payslip check runs only after the
    ''' pay-structure check finds nothing.
    ''' </summary>
    Public Sub DeletePayRollComponent(ByVal PayRollComponentId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from EmployeePayStructureComponents where PayRollComponentId = " & PayRollComponentId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("select 1 from EmployeePaySlipComponents where PayRollComponentId = " & PayRollComponentId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("delete from PayRollComponents where PayRollComponentId = " & PayRollComponentId)
            Else
                ErrorCode = 1
            End If
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Same guard as DeleteDesignation: any employee using the employment type blocks the delete,
    ''' and ErrorCode is left untouched on success.
    ''' </summary>
    Public Sub DeleteEmploymentType(ByVal EmployeeTypeId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where EmploymentTypeId = " & EmployeeTypeId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("delete from EmploymentTypes where EmploymentTypeId = " & EmployeeTypeId)
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' A shift is protected both by employees assigned to it directly and by EmployeeShifts rows;
    ''' either one sets ErrorCode to 1 and nothing is deleted.
    ''' </summary>
    Public Sub DeleteShift(ByVal ShiftId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where ShiftId = " & ShiftId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("select 1 from EmployeeShifts where ShiftId = " & ShiftId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("delete from Shifts where ShiftId = " & ShiftId)
            Else
                ErrorCode = 1
            End If
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Blocks deleting a leave type that any EmployeeLeaves row uses, whatever that leave's status.
    ''' </summary>
    Public Sub DeleteLeaveType(ByVal LeaveTypeId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from EmployeeLeaves where LeaveTypeId = " & LeaveTypeId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("delete from LeaveTypes where LeaveTypeId = " & LeaveTypeId)
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Blocks deleting an attendance rule still assigned to any employee, setting ErrorCode to 1.
    ''' </summary>
    Public Sub DeleteAttendanceRule(ByVal AttendanceRuleId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where AttendanceRuleId = " & AttendanceRuleId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("delete from AttendanceRules where AttendanceRuleId = " & AttendanceRuleId)
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes unconditionally; nothing else in this class is checked for references to a single
    ''' holiday, and a missing id simply deletes no rows.
    ''' </summary>
    Public Sub DeleteHoliday(ByVal HolidayId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("delete from Holidays where HolidayId = " & HolidayId)
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Uses two distinct codes: 1 when an employee has the group as OptionalHolidayGroupId1 or
    ''' OptionalHolidayGroupId2, and 2 when holidays still belong to the group. The employee check
    ''' runs first, so a group with both kinds of reference reports 1.
    ''' </summary>
    Public Sub DeleteHolidayGroup(ByVal HolidayGroupId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where ( OptionalHolidayGroupId1 = " & HolidayGroupId & " or OptionalHolidayGroupId2 = " & HolidayGroupId & ")")
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("select 1 from Holidays where  HolidayGroupId = " & HolidayGroupId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("delete from HolidayGroups where HolidayGroupId = " & HolidayGroupId)
            Else
                ErrorCode = 2
            End If
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Removes one freeze span by id. The dates it covered then stop being reported as frozen by
    ''' CheckIsFreezed.
    ''' </summary>
    Public Sub DeleteFreezeRecord(ByVal FreezeMonthId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("delete from FreezeMonths where FreezeMonthId = " & FreezeMonthId)
        objDatabaseOp.CloseConnection()


    End Sub
    ''' <summary>
    ''' An AttendanceRuleId of 0 means insert and any other value means update that rule. In both
    ''' paths the rule name must be unique: on insert no row may have it, and on update no other row
    ''' may have it. A clash sets ErrorCode to 1 and writes nothing. After an insert the new id is
    ''' returned through AttendanceRuleId.
    ''' </summary>
    Public Sub AddEditAttendanceRule(ByVal AttendanceRule As String, ByVal LateComingGraceTime As Integer, ByVal EarlyGoingGraceTime As Integer, ByVal AttendanceFormula As String, ByVal WeeklyOff1 As String, ByVal WeeklyOff2 As String, ByVal WeeklyHalfDay As String, ByVal FullDayDuration As Integer, ByVal HalfDayDuration As Integer, ByRef AttendanceRuleId As Integer, ByVal isDeductBreakHrs As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If AttendanceRuleId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from AttendanceRules where AttendanceRule ='" & SqlText(AttendanceRule) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into AttendanceRules (AttendanceRule, LateComingGraceTime, EarlyGoingGraceTime, AttendanceFormula, WeeklyOff1, WeeklyOff2, WeeklyHalfDay, FullDayDuration, HalfDayDuration,DeductBreakHrs) values('" & SqlText(AttendanceRule) & "'," & LateComingGraceTime & "," & EarlyGoingGraceTime & ",'" & SqlText(AttendanceFormula) & "','" & SqlText(WeeklyOff1) & "','" & SqlText(WeeklyOff2) & "', '" & SqlText(WeeklyHalfDay) & "', " & FullDayDuration & ", " & HalfDayDuration & "," & isDeductBreakHrs & " )")
                ' Reads the new row's id back as the highest AttendanceRuleId in the table, which
                ' is the row just inserted when ids increase and no other insert has happened in
                ' between.
                objDatabaseOp.ExecuteQuery("Select Top 1 AttendanceRuleId from AttendanceRules order by AttendanceRuleId desc")
                AttendanceRuleId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("AttendanceRuleId")
            Else
                ErrorCode = 1
            End If
        Else
            ' Excluding the row's own id lets a rule be saved again with its unchanged name
            ' without counting itself as a duplicate.
            objDatabaseOp.ExecuteQuery(" select 1 from AttendanceRules where AttendanceRule ='" & SqlText(AttendanceRule) & "' and AttendanceRuleId <> " & AttendanceRuleId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update AttendanceRules set  AttendanceRule='" & SqlText(AttendanceRule) & "', LateComingGraceTime=" & LateComingGraceTime & ", EarlyGoingGraceTime=" & EarlyGoingGraceTime & ", AttendanceFormula='" & SqlText(AttendanceFormula) & "', WeeklyOff1='" & SqlText(WeeklyOff1) & "', WeeklyOff2='" & SqlText(WeeklyOff2) & "', WeeklyHalfDay='" & SqlText(WeeklyHalfDay) & "', FullDayDuration=" & FullDayDuration & ", HalfDayDuration= " & HalfDayDuration & ",DeductBreakHrs= " & isDeductBreakHrs & " where AttendanceRuleId = " & AttendanceRuleId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Follows the same insert/update pattern as AddEditAttendanceRule, with Designation as the
    ''' unique name; Grade is stored as quoted text.
    ''' </summary>
    Public Sub AddEditDesignation(ByVal Designation As String, ByVal Grade As String, ByVal Description As String, ByRef DesignationId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If DesignationId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from Designations where Designation ='" & SqlText(Designation) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('" & SqlText(Designation) & "','" & SqlText(Description) & "','" & SqlText(Grade) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc")
                DesignationId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DesignationId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from Designations where Designation ='" & SqlText(Designation) & "' and DesignationId <> " & DesignationId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update Designations set Designation = '" & SqlText(Designation) & "',  Description = '" & SqlText(Description) & "',Grade ='" & SqlText(Grade) & "' where DesignationId = " & DesignationId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Records a freeze span that starts on Day/Month/Year and lasts one calendar month minus a
    ''' day. For example, day 15 of month 3 gives a span ending on day 14 of month 4, and day 1 of
    ''' month 2 ends on the last day of month 2. Any existing freeze for the same month and year,
    ''' and the row with the passed FreezeMonthId, are removed first, so a month holds one freeze
    ''' span and editing replaces the old row with a new id. The function always returns 0.
    ''' </summary>
    Public Function AddEditFreezeRecord(ByVal Day As Integer, ByVal Month As Integer, ByVal Year As Integer, ByRef FreezeMonthId As Integer) As Integer
        Dim objDatabaseOp As New DatabaseOp
        Dim objDtFromdate As New DateTime
        ' Built without zero padding, e.g. Year-3-5, and parsed by CDate; an impossible day such
        ' as day 31 of month 2 makes CDate throw before any SQL runs.
        Dim myfromdate As String = Year & "-" & Month & "-" & Day
        objDtFromdate = CDate(myfromdate)
        Dim myTodate As String = objDtFromdate.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd")
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery(" delete from FreezeMonths where FreezeMonth = " & Month & " and FreezeYear = " & Year)
        ' With FreezeMonthId 0, as for a new record, this matches nothing unless a row with id 0
        ' exists.
        objDatabaseOp.ExecuteQuery(" delete from FreezeMonths where FreezeMonthId = " & FreezeMonthId)
        objDatabaseOp.ExecuteQuery("Insert into FreezeMonths (FreezeDay, FreezeMonth, FreezeYear, FromDate, ToDate) values(" & Day & "," & Month & "," & Year & ",'" & myfromdate & "', '" & myTodate & "')")
        objDatabaseOp.ExecuteQuery("Select Top 1 FreezeMonthId from Freezemonths order by FreezeMonthId desc")
        FreezeMonthId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("FreezeMonthId")
        objDatabaseOp.CloseConnection()
        Return 0
    End Function
    ''' <summary>
    ''' Same insert/update pattern as AddEditDesignation, keyed on a unique EmploymentType name.
    ''' </summary>
    Public Sub AddEditEmploymentType(ByVal EmploymentType As String, ByVal Description As String, ByRef EmploymentTypeId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If EmploymentTypeId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from EmploymentTypes where EmploymentType ='" & SqlText(EmploymentType) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('" & SqlText(EmploymentType) & "','" & SqlText(Description) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc")
                EmploymentTypeId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from EmploymentTypes where EmploymentType ='" & SqlText(EmploymentType) & "' and EmploymentTypeId <> " & EmploymentTypeId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update EmploymentTypes set EmploymentType = '" & SqlText(EmploymentType) & "',  Description = '" & SqlText(Description) & "' where EmploymentTypeId = " & EmploymentTypeId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' A holiday is a duplicate when another holiday in the same group already falls on the same
    ''' date, so the same date may appear in different groups. The time of HolidayDate is dropped by
    ''' formatting it with a fixed 00:00:00, so every holiday is stored at midnight.
    ''' </summary>
    Public Sub AddEditHoliday(ByVal Holiday As String, ByVal HolidayDate As Date, ByVal HolidayGroupId As String, ByRef HolidayId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If HolidayId = 0 Then
            ' The group id passes through SqlNumber for the check but is written as quoted text by
            ' SqlText in the insert and update; a non-numeric group id is therefore checked as 0
            ' yet stored as typed.
            objDatabaseOp.ExecuteQuery(" select 1 from Holidays where HolidayDate =#" & HolidayDate.ToString("yyyy-MM-dd 00:00:00") & "# and HolidayGroupId = " & SqlNumber(HolidayGroupId) & "")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into Holidays (Holiday, HolidayDate,HolidayGroupId) values('" & SqlText(Holiday) & "','" & HolidayDate.ToString("yyyy-MM-dd 00:00:00") & "','" & SqlText(HolidayGroupId) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 HolidayId from Holidays order by HolidayId desc")
                HolidayId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("HolidayId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from Holidays where HolidayDate =#" & HolidayDate.ToString("yyyy-MM-dd 00:00:00") & "# and HolidayGroupId = " & SqlNumber(HolidayGroupId) & " and HolidayId <> " & HolidayId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update Holidays set Holiday = '" & SqlText(Holiday) & "',  HolidayDate = '" & HolidayDate.ToString("yyyy-MM-dd 00:00:00") & "',HolidayGroupId ='" & SqlText(HolidayGroupId) & "' where HolidayId = " & HolidayId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Same insert/update pattern, keyed on a unique HolidayGroupName; 'General Holidays' gets no
    ''' special handling here.
    ''' </summary>
    Public Sub AddEditHolidayGroup(ByVal HolidayGroup As String, ByVal Description As String, ByRef HolidayGroupId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If HolidayGroupId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from HolidayGroups where HolidayGroupName ='" & SqlText(HolidayGroup) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into HolidayGroups (HolidayGroupName, Description) values('" & SqlText(HolidayGroup) & "','" & SqlText(Description) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 HolidayGroupId from HolidayGroups order by HolidayGroupId desc")
                HolidayGroupId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("HolidayGroupId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from HolidayGroups where HolidayGroupName ='" & SqlText(HolidayGroup) & "' and HolidayGroupId <> " & HolidayGroupId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update HolidayGroups set HolidayGroupName = '" & SqlText(HolidayGroup) & "',  Description = '" & SqlText(Description) & "' where HolidayGroupId = " & HolidayGroupId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Same insert/update pattern keyed on a unique LeaveType name. LeaveTypeCode is not checked
    ''' for duplicates, so two leave types may share a code.
    ''' </summary>
    Public Sub AddEditLeaveType(ByVal LeaveType As String, ByVal LeaveTypeCode As String, ByVal Description As String, ByVal CarryForwardLimit As Integer, ByVal YearlyLimit As Integer, ByVal IsPaidLeave As Integer, ByRef LeaveTypeId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If LeaveTypeId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from LeaveTypes where LeaveType ='" & SqlText(LeaveType) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into LeaveTypes (LeaveType, LeaveTypeCode, Description, CarryForwardLimit, YearlyLimit,IsPaidLeave) values('" & SqlText(LeaveType) & "','" & SqlText(LeaveTypeCode) & "','" & SqlText(Description) & "'," & CarryForwardLimit & ", " & YearlyLimit & ", " & IsPaidLeave & ")")
                objDatabaseOp.ExecuteQuery("Select Top 1 LeaveTypeId from LeaveTypes order by LeaveTypeId desc")
                LeaveTypeId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("LeaveTypeId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from LeaveTypes where LeaveType ='" & SqlText(LeaveType) & "' and LeaveTypeId <> " & LeaveTypeId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then

                objDatabaseOp.ExecuteQuery("Update LeaveTypes set LeaveType = '" & SqlText(LeaveType) & "',  LeaveTypeCode = '" & SqlText(LeaveTypeCode) & "',Description ='" & SqlText(Description) & "', CarryForwardLimit=" & CarryForwardLimit & ", YearlyLimit=" & YearlyLimit & ", IspaidLeave=" & IsPaidLeave & " where LeaveTypeId = " & LeaveTypeId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Despite the name, this both inserts (PayrollComponentId 0) and updates (any other id), keyed
    ''' on a unique PayrollComponent name. SortOrder is written as quoted text.
    ''' </summary>
    Public Sub AddPayrollComponent(ByVal PayrollComponent As String, ByVal Description As String, ByVal SortOrder As String, ByVal PayrollComponentType As String, ByRef PayrollComponentId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If PayrollComponentId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from PayrollComponents where PayrollComponent ='" & SqlText(PayrollComponent) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into PayrollComponents (PayrollComponent, PayrollComponentType, Description, SortOrder) values('" & SqlText(PayrollComponent) & "','" & SqlText(PayrollComponentType) & "','" & SqlText(Description) & "','" & SqlText(SortOrder) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 PayrollComponentId from PayrollComponents order by PayrollComponentId desc")
                PayrollComponentId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("PayrollComponentId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from PayrollComponents where PayrollComponent ='" & SqlText(PayrollComponent) & "' and PayrollComponentId <> " & PayrollComponentId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update PayrollComponents set PayrollComponent = '" & SqlText(PayrollComponent) & "',  PayrollComponentType = '" & SqlText(PayrollComponentType) & "',Description ='" & SqlText(Description) & "', SortOrder='" & SqlText(SortOrder) & "' where PayrollComponentId = " & PayrollComponentId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' On insert a shift is refused when either its name or its ShiftCode already exists; on update
    ''' only the name is checked against other rows. Begin and end times are formatted as yyyy-MM-dd
    ''' HH:mm:ss. The four break times are concatenated through Date's default string conversion, so
    ''' their text follows the current culture's date format.
    ''' </summary>
    Public Sub AddEditShift(ByVal Shift As String, ByVal ShiftCode As String, ByVal IsNightShift As Integer, ByVal BeginTime As Date, ByVal EndTime As Date, ByRef ShiftId As Integer, ByVal isFlexShift As Integer, ByVal isBreak1 As Integer, ByVal BR1StartTime As Date, ByVal BR1EndTime As Date, ByVal isBreak2 As Integer, ByVal BR2StartTime As Date, ByVal BR2EndTime As Date, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If ShiftId = 0 Then
            ' This check also catches the reserved codes WO and H seeded by GetShifts, so a new
            ' shift cannot reuse them.
            objDatabaseOp.ExecuteQuery(" select 1 from Shifts where Shift ='" & SqlText(Shift) & "' or ShiftCode = '" & SqlText(ShiftCode) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into Shifts (Shift, ShiftCode, BeginTime ,EndTime, IsNightShift,IsBreak1,Break1BeginTime,Break1EndTime,IsBreak2,Break2BeginTime,Break2EndTime,IsFlexShift) values('" & SqlText(Shift) & "','" & SqlText(ShiftCode) & "','" & BeginTime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & EndTime.ToString("yyyy-MM-dd HH:mm:ss") & "'," & IsNightShift & "," & isBreak1 & ",'" & BR1StartTime & "','" & BR1EndTime & "'," & isBreak2 & ",'" & BR2StartTime & "','" & BR2EndTime & "'," & isFlexShift & ")")
                objDatabaseOp.ExecuteQuery("Select Top 1 ShiftId from Shifts order by ShiftId desc")
                ShiftId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ShiftId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from Shifts where Shift ='" & SqlText(Shift) & "' and ShiftId <> " & ShiftId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update Shifts set Shift = '" & SqlText(Shift) & "',  ShiftCode = '" & SqlText(ShiftCode) & "',BeginTime ='" & BeginTime.ToString("yyyy-MM-dd HH:mm:ss") & "', EndTime='" & EndTime.ToString("yyyy-MM-dd HH:mm:ss") & "', IsNightShift = " & IsNightShift & ",IsBreak1=" & isBreak1 & ",Break1BeginTime='" & BR1StartTime & "',Break1EndTime='" & BR1EndTime & "',IsBreak2=" & isBreak2 & ",Break2BeginTime='" & BR2StartTime & "',Break2EndTime='" & BR2EndTime & "',IsFlexShift=" & isFlexShift & " where ShiftId = " & ShiftId)

            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' The user's CompanyAccess value is treated as a semicolon-separated list of company ids
    ''' ending in a separator. An empty value means access to every company. For example, "3;7;"
    ''' becomes "3,7," and then "3,7", giving IN (3,7). Rows(0) assumes the user row exists; an
    ''' unknown SystemUserId makes that read throw.
    ''' </summary>
    Public Sub GetCompanies(ByRef objDataSet As DataSet, ByVal SystemUserId As Integer)

        Dim CompIds As String
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT CompanyAccess from SystemUsers where SystemUserId = " & SystemUserId)
        CompIds = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0).ToString
        If CompIds = "" Then
            objDatabaseOp.ExecuteQuery("SELECT * FROM COMPANIES  ORDER BY  COMPANYNAME ")
        Else
            CompIds = CompIds.Replace(";", ",")
            ' Removes the final character, which for the expected trailing-semicolon form is the
            ' separator that became a comma.
            CompIds = Mid(CompIds, 1, CompIds.Length - 1)
            objDatabaseOp.ExecuteQuery("SELECT * FROM COMPANIES where COMPANYId in (" & CompIds & " ) ORDER BY  COMPANYNAME ")
        End If

        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Before listing, removes the company's 'Unknown' department when no active employee
    ''' (RecordStatus 1) belongs to it. The list is then filtered by a substring match on
    ''' DepartmentName when one is given and ordered by Grade, then name.
    ''' </summary>
    Public Sub GetDepartments(ByVal CompanyId As Integer, ByVal DepartmentName As String, ByRef objDataSet As DataSet)
        Dim myquery As String

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        'Check if exists or not 
        objDatabaseOp.ExecuteQuery("SELECT     COUNT(1)  " & _
                                   "FROM         Employees INNER JOIN " & _
                                   " Departments ON (Employees.DepartmentId = Departments.DepartmentId) " & _
                                   "WHERE     (Departments.CompanyId = " & CompanyId & ") AND (Departments.DepartmentName = 'Unknown') AND (Employees.RecordStatus = 1 )")

        ' COUNT(1) always returns exactly one row, so Rows(0) is present; its value 0 is what
        ' allows the delete.
        If objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0) = 0 Then
            objDatabaseOp.ExecuteQuery("delete from Departments where DepartmentName = 'Unknown' and CompanyId = " & CompanyId)
        End If
        myquery = "SELECT * FROM DEPARTMENTS WHERE COMPANYID=" & CompanyId & ""
        If (DepartmentName <> "") Then
            ' The name is wrapped in % wildcards so any department containing the text matches;
            ' SqlText protects only the quotes.
            myquery &= " And DEPARTMENTNAME LIKE '%" & SqlText(DepartmentName) & "%'"
        End If
        myquery &= " ORDER BY GRADE, DEPARTMENTNAME"

        objDatabaseOp.ExecuteQuery(myquery)
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetCompanyDetails(ByVal CompanyId As Integer, ByRef objDataSet As DataSet)

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("SELECT * FROM COMPANIES  WHERE COMPANYID=" & CompanyId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetDepartmentDetails(ByVal DepartmentId As Integer, ByRef objDataSet As DataSet)

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("SELECT * FROM DEPARTMENTS WHERE  DEPARTMENTID=" & DepartmentId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Saves the company row with the same insert/update pattern keyed on a unique CompanyName,
    ''' then stores the logo only when the save was not refused and Logo is not Nothing. Passing
    ''' Nothing therefore keeps any existing logo.
    ''' </summary>
    Public Sub AddEditCompany(ByVal CompanyName As String, ByVal Description As String, ByRef CompanyId As Integer, ByVal Logo As Byte(), ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If CompanyId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from Companies where CompanyName ='" & SqlText(CompanyName) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into Companies (CompanyName, Description) values('" & SqlText(CompanyName) & "','" & SqlText(Description) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc")
                CompanyId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CompanyId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from Companies where CompanyName ='" & SqlText(CompanyName) & "' and CompanyId <> " & CompanyId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update Companies set CompanyName = '" & SqlText(CompanyName) & "',Description ='" & SqlText(Description) & "' where CompanyId = " & CompanyId)
            Else
                ErrorCode = 1
            End If
        End If
        If ErrorCode <> 1 Then
            If Logo IsNot Nothing Then
                ' EditCompanyLogo opens its own DatabaseOp; CompanyId here is the new id after an
                ' insert, so the logo lands on the row just created.
                EditCompanyLogo(CompanyId, Logo)
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Writes the image bytes with a parameterized UPDATE instead of text concatenation. The two
    ''' parameters are added in the order of the ? placeholders, image first and id second, and that
    ''' order has to match. Always returns 0.
    ''' </summary>
    Public Function EditCompanyLogo(ByVal Id As Integer, ByVal Pic() As Byte) As Integer
        Dim objDatabaseOp As DatabaseOp
        Dim param As QueryParameter
        Dim QueryParameters = New ArrayList

        param = New QueryParameter
        param.ParameterType = "ByteArray"
        param.m_Bytes = Pic
        param.ParameterName = "EmployeeImage"
        QueryParameters.Add(param)

        param = New QueryParameter
        param.ParameterType = "String"
        param.m_str = Id
        param.ParameterName = "Id"
        QueryParameters.Add(param)

        objDatabaseOp = New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("update Companies set Logo=? where CompanyId=?", QueryParameters)
        objDatabaseOp.CloseConnection()
        Return 0
    End Function
    ''' <summary>
    ''' Identical to EditCompanyLogo but targets Departments; the parameter order again matches the
    ''' ? placeholders.
    ''' </summary>
    Public Function EditDepartmentLogo(ByVal Id As Integer, ByVal Pic() As Byte) As Integer
        Dim objDatabaseOp As DatabaseOp
        Dim param As QueryParameter
        Dim QueryParameters = New ArrayList

        param = New QueryParameter
        param.ParameterType = "ByteArray"
        param.m_Bytes = Pic
        param.ParameterName = "EmployeeImage"
        QueryParameters.Add(param)

        param = New QueryParameter
        param.ParameterType = "String"
        param.m_str = Id
        param.ParameterName = "Id"
        QueryParameters.Add(param)

        objDatabaseOp = New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("update Departments set Logo=? where DepartmentId=?", QueryParameters)
        objDatabaseOp.CloseConnection()
        Return 0
    End Function
    ''' <summary>
    ''' Refuses, with Errorcode 1, to delete a company that still has departments. Otherwise it
    ''' deletes the company and then its CompanyDocuments rows. Errorcode is reset to 0 first, so
    ''' the caller gets a definite result either way.
    ''' </summary>
    Public Sub DeleteCompany(ByVal CompanyId As String, ByRef Errorcode As Integer)
        Dim objDatabaseOp As New DatabaseOp

        objDatabaseOp.OpenConnection(SDKLockPassword)
        Errorcode = 0
        objDatabaseOp.ExecuteQuery("select 1 from Departments where CompanyId = " & SqlNumber(CompanyId))
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            Errorcode = 1
        Else
            objDatabaseOp.ExecuteQuery("delete from COMPANIES WHERE COMPANYID=" & SqlNumber(CompanyId) & "")
            objDatabaseOp.ExecuteQuery("delete from CompanyDocuments WHERE COMPANYID=" & SqlNumber(CompanyId) & "")
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Department names must be unique within a company, not globally: both checks are scoped by
    ''' CompanyId. The update may also move the department to another company, and the check then
    ''' runs against that target company.
    ''' </summary>
    Public Sub AddEditDepartment(ByVal CompanyId As String, ByVal DepartmentName As String, ByVal Grade As Integer, ByVal Code As String, ByVal Description As String, ByRef DepartmentId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        If DepartmentId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from Departments where DepartmentName ='" & SqlText(DepartmentName) & "' and CompanyId = " & SqlNumber(CompanyId))
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('" & SqlText(DepartmentName) & "','" & Grade & "','" & SqlText(Code) & "','" & SqlText(Description) & "'," & SqlNumber(CompanyId) & ")")
                objDatabaseOp.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc")
                DepartmentId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DepartmentId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from Departments where DepartmentName ='" & SqlText(DepartmentName) & "' and DepartmentId <> " & DepartmentId & " and CompanyId = " & SqlNumber(CompanyId))
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update Departments set DepartmentName = '" & SqlText(DepartmentName) & "',  Grade = '" & Grade & "',  Code = '" & SqlText(Code) & "',Description ='" & SqlText(Description) & "', CompanyId=" & SqlNumber(CompanyId) & " where DepartmentId = " & DepartmentId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Only active employees (RecordStatus 1) block the delete, so a department whose employees are
    ''' all inactive is removed together with its DepartmentHeads rows.
    ''' </summary>
    Public Sub DeleteDepartment(ByVal DepartmentId As String, ByRef ErrorCode As Integer)
        ErrorCode = 0
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where RecordStatus =1 and DepartmentId = " & SqlNumber(DepartmentId))
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            ErrorCode = 1
        Else
            objDatabaseOp.ExecuteQuery("delete from DEPARTMENTS WHERE DEPARTMENTID=" & SqlNumber(DepartmentId) & "")
            objDatabaseOp.ExecuteQuery("delete from DepartmentHeads WHERE DEPARTMENTID=" & SqlNumber(DepartmentId) & "")
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the heads of one department with their name, designation, employment type and email.
    ''' Because all joins are INNER, a head whose employee lacks a matching designation or
    ''' employment type row is left out.
    ''' </summary>
    Public Sub GetDepartmentHeads(ByVal DepartmentId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT DepartmentHeads.EmployeeId, Employees.EmployeeName, Designations.Designation, EmploymentTypes.EmploymentType,Employees.Email FROM DepartmentHeads INNER JOIN (Designations INNER JOIN (EmploymentTypes INNER JOIN Employees ON EmploymentTypes.EmploymentTypeId = Employees.EmploymentTypeId) ON Designations.DesignationId = Employees.DesignationId) ON DepartmentHeads.EmployeeId = Employees.Id where DepartmentHeads.DepartmentId = " & DepartmentId & "")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Adds the employee as a head only if that department and employee pair is not already
    ''' present, so repeated calls leave a single row.
    ''' </summary>
    Public Sub AddEditDepartmentHeads(ByVal DepartmentId As String, ByVal EmployeeId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(" select 1 from DepartmentHeads where DepartmentId =" & SqlNumber(DepartmentId) & " and EmployeeId = " & EmployeeId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into DepartmentHeads (DepartmentId, EmployeeId) values (" & SqlNumber(DepartmentId) & ", " & EmployeeId & ")")
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes the one department and employee pairing; EmployeeId is declared ByRef but is only
    ''' read.
    ''' </summary>
    Public Sub DeleteDepartmentHeads(ByVal DepartmentId As String, ByRef EmployeeId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("delete from DEPARTMENTHEADS WHERE DEPARTMENTID=" & SqlNumber(DepartmentId) & " and EMPLOYEEID = " & EmployeeId)
        objDatabaseOp.CloseConnection()
    End Sub
    Public Sub GetRoleDetails(ByVal RoleId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM Roles  WHERE RoleId=" & RoleId & " ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    Public Sub GetAllDepartment(ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM DEPARTMENTS  ORDER BY  DEPARTMENTNAME ")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns every row of MasterSettings; the update methods below write all rows alike, since
    ''' they carry no WHERE clause.
    ''' </summary>
    Public Sub GetMasterSettings(ByRef objDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("SELECT * FROM MasterSettings")
        objDatabaseOp.CloseConnection()
        objDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Writes both the default shift settings and the default attendance-rule settings in one
    ''' UPDATE. It uses the same formatting as AddEditShift and AddEditAttendanceRule: fixed-format
    ''' begin and end times, culture-formatted break times and quote-doubled text. ErrorCode is
    ''' never set.
    ''' </summary>
    Public Sub UpdateMasterSettings(ByVal Shift As String, ByVal ShiftCode As String, ByVal IsNightShift As Integer, ByVal BeginTime As Date, ByVal EndTime As Date, ByVal isFlexShift As Integer, ByVal isBreak1 As Integer, ByVal BR1StartTime As Date, ByVal BR1EndTime As Date, ByVal isBreak2 As Integer, ByVal BR2StartTime As Date, ByVal BR2EndTime As Date, ByVal LateComingGraceTime As Integer, ByVal EarlyGoingGraceTime As Integer, ByVal AttendanceFormula As String, ByVal WeeklyOff1 As String, ByVal WeeklyOff2 As String, ByVal WeeklyHalfDay As String, ByVal FullDayDuration As Integer, ByVal HalfDayDuration As Integer, ByVal isDeductBreakHrs As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim myqry = ""
        myqry = "Update MasterSettings set  ShiftName = '" & SqlText(Shift) & "',  ShiftCode = '" & SqlText(ShiftCode) & "',BeginTime ='" & BeginTime.ToString("yyyy-MM-dd HH:mm:ss") & "', EndTime='" & EndTime.ToString("yyyy-MM-dd HH:mm:ss") & "', IsNightShift = " & IsNightShift & ",IsBreak1=" & isBreak1 & ",Break1BeginTime='" & BR1StartTime & "',Break1EndTime='" & BR1EndTime & "',IsBreak2=" & isBreak2 & ",Break2BeginTime='" & BR2StartTime & "',Break2EndTime='" & BR2EndTime & "',IsFlexShift=" & isFlexShift & ", LateComingGraceTime=" & LateComingGraceTime & ", EarlyGoingGraceTime=" & EarlyGoingGraceTime & ", AttendanceFormula='" & SqlText(AttendanceFormula) & "', WeeklyOff1='" & SqlText(WeeklyOff1) & "', WeeklyOff2='" & SqlText(WeeklyOff2) & "', WeeklyHalfDay='" & SqlText(WeeklyHalfDay) & "', FullDayDuration=" & FullDayDuration & ", HalfDayDuration= " & HalfDayDuration & ",DeductBreakHrs= " & isDeductBreakHrs & ""
        objDatabaseOp.ExecuteQuery(myqry)
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Updates only the shift-related columns of MasterSettings, leaving the attendance-rule
    ''' columns as they were.
    ''' </summary>
    Public Sub UpdateShiftMasterSettings(ByVal Shift As String, ByVal ShiftCode As String, ByVal IsNightShift As Integer, ByVal BeginTime As Date, ByVal EndTime As Date, ByVal isFlexShift As Integer, ByVal isBreak1 As Integer, ByVal BR1StartTime As Date, ByVal BR1EndTime As Date, ByVal isBreak2 As Integer, ByVal BR2StartTime As Date, ByVal BR2EndTime As Date, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim myqry = ""
        myqry = "Update MasterSettings set  ShiftName = '" & SqlText(Shift) & "',  ShiftCode = '" & SqlText(ShiftCode) & "',BeginTime ='" & BeginTime.ToString("yyyy-MM-dd HH:mm:ss") & "', EndTime='" & EndTime.ToString("yyyy-MM-dd HH:mm:ss") & "', IsNightShift = " & IsNightShift & ",IsBreak1=" & isBreak1 & ",Break1BeginTime='" & BR1StartTime & "',Break1EndTime='" & BR1EndTime & "',IsBreak2=" & isBreak2 & ",Break2BeginTime='" & BR2StartTime & "',Break2EndTime='" & BR2EndTime & "',IsFlexShift=" & isFlexShift & ""
        objDatabaseOp.ExecuteQuery(myqry)
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Updates only the attendance-rule columns of MasterSettings, leaving the shift columns as
    ''' they were.
    ''' </summary>
    Public Sub UpdateAttRuleMasterSettings(ByVal LateComingGraceTime As Integer, ByVal EarlyGoingGraceTime As Integer, ByVal AttendanceFormula As String, ByVal WeeklyOff1 As String, ByVal WeeklyOff2 As String, ByVal WeeklyHalfDay As String, ByVal FullDayDuration As Integer, ByVal HalfDayDuration As Integer, ByVal isDeductBreakHrs As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim myqry = ""
        myqry = "Update MasterSettings set  LateComingGraceTime=" & LateComingGraceTime & ", EarlyGoingGraceTime=" & EarlyGoingGraceTime & ", AttendanceFormula='" & SqlText(AttendanceFormula) & "', WeeklyOff1='" & SqlText(WeeklyOff1) & "', WeeklyOff2='" & SqlText(WeeklyOff2) & "', WeeklyHalfDay='" & SqlText(WeeklyHalfDay) & "', FullDayDuration=" & FullDayDuration & ", HalfDayDuration= " & HalfDayDuration & ",DeductBreakHrs= " & isDeductBreakHrs & ""
        objDatabaseOp.ExecuteQuery(myqry)
        objDatabaseOp.CloseConnection()
    End Sub
    Public Sub GetShiftRosters(ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("Select * from ShiftRosters")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Returns the single roster with this id, or an empty table when none matches.
    ''' </summary>
    Public Sub GetShiftRostersDetails(ByVal ShiftRosterId As Integer, ByRef varDataSet As DataSet)
        Dim objDatabaseOp As New DatabaseOp

        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("Select * from ShiftRosters where ShiftRosterId=" & ShiftRosterId & "")
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet
    End Sub
    ''' <summary>
    ''' Same insert/update pattern keyed on a unique ShiftRosterName. The new id comes back through
    ''' ShiftRosterId.
    ''' </summary>
    Public Sub AddEditShiftRoster(ByVal ShiftRosterName As String, ByRef ShiftRosterId As Integer, ByVal Description As String, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If ShiftRosterId = 0 Then
            objDatabaseOp.ExecuteQuery(" select 1 from ShiftRosters where ShiftRosterName ='" & SqlText(ShiftRosterName) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Insert into ShiftRosters (ShiftRosterName, Description) values('" & SqlText(ShiftRosterName) & "','" & SqlText(Description) & "')")
                objDatabaseOp.ExecuteQuery("Select Top 1 ShiftRosterId from ShiftRosters order by ShiftRosterId desc")
                ShiftRosterId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ShiftRosterId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabaseOp.ExecuteQuery(" select 1 from ShiftRosters where ShiftRosterName ='" & SqlText(ShiftRosterName) & "' and ShiftRosterId <> " & ShiftRosterId)
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabaseOp.ExecuteQuery("Update ShiftRosters set ShiftRosterName = '" & SqlText(ShiftRosterName) & "',  Description = '" & SqlText(Description) & "' where ShiftRosterId = " & ShiftRosterId)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' A roster assigned to any employee is refused with ErrorCode 1. Otherwise the roster row is
    ''' deleted first and its ShiftRostersShifts rows second. Any exception from either delete is
    ''' swallowed, so if the first one throws the second is skipped and the caller gets no error.
    ''' </summary>
    Public Sub DeleteShiftRoster(ByVal ShiftRosterId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select 1 from Employees where ShiftRosterId = " & ShiftRosterId)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            Try
                objDatabaseOp.ExecuteQuery("delete from ShiftRosters where ShiftRosterId = " & ShiftRosterId)
                objDatabaseOp.ExecuteQuery("delete from ShiftRostersShifts where ShiftRosterId = " & ShiftRosterId)
            Catch ex As Exception
            End Try
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the day-by-day shift assignments of one roster, with each row's ShiftCode taken from
    ''' Shifts. The join is wrapped as derived table "a" so the roster filter applies to its
    ''' columns. ErrorCode is not set.
    ''' </summary>
    Public Sub GetShiftRostershifts(ByVal ShiftRosterId As Integer, ByRef varDataSet As DataSet, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim WholeQry = "SELECT Shifts.ShiftCode, ShiftRostersShifts.ShiftRosterShiftId, ShiftRostersShifts.ShiftRosterId, ShiftRostersShifts.ShiftId, ShiftRostersShifts.ShiftDate FROM Shifts INNER JOIN ShiftRostersShifts ON Shifts.ShiftId = ShiftRostersShifts.ShiftId "
        objDatabaseOp.ExecuteQuery("select * from  ( " & WholeQry & " )  a  where  ShiftRosterId= " & ShiftRosterId.ToString, Nothing)
        objDatabaseOp.CloseConnection()
        varDataSet = objDatabaseOp.objDataSet

    End Sub
    ''' <summary>
    ''' Shiftdatelist is a comma-separated list of dates that must end with a comma: the loop stops
    ''' at Length - 1, so the last split part is never read. For example, "d1,d2," splits into three
    ''' parts and only d1 and d2 are used. For each date any existing entry of the roster is deleted
    ''' before the new shift is inserted, so a roster holds at most one shift per date.
    ''' </summary>
    Public Sub AddEditShiftRosterShifts(ByVal ShiftId As Integer, ByVal ShiftRosterId As Integer, ByVal ShiftCode As String, ByVal Shiftdatelist As String, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim i As Integer = 0
        Dim Shiftdate As DateTime

        While i < Shiftdatelist.Split(",").Length - 1
            ' The list is split again on each pass; CDate throws on a part that is not a date,
            ' leaving the earlier dates already saved.
            Shiftdate = CDate(Shiftdatelist.Split(",")(i))
            objDatabaseOp.ExecuteQuery(" Delete  From ShiftRostersShifts where ShiftRosterId= " & ShiftRosterId.ToString & " and Shiftdate= #" & Shiftdate.ToString("yyyy-MM-dd") & "# ")
            objDatabaseOp.ExecuteQuery("Insert into ShiftRostersShifts(ShiftRosterId,ShiftId,ShiftDate) values('" & ShiftRosterId.ToString & "','" & ShiftId.ToString & "','" & Shiftdate.ToString("yyyy-MM-dd") & "')")
            i = i + 1
        End While
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Uses the same trailing-comma list format as AddEditShiftRosterShifts and removes the
    ''' roster's entries for each listed date. The rows are matched by roster and date only, so
    ''' whatever shift is on those dates is removed.
    ''' </summary>
    Public Sub DeleteShiftRosterShiftsByShiftId(ByVal ShiftRosterId As Integer, ByVal Shiftdatelist As String, ByRef ErrorCode As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim Shiftdate As DateTime
        Dim i As Integer = 0
        While i < Shiftdatelist.Split(",").Length - 1
            Shiftdate = CDate(Shiftdatelist.Split(",")(i))
            objDatabaseOp.ExecuteQuery("Delete  From ShiftRostersShifts where ShiftRosterId= " & ShiftRosterId.ToString & " and Shiftdate= #" & Shiftdate.ToString("yyyy-MM-dd") & "# ")
            i = i + 1
        End While
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Unlike GetShiftIdByShiftCode, ShiftId is not reset here, so when no WO shift exists it keeps
    ''' the value the caller passed. GetShifts creates the WO row, so calling it first guarantees a
    ''' match.
    ''' </summary>
    Public Sub GetWOShiftId(ByRef ShiftId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select * from Shifts where ShiftCode='WO'")
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            ShiftId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ShiftId")
        End If
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the full CompanyDocuments row, including the stored file bytes, unlike
    ''' GetCompanyDocumentList.
    ''' </summary>
    Public Sub GetCompanyDocumentDetails( _
        ByRef varDataSet As DataSet, ByVal CompanyDocumentId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select * from CompanyDocuments where CompanyDocumentId = " & CompanyDocumentId)
        varDataSet = objDatabaseOp.objDataSet
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Saves document metadata first, inserting when CompanyDocumentId is 0 and updating otherwise,
    ''' and then writes FileData in a separate parameterized UPDATE on both paths. That ordering
    ''' means the row, and after an insert its new id, must exist before the bytes are stored. The
    ''' EmployeeId argument is what gets written into the CompanyId column.
    ''' </summary>
    Public Sub AddEditCompanyDocument( _
        ByVal DocumentName As String, _
        ByVal FileName As String, _
        ByVal Documentdate As Date, _
        ByVal FileData As Byte(), _
        ByVal Description As String, _
        ByVal EmployeeId As Integer, _
        ByRef CompanyDocumentId As Integer, _
    ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If CompanyDocumentId = 0 Then
            objDatabaseOp.ExecuteQuery("Insert into CompanyDocuments (CompanyId, DocumentName, Documentdate, Description, FileName) values('" & EmployeeId & "','" & SqlText(DocumentName) & "','" & Documentdate.ToString("yyyy-MM-dd") & "','" & SqlText(Description) & "','" & SqlText(FileName) & "')")
            objDatabaseOp.ExecuteQuery("Select Top 1 CompanyDocumentId from CompanyDocuments order by CompanyDocumentId desc")
            CompanyDocumentId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CompanyDocumentId")
        Else
            objDatabaseOp.ExecuteQuery("Update CompanyDocuments set DocumentName='" & SqlText(DocumentName) & "',Documentdate='" & Documentdate.ToString("yyyy-MM-dd") & "',Description='" & SqlText(Description) & "', FileName = '" & SqlText(FileName) & "' where CompanyDocumentId = " & CompanyDocumentId)
        End If
        ' Parameters are added in the order of the ? placeholders in the statement below, file
        ' bytes first and document id second.
        Dim QueryParameters = New ArrayList
        Dim param As QueryParameter
        param = New QueryParameter
        param.ParameterType = "ByteArray"
        param.m_Bytes = FileData
        param.ParameterName = "FileName"
        QueryParameters.Add(param)

        param = New QueryParameter
        param.ParameterType = "String"
        param.m_str = CompanyDocumentId
        param.ParameterName = "CompanyDocumentId"
        QueryParameters.Add(param)
        objDatabaseOp.ExecuteQuery("update CompanyDocuments set DocumentImage=? where CompanyDocumentId=?", QueryParameters)
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Lists a company's documents without the DocumentImage column, so the list stays light and
    ''' the bytes are fetched one at a time through GetCompanyDocumentDetails.
    ''' </summary>
    Public Sub GetCompanyDocumentList(ByRef varDataSet As DataSet, ByVal Id As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select CompanyDocumentId, CompanyId,DocumentName,Description,  DocumentDate, FileName from CompanyDocuments where CompanyId = " & Id)
        varDataSet = objDatabaseOp.objDataSet
        objDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes one document row. The Finally block closes the connection even when the lookup or
    ''' the delete throws, and the exception still reaches the caller.
    ''' </summary>
    Public Sub DeleteCompanyDocument( _
    ByVal CompanyDocumentId As Integer, _
    ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        Dim CompanyId As Integer
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Try
            objDatabaseOp.ExecuteQuery("select CompanyId from CompanyDocuments where CompanyDocumentId= " & CompanyDocumentId)
            ' Rows(0) throws when no document has this id, so the delete below runs only for an
            ' existing document.
            CompanyId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            objDatabaseOp.ExecuteQuery("Delete from CompanyDocuments where CompanyDocumentId =" & CompanyDocumentId & "")
        Finally
            objDatabaseOp.CloseConnection()
        End Try
    End Sub
End Class
