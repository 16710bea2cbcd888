' Data-access routines for employee records, built on the shared DatabaseOp helper, covering
' soft-deleting employees, employee documents, leave allocations, pay structures, payslips, their
' components and an audit trail. Every method opens its own DatabaseOp connection with
' SDKLockPassword, runs its queries, reads each result from objDatabase.objDataSet and closes the
' connection; no connection is passed between methods. Text values are quoted with embedded
' apostrophes doubled, and dates are written as year-month-day strings. Add/edit methods treat an
' id of 0 as insert, read the new id back as the highest id in the table, and return it through a
' ByRef argument. Several writing methods call AddEmployeeAuditLog, which opens a second
' connection of its own. The component getters merge the full PayRollComponents list with one
' structure's or payslip's stored amounts.
Imports System.Data
Imports System.Data.OleDb
Imports System.Convert

Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Soft-deletes each employee named by its EmployeeId text inside one transaction. Child rows
    ''' keyed by the internal Id are deleted, and the Employees row itself is kept but deactivated
    ''' and renamed. Ids with no matching row are skipped silently.
    ''' </summary>
    Public Sub DeleteEmployees(arrEmployeeIds As ArrayList)
        Dim objDatabase As New DatabaseOp

        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.BeginTransaction()

        For i As Integer = 0 To arrEmployeeIds.Count - 1
            Dim EmployeeId As String = arrEmployeeIds(i)
            ' Callers pass the visible EmployeeId code, but the child tables reference the numeric
            ' Id, so that key is looked up first; only the first matching row is used.
            objDatabase.ExecuteQuery("select Id from Employees where EmployeeId ='" & Replace(EmployeeId, "'", "''") & "'", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then
                Dim PK As Integer = objDatabase.objDataSet.Tables(0).Rows(0).Item(0)

                ' The child deletes run before the Employees update and use PK, which the later
                ' rename of the EmployeeId text does not affect.
                objDatabase.ExecuteQuery("delete from Attendance where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeDocuments where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeOnDutyRecords where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeLeaveTypes where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeLeaves where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeOnDutyRecords where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeeShifts where EmployeeId = " & PK, Nothing, True)
                objDatabase.ExecuteQuery("delete from EmployeePayslipDocuments where EmployeeId = " & PK, Nothing, True)

                Try
                    Dim strQuery As String = ""
                    ' The string concatenation operator differs by database: '+' for SQL Server
                    ' and Access, '||' for Oracle, CONCAT for MySQL. Id is cast to text before it is
                    ' appended.
                    Select Case DatabaseOp.ConnectionType
                        Case "MS SQL Server"
                            ' The row keeps its Id, gets RecordStatus 0 and zeroed lookup ids, and
                            ' its EmployeeId gains a prefix and an Id suffix: "E01" with Id 7
                            ' becomes "deleted_E01_7", so a later lookup by the old code no longer
                            ' finds it.
                            strQuery = "Update Employees set RecordStatus = 0,DesignationId =0 ,ShiftId=0,DepartmentId=0,EmploymentTypeId =0,AttendanceRuleId=0  , EmployeeId = 'deleted_' + EmployeeId + '_' + " & " CAST(Id AS NVARCHAR(255))" & " where EmployeeId = '" & Replace(EmployeeId, "'", "''") & "'"
                        Case "MS Access"
                            strQuery = "Update Employees set RecordStatus = 0,DesignationId =0 ,ShiftId=0,DepartmentId=0,EmploymentTypeId =0,AttendanceRuleId=0  , EmployeeId = 'deleted_' + EmployeeId + '_' + " & " CStr(Id)" & " where EmployeeId = '" & Replace(EmployeeId, "'", "''") & "'"
                        Case "Oracle"
                            strQuery = "Update Employees set RecordStatus = 0,DesignationId =0 ,ShiftId=0,DepartmentId=0,EmploymentTypeId =0,AttendanceRuleId=0  , EmployeeId = 'deleted_' || EmployeeId || '_' || " & " CAST(Id AS VARCHAR2(255))" & " where EmployeeId = '" & Replace(EmployeeId, "'", "''") & "'"
                        Case "MY SQL"
                            ' CONCAT converts Id to text by itself, so no cast is written for
                            ' MySQL.
                            strQuery = "Update Employees set RecordStatus = 0,DesignationId =0 ,ShiftId=0,DepartmentId=0,EmploymentTypeId =0,AttendanceRuleId=0  , EmployeeId = CONCAT('deleted_', EmployeeId, '_', Id)" & " where EmployeeId = '" & Replace(EmployeeId, "'", "''") & "'"
                    End Select
                    objDatabase.ExecuteQuery(strQuery, Nothing, True)

                Catch objException As Exception
                    ' If the update throws, the connection is closed and the exception rethrown,
                    ' so EndTransaction below is not reached for this call.
                    objDatabase.CloseConnection()
                    Throw
                End Try

            End If
        Next
        ' Reached only after every id in the list has been processed.
        objDatabase.EndTransaction()

        objDatabase.CloseConnection()

    End Sub

    ''' <summary>
    ''' Saves the document's metadata first and its file bytes in a second, parameterised statement.
    ''' EmployeeDocumentId 0 means insert, and the new id is returned through it. A non-zero id
    ''' updates that row's fields.
    ''' </summary>
    Public Sub AddEditEmployeeDocument(ByVal DocumentName As String, ByVal FileName As String, ByVal Documentdate As Date, ByVal FileData() As Byte, ByVal Description As String, ByVal EmployeeId As Integer, ByRef EmployeeDocumentId As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)

        If EmployeeDocumentId = 0 Then
            objDatabase.ExecuteQuery("Insert into EmployeeDocuments (EmployeeId, DocumentName, Documentdate, Description, FileName) values('" & EmployeeId & "','" & Replace(DocumentName, "'", "''") & "','" & Documentdate.ToString("yyyy-MM-dd") & "','" & Replace(Description, "'", "''") & "','" & Replace(FileName, "'", "''") & "')", Nothing, True)
            ' The new id is taken as the highest EmployeeDocumentId in the table, read straight
            ' after the insert on the same connection.
            objDatabase.ExecuteQuery("Select Top 1 EmployeeDocumentId from EmployeeDocuments order by EmployeeDocumentId desc", Nothing, True)
            EmployeeDocumentId = objDatabase.objDataSet.Tables(0).Rows(0)("EmployeeDocumentId")
            ' AddEmployeeAuditLog opens its own connection, so the log row is written apart from
            ' this connection.
            AddEmployeeAuditLog(EmployeeId, "Employee document added", LoggedInUserId)
        Else
            objDatabase.ExecuteQuery("Update EmployeeDocuments set DocumentName='" & Replace(DocumentName, "'", "''") & "',Documentdate='" & Documentdate.ToString("yyyy-MM-dd") & "',Description='" & Replace(Description, "'", "''") & "', FileName = '" & Replace(FileName, "'", "''") & "' where EmployeeDocumentId = " & EmployeeDocumentId, Nothing, True)
            AddEmployeeAuditLog(EmployeeId, "Employee document updated", LoggedInUserId)
        End If

        ' Runs for both insert and update, so every save overwrites DocumentImage with FileData.
        ' The list order matches the two ? placeholders: bytes first, id second.
        Dim alParameters As New ArrayList
        Dim objParameter As QueryParameter

        objParameter = New QueryParameter
        objParameter.ParameterType = "ByteArray"
        objParameter.m_Bytes = FileData
        objParameter.ParameterName = "FileName"
        alParameters.Add(objParameter)

        objParameter = New QueryParameter
        objParameter.ParameterType = "String"
        ' The document id is passed as a String parameter.
        objParameter.m_str = EmployeeDocumentId
        objParameter.ParameterName = "EmployeeDocumentId"
        alParameters.Add(objParameter)

        objDatabase.ExecuteQuery("update EmployeeDocuments set DocumentImage=? where EmployeeDocumentId=?", alParameters, True)

        objDatabase.CloseConnection()

    End Sub
    ''' <summary>
    ''' Writes an audit entry for an existing document. The employee for the log is read back from
    ''' the document row; a document id with no row fails at Rows(0) before the log is written.
    ''' </summary>
    Public Sub UpdateEmployeeDocument(ByVal EmployeeDocumentId As Integer, ByRef ErrorCode As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        Dim EmployeeId As Integer
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Update EmployeeDocuments where EmployeeDocumentId=" & EmployeeDocumentId, Nothing, True)
        objDatabase.ExecuteQuery("select employeeId from EmployeeDocuments where EmployeeDocumentId= " & EmployeeDocumentId, Nothing, True)
        EmployeeId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0)
        AddEmployeeAuditLog(EmployeeId, "Employee document updated", LoggedInUserId)
        objDatabase.CloseConnection()

    End Sub
    ''' <summary>
    ''' Returns every EmployeePaySlips row for one employee's internal Id and pay year. varDataSet
    ''' receives objDatabase's DataSet, which stays readable after the connection closes.
    ''' </summary>
    Public Sub GetEmployeePayslipList(ByRef varDataSet As DataSet, ByVal PayYear As Integer, ByVal Id As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select * from EmployeePaySlips where EmployeeId = " & Id & " and PayYear=" & PayYear, Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns every pay structure of one employee across all years.
    ''' </summary>
    Public Sub GetEmployeePayStructureList(ByRef varDataSet As DataSet, ByVal Id As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select * from EmployeePayStructures where EmployeeId = " & Id, Nothing, True)
        varDataSet = objDatabase.objDataSet
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Builds one row per leave type for the employee and year. LeaveTypes rows get three added
    ''' columns, filled from the employee's EmployeeLeaveTypes row for the same LeaveTypeId.
    ''' </summary>
    Public Sub GetEmployeeLeaveSummary(ByRef varDataSet As DataSet, ByVal LeaveYear As Integer, ByVal EmployeeId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        'Retrieving leave details
        objDatabase.ExecuteQuery("select * from LeaveTypes", Nothing, True)
        varDataSet = objDatabase.objDataSet
        ' Columns added by name alone are String columns, so the copied numbers are held as text.
        varDataSet.Tables(0).Columns.Add("LeavesAllocated")
        varDataSet.Tables(0).Columns.Add("LeavesTaken")
        varDataSet.Tables(0).Columns.Add("EmployeeLeaveTypeId")

        objDatabase.ExecuteQuery("select * from EmployeeLeaveTypes where EmployeeId = " & EmployeeId & " and LeaveYear = " & LeaveYear & "", Nothing, True)
        ' The connection is closed before the merge; both DataSets are in memory, so the loop
        ' still reads them.
        objDatabase.CloseConnection()
        ' varDataSet2 holds the EmployeeLeaveTypes result; the merge reads it alongside varDataSet
        ' from the first query.
        Dim varDataSet2 As DataSet = objDatabase.objDataSet
        For i = 0 To varDataSet.Tables(0).Rows.Count - 1
            ' Filters on this leave type's LeaveTypeId; only the first matching allocation is
            ' used.
            Dim DV As New DataView(varDataSet2.Tables(0), " LeaveTypeId = " & varDataSet.Tables(0).Rows(i)("LeaveTypeId") & " ", "", DataViewRowState.CurrentRows)
            If DV.Count <> 0 Then
                varDataSet.Tables(0).Rows(i)("LeavesAllocated") = DV.Item(0)("LeavesAllocated")
                varDataSet.Tables(0).Rows(i)("LeavesTaken") = DV.Item(0)("LeavesTaken")
                varDataSet.Tables(0).Rows(i)("EmployeeLeaveTypeId") = DV.Item(0)("EmployeeLeaveTypeId")
            Else
                ' With no allocation stored, the type's YearlyLimit is shown. A type with
                ' YearlyLimit 12 and no EmployeeLeaveTypes row gives LeavesAllocated 12,
                ' EmployeeLeaveTypeId 0 and an empty LeavesTaken.
                varDataSet.Tables(0).Rows(i)("LeavesAllocated") = varDataSet.Tables(0).Rows(i)("YearlyLimit")
                varDataSet.Tables(0).Rows(i)("EmployeeLeaveTypeId") = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Upserts an allocation keyed by employee, year and leave type. Existence is checked by query,
    ''' not by the passed EmployeeLeaveTypeId, which is set only on insert and left unchanged on
    ''' update.
    ''' </summary>
    Public Sub EditEmployeeLeaveType(ByVal LeavesAllocated As Double, ByVal Employeeid As Integer, ByVal LeaveYear As Integer, ByVal LeaveTypeId As Integer, ByRef EmployeeLeaveTypeId As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select 1 from EmployeeLeaveTypes where EmployeeId =" & Employeeid & " and LeaveYear =" & LeaveYear & " and LeaveTypeId=" & LeaveTypeId, Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
            ' New rows start with LeavesTaken 0; LeavesAllocated is written as a quoted text
            ' literal.
            objDatabase.ExecuteQuery("Insert into EmployeeLeaveTypes (EmployeeId, LeaveTypeId, LeaveYear, LeavesAllocated, LeavesTaken) values (" & Employeeid & "," & LeaveTypeId & "," & LeaveYear & ",'" & LeavesAllocated & "',0)", Nothing, True)
            objDatabase.ExecuteQuery("select Top 1  EmployeeLeaveTypeId from EmployeeLeaveTypes order by EmployeeLeaveTypeId desc", Nothing, True)
            EmployeeLeaveTypeId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0)
        Else
            objDatabase.ExecuteQuery("Update EmployeeLeaveTypes set LeavesAllocated = '" & LeavesAllocated & "' where EmployeeId = " & Employeeid & " and LeaveYear = " & LeaveYear & " and LeaveTypeId = " & LeaveTypeId, Nothing, True)
        End If

        ' Logged after both the insert and the update paths.
        AddEmployeeAuditLog(Employeeid, "Employee leave type edited", LoggedInUserId)
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Inserts a pay structure header when EmployeePayStructureId is 0 and returns the new id
    ''' through it; otherwise updates that header. Status is stored in ApprovalStatus.
    ''' </summary>
    Public Sub AddEditEmployeePayStructure(ByVal EmployeeId As Integer, ByVal ApplicableDate As Date, ByVal ApprovedDate As Date, ByVal Status As String, ByVal ApprovedBy As String, ByVal Remarks As String, ByRef EmployeePayStructureId As Integer, ByRef ErrorCode As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)

        If EmployeePayStructureId = 0 Then
            objDatabase.ExecuteQuery("Insert into EmployeePayStructures (EmployeeId, ApplicableDate, ApprovedBy, ApprovedDate, ApprovalStatus, Remarks) values (" & EmployeeId & " , '" & ApplicableDate.ToString("yyyy-MM-dd") & "', '" & Replace(ApprovedBy, "'", "''") & "', '" & ApprovedDate.ToString("yyyy-MM-dd") & "', '" & Replace(Status, "'", "''") & "','" & Replace(Remarks, "'", "''") & "') ", Nothing, True)
            ' The new id is the highest EmployeePayStructureId, read right after the insert.
            objDatabase.ExecuteQuery("select Top 1 EmployeePayStructureId from EmployeePayStructures order by EmployeePayStructureId Desc", Nothing, True)
            EmployeePayStructureId = objDatabase.objDataSet.Tables(0).Rows(0).Item("EmployeePayStructureId")
            objDatabase.ExecuteQuery("select employeeId from Employeepaystructures where EmployeePayStructureId= " & EmployeePayStructureId, Nothing, True)
            AddEmployeeAuditLog(EmployeeId, "Employee pay structure added", LoggedInUserId)
        Else
            ' The update leaves the row's EmployeeId as it is; the passed EmployeeId is used only
            ' for the log entry.
            objDatabase.ExecuteQuery("Update EmployeePayStructures set ApplicableDate='" & ApplicableDate.ToString("yyyy-MM-dd") & "', ApprovedBy='" & Replace(ApprovedBy, "'", "''") & "', ApprovedDate='" & ApprovedDate.ToString("yyyy-MM-dd") & "', ApprovalStatus='" & Replace(Status, "'", "''") & "', Remarks='" & Replace(Remarks, "'", "''") & "' where EmployeePayStructureId= " & EmployeePayStructureId, Nothing, True)
            AddEmployeeAuditLog(EmployeeId, "Employee pay structure edited", LoggedInUserId)
        End If
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Updates the approval fields of one existing payslip by id. It writes no audit entry and
    ''' leaves EmployeePayslipId unchanged.
    ''' </summary>
    Public Sub EditEmployeePayslip(ByVal ApprovedDate As Date, ByVal Status As String, ByVal ApprovedBy As String, ByVal Remarks As String, ByRef EmployeePayslipId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Update EmployeePayslips set ApprovedBy='" & Replace(ApprovedBy, "'", "''") & "', ApprovedDate='" & ApprovedDate.ToString("yyyy-MM-dd") & "', ApprovalStatus='" & Replace(Status, "'", "''") & "', Remarks='" & Replace(Remarks, "'", "''") & "' where EmployeePayslipId= " & EmployeePayslipId, Nothing, True)
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns every payroll component, or those of one type, in SortOrder. Each carries the amount
    ''' stored for the given pay structure, or 0 when none is stored, so the caller can edit it
    ''' through EditEmployeePayStructureComponent.
    ''' </summary>
    Public Sub GetEmployeePayStructureComponents(ByRef varDataSet As DataSet, ByVal EmployeePayStructureId As Integer, Optional ByVal PayrollComponentType As String = "")
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim strCriteria As String = ""
        ' An empty type adds no where clause, so all components are listed.
        If PayrollComponentType <> "" Then strCriteria = " where PayRollComponentType='" & Replace(PayrollComponentType, "'", "''") & "'"
        objDatabase.ExecuteQuery("Select * from PayRollComponents " & strCriteria & " order by SortOrder", Nothing, True)
        varDataSet = objDatabase.objDataSet
        varDataSet.Tables(0).Columns.Add("Amount")
        varDataSet.Tables(0).Columns.Add("EmployeePayStructureComponentId")
        varDataSet.Tables(0).Columns.Add("EmployeePayStructureId")

        objDatabase.ExecuteQuery("select * from EmployeePayStructureComponents where EmployeePayStructureId=" & EmployeePayStructureId, Nothing, True)
        Dim varDataSet2 As DataSet = objDatabase.objDataSet

        For i = 0 To varDataSet.Tables(0).Rows.Count - 1
            ' Filters the stored components by this component's id; only the first match is used.
            Dim DV As New DataView(varDataSet2.Tables(0), " PayRollComponentId = " & varDataSet.Tables(0).Rows(i)("PayRollComponentId") & " ", "", DataViewRowState.CurrentRows)
            If DV.Count > 0 Then
                varDataSet.Tables(0).Rows(i)("Amount") = DV.Item(0)("Amount")
                varDataSet.Tables(0).Rows(i)("EmployeePayStructureComponentId") = DV.Item(0)("EmployeePayStructureComponentId")
            Else
                ' A component id of 0 makes EditEmployeePayStructureComponent insert instead of
                ' update.
                varDataSet.Tables(0).Rows(i)("Amount") = 0
                varDataSet.Tables(0).Rows(i)("EmployeePayStructureComponentId") = 0
            End If
            ' Every row carries the structure id, so an editor can pass it back unchanged.
            varDataSet.Tables(0).Rows(i)("EmployeePayStructureId") = EmployeePayStructureId
        Next

        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Same merge as GetEmployeePayStructureComponents, but reading the amounts stored for one
    ''' payslip.
    ''' </summary>
    Public Sub GetEmployeePayslipComponents(ByRef varDataSet As DataSet, ByVal EmployeePayslipId As Integer, Optional ByVal PayrollComponentType As String = "")
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim strCriteria As String = ""
        If PayrollComponentType <> "" Then strCriteria = " where PayRollComponentType='" & Replace(PayrollComponentType, "'", "''") & "'"
        objDatabase.ExecuteQuery("Select * from PayRollComponents " & strCriteria & " order by SortOrder", Nothing, True)
        varDataSet = objDatabase.objDataSet
        varDataSet.Tables(0).Columns.Add("Amount")
        varDataSet.Tables(0).Columns.Add("EmployeePayslipComponentId")
        varDataSet.Tables(0).Columns.Add("EmployeePayslipId")

        objDatabase.ExecuteQuery("select * from EmployeePayslipComponents where EmployeePayslipId=" & EmployeePayslipId, Nothing, True)
        Dim varDataSet2 As DataSet = objDatabase.objDataSet

        For i = 0 To varDataSet.Tables(0).Rows.Count - 1
            Dim DV As New DataView(varDataSet2.Tables(0), " PayRollComponentId = " & varDataSet.Tables(0).Rows(i)("PayRollComponentId") & " ", "", DataViewRowState.CurrentRows)
            If DV.Count > 0 Then
                varDataSet.Tables(0).Rows(i)("Amount") = DV.Item(0)("Amount")
                varDataSet.Tables(0).Rows(i)("EmployeePayslipComponentId") = DV.Item(0)("EmployeePayslipComponentId")
            Else
                ' A component id of 0 makes EditEmployeePayslipComponent insert instead of update.
                varDataSet.Tables(0).Rows(i)("Amount") = 0
                varDataSet.Tables(0).Rows(i)("EmployeePayslipComponentId") = 0
            End If
            varDataSet.Tables(0).Rows(i)("EmployeePayslipId") = EmployeePayslipId
        Next

        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Writes one component amount for a pay structure. The owning employee is looked up first, and
    ''' the audit entry is written before the amount itself.
    ''' </summary>
    Public Sub EditEmployeePayStructureComponent(ByVal Amount As Double, ByVal EmployeePayStructureId As Integer, ByVal PayrollComponentId As Integer, ByRef EmployeePayStructureComponentId As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim EmployeeId As Integer
        objDatabase.ExecuteQuery("select employeeId from EmployeePayStructures where EmployeePayStructureId= " & EmployeePayStructureId, Nothing, True)
        ' A structure id with no row fails here, before any log or amount is written.
        EmployeeId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0)
        AddEmployeeAuditLog(EmployeeId, "Employee pay structure edited", LoggedInUserId)
        If EmployeePayStructureComponentId = 0 Then
            ' The amount is written as a quoted text literal, and the new id is read back as the
            ' highest one in the table.
            objDatabase.ExecuteQuery("Insert into EmployeePayStructureComponents (EmployeePayStructureId,PayRollComponentId,Amount ) values (" & EmployeePayStructureId & "," & PayrollComponentId & ",'" & Amount & "') ", Nothing, True)
            objDatabase.ExecuteQuery("select Top 1 EmployeePayStructureComponentId from EmployeePayStructureComponents order by EmployeePayStructureComponentId Desc", Nothing, True)
            EmployeePayStructureComponentId = objDatabase.objDataSet.Tables(0).Rows(0).Item("EmployeePayStructureComponentId")
        Else
            objDatabase.ExecuteQuery("Update EmployeePayStructureComponents set Amount='" & Amount & "' where EmployeePayStructureComponentId= " & EmployeePayStructureComponentId, Nothing, True)
        End If
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Writes one component amount for a payslip. The owning employee is looked up first, and the
    ''' audit entry is written before the insert or update.
    ''' </summary>
    Public Sub EditEmployeePayslipComponent(ByVal Amount As Double, ByVal EmployeePayslipId As Integer, ByVal PayrollComponentId As Integer, ByRef EmployeePayslipComponentId As Integer, LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim EmployeeId As Integer
        objDatabase.ExecuteQuery("select employeeId from EmployeePayslips where EmployeePayslipId= " & EmployeePayslipId, Nothing, True)
        ' A payslip id with no row fails here, before anything is written.
        EmployeeId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0)
        AddEmployeeAuditLog(EmployeeId, "Employee pay slip edited", LoggedInUserId)

        If EmployeePayslipComponentId = 0 Then
            objDatabase.ExecuteQuery("Insert into EmployeePayslipComponents (EmployeePayslipId,PayRollComponentId,Amount ) values (" & EmployeePayslipId & "," & PayrollComponentId & ",'" & Amount & "') ", Nothing, True)
            objDatabase.ExecuteQuery("select Top 1 EmployeePayslipComponentId from EmployeePayslipComponents order by EmployeePayslipComponentId Desc", Nothing, True)
            EmployeePayslipComponentId = objDatabase.objDataSet.Tables(0).Rows(0).Item("EmployeePayslipComponentId")
        Else
            objDatabase.ExecuteQuery("Update EmployeePaySlipComponents set Amount='" & Amount & "' where EmployeePaySlipComponentId= " & EmployeePayslipComponentId, Nothing, True)
        End If
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Resolves three ids for a month, year, employee and component name, and sets each to 0 when
    ''' nothing is found. A missing payslip leaves EmployeePaySlipId 0, and the third lookup then
    ''' searches with that 0.
    ''' </summary>
    Public Sub GetEmployeePaySlipComponentDetails(ByVal PayMonth As Integer, ByVal PayYear As Integer, ByVal PayrollComponent As String, ByVal EmployeeId As Integer, ByRef EmployeePaySlipId As Integer, ByRef PayrollComponentId As Integer, ByRef EmployeePaySlipComponentId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Select EmployeePayslipId from EmployeePayslips where PayMonth =" & PayMonth & " and PayYear=" & PayYear & " and EmployeeId = " & EmployeeId, Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then EmployeePaySlipId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0) Else EmployeePaySlipId = 0
        objDatabase.ExecuteQuery("Select PayrollComponentId from PayrollComponents where PayrollComponent ='" & Replace(PayrollComponent, "'", "''") & "'", Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then PayrollComponentId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0) Else PayrollComponentId = 0
        ' Depends on both earlier results, so it must run after them.
        objDatabase.ExecuteQuery("Select EmployeePaySlipComponentId from EmployeePaySlipComponents where EmployeepayslipId=" & EmployeePaySlipId & " and PayrollComponentId =" & PayrollComponentId & "", Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then EmployeePaySlipComponentId = objDatabase.objDataSet.Tables(0).Rows(0).Item(0) Else EmployeePaySlipComponentId = 0
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Inserts one audit row stamped with the current local time to the minute. It uses its own
    ''' connection, so callers can log while theirs is still open.
    ''' </summary>
    Public Sub AddEmployeeAuditLog(ByVal EmployeeId As Integer, ByVal LogDetails As String, ByVal LoggedInUserId As Integer)
        Dim objDatabase As New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Insert into EmployeeAuditLogs (EmployeeId,AuditLogDate,AuditLog,LoggedInUserId ) values (" & EmployeeId & ",'" & Now.ToString("yyyy-MM-dd HH:mm") & "','" & Replace(LogDetails, "'", "''") & "'," & LoggedInUserId & ") ", Nothing, True)
        objDatabase.CloseConnection()
    End Sub
End Class
