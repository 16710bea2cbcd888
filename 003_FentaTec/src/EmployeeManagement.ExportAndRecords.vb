Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Turns a comma-separated field spec into a bracketed select list, checking each name against
    ''' the columns of the export view. Because DataColumnCollection.Contains ignores case, the
    ''' column's own ColumnName is written out. For example, "name as Full Name, [Dept]" gives
    ''' "[Name] as [Full Name], [Dept]" when the view has columns Name and Dept. Any empty or
    ''' unknown field makes the whole result Nothing, so callers never run a partly valid list. The
    ''' result is otherwise never empty, and a header cannot contain a comma because of the split.
    ''' </summary>
    Private Shared Function ExportFieldList(ByVal exportFields As String, ByVal columns As DataColumnCollection) As String
        Dim fieldList As String = ""
        For Each field As String In exportFields.Split(","c)
            Dim name As String = field.Trim()
            ' "Column as Header" exports Column under the header Header.
            Dim header As String = ""
            ' Only the first " as " splits the entry. The test is > 0 rather than >= 0, but after
            ' Trim an entry cannot start with a space anyway. The header's "]" is doubled so that
            ' a header such as A]B stays inside its brackets as [A]]B].
            If name.IndexOf(" as ", StringComparison.OrdinalIgnoreCase) > 0 Then
                header = " as [" & name.Substring(name.IndexOf(" as ", StringComparison.OrdinalIgnoreCase) + 4).Trim().Replace("]", "]]") & "]"
                name = name.Substring(0, name.IndexOf(" as ", StringComparison.OrdinalIgnoreCase)).Trim()
            End If
            ' Strips one pair of enclosing brackets so "[Dept]" matches column Dept. Length > 1
            ' keeps a lone "[" from being cut. "[]" becomes empty and is rejected just below.
            If name.Length > 1 AndAlso name.StartsWith("[") AndAlso name.EndsWith("]") Then
                name = name.Substring(1, name.Length - 2)
            End If
            ' An empty name comes from input such as "a,,b", a trailing comma or an all-blank
            ' spec. One bad entry voids the list instead of being skipped.
            If name.Length = 0 OrElse Not columns.Contains(name) Then
                Return Nothing
            End If
            ' The separator goes only between entries, so the list never starts or ends with a
            ' comma.
            If fieldList <> "" Then
                fieldList = fieldList & ", "
            End If
            ' Brackets the real column name, with "]" doubled, so names that contain spaces or
            ' brackets still form one identifier.
            fieldList = fieldList & "[" & columns(name).ColumnName.Replace("]", "]]") & "]" & header
        Next
        Return fieldList
    End Function

#Region " Employee "

    ''' <summary>
    ''' Returns active employees (RecordStatus = 1) from the export view, filtered by company and
    ''' department; 0 for either id means no filter on it. ErrorCode is 0 when at least one row
    ''' comes back and 1 when none do. This includes the case where the field spec is rejected.
    ''' </summary>
    Public Sub ExportEmployees(ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal exportFields As String, ByRef varDataSet As DataSet, ByRef ErrorCode As Integer)
        Dim strCondition As String = " Where Employees.RecordStatus =1 "

        ' CompanyId lives on Departments, so this filter relies on the view joining Departments.
        If CompanyId <> 0 Then
            strCondition = strCondition & " and  Departments.CompanyId = " & CompanyId.ToString()
        End If

        If DepartmentId <> 0 Then
            strCondition = strCondition & " and Employees.DepartmentId = " & DepartmentId.ToString()
        End If

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If String.IsNullOrEmpty(exportFields) Then
            objDatabaseOp.ExecuteQuery(vwExportEmployees & strCondition, Nothing, True)
        Else
            ' " and 1=0" returns no rows but still yields the view's column set. That column set
            ' is what ExportFieldList checks the requested names against before the real query
            ' runs.
            objDatabaseOp.ExecuteQuery(vwExportEmployees & strCondition & " and 1=0", Nothing, True)
            Dim fieldList As String = ExportFieldList(exportFields, objDatabaseOp.objDataSet.Tables(0).Columns)
            ' When the spec is rejected, only the empty schema query has run on this connection.
            ' The caller therefore receives zero rows, and ErrorCode becomes 1.
            If fieldList IsNot Nothing Then
                ' The filtered view is wrapped as the derived table ExpEmp. The chosen columns and
                ' aliases apply to its output, while the WHERE clause stays inside, where the
                ' Employees and Departments names resolve.
                objDatabaseOp.ExecuteQuery("select " & fieldList & " from (" & vwExportEmployees & strCondition & " ) as ExpEmp", Nothing, True)
            End If
        End If


        objDatabaseOp.CloseConnection()

        ' The caller gets DatabaseOp's own DataSet object, read after the connection is closed.
        varDataSet = objDatabaseOp.objDataSet

        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If

    End Sub

    ''' <summary>
    ''' Same flow and ErrorCode rule as ExportEmployees, but it reads the Excel export view. A field
    ''' spec is therefore checked against that view's columns.
    ''' </summary>
    Public Sub ExportEmployeesToExcel(ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal exportFields As String, ByRef varDataSet As DataSet, ByRef ErrorCode As Integer)
        Dim strCondition As String = " Where Employees.RecordStatus =1 "

        If CompanyId <> 0 Then
            strCondition = strCondition & " and  Departments.CompanyId = " & CompanyId.ToString()
        End If

        If DepartmentId <> 0 Then
            strCondition = strCondition & " and Employees.DepartmentId = " & DepartmentId.ToString()
        End If

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        If String.IsNullOrEmpty(exportFields) Then
            objDatabaseOp.ExecuteQuery(vwExportEmployeesExcel & strCondition, Nothing, True)
        Else
            ' The schema-only query gives ExportFieldList the Excel view's columns to validate
            ' against.
            objDatabaseOp.ExecuteQuery(vwExportEmployeesExcel & strCondition & " and 1=0", Nothing, True)
            Dim fieldList As String = ExportFieldList(exportFields, objDatabaseOp.objDataSet.Tables(0).Columns)
            If fieldList IsNot Nothing Then
                objDatabaseOp.ExecuteQuery("select " & fieldList & " from (" & vwExportEmployeesExcel & strCondition & " ) as ExpEmp", Nothing, True)
            End If
        End If


        objDatabaseOp.CloseConnection()

        varDataSet = objDatabaseOp.objDataSet

        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If

    End Sub

    ''' <summary>
    ''' Returns the code, image and department name of active employees. The company, department and
    ''' single-employee filters are each skipped when their id is 0. ErrorCode is 1 when nothing
    ''' matches.
    ''' </summary>
    Public Sub ExportEmployeePictures(ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal EmployeeId As Integer, ByRef varDataSet As DataSet, ByRef ErrorCode As Integer)
        Dim strCondition As String = " Where Employees.RecordStatus =1 "

        If CompanyId <> 0 Then
            strCondition = strCondition & " and  Departments.CompanyId = " & CompanyId.ToString()
        End If

        If DepartmentId <> 0 Then
            strCondition = strCondition & " and Employees.DepartmentId = " & DepartmentId.ToString()
        End If

        ' This filters on Employees.Id, not on the EmployeeId column that the select returns.
        If EmployeeId <> 0 Then
            strCondition = strCondition & " and Employees.Id = " & EmployeeId.ToString()
        End If

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        ' The Departments join is needed both for DepartmentName and for the Departments.CompanyId
        ' filter built above.
        objDatabaseOp.ExecuteQuery("select EmployeeId, EmployeeImage, DepartmentName from (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId)" & strCondition, Nothing, True)
        objDatabaseOp.CloseConnection()

        varDataSet = objDatabaseOp.objDataSet

        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If

    End Sub

    ''' <summary>
    ''' Splits an id into a leading text part and its trailing digits by scanning from the end. For
    ''' "EMP0042", positions 7 to 4 give "0042"; then "P" at position 3 fails CInt, so OutputString
    ''' becomes Mid(input, 1, 3) = "EMP", and OutputInteger becomes 42.
    ''' </summary>
    Public Sub SplitEmployeeId(ByVal input As String, ByRef OutputString As String, ByRef OutputInteger As Integer)
        Dim i As Integer
        Dim strInt As String = ""
        input = input.Trim()
        i = input.Length()
        ' Setting i to 0 in the Catch, followed by the decrement, ends the loop at the first
        ' non-digit from the right.
        While i > 0
            Try
                Dim digit As Integer = CInt(Mid(input, i, 1))
                ' Prepending keeps the digit order, and because the digits are concatenated as
                ' text, leading zeros survive until the final CInt.
                strInt = digit & strInt
            Catch ex As Exception
                ' OutputString is assigned only here, so an all-digit input leaves the caller's
                ' value unchanged.
                OutputString = Mid(input, 1, i)
                i = 0
            End Try
            i = i - 1
        End While
        ' With no trailing digits, as in "ABC", OutputInteger keeps the caller's value.
        If strInt <> "" Then
            OutputInteger = CInt(strInt)
        End If
    End Sub

    ''' <summary>
    ''' Inserts a leave row, returns its new id in RecordId, writes an audit entry and sets
    ''' ErrorCode to 0. Dates are written as yyyy-MM-dd, so the time part of FromDate and ToDate is
    ''' dropped.
    ''' </summary>
    Public Sub AddEmployeeLeaveRecord(ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal Totaldays As Integer, ByVal LeaveTypeId As Integer, ByVal LeaveValue As String, ByVal Reason As String, ByVal Status As String, ByVal ApprovedBy As String, ByVal ApprovedDate As String, ByVal Remark As String, ByVal Duration As Double, ByRef RecordId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        ' Duration uses InvariantCulture so 1.5 is written as 1.5. A comma-decimal culture would
        ' write 1,5, which would read as two values in the VALUES list.
        objDatabaseOp.ExecuteQuery("Insert into EmployeeLeaves (EmployeeId,FromDate, ToDate,TotalDays,LeaveTypeId,LeaveValue,Reason,Status,ApprovedBy,ApprovedDate,Remark, Duration) values(" & EmployeeId & ",'" & FromDate.ToString("yyyy-MM-dd") & "','" & ToDate.ToString("yyyy-MM-dd") & "'," & Totaldays & "," & LeaveTypeId.ToString & ",'" & SqlText(LeaveValue) & "','" & SqlText(Reason) & "','" & SqlText(Status) & "','" & SqlText(ApprovedBy) & "','" & SqlText(ApprovedDate) & "','" & SqlText(Remark) & "', " & Duration.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")", Nothing, True)
        ' The identity is read on the same open connection straight after the insert, before any
        ' other statement runs on it.
        objDatabaseOp.ExecuteQuery("Select @@IDENTITY as EmployeeLeaveId", Nothing, True)
        RecordId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeLeaveId")

        ' The audit entry is tied to the employee passed in, not to a looked-up value.
        AddEmployeeAuditLog(EmployeeId, "Employee Leave record added", LoggedInUserId)
        ErrorCode = 0

        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Updates every field of one leave row, then reads that row's EmployeeId so the audit entry
    ''' names the right employee.
    ''' </summary>
    Public Sub EditEmployeeLeaveRecord(ByVal EmployeeLeaveId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal TotalDays As Integer, ByVal LeaveTypeId As Integer, ByVal LeaveValue As String, ByVal Reason As String, ByVal Status As String, ByVal ApprovedBy As String, ByVal ApprovedDate As String, ByVal Remark As String, ByVal Duration As Double, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("Update EmployeeLeaves set FromDate = '" & FromDate.ToString("yyyy-MM-dd") & "',ToDate = '" & ToDate.ToString("yyyy-MM-dd") & "', TotalDays = " & TotalDays & ",LeaveTypeId = " & LeaveTypeId & ",LeaveValue = '" & SqlText(LeaveValue) & "',Reason = '" & SqlText(Reason) & "',Status = '" & SqlText(Status) & "',ApprovedBy = '" & SqlText(ApprovedBy) & "' ,ApprovedDate = '" & SqlText(ApprovedDate) & "',Remark = '" & SqlText(Remark) & "', Duration = " & Duration.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where EmployeeLeaveId = " & EmployeeLeaveId.ToString, Nothing, True)
        objDatabaseOp.ExecuteQuery("select employeeId from employeeleaves where EmployeeLeaveId= " & EmployeeLeaveId, Nothing, True)
        ' This assumes the leave row exists, because Rows(0) is read without a count check.
        Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)

        AddEmployeeAuditLog(EmployeeId, "Employee Leave record edited", LoggedInUserId)
        ErrorCode = 0
        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Deletes one leave row after logging it. An unknown id sets ErrorCode to 1 and changes
    ''' nothing.
    ''' </summary>
    Public Sub DeleteEmployeeLeaveRecord(ByVal EmployeeLeaveId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(" select EmployeeId from EmployeeLeaves where EmployeeLeaveId =" & EmployeeLeaveId.ToString, Nothing, True)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then


            ' EmployeeId must be read before the delete, because the leave row is its only source
            ' here.
            Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            AddEmployeeAuditLog(EmployeeId, "Employee Leave record deleted", LoggedInUserId)
            objDatabaseOp.ExecuteQuery("delete  from EmployeeLeaves where EmployeeLeaveId = " & EmployeeLeaveId.ToString, Nothing, True)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Removes a pay structure and its components, logging against the structure's employee first.
    ''' Rows(0) is read without a check, so the structure must exist.
    ''' </summary>
    Public Sub DeleteEmployeePayStructure(ByVal EmployeePayStructureId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select employeeId from Employeepaystructures where EmployeePayStructureId= " & EmployeePayStructureId, Nothing, True)
        Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)

        AddEmployeeAuditLog(EmployeeId, "Employee pay structure deleted", LoggedInUserId)
        ' The components that reference the structure are removed before the structure row itself.
        objDatabaseOp.ExecuteQuery("delete  from EmployeePayStructureComponents where EmployeePayStructureId = " & EmployeePayStructureId.ToString, Nothing, True)
        objDatabaseOp.ExecuteQuery("Delete from EmployeePayStructures where EmployeePayStructureId = " & EmployeePayStructureId.ToString, Nothing, True)
        objDatabaseOp.CloseConnection()
    End Sub
#End Region

#Region " OD "

    ''' <summary>
    ''' Inserts an on-duty row, with InTime and OutTime keeping their time of day, then returns an
    ''' id and sets ErrorCode to 0.
    ''' </summary>
    Public Sub AddEmployeeOnDutyRecord(ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal InTime As DateTime, ByVal OutTime As DateTime, ByVal Duration As Integer, ByVal Reason As String, ByVal Status As String, ByVal ApprovedBy As String, ByVal ApprovedDate As String, ByVal Remark As String, ByRef RecordId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        objDatabaseOp.ExecuteQuery("Insert into EmployeeOnDutyRecords (EmployeeId,FromDate, ToDate,InTime,OutTime,Duration,Reason,Status,ApprovedBy,ApprovedDate,Remark) values(" & EmployeeId & ",'" & FromDate.ToString("yyyy-MM-dd") & "','" & ToDate.ToString("yyyy-MM-dd") & "','" & InTime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & OutTime.ToString("yyyy-MM-dd HH:mm:ss") & "'," & Duration.ToString & ",'" & SqlText(Reason) & "','" & SqlText(Status) & "','" & SqlText(ApprovedBy) & "','" & SqlText(ApprovedDate) & "','" & SqlText(Remark) & "')", Nothing, True)
        ' The returned id is the largest EmployeeOnDutyRecordId in the table at that moment.
        objDatabaseOp.ExecuteQuery("Select Top 1 EmployeeOnDutyRecordId from EmployeeOnDutyRecords order by EmployeeOnDutyRecordId desc", Nothing, True)
        RecordId = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeOnDutyRecordId")

        AddEmployeeAuditLog(EmployeeId, "Employee OD record added", LoggedInUserId)
        ErrorCode = 0

        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' The caller supplies EmployeeId, and the audit entry is written before the update runs. Only
    ''' the record id in the WHERE clause picks the row; EmployeeId itself is not updated.
    ''' </summary>
    Public Sub EditEmployeeOnDutyRecord(ByVal EmployeeOnDutyRecordId As Integer, ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByVal InTime As DateTime, ByVal OutTime As DateTime, ByVal Duration As Integer, ByVal Reason As String, ByVal Status As String, ByVal ApprovedBy As String, ByVal ApprovedDate As String, ByVal Remark As String, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        AddEmployeeAuditLog(EmployeeId, "Employee Od record edited", LoggedInUserId)
        objDatabaseOp.ExecuteQuery("Update EmployeeOnDutyRecords set FromDate = '" & FromDate.ToString("yyyy-MM-dd") & "',ToDate='" & ToDate.ToString("yyyy-MM-dd") & "',InTime = '" & InTime.ToString("yyyy-MM-dd HH:mm:ss") & "',OutTime = '" & OutTime.ToString("yyyy-MM-dd HH:mm:ss") & "',Duration = " & Duration & ",Reason = '" & SqlText(Reason) & "',Status = '" & SqlText(Status) & "',ApprovedBy = '" & SqlText(ApprovedBy) & "' ,ApprovedDate = '" & SqlText(ApprovedDate) & "',Remark = '" & SqlText(Remark) & "' where EmployeeOnDutyRecordId = " & EmployeeOnDutyRecordId.ToString, Nothing, True)
        ErrorCode = 0
        objDatabaseOp.CloseConnection()

    End Sub

    ''' <summary>
    ''' Same pattern as the leave delete: look up the owner, log, then delete. ErrorCode is 1 when
    ''' the record is not found.
    ''' </summary>
    Public Sub DeleteEmployeeOnDutyRecord(ByVal EmployeeOnDutyRecordId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery(" select EmployeeId from EmployeeOnDutyRecords where EmployeeOnDutyRecordId =" & EmployeeOnDutyRecordId.ToString, Nothing, True)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            AddEmployeeAuditLog(EmployeeId, "Employee Od record deleted", LoggedInUserId)
            objDatabaseOp.ExecuteQuery("Delete from EmployeeOnDutyRecords where EmployeeOnDutyRecordId = " & EmployeeOnDutyRecordId.ToString, Nothing, True)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub

#End Region

#Region " EmployeePunchRecords "

    ''' <summary>
    ''' Adds a manual punch to DeviceLogs, copying IsAttendance and Direction from the chosen device
    ''' row. A punch with the same LogDate, including its time, and the same UserId is refused with
    ''' ErrorCode 1. On success, Id holds the new DeviceLogId.
    ''' </summary>
    Public Sub AddEmployeePunchRecord(ByVal UserId As String, ByVal DeviceId As Integer, ByVal LogDate As Date, ByVal FunctionCode As String, ByVal DownloadDate As DateTime, ByVal ManualEntry As Integer, ByRef Id As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim IsAttendance As Integer = 0
        Dim Direction As String
        objDatabaseOp.ExecuteQuery("select IsAttendance, Direction from Devices where DeviceId = " & DeviceId, Nothing, True)
        ' The device must exist, because Rows(0) is read without a check.
        IsAttendance = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("IsAttendance")
        Direction = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Direction")

        ' This duplicate check is what makes ErrorCode 1 mean that nothing was inserted.
        objDatabaseOp.ExecuteQuery(" select 1 from DeviceLogs where LogDate = #" & LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "# And UserId = '" & SqlText(UserId) & "'", Nothing, True)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            ' AuthenticationMode is always 'Manual' for rows added here, whatever ManualEntry
            ' holds.
            objDatabaseOp.ExecuteQuery("Insert into DeviceLogs (DeviceId,LogDate,UserId,FunctionCode,DownloadDate,IsManual, IsAttendance,Direction,AuthenticationMode) values(" & DeviceId & ",'" & LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "','" & SqlText(UserId) & "','" & SqlText(FunctionCode) & "','" & DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") & "', " & Convert.ToInt32(ManualEntry) & ", " & IsAttendance & ",'" & Direction & "','Manual')", Nothing, True)
            objDatabaseOp.ExecuteQuery("Select @@IDENTITY as DeviceLogId", Nothing, True)
            Id = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DeviceLogId")

            ' UserId is matched against Employees.EmployeeId, the text code, to get the numeric Id
            ' used by the audit log. Id is already set before this lookup runs.
            objDatabaseOp.ExecuteQuery("select Id from employees where EmployeeId = '" & SqlText(UserId) & "'", Nothing, True)
            Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            AddEmployeeAuditLog(EmployeeId, "Employee punch record added", LoggedInUserId)


            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Rewrites one punch row, re-reading the device's IsAttendance and Direction so that a change
    ''' of DeviceId also updates them. ErrorCode is 1 when the new LogDate and UserId would clash
    ''' with another row.
    ''' </summary>
    Public Sub EditEmployeePunchRecord(ByVal Id As Integer, ByVal DeviceId As Integer, ByVal UserId As String, ByVal LogDate As Date, ByVal FunctionCode As String, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        Dim IsAttendance As Integer = 0
        Dim Direction As String
        objDatabaseOp.ExecuteQuery("select IsAttendance, Direction from Devices where DeviceId = " & DeviceId, Nothing, True)
        IsAttendance = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("IsAttendance")
        Direction = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Direction")

        ' DeviceLogId <> Id leaves the row itself out, so saving it unchanged is not reported as a
        ' duplicate.
        objDatabaseOp.ExecuteQuery(" select 1 from DeviceLogs where DeviceLogId <> " & Id & " And LogDate = #" & LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "# And UserId = '" & SqlText(UserId) & "'", Nothing, True)
        If objDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            objDatabaseOp.ExecuteQuery("Update DeviceLogs set DeviceId = " & DeviceId & ",LogDate = '" & LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "',UserId = '" & SqlText(UserId) & "',FunctionCode = '" & SqlText(FunctionCode) & "',IsAttendance=" & IsAttendance & ",Direction='" & Direction & "' where DeviceLogId =" & Id, Nothing, True)

            ' The audit entry goes to the employee of the new UserId, not the previous one.
            objDatabaseOp.ExecuteQuery("select Id from employees where EmployeeId = '" & SqlText(UserId) & "'", Nothing, True)
            Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            AddEmployeeAuditLog(EmployeeId, "Employee punch record edited", LoggedInUserId)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Marks the attendance row for one employee and day as edited (EditStatus = 1) and stores the
    ''' approval details and approved overtime. Only the date part of AttendanceDate is used to
    ''' match the row.
    ''' </summary>
    Public Sub EditEmployeeAttendanceLog(ByVal EmployeeId As Integer, ByVal AttendanceDate As Date, ByVal Overtime As Integer, ByVal ApprovedBy As String, ByVal ApprovedDate As Date, ByVal Remarks As String, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("Update Attendance set EditStatus =1, ApprovedDate = '" & ApprovedDate.ToString("yyyy-MM-dd") & "',ApproverRemarks = '" & SqlText(Remarks) & "',ApprovedOverTime = '" & Overtime & "', ApprovedBy ='" & SqlText(ApprovedBy) & "' where AttendanceDate=#" & AttendanceDate.ToString("yyyy-MM-dd") & "# and EmployeeId =" & EmployeeId, Nothing, True)

        AddEmployeeAuditLog(EmployeeId, "Employee attendance record edited", LoggedInUserId)
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Resolves the punch's UserId to the employee's numeric Id for the audit entry, then deletes
    ''' the punch. Both lookups read Rows(0) without a check, so the punch and its employee must
    ''' exist.
    ''' </summary>
    Public Sub DeleteEmployeePunchRecord(ByVal DeviceLogId As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select UserId from deviceLogs where DeviceLogId= " & DeviceLogId, Nothing, True)
        Dim UserId As String = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
        objDatabaseOp.ExecuteQuery("select Id from Employees where EmployeeId= '" & SqlText(UserId) & "'", Nothing, True)
        Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
        AddEmployeeAuditLog(EmployeeId, "Employee punch record deleted", LoggedInUserId)
        objDatabaseOp.ExecuteQuery("Delete from DeviceLogs where DeviceLogId =" & DeviceLogId, Nothing, True)

        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Sets one shift for many employee-day pairs inside a single transaction. Each entry's
    ''' ToString is the employee id, an apostrophe, then the date. Each pair's existing shift is
    ''' deleted first, so a day ends up with at most the one row inserted here.
    ''' </summary>
    Public Sub UpdateEmployeeShift(ByVal Shiftid As Integer, ByVal arrEmployeeShift As ArrayList, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.BeginTransaction()
        For i As Integer = 0 To arrEmployeeShift.Count - 1
            Dim str As String = arrEmployeeShift(i).ToString()
            Dim arrstr() As String = str.Split("'")
            objDatabaseOp.ExecuteQuery("delete from EmployeeShifts where EmployeeId=" & arrstr(0) & " and AttendanceDate=#" & arrstr(1) & "# ", Nothing, True)
            ' A Shiftid of 0 only clears the day and inserts nothing.
            If Shiftid <> 0 Then
                objDatabaseOp.ExecuteQuery("Insert into EmployeeShifts (EmployeeId, ShiftId, AttendanceDate) values (" & arrstr(0) & ", " & Shiftid & ", '" & arrstr(1) & "') ", Nothing, True)
            End If
            ' An audit entry is written for every pair, including pairs that were only cleared.
            AddEmployeeAuditLog(arrstr(0), "Employee shift assigned", LoggedInUserId)
        Next
        objDatabaseOp.EndTransaction()
        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Same as UpdateEmployeeShift but for one employee across many days. Here each entry is the
    ''' shift id, an apostrophe, then the date.
    ''' </summary>
    Public Sub UpdateEmployeeShiftByEmployeeId(ByVal EmployeeId As Integer, ByVal arrEmployeeShift As ArrayList, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.BeginTransaction()
        For i As Integer = 0 To arrEmployeeShift.Count - 1
            Dim str As String = arrEmployeeShift(i).ToString()
            Dim arrstr() As String = str.Split("'")
            objDatabaseOp.ExecuteQuery("delete from EmployeeShifts where EmployeeId=" & EmployeeId & " and AttendanceDate=#" & arrstr(1) & "# ", Nothing, True)
            ' The text shift id is compared numerically with 0, so "0" clears the day without
            ' inserting a row.
            If arrstr(0) <> 0 Then
                objDatabaseOp.ExecuteQuery("Insert into EmployeeShifts (EmployeeId, ShiftId, AttendanceDate) values (" & EmployeeId & ", " & arrstr(0) & ", '" & arrstr(1) & "') ", Nothing, True)
            End If
            AddEmployeeAuditLog(EmployeeId, "Employee shift assigned", LoggedInUserId)
        Next
        objDatabaseOp.EndTransaction()
        objDatabaseOp.CloseConnection()
    End Sub

#End Region

#Region "Employee Document"

    ''' <summary>
    ''' Returns the document rows whose EmployeeId equals Id, without the document content columns
    ''' that GetEmployeeDocumentDetails fetches with select *.
    ''' </summary>
    Public Sub GetEmployeeDocumentList(ByRef varDataSet As DataSet, ByVal Id As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select EmployeeDocumentId, EmployeeId,DocumentName,Description,  DocumentDate, FileName from EmployeeDocuments where EmployeeId = " & Id, Nothing, True)

        varDataSet = objDatabaseOp.objDataSet

        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns every column of a single document row; the result has zero rows when the id is
    ''' unknown.
    ''' </summary>
    Public Sub GetEmployeeDocumentDetails(ByRef varDataSet As DataSet, ByVal EmployeeDocumentId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select * from EmployeeDocuments where EmployeeDocumentId = " & EmployeeDocumentId, Nothing, True)

        varDataSet = objDatabaseOp.objDataSet

        objDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Logs against the document's employee, then removes the document row. Rows(0) is read without
    ''' a check, so the document must exist.
    ''' </summary>
    Public Sub DeleteEmployeeDocument(ByVal EmployeeDocumentId As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)
        objDatabaseOp.ExecuteQuery("select employeeId from EmployeeDocuments where EmployeeDocumentId= " & EmployeeDocumentId, Nothing, True)
        Dim EmployeeId As Integer = objDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
        AddEmployeeAuditLog(EmployeeId, "Employee document deleted", LoggedInUserId)
        objDatabaseOp.ExecuteQuery("Delete from EmployeeDocuments where EmployeeDocumentId =" & EmployeeDocumentId & "", Nothing, True)
        objDatabaseOp.CloseConnection()
    End Sub

#End Region

End Class
