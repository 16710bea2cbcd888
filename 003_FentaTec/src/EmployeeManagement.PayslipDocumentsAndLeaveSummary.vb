Imports System.Web
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports System.Web.UI


Imports System.Web.Mail
Imports Microsoft.VisualBasic

Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Returns one employee's audit entries, newest first, with each entry's user id swapped for
    ''' that user's Username. Because of the inner join, an entry whose LoggedInUserId has no
    ''' SystemUsers row is left out.
    ''' </summary>
    Public Sub GetEmployeeAuditLogs(ByVal EmployeeId As Integer, ByRef EmployeeAuditLogdataset As DataSet)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("SELECT EmployeeAuditLogs.AuditLogDate, EmployeeAuditLogs.AuditLog, SystemUsers.Username as SystemUser FROM EmployeeAuditLogs INNER JOIN SystemUsers ON EmployeeAuditLogs.LoggedInUserId = SystemUsers.SystemUserId where EmployeeId = " & EmployeeId & " Order by EmployeeAuditLogs.AuditLogDate desc", Nothing, True)
        EmployeeAuditLogdataset = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Lists one employee's payslip metadata without the DocumentImage bytes. An empty strYear
    ''' gives every year; otherwise only documents dated in that year are returned, e.g. "2023".
    ''' </summary>
    Public Sub GetEmployeePayslipsList(ByRef varDataSet As DataSet, ByVal Id As Integer, ByVal strYear As String)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim query As String
        query = "select EmployeePayslipId, EmployeeId,DocumentName,Description,DocumentDate,FileName from EmployeePayslipDocuments where EmployeeId = " & Id
        If strYear <> "" Then
            ' Year(DocumentDate) is compared against the year text in quotes, so strYear is
            ' expected to hold just the digits of a year.
            query &= " And Year(DocumentDate)='" & Replace(strYear, "'", "''") & "'"
        End If
        objDatabase.ExecuteQuery(query, Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
#Region "Employee Payslips Management"
    ''' <summary>
    ''' Stores a payslip for an employee, keyed by employee and document date. If a row for that
    ''' date exists, its text fields are overwritten; otherwise a new row is inserted. In both cases
    ''' the file bytes are then written to that row in a separate parameterized update. Each path
    ''' writes its own audit entry.
    ''' </summary>
    Public Sub UploadEmployeePayslip(ByVal DocumentName As String, ByVal FileName As String, ByVal Documentdate As DateTime, ByVal FileData() As Byte, ByVal Description As String, ByVal EmployeeId As Integer, ByVal LoggedInUserId As Integer)
        Dim paramaterarr As System.Collections.ArrayList
        Dim param As QueryParameter
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim Id As Integer = 0
        ' The code reads objDataSet after every ExecuteQuery as the result of that query. Each
        ' later query therefore replaces what an earlier one returned, so values must be copied
        ' out before the next call.
        objDatabase.ExecuteQuery("Select  EmployeePayslipId from EmployeePayslipDocuments where EmployeeId=" & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd HH:mm:ss") & "#", Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then

            Id = objDatabase.objDataSet.Tables(0).Rows(0)("EmployeePayslipId")
            objDatabase.ExecuteQuery("Update EmployeePayslipDocuments set DocumentName='" & Replace(DocumentName, "'", "''") & "',Documentdate='" & Documentdate.ToString("yyyy-MM-dd") & "',Description='" & Replace(Description, "'", "''") & "', FileName = '" & Replace(FileName, "'", "''") & "' where EmployeePayslipId = " & Id, Nothing, True)
            AddEmployeeAuditLog(EmployeeId, "Employee Payslip updated", LoggedInUserId)
        Else
            objDatabase.ExecuteQuery("Insert into EmployeePayslipDocuments (EmployeeId, DocumentName, Documentdate, Description, FileName) values('" & EmployeeId & "','" & Replace(DocumentName, "'", "''") & "','" & Documentdate.ToString("yyyy-MM-dd") & "','" & Replace(Description, "'", "''") & "','" & Replace(FileName, "'", "''") & "')", Nothing, True)
            ' The insert does not hand back the new key, so it is read back here. It is the
            ' highest EmployeePayslipId for this employee and date, which is the row just inserted
            ' unless another insert for the same pair happens at the same time.
            objDatabase.ExecuteQuery("Select Top 1 EmployeePayslipId from EmployeePayslipDocuments where EmployeeId=" & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd") & "# order by EmployeePayslipId desc", Nothing, True)
            Id = objDatabase.objDataSet.Tables(0).Rows(0)("EmployeePayslipId")
            AddEmployeeAuditLog(EmployeeId, "Employee Payslip added", LoggedInUserId)
        End If

        ' The bytes go through query parameters rather than being joined into SQL text. The two
        ' "?" placeholders are filled in the order the parameters are added, so DocumentImage must
        ' come first and the id second.
        paramaterarr = New System.Collections.ArrayList
        param = New QueryParameter
        param.ParameterType = "ByteArray"
        param.m_Bytes = FileData
        param.ParameterName = "FileName"
        paramaterarr.Add(param)

        param = New QueryParameter
        param.ParameterType = "String"
        ' The id is passed as a string parameter and converted by the implicit Integer-to-String
        ' assignment.
        param.m_str = Id
        param.ParameterName = "EmployeePayslipId"
        paramaterarr.Add(param)

        objDatabase.ExecuteQuery("update EmployeePayslipDocuments set DocumentImage=? where EmployeePayslipId=?", paramaterarr, True)
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Handles add (EmployeePayslipId = 0) and edit (any other value) in one call. On add, the new
    ''' key is returned through the ByRef EmployeePayslipId. When another payslip for the same
    ''' employee already has this document date, nothing is written, ErrorCode is set to 1 and the
    ''' bytes are not stored. ErrorCode is left as the caller passed it on success, so callers
    ''' should reset it first.
    ''' </summary>
    Public Sub AddEditEmployeePayslipDocument(ByVal DocumentName As String, ByVal FileName As String, ByVal Documentdate As DateTime, ByVal FileData() As Byte, ByVal Description As String, ByVal EmployeeId As Integer, ByRef EmployeePayslipId As Integer, ByVal LoggedInUserId As Integer, ByRef ErrorCode As Integer)
        Dim IsDuplicate As Boolean
        Dim paramaterarr As System.Collections.ArrayList
        Dim param As QueryParameter
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
      
        IsDuplicate = False

        If EmployeePayslipId = 0 Then
            IsDuplicate = False
            ' Duplicate check for a new record: any existing row for this employee at this date
            ' blocks the insert.
            objDatabase.ExecuteQuery("Select  EmployeePayslipId from EmployeePayslipDocuments where EmployeeId=" & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd HH:mm:ss") & "#", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count <= 0 Then
                objDatabase.ExecuteQuery("Insert into EmployeePayslipDocuments (EmployeeId, DocumentName, Documentdate, Description, FileName) values('" & EmployeeId & "','" & Replace(DocumentName, "'", "''") & "','" & Documentdate.ToString("yyyy-MM-dd") & "','" & Replace(Description, "'", "''") & "','" & Replace(FileName, "'", "''") & "')", Nothing, True)
                objDatabase.ExecuteQuery("Select Top 1 EmployeePayslipId from EmployeePayslipDocuments where EmployeeId=" & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd") & "# order by EmployeePayslipId desc", Nothing, True)
                EmployeePayslipId = objDatabase.objDataSet.Tables(0).Rows(0)("EmployeePayslipId")
                AddEmployeeAuditLog(EmployeeId, "Employee Payslip added", LoggedInUserId)
            Else
                IsDuplicate = True
                ErrorCode = 1
            End If
        Else
            IsDuplicate = False
            ' Duplicate check for an edit: the record being edited is excluded, so saving it with
            ' its own unchanged date is not treated as a clash.
            objDatabase.ExecuteQuery("Select  EmployeePayslipId from EmployeePayslipDocuments where EmployeePayslipId <> " & EmployeePayslipId & " and  EmployeeId=" & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd HH:mm:ss") & "#", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count <= 0 Then
                objDatabase.ExecuteQuery("Update EmployeePayslipDocuments set DocumentName='" & Replace(DocumentName, "'", "''") & "',Documentdate='" & Documentdate.ToString("yyyy-MM-dd") & "',Description='" & Replace(Description, "'", "''") & "', FileName = '" & Replace(FileName, "'", "''") & "' where EmployeePayslipId = " & EmployeePayslipId, Nothing, True)
                AddEmployeeAuditLog(EmployeeId, "Employee Payslip updated", LoggedInUserId)
            Else
                IsDuplicate = True
                ErrorCode = 1
            End If
        End If


        ' The bytes are written only after a successful add or edit. On add, EmployeePayslipId now
        ' holds the key read back after the insert.
        If IsDuplicate = False Then


            paramaterarr = New System.Collections.ArrayList
            param = New QueryParameter
            param.ParameterType = "ByteArray"
            param.m_Bytes = FileData
            param.ParameterName = "FileName"
            paramaterarr.Add(param)

            param = New QueryParameter
            param.ParameterType = "String"
            param.m_str = EmployeePayslipId
            param.ParameterName = "EmployeePayslipId"
            paramaterarr.Add(param)

            objDatabase.ExecuteQuery("update EmployeePayslipDocuments set DocumentImage=? where EmployeePayslipId=?", paramaterarr, True)
        End If
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Looks up a payslip by employee and the exact date-time of DocumentDate, returning every
    ''' column including the stored bytes.
    ''' </summary>
    Public Sub GetEmployeePayslip(ByRef varDataSet As DataSet, ByVal Documentdate As Date, ByVal EmployeeId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select * from EmployeePayslipDocuments where EmployeeId = " & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd HH:mm:ss") & "#", Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
    Public Sub GetEmployeePayslipDocumentDetails(ByRef varDataSet As DataSet, ByVal EmployeePayslipId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select * from EmployeePayslipDocuments where EmployeePayslipId = " & EmployeePayslipId, Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' The employee id is read before the delete, because the audit entry needs it and the row is
    ''' gone afterwards. An unknown EmployeePayslipId gives no row, and Rows(0) then throws before
    ''' anything is logged or deleted.
    ''' </summary>
    Public Sub DeleteEmployeePayslipDocument(ByVal EmployeePayslipId As Integer, ByVal LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select employeeId from EmployeePayslipDocuments where EmployeePayslipId= " & EmployeePayslipId, Nothing, True)
        Dim EmployeeId As Integer = objDatabase.objDataSet.Tables(0).Rows(0)(0)
        AddEmployeeAuditLog(EmployeeId, "Employee Payslip deleted", LoggedInUserId)
        objDatabase.ExecuteQuery("Delete from EmployeePayslipDocuments where EmployeePayslipId =" & EmployeePayslipId & "", Nothing, True)
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the per-leave-type balances for an employee and year, joined with each type's code.
    ''' If none exist yet, they are first built by RecalculateEmployeeLeaves and then queried again.
    ''' EmployeeId arrives as a string: Val turns it into a number for the SQL, while the
    ''' recalculation call relies on implicit conversion to Integer.
    ''' </summary>
    Public Sub LoadEmployeeLeaveSummaryByFilter(ByRef varDataSet As DataSet, ByVal LeaveYear As Integer, ByVal EmployeeId As String)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select EmployeeLeaveTypes.*,LeaveTypes.LeaveTypeCode from EmployeeLeaveTypes,LeaveTypes  where EmployeeLeaveTypes.LeaveTypeId=LeaveTypes.LeaveTypeId and  EmployeeId = " & Val(EmployeeId) & " and LeaveYear = " & LeaveYear & "", Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
        If varDataSet.Tables(0).Rows.Count <= 0 Then
            RecalculateEmployeeLeaves(LeaveYear, EmployeeId)
            ' If the second load fails, the exception is swallowed and varDataSet keeps the first,
            ' empty result.
            Try
                objDatabase = New DatabaseOp
                objDatabase.OpenConnection(SDKLockPassword)
                objDatabase.ExecuteQuery("select EmployeeLeaveTypes.*,LeaveTypes.LeaveTypeCode from EmployeeLeaveTypes,LeaveTypes  where EmployeeLeaveTypes.LeaveTypeId=LeaveTypes.LeaveTypeId and  EmployeeId = " & Val(EmployeeId) & " and LeaveYear = " & LeaveYear & "", Nothing, True)
                varDataSet = objDatabase.objDataSet
                objDatabase.CloseConnection()
               

            Catch ex As Exception

            End Try


        End If

    End Sub
    ''' <summary>
    ''' For every row in LeaveTypes, this totals the employee's approved leave in LeaveYear and
    ''' writes it to LeavesTaken in EmployeeLeaveTypes. It creates the row when missing and updates
    ''' it when present. Leave counts only when both FromDate and ToDate fall within 1 January to 31
    ''' December, so a request that crosses the year boundary is not counted in either year.
    ''' </summary>
    Public Sub RecalculateEmployeeLeaves(ByVal LeaveYear As Integer, ByVal EmployeeId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select * from LeaveTypes ", Nothing, True)
        Dim objLeaveTypes As DataSet = objDatabase.objDataSet
        Dim i As Integer
        i = 0
        While i < objLeaveTypes.Tables(0).Rows.Count
            ' Each leave contributes TotalDays multiplied by Duration. For example, 3 days at
            ' Duration 0.5 adds 1.5, and 2 days at Duration 1 adds 2, for a total of 3.5.
            objDatabase.ExecuteQuery("select sum(Total) from (" + _
                                     "Select  " + _
                                     " (TotalDays * Duration) AS Total from EmployeeLeaves where EmployeeId = " & EmployeeId & _
                                     " and LeaveTypeId = " & objLeaveTypes.Tables(0).Rows(i)("LeaveTypeId") & _
                                     " and FromDate >= #" & LeaveYear & "-01-01#" & _
                                     " and ToDate <= #" & LeaveYear & "-12-31#" & _
                                     " and Status = 'Approved')  a", _
                                     Nothing, True)
            Dim total As Double = 0
            ' SUM over no matching rows yields NULL, which is treated as 0 taken.
            If Not IsDBNull(objDatabase.objDataSet.Tables(0).Rows(0)(0)) Then
                total = objDatabase.objDataSet.Tables(0).Rows(0)(0)
            End If
            objDatabase.ExecuteQuery("select * from EmployeeLeaveTypes where EmployeeId=" & EmployeeId & " and leaveTypeId=" & objLeaveTypes.Tables(0).Rows(i)("LeaveTypeId") & " and LeaveYear =" & LeaveYear, Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
                ' A new row starts with LeavesAllocated copied from the leave type's YearlyLimit.
                objDatabase.ExecuteQuery("Insert into EmployeeLeaveTypes (EmployeeId, LeaveTypeId, LeavesTaken, LeavesAllocated, LeaveYear) values (" & EmployeeId & ", " & objLeaveTypes.Tables(0).Rows(i)("LeaveTypeId") & ", " & total & ", " & objLeaveTypes.Tables(0).Rows(i)("YearlyLimit") & ", " & LeaveYear & ")", Nothing, True)
            Else
                ' An existing row only has LeavesTaken refreshed, so any allocation set by
                ' UpdateActualLeavesByEmployeeIdAndYear is kept.
                objDatabase.ExecuteQuery("Update EmployeeLeaveTypes set  LeavesTaken = " & total & " where EmployeeId= " & EmployeeId & " and LeaveTypeId=" & objLeaveTypes.Tables(0).Rows(i)("LeaveTypeId") & " and  LeaveYear=" & LeaveYear, Nothing, True)
            End If

            i += 1
        End While
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Sets LeavesAllocated to AllowedLeaves for each pair arrEmployeeId(i) and arrLeaveTypeId(i)
    ''' in the given year. The two lists are paired by index, so arrLeaveTypeId must have at least
    ''' as many items as arrEmployeeId. A missing balance row is inserted with LeavesTaken = 0.
    ''' </summary>
    Public Sub UpdateActualLeavesByEmployeeIdAndYear(ByVal arrEmployeeId As System.Collections.ArrayList, ByVal arrLeaveTypeId As System.Collections.ArrayList, ByVal Year As String, ByVal AllowedLeaves As Double, ByRef ErrorCode As Integer)
        Dim i As Integer
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        i = 0
        While arrEmployeeId.Count > i
            objDatabase.ExecuteQuery("Select EmployeeLeaveTypeId from EmployeeLeaveTypes where EmployeeId= " & arrEmployeeId(i) & " and LeaveYear=" & Val(Year) & " and LeaveTypeId=" & arrLeaveTypeId(i), Nothing, True)
            Dim objData As DataSet = objDatabase.objDataSet
            If objData.Tables(0).Rows.Count > 0 Then
                objDatabase.ExecuteQuery("Update EmployeeLeaveTypes set LeavesAllocated=" & AllowedLeaves & " where EmployeeLeaveTypeId=" & objData.Tables(0).Rows(0)("EmployeeLeaveTypeId"), Nothing, True)
            Else
                ' The select uses Val(Year) but the insert uses CInt(Year). CInt throws on text
                ' that is not numeric, whereas Val would give 0.
                objDatabase.ExecuteQuery("Insert into EmployeeLeaveTypes(EmployeeId,LeaveTypeId,LeaveYear,LeavesAllocated,LeavesTaken) values(" & arrEmployeeId(i) & "," & arrLeaveTypeId(i) & "," & CInt(Year) & "," & AllowedLeaves & ",0)", Nothing, True)
            End If
            i = i + 1
        End While
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the allocated leave for one employee, type and year through LeaveLimit. A value of
    ''' -1 means no balance row exists or the query failed; a failure also puts the exception
    ''' message in objError.
    ''' </summary>
    Public Sub GetEmployeeLeaveLimitByLeaveTypeID(ByVal EmployeeId As Integer, ByVal LeaveTypeId As Integer, ByVal Year As String, ByRef objError As String, ByRef LeaveLimit As Double)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        LeaveLimit = -1
        Try
            ' CInt(Year) is inside the Try, so a year that is not numeric ends up as -1 with
            ' objError set rather than an exception reaching the caller.
            objDatabase.ExecuteQuery("select LeavesAllocated from EmployeeLeaveTypes where EmployeeId=" & EmployeeId & " and LeaveYear=" & CInt(Year) & " and LeaveTypeId=" & LeaveTypeId, Nothing, True)
            Dim objDataSet As DataSet = objDatabase.objDataSet
            If objDataSet.Tables(0).Rows.Count > 0 Then
                LeaveLimit = objDataSet.Tables(0).Rows(0)("LeavesAllocated")
            End If
        Catch ex As Exception
            objError = ex.Message
        End Try
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Builds a filtered, paged list of employees from vwEmployees. The total match count is
    ''' returned through TotalRecords, and varDataSet holds only the requested page, restricted to
    ''' Columns. Filters with the value 0 or "" are skipped. EmployeeStatus "All" disables the
    ''' status filter.
    ''' </summary>
    Public Sub GetEmployeesListForLeaveSummary(ByRef varDataSet As DataSet, ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal DesignationId As Integer, ByVal EmploymentTypeId As Integer, _
                                 ByVal Employeeid As String, ByVal Employeename As String, ByVal EmployeeStatus As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, _
                                 ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional ByVal Columns As String = " Id, EmployeeId, EmployeeName,CompanyName,  DepartmentName")
        Dim strCondition As String = " where RecordStatus <>0  "

        If CompanyId <> 0 Then
            strCondition = strCondition & " and Departments.CompanyId = " & CompanyId
        Else

            ' With no company chosen, the list is limited to the companies in the system user's
            ' CompanyAccess. An empty CompanyAccess applies no company limit at all.
            Dim dsSystemUser As New DataSet
            Dim objSystemUser As New SystemUsersManagement
            objSystemUser.GetSystemUserDetails(SystemUserId, dsSystemUser)
            If dsSystemUser.Tables(0).Rows(0)("CompanyAccess").ToString <> "" Then
                Dim CompanyIds As String = dsSystemUser.Tables(0).Rows(0)("CompanyAccess").ToString

                ' CompanyAccess is stored with a separator after each id. For example, "3;5;"
                ' becomes "3,5,", and Mid then drops the last character to give "in (3,5)".
                CompanyIds = CompanyIds.Replace(";", ",")

                strCondition = strCondition & " and Departments.CompanyId in (" & Mid(CompanyIds, 1, CompanyIds.Length - 1) & ")"

            End If
        End If

        If DepartmentId <> 0 Then
            strCondition = strCondition & " and Employees.DepartmentId = " & DepartmentId
        End If
        If DesignationId <> 0 Then
            strCondition = strCondition & " and Employees.DesignationId = " & DesignationId
        End If
        If EmploymentTypeId <> 0 Then
            strCondition = strCondition & " and Employees.EmploymentTypeId = " & EmploymentTypeId
        End If
        If Employeeid <> "" Then
            ' Text containing 'E' is taken as a request for an exact id: the marker is stripped,
            ' so "'E'A12" matches EmployeeId = 'A12'. Any other text is a substring match.
            If Employeeid.Contains("'E'") Then
                strCondition = strCondition & " and EmployeeId = '" & Replace(Employeeid.Replace("'E'", ""), "'", "''") & "'"
            Else
                strCondition = strCondition & " and EmployeeId like '%" & Replace(Employeeid, "'", "''") & "%'"
            End If
        End If
        If Employeename <> "" Then
            strCondition = strCondition & " and EmployeeName like '%" & Replace(Employeename, "'", "''") & "%'"
        End If

        If EmployeeStatus <> "All" Then
            strCondition = strCondition & " and EmployeeStatus = '" & Replace(EmployeeStatus, "'", "''") & "'"
        End If

        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select count(1) from ( " & vwEmployees & strCondition & ")  a", Nothing, True)
        varDataSet = objDatabase.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0)(0)
        ' NewPageSize is the number of rows on the requested page. For PageSize 10 and 25 matches,
        ' page 3 gives 10 - (30 - 25) = 5 rows. Page 4 would give -5, which is reset to 10, so an
        ' out-of-range page shows the last 10 rows.
        Dim NewPageSize As Integer = PageSize
        If ((PageNumber * PageSize) > TotalRecords) Then
            NewPageSize = PageSize - ((PageNumber * PageSize) - TotalRecords)
        End If

        If NewPageSize < 1 Then
            NewPageSize = PageSize
        End If


        ' Paging is done with nested TOP. The inner query takes the first PageNumber × PageSize
        ' rows in ascending order. The middle query takes the last NewPageSize of those by
        ' reversing the order, and the outer query puts them back in ascending order. With 25
        ' matches, page 3 yields rows 21 to 25.
        Dim strTempQuery As String = "select Top " & (PageNumber * PageSize) & " * FROM ( " & vwEmployees & strCondition & ")  a ORDER BY EMPLOYEEIDSTR , EMPLOYEEIDINT "
        Dim strCompleteQuery As String = "SELECT TOP " & NewPageSize & " * FROM ( " & strTempQuery & " )  b ORDER BY EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "
        Dim strCompleteQuery1 As String = " SELECT " & Columns & "  FROM (" & strCompleteQuery & ")  c   ORDER BY EMPLOYEEIDSTR , EMPLOYEEIDINT "
        objDatabase.ExecuteQuery(strCompleteQuery1, Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()

    End Sub
#End Region
End Class
