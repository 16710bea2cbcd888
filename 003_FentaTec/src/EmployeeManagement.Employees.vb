' Reads and writes employee records, with each method opening its own DatabaseOp connection,
' running SQL text built by concatenation, and taking the result from objDataSet right after each
' query. Lookups return the filled DataSet through a ByRef argument and set the error code to 0
' when at least one row came back and 1 when none did. The punch monitor combines four query
' results in memory: the filtered employee list, the day's device logs, all shifts and that day's
' shift assignments. From these it fills first and last punch times and a shift code for each
' employee. Add and edit methods first check for a clashing EmployeeId, then write the row and log
' an audit entry through AddEmployeeAuditLog, with text values passed through EscapeSql before
' being placed in quotes.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Web

Partial Public Class EmployeeManagement

#Region "Variable Declaration"
#End Region

    ''' <summary>
    ''' Builds one day's attendance view. varDataSet receives the employee list with four added
    ''' punch columns and a Shift column. TotalCount gets the number of listed employees, and
    ''' NoOfPresent gets how many of them have at least one device log on varDate's calendar day.
    ''' Only the date part of varDate matters.
    ''' </summary>
    Public Sub GetEmployeePunchMonitorData(ByRef varDataSet As DataSet, ByVal CompanyId As Integer, ByVal Employeename As String, ByVal varDate As DateTime, ByRef NoOfPresent As Integer, ByRef TotalCount As Integer)
        ' Rows with RecordStatus 0, or with an EmployeeStatus other than 'Active', never appear,
        ' whatever filters follow.
        Dim criteria As String = " where RecordStatus <> 0 and EmployeeStatus ='Active' "
        'optional filters

        If CompanyId <> 0 Then
            ' A CompanyId of 0 means no company filter, so employees of every company are listed.
            criteria += " and CompanyId = " & CompanyId
        End If

        ' In VB a Nothing string compares equal to "", so both skip the name filter. Any other
        ' value is matched as a substring anywhere in EmployeeName.
        If Employeename <> "" Then
            criteria += " and EmployeeName like '%" & EscapeSql(Employeename) & "%'"
        End If

        ' One DatabaseOp serves all four queries in this method.
        Dim objDatabaseop As New DatabaseOp()
        Dim DeviceLogDataSet As DataSet
        Dim ShiftDataSet As DataSet
        Dim EmployeeShiftsDataSet As DataSet
        objDatabaseop.OpenConnection(SDKLockPassword)
        Dim i As Integer
        ' The inner joins drop employees whose DepartmentId or DesignationId has no match. Sorting
        ' by EmployeeIdstr and then EmployeeIdint keeps ids that share a text part in numeric
        ' order, so 2 comes before 10.
        objDatabaseop.ExecuteQuery("SELECT Employees.Id, Employees.EmployeeId, Employees.EmployeeName, Employees.ShiftId, " + _
                                    " DepartmentName, Designation" + _
                                   " FROM (employees INNER JOIN Departments ON employees.DepartmentId = Departments.DepartmentId) INNER JOIN Designations ON employees.DesignationId = Designations.DesignationId" + criteria + " ORDER BY EMPLOYEEIDSTR , EMPLOYEEIDINT ", Nothing, True)
        ' The four punch columns are added without a type, so they hold strings and stay DBNull
        ' for employees with no log that day.
        objDatabaseop.objDataSet.Tables(0).Columns.Add("FirstPunch")
        objDatabaseop.objDataSet.Tables(0).Columns.Add("FirstPunchDevice")
        objDatabaseop.objDataSet.Tables(0).Columns.Add("LastPunch")
        objDatabaseop.objDataSet.Tables(0).Columns.Add("LastPunchDevice")
        ' varDataSet is taken from objDataSet before the next query runs, and each of the other
        ' three results is taken right after its own query in the same way.
        varDataSet = objDatabaseop.objDataSet
        ' The range runs from midnight of varDate's day up to, but not including, the next
        ' midnight, so a varDate at 14:30 still covers the whole day. The ascending LogDate order
        ' is what lets the loop below read the first and last punch by position.
        objDatabaseop.ExecuteQuery("select DeviceLogs.UserId, DeviceLogs.LogDate, Devices.Devicename from DeviceLogs inner Join Devices on (devices.DeviceId = DeviceLogs.DeviceId) where LogDate >= #" + varDate.ToString("yyyy-MM-dd 00:00:00") + "# and LogDate < #" + varDate.AddDays(1).ToString("yyyy-MM-dd 00:00:00") + "# order by LogDate Asc", Nothing, True)
        DeviceLogDataSet = objDatabaseop.objDataSet
        ' All shifts are loaded once, so each employee's shift code is found in memory instead of
        ' by one query per row.
        objDatabaseop.ExecuteQuery("select * from Shifts", Nothing, True)
        ShiftDataSet = objDatabaseop.objDataSet
        ' Only shift assignments for this exact date are read; in the loop they override an
        ' employee's default ShiftId.
        objDatabaseop.ExecuteQuery("select * from EmployeeShifts where AttendanceDate = #" + varDate.ToString("yyyy-MM-dd") + "# ", Nothing, True)
        EmployeeShiftsDataSet = objDatabaseop.objDataSet

        ' This column holds the shift code chosen in the loop; it is added after the other three
        ' queries have run.
        varDataSet.Tables(0).Columns.Add("Shift")
        i = 0
        ' TotalCount is fixed before the loop and counts every listed employee, present or not.
        TotalCount = varDataSet.Tables(0).Rows.Count
        NoOfPresent = 0
        While i < TotalCount
            Dim selectedShift As Integer = 0
            Dim selectedShiftCode As String = ""
            ' Logs are matched on the EmployeeId text, while shift assignments are matched on the
            ' numeric Id, so the two views use different keys for the same employee. The empty
            ' sort string keeps the table's ascending LogDate order.
            Dim LogView As DataView = New DataView(DeviceLogDataSet.Tables(0), " UserId ='" & varDataSet.Tables(0).Rows(i)("employeeId") & "'", "", DataViewRowState.CurrentRows)
            Dim EmployeeShiftsView As DataView = New DataView(EmployeeShiftsDataSet.Tables(0), " EmployeeId ='" & varDataSet.Tables(0).Rows(i)("Id") & "'", "", DataViewRowState.CurrentRows)
            ' Any log on the day, even a single one, counts the employee as present. With one
            ' punch, the first and last values are the same. For punches at 08:55, 13:02 and
            ' 18:10, FirstPunch is "08:55" and LastPunch is "18:10".
            If LogView.Count <> 0 Then
                NoOfPresent += 1
                varDataSet.Tables(0).Rows(i).BeginEdit()
                varDataSet.Tables(0).Rows(i)("FirstPunch") = CDate(LogView(0)("LogDate")).ToString("HH:mm")
                varDataSet.Tables(0).Rows(i)("FirstPunchDevice") = LogView(0)("DeviceName")

                varDataSet.Tables(0).Rows(i)("LastPunch") = CDate(LogView(LogView.Count - 1)("LogDate")).ToString("HH:mm")
                varDataSet.Tables(0).Rows(i)("LastPunchDevice") = LogView(LogView.Count - 1)("DeviceName")
                varDataSet.Tables(0).Rows(i).EndEdit()
            End If
            ' The employee's own ShiftId is the default. A row in that day's EmployeeShifts
            ' replaces it, and if there are several such rows, the first in the view wins.
            selectedShift = varDataSet.Tables(0).Rows(i)("ShiftId")
            If EmployeeShiftsView.Count > 0 Then
                selectedShift = EmployeeShiftsView(0)("ShiftId")
            End If

            selectedShiftCode = ""
            ' ShiftId 0 means no shift, so no lookup is made and Shift stays DBNull. A ShiftId
            ' with no matching Shifts row also leaves Shift DBNull.
            If selectedShift <> 0 Then
                Dim ShiftView As DataView = New DataView(ShiftDataSet.Tables(0), " ShiftId =" & selectedShift, "", DataViewRowState.CurrentRows)
                If ShiftView.Count > 0 Then
                    selectedShiftCode = ShiftView(0)("ShiftCode")
                End If
            End If

            If selectedShiftCode <> "" Then
                varDataSet.Tables(0).Rows(i)("Shift") = selectedShiftCode
            End If

            i += 1
        End While
        ' The loop itself runs no queries; it works only on the four results already held in
        ' memory.
        objDatabaseop.CloseConnection()
    End Sub

    ''' <summary>
    ''' Loads one employee by numeric Id, together with the CompanyId of their department.
    ''' varDataSet receives the result either way, with an empty table on a miss. An employee whose
    ''' DepartmentId matches no department is reported as not found because of the inner join.
    ''' </summary>
    Public Sub GetEmployee(ByVal Id As Integer, ByRef varDataSet As DataSet, ByRef errorCode As Integer)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(" select Employees.*, Departments.CompanyId from Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId where Employees.Id =" + Id.ToString, Nothing, True)
        ' The connection is closed before objDataSet is read, so the code relies on the rows
        ' already being held there.
        objDatabaseop.CloseConnection()
        varDataSet = objDatabaseop.objDataSet
        If objDatabaseop.objDataSet.Tables(0).Rows.Count > 0 Then
            errorCode = 0
        Else
            errorCode = 1
        End If
    End Sub

    ''' <summary>
    ''' Does the same lookup keyed on the EmployeeId text; VB picks this overload when a String is
    ''' passed. If several rows share the EmployeeId, all of them are returned and errorCode is
    ''' still 0.
    ''' </summary>
    Public Sub GetEmployee(ByVal EmployeeId As String, ByRef varDataSet As DataSet, ByRef errorCode As Integer)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(" select Employees.*, Departments.CompanyId from Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId where Employees.EmployeeId ='" & EscapeSql(EmployeeId) & "'", Nothing, True)
        objDatabaseop.CloseConnection()
        varDataSet = objDatabaseop.objDataSet
        If objDatabaseop.objDataSet.Tables(0).Rows.Count > 0 Then
            errorCode = 0
        Else
            errorCode = 1
        End If
    End Sub

    ''' <summary>
    ''' Appends a where clause to the query text held in vwEmployeeDetails, so that text must end
    ''' where a where clause can follow and must not carry its own. The result codes match those of
    ''' GetEmployee.
    ''' </summary>
    Public Sub GetEmployeeDetails(ByVal Id As Integer, ByRef varDataSet As DataSet, ByRef errorCode As Integer)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(vwEmployeeDetails & " where Employees.Id =" & Id.ToString, Nothing, True)
        objDatabaseop.CloseConnection()
        varDataSet = objDatabaseop.objDataSet
        If objDatabaseop.objDataSet.Tables(0).Rows.Count > 0 Then
            errorCode = 0
        Else
            errorCode = 1
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Integer overload, this does not use vwEmployeeDetails and makes no join; it
    ''' returns plain Employees columns only.
    ''' </summary>
    Public Sub GetEmployeeDetails(ByVal EmployeeId As String, ByRef varDataSet As DataSet, ByRef errorCode As Integer)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(" select * from Employees where Employees.EmployeeId = '" & EscapeSql(EmployeeId.ToString) & "'", Nothing, True)
        objDatabaseop.CloseConnection()
        varDataSet = objDatabaseop.objDataSet
        If objDatabaseop.objDataSet.Tables(0).Rows.Count > 0 Then
            errorCode = 0
        Else
            errorCode = 1
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as GetEmployeeDetails, appending the where clause to the query text
    ''' in vwEmployeeForDevice.
    ''' </summary>
    Public Sub GetEmployeeForDevice(ByVal Id As Integer, ByRef varDataSet As DataSet, ByRef errorCode As Integer)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(vwEmployeeForDevice & " where Employees.Id =" & Id.ToString, Nothing, True)

        objDatabaseop.CloseConnection()
        varDataSet = objDatabaseop.objDataSet
        If objDatabaseop.objDataSet.Tables(0).Rows.Count > 0 Then
            errorCode = 0
        Else
            errorCode = 1
        End If
    End Sub

    ''' <summary>
    ''' Gathers one row per Id into a new table and adds it to varDataSet, which must already exist
    ''' because the table is added to it rather than replacing it. Rows follow the order of IdList,
    ''' and a repeated Id yields a repeated row.
    ''' </summary>
    Public Sub GetEmployeesForDevice(ByVal IdList As List(Of Integer), ByRef varDataSet As DataSet)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)

        Dim dtTable As New DataTable
        ' An empty list runs no query and adds a table with no columns and no rows.
        If IdList.Count > 0 Then
            objDatabaseop.ExecuteQuery(vwEmployeeForDevice & " where Employees.Id =" & IdList(0).ToString, Nothing, True)
            ' The first result supplies the column names and types, and ImportRow copies values
            ' into the matching columns for every later row.
            For Each col As DataColumn In objDatabaseop.objDataSet.Tables(0).Columns
                dtTable.Columns.Add(col.ColumnName, col.DataType)
            Next
            ' Each Id must match at least one row, because Rows(0) is read without a count check.
            ' Only the first matching row is kept.
            dtTable.ImportRow(objDatabaseop.objDataSet.Tables(0).Rows(0))
            ' One query runs for each remaining Id, so a list of n Ids runs n queries on the
            ' single open connection.
            For i As Integer = 1 To IdList.Count - 1
                objDatabaseop.ExecuteQuery(vwEmployeeForDevice & " where Employees.Id =" & IdList(i).ToString, Nothing, True)
                dtTable.ImportRow(objDatabaseop.objDataSet.Tables(0).Rows(0))
            Next

        End If

        objDatabaseop.CloseConnection()
        varDataSet.Tables.Add(dtTable)
    End Sub

    ''' <summary>
    ''' Returns ids, names, fingerprint and image data for employees whose RecordStatus is exactly
    ''' 1. This is a narrower set than the RecordStatus &lt;&gt; 0 used by the punch monitor.
    ''' </summary>
    Public Sub GetEmployeeFpList(ByRef varDataset As DataSet)
        'getting employee details
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery(" select Id, EmployeeId, EmployeeName, Fingerprint,EmployeeImage from Employees where RecordStatus = 1 ", Nothing, True)
        objDatabaseop.CloseConnection()
        varDataset = objDatabaseop.objDataSet
    End Sub

    ''' <summary>
    ''' On success ErrorCode is not assigned and keeps the value the caller passed in, while Id
    ''' receives the new row's Id.
    ''' </summary>
    Public Sub AddEmployee(ByVal employeeInfo As Employee, ByRef Id As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        ' The duplicate check only looks at records with RecordStatus = 1, so an EmployeeId held
        ' only by other records can be added again. A duplicate returns ErrorCode 1 and inserts
        ' nothing; a failed insert returns ErrorCode 2.
        objDatabaseop.ExecuteQuery(" select 1 from Employees where EmployeeId ='" & EscapeSql(employeeInfo.EmployeeId) & "' and recordstatus =1 ", Nothing, True)

        ' Negative child counts are raised to 0 before they are written.
        If objDatabaseop.objDataSet.Tables(0).Rows.Count = 0 Then
            If employeeInfo.NumberOfMaleChildren < 0 Then
                employeeInfo.NumberOfMaleChildren = 0
            End If
            If employeeInfo.NumberOfFemaleChildren < 0 Then
                employeeInfo.NumberOfFemaleChildren = 0
            End If


            Try
                ' Numeric fields go in unquoted, and text fields go inside single quotes after
                ' EscapeSql. Fingerprint, image and face data are not part of this insert; only
                ' NumberOfFingerprint and FaceCount are stored.
                objDatabaseop.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId, " & _
                                                " DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, " & _
                                                "SpouseName, HealthInsurance, DrivingLicense, " & _
                                                "FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, " & _
                                                "ContactNumber, AlternateContactNumber, EMail, PersonalEMail, " & _
                                                "PermanentAddress, PresentAddress, NationalID, EmergencyContact, " & _
                                                "BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole,FaceCount" & _
                                                ") values('" & EscapeSql(employeeInfo.EmployeeId) & "','" & EscapeSql(employeeInfo.EmployeeName) & "','" & EscapeSql(employeeInfo.EmployeeStatus) & "','" & EscapeSql(employeeInfo.EmployeeIdstr) & "'," & employeeInfo.EmployeeIdint & "," & employeeInfo.DepartmentId & ", " & employeeInfo.DesignationId & ", " & employeeInfo.EmploymentTypeId & ", " & employeeInfo.ShiftId & ", " & employeeInfo.AttendanceRuleId & ", " & _
                                                " '" & EscapeSql(employeeInfo.DOJ) & "','" & EscapeSql(employeeInfo.DOC) & "','" & EscapeSql(employeeInfo.DOR) & "','" & EscapeSql(employeeInfo.DOB) & "','" & EscapeSql(employeeInfo.FacilityCode) & "','" & EscapeSql(employeeInfo.CardNumber) & "','" & EscapeSql(employeeInfo.Password) & "','" & EscapeSql(employeeInfo.AuthenticationMode) & "'," & employeeInfo.NumberOfFingerprint & "," & employeeInfo.RecordStatus & ",'" & EscapeSql(employeeInfo.BloodGroup) & "','" & _
                                                EscapeSql(employeeInfo.SpouseName) & "','" & EscapeSql(employeeInfo.HealthInsurance) & "','" & EscapeSql(employeeInfo.DrivingLicense) & "','" & EscapeSql(employeeInfo.FatherName) & "','" & EscapeSql(employeeInfo.MotherName) & "', " & employeeInfo.NumberOfMaleChildren & ", " & employeeInfo.NumberOfFemaleChildren & " ,'" & EscapeSql(employeeInfo.EmployeeSex) & "','" & EscapeSql(employeeInfo.ContactNumber) & "', '" & EscapeSql(employeeInfo.AlternateContactNumber) & "','" & EscapeSql(employeeInfo.EMail) & "', '" & EscapeSql(employeeInfo.PersonalEMail) & "' ,'" & _
                                                EscapeSql(employeeInfo.PermanentAddress) & "','" & EscapeSql(employeeInfo.PresentAddress) & "','" & EscapeSql(employeeInfo.NationalID) & "','" & EscapeSql(employeeInfo.EmergencyContact) & "','" & EscapeSql(employeeInfo.BankAccount) & "','" & EscapeSql(employeeInfo.IncomeTax) & "', '" & EscapeSql(employeeInfo.PassportDetails) & "','" & EscapeSql(employeeInfo.ModeOfTransport) & "','" & EscapeSql(employeeInfo.FoodPreference) & "','" & EscapeSql(employeeInfo.Hobbies) & "','" & EscapeSql(employeeInfo.ESSLogin) & "','" & EscapeSql(employeeInfo.ESSPassword) & "','" & EscapeSql(employeeInfo.ESSRole) & "'," & employeeInfo.FaceCount & " )", Nothing, True)

                ' The new Id is taken as the highest Id in the table, which holds only if no other
                ' insert lands between these two statements.
                objDatabaseop.ExecuteQuery("Select Top 1 Id from Employees order by Id desc", Nothing, True)
                Id = objDatabaseop.objDataSet.Tables(0).Rows(0)("Id")

                ' The audit call sits inside the Try, so if it throws after a successful insert,
                ' ErrorCode is 2 even though the row exists.
                AddEmployeeAuditLog(Id, "Employee added", LoggedInUserId)

            Catch ex As Exception
                ErrorCode = 2
            End Try
        Else
            ErrorCode = 1
        End If
        objDatabaseop.CloseConnection()
    End Sub

    ''' <summary>
    ''' Rewrites the stored fields of the employee identified by employeeInfo.Id, then saves
    ''' fingerprint and image data when they are given. ErrorCode 1 means another record already
    ''' uses the EmployeeId.
    ''' </summary>
    Public Sub EditEmployee(ByVal employeeInfo As Employee, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        ' Unlike in AddEmployee, this clash check ignores RecordStatus, so a record of any status
        ' holding the same EmployeeId blocks the edit. Excluding the row's own Id lets an
        ' unchanged EmployeeId pass.
        objDatabaseop.ExecuteQuery(" select 1 from Employees where EmployeeId ='" & EscapeSql(employeeInfo.EmployeeId) & "' and Id <> " & employeeInfo.Id.ToString, Nothing, True)

        If objDatabaseop.objDataSet.Tables(0).Rows.Count = 0 Then
            If employeeInfo.NumberOfMaleChildren < 0 Then
                employeeInfo.NumberOfMaleChildren = 0
            End If
            If employeeInfo.NumberOfFemaleChildren < 0 Then
                employeeInfo.NumberOfFemaleChildren = 0
            End If
            ' RecordStatus, NumberOfFingerprint, FaceCount, the holiday groups and ShiftRosterId
            ' are left as they are.
            objDatabaseop.ExecuteQuery("Update Employees set EmployeeId = '" & EscapeSql(employeeInfo.EmployeeId) & "'," & _
                                    "EmployeeName = '" & EscapeSql(employeeInfo.EmployeeName) & "'," & _
                                    "EmployeeStatus = '" & EscapeSql(employeeInfo.EmployeeStatus) & "'," & _
                                    "EmployeeIdstr = '" & EscapeSql(employeeInfo.EmployeeIdstr) & "'," & _
                                    "EmployeeIdint = " & employeeInfo.EmployeeIdint & "," & _
                                    "DepartmentId = " & employeeInfo.DepartmentId & "," & _
                                    "DesignationId = " & employeeInfo.DesignationId & ", " & _
                                    "EmploymentTypeId = " & employeeInfo.EmploymentTypeId & "," & _
                                    "ShiftId = " & employeeInfo.ShiftId & "," & _
                                    "AttendanceRuleId = " & employeeInfo.AttendanceRuleId & "," & _
                                    "DOJ = '" & EscapeSql(employeeInfo.DOJ) & "'," & _
                                    "DOC = '" & EscapeSql(employeeInfo.DOC) & "'," & _
                                    "DOR = '" & EscapeSql(employeeInfo.DOR) & "'," & _
                                    "DOB = '" & EscapeSql(employeeInfo.DOB) & "'," & _
                                    "FacilityCode = '" & EscapeSql(employeeInfo.FacilityCode) & "'," & _
                                    "CardNumber = '" & EscapeSql(employeeInfo.CardNumber) & "'," & _
                                    "[Password] = '" & EscapeSql(employeeInfo.Password) & "'," & _
                                    "AuthenticationMode = '" & EscapeSql(employeeInfo.AuthenticationMode) & "'," & _
                                    "BloodGroup = '" & EscapeSql(employeeInfo.BloodGroup) & "'," & _
                                    "SpouseName = '" & EscapeSql(employeeInfo.SpouseName) & "'," & _
                                    "HealthInsurance = '" & EscapeSql(employeeInfo.HealthInsurance) & "'," & _
                                    "DrivingLicense = '" & EscapeSql(employeeInfo.DrivingLicense) & "'," & _
                                    " FatherName = '" & EscapeSql(employeeInfo.FatherName) & "'," & _
                                    "MotherName = '" & EscapeSql(employeeInfo.MotherName) & "'," & _
                                    "NumberOfMaleChildren = " & employeeInfo.NumberOfMaleChildren.ToString & "," & _
                                    "NumberOfFemaleChildren = " & employeeInfo.NumberOfFemaleChildren.ToString & "," & _
                                    "EmployeeSex = '" & EscapeSql(employeeInfo.EmployeeSex) & "'," & _
                                    "ContactNumber = '" & EscapeSql(employeeInfo.ContactNumber) & "'," & _
                                    "AlternateContactNumber = '" & EscapeSql(employeeInfo.AlternateContactNumber) & "'," & _
                                    "EMail = '" & EscapeSql(employeeInfo.EMail) & "'," & _
                                    "PersonalEMail = '" & EscapeSql(employeeInfo.PersonalEMail) & "'," & _
                                    "PermanentAddress = '" & EscapeSql(employeeInfo.PermanentAddress) & "'," & _
                                    "PresentAddress = '" & EscapeSql(employeeInfo.PresentAddress) & "'," & _
                                    "NationalID = '" & EscapeSql(employeeInfo.NationalID) & "'," & _
                                    "EmergencyContact = '" & EscapeSql(employeeInfo.EmergencyContact) & "'," & _
                                    "BankAccount = '" & EscapeSql(employeeInfo.BankAccount) & "'," & _
                                    "IncomeTax = '" & EscapeSql(employeeInfo.IncomeTax) & "'," & _
                                    "PassportDetails = '" & EscapeSql(employeeInfo.PassportDetails) & "'," & _
                                    "ModeOfTransport = '" & EscapeSql(employeeInfo.ModeOfTransport) & "'," & _
                                    "FoodPreference = '" & EscapeSql(employeeInfo.FoodPreference) & "'," & _
                                    "Hobbies = '" & EscapeSql(employeeInfo.Hobbies) & "', " & _
                                    "ESSLogin ='" & EscapeSql(employeeInfo.ESSLogin) & "', " & _
                                    "ESSPassword='" & EscapeSql(employeeInfo.ESSPassword) & "', " & _
                                    "ESSRole ='" & EscapeSql(employeeInfo.ESSRole) & "' " & _
                                    "where Id = " & employeeInfo.Id.ToString, Nothing, True)

            AddEmployeeAuditLog(employeeInfo.Id, "Employee details edited", LoggedInUserId)
            ErrorCode = 0
            ' The fingerprint and image calls run while this method's connection is still open.
            ' Each call overwrites ErrorCode, so when both run, only the image result reaches the
            ' caller.
            If employeeInfo.Fingerprint IsNot Nothing Then
                ErrorCode = EditEmployeeFp(employeeInfo.Id, employeeInfo.Fingerprint, employeeInfo.NumberOfFingerprint)
            End If
            If employeeInfo.EmployeeImage IsNot Nothing Then
                ErrorCode = EditEmployeePic(employeeInfo.Id, employeeInfo.EmployeeImage)
            End If
        Else
            ErrorCode = 1

        End If
        objDatabaseop.CloseConnection()
    End Sub


    ''' <summary>
    ''' Saves a narrower field set than EditEmployee, plus the optional holiday groups and
    ''' ShiftRosterId. The image is always saved, and fingerprint and face data are saved only when
    ''' SaveBiometric is True.
    ''' </summary>
    Public Sub EditEmployeeBasicDetails(ByVal employeeInfo As Employee, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer, Optional SaveBiometric As Boolean = False)
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        ' Uses the same clash check as EditEmployee, so ErrorCode 1 means the EmployeeId belongs
        ' to another record.
        objDatabaseop.ExecuteQuery(" select 1 from Employees where EmployeeId ='" & EscapeSql(employeeInfo.EmployeeId) & "' and Id <> " & employeeInfo.Id.ToString, Nothing, True)

        If objDatabaseop.objDataSet.Tables(0).Rows.Count = 0 Then
            If employeeInfo.NumberOfMaleChildren < 0 Then
                employeeInfo.NumberOfMaleChildren = 0
            End If
            If employeeInfo.NumberOfFemaleChildren < 0 Then
                employeeInfo.NumberOfFemaleChildren = 0
            End If
            ' DOB, family, address, contact details other than EMail, and the other personal
            ' fields are not touched. The holiday group ids are written as quoted text, while
            ' ShiftRosterId is written unquoted as a number.
            objDatabaseop.ExecuteQuery("Update Employees set EmployeeId = '" & EscapeSql(employeeInfo.EmployeeId) & "'," & _
                                    "EmployeeName = '" & EscapeSql(employeeInfo.EmployeeName) & "'," & _
                                    "EmployeeStatus = '" & EscapeSql(employeeInfo.EmployeeStatus) & "'," & _
                                    "EmployeeIdstr = '" & EscapeSql(employeeInfo.EmployeeIdstr) & "'," & _
                                    "EmployeeIdint = " & employeeInfo.EmployeeIdint & "," & _
                                    "DepartmentId = " & employeeInfo.DepartmentId & "," & _
                                    "DesignationId = " & employeeInfo.DesignationId & ", " & _
                                    "EmploymentTypeId = " & employeeInfo.EmploymentTypeId & "," & _
                                    "ShiftId = " & employeeInfo.ShiftId & "," & _
                                    "AttendanceRuleId = " & employeeInfo.AttendanceRuleId & "," & _
                                    "DOJ = '" & EscapeSql(employeeInfo.DOJ) & "'," & _
                                    "DOC = '" & EscapeSql(employeeInfo.DOC) & "'," & _
                                    "DOR = '" & EscapeSql(employeeInfo.DOR) & "'," & _
                                    "FacilityCode = '" & EscapeSql(employeeInfo.FacilityCode) & "'," & _
                                    "CardNumber = '" & EscapeSql(employeeInfo.CardNumber) & "'," & _
                                    "[Password] = '" & EscapeSql(employeeInfo.Password) & "'," & _
                                    "AuthenticationMode = '" & EscapeSql(employeeInfo.AuthenticationMode) & "'," & _
                                    "BloodGroup = '" & EscapeSql(employeeInfo.BloodGroup) & "'," & _
                                    "EmployeeSex = '" & EscapeSql(employeeInfo.EmployeeSex) & "'," & _
                                    "EMail = '" & EscapeSql(employeeInfo.EMail) & "', " & _
                                    "ESSLogin ='" & EscapeSql(employeeInfo.ESSLogin) & "', " & _
                                    "ESSPassword='" & EscapeSql(employeeInfo.ESSPassword) & "', " & _
                                    "ESSRole ='" & EscapeSql(employeeInfo.ESSRole) & "'," & _
                                    "OptionalHolidayGroupId1='" & EscapeSql(employeeInfo.HolidayGroupId1) & "'," & _
                                    "OptionalHolidayGroupId2='" & EscapeSql(employeeInfo.HolidayGroupId2) & "'," & _
                                    "ShiftRosterId=" & employeeInfo.ShiftRosterId & " " & _
                                    "where Id = " & employeeInfo.Id.ToString, Nothing, True)

            ' The connection closes here, before the picture and biometric calls, and the Else
            ' branch closes it separately.
            objDatabaseop.CloseConnection()

            AddEmployeeAuditLog(employeeInfo.Id, "Employee basic details edited", LoggedInUserId)
            ErrorCode = 0
            ' EditEmployeePic runs even when EmployeeImage is Nothing, unlike in EditEmployee,
            ' which skips it. With SaveBiometric set, the face result overwrites the earlier
            ' codes, so only the last call's code reaches the caller.
            ErrorCode = EditEmployeePic(employeeInfo.Id, employeeInfo.EmployeeImage)
            If SaveBiometric Then
                ErrorCode = EditEmployeeFp(employeeInfo.Id, employeeInfo.Fingerprint, employeeInfo.NumberOfFingerprint)
                ErrorCode = EditEmployeeFace(employeeInfo.Id, employeeInfo.Face, employeeInfo.FaceCount)
            End If
        Else
            ErrorCode = 1
            objDatabaseop.CloseConnection()
        End If

    End Sub


    ''' <summary>
    ''' Writes the status text into DirtyStatus for one employee. An Id with no row updates nothing,
    ''' and nothing is reported back.
    ''' </summary>
    Public Sub UpdateEmployeeDirtyStatus(ByVal id As Integer, ByVal status As String)
        Dim objDatabaseop As New DatabaseOp()
        objDatabaseop.OpenConnection(SDKLockPassword)
        objDatabaseop.ExecuteQuery("update Employees set DirtyStatus = '" & EscapeSql(status) & "' " & " where Id = " & id.ToString, Nothing, True)
        objDatabaseop.CloseConnection()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside one quoted SQL literal, turning it's
    ''' into it''s. Only quotes are changed, so the result fits only where it is placed between
    ''' single quotes.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
