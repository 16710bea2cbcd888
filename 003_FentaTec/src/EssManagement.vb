Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Web
Imports System.Web.HttpContext
Imports System.Web.HttpServerUtility
Imports System.String
Imports System.Web.HttpRequest
Imports System.Web.HttpResponse
Imports System.Web.HttpApplicationState
Imports System.Collections
Imports System.Web.HttpApplication
Imports System.Web.HttpModuleCollection
Imports System.Web.HttpException
Imports System.Web.UI
Imports System.Web.UI.Page
Imports System.Net
Imports System.Net.Mail

''' <summary>
''' Each public method here creates its own DatabaseOp, opens it with SDKLockPassword, runs one or
''' more SQL statements and closes it. Read methods then hand the DatabaseOp's objDataSet back
''' through a ByRef parameter. No connection or DataSet is kept on the instance between calls, so
''' the methods can be called in any order.
''' </summary>
Public Class EssManagement
    ''' <summary>
    ''' Passed to every OpenConnection call in this class, including the separate connection that
    ''' EditEmployeePic opens.
    ''' </summary>
    Dim SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"
    Sub New()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal; for example O'Brien
    ''' becomes O''Brien. Nothing is returned unchanged, and VB's &amp; turns it into an empty
    ''' string, so a Nothing field is written as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds a "String" QueryParameter for a ? marker. OleDb markers are positional, so the order
    ''' in which these are added to a list must follow the order of the markers in the SQL, whatever
    ''' names they carry.
    ''' </summary>
    Private Shared Function TextParameter(ByVal name As String, ByVal value As String) As QueryParameter
        Dim param As New QueryParameter
        param.ParameterType = "String"
        param.m_str = value
        param.ParameterName = name
        Return param
    End Function

    ''' <summary>
    ''' Looks up an active employee (RecordStatus = 1) by ESSLogin and ESSPassword. The inner joins
    ''' through Departments and Companies mean an employee whose department or company row is
    ''' missing gets no row. The caller learns the outcome only from the row count of the returned
    ''' DataSet: zero rows means no match.
    ''' </summary>
    Public Sub Login(ByVal UserName As String, ByVal Password As String, ByRef varDataSet As DataSet)

        Dim objDataBaseOperations As New DatabaseOp
        objDataBaseOperations.OpenConnection(SDKLockPassword)
        ' Either branch sends the same lookup text. With an empty Password it can only match rows
        ' whose ESSPassword equals '', because a NULL ESSPassword never equals a literal in SQL.
        If Password = "" Then
            objDataBaseOperations.ExecuteQuery("Select Id,EmployeeId,EmployeeName,E.DepartmentId,E.ESSRole,D.CompanyId from ( Employees E INNER JOIN Departments D On E.DepartmentId = D.DepartmentId ) INNER JOIN Companies C On D.CompanyId = C.CompanyId where ESSLogin='" & SqlText(UserName) & "' and ESSPassword='" & SqlText(Password) & "' and RecordStatus =1 ", Nothing, True)
            If objDataBaseOperations.objDataSet.Tables(0).Rows.Count > 0 Then

            End If
        Else
            objDataBaseOperations.ExecuteQuery("Select Id,EmployeeId,EmployeeName,E.DepartmentId,E.ESSRole,D.CompanyId from ( Employees E INNER JOIN Departments D On E.DepartmentId = D.DepartmentId ) INNER JOIN Companies C On D.CompanyId = C.CompanyId where ESSLogin='" & SqlText(UserName) & "' and ESSPassword='" & SqlText(Password) & "' and RecordStatus =1 ", Nothing, True)
        End If
        ' The connection is closed before objDataSet is read. The filled DataSet stays on the
        ' DatabaseOp object, so it is still returned after the close.
        objDataBaseOperations.CloseConnection()
        varDataSet = objDataBaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' Returns one row per department that this employee heads, along with that department's
    ''' CompanyId. An empty table means the employee heads no department. The EmployeeId matched
    ''' here is DepartmentHeads.EmployeeId, which other queries in this class join to Employees.Id.
    ''' </summary>
    Public Sub CheckForDepartmentHead(ByVal EmployeeId As Integer, ByRef objDataSet As DataSet)
        Dim objDataBaseOperations As New DatabaseOp
        objDataBaseOperations.OpenConnection(SDKLockPassword)
        objDataBaseOperations.ExecuteQuery("SELECT DepartmentHeads.EmployeeId, DepartmentHeads.DepartmentId,Departments.CompanyId FROM DepartmentHeads INNER JOIN Departments ON DepartmentHeads.DepartmentId = Departments.DepartmentId where DepartmentHeads.EmployeeId = " & EmployeeId & "", Nothing, True)
        objDataBaseOperations.CloseConnection()
        objDataSet = objDataBaseOperations.objDataSet
    End Sub
    ''' <summary>
    ''' strCompanyId is an Integer despite its name, so the concatenation always produces a bare
    ''' numeric literal.
    ''' </summary>
    Public Sub GetCompanies(ByRef objDataSet As DataSet, ByVal strCompanyId As Integer)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)

        objDatabaseOperations.ExecuteQuery("SELECT * FROM Companies where CompanyId = " & strCompanyId, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' Returns every CompanyDocuments row for one company; the id is concatenated as a number, as
    ''' in GetCompanies.
    ''' </summary>
    Public Sub GetCompanyDocuments(ByRef objDataSet As DataSet, ByVal strCompanyId As Integer)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)

        objDatabaseOperations.ExecuteQuery("SELECT * FROM CompanyDocuments where CompanyId = " & strCompanyId, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' Picks one of two lookups. An empty strEmpId fetches a single department by strDeptId;
    ''' otherwise it fetches every department that employee heads. VB's = treats Nothing as "", so a
    ''' Nothing strEmpId also takes the first branch.
    ''' </summary>
    Public Sub GetDepartments(ByRef objDataSet As DataSet, ByVal strEmpId As String, ByVal strDeptId As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim Qparamlist As New ArrayList
        If strEmpId = "" Then
            Qparamlist.Add(TextParameter("DepartmentId", strDeptId))
            objDatabaseOperations.ExecuteQuery("SELECT DepartmentName , DepartmentId From Departments Where DepartmentId = ?", Qparamlist, True)
        Else
            Qparamlist.Add(TextParameter("EmployeeId", strEmpId))
            Dim strQuery As String = "SELECT DepartmentHeads.EmployeeId, Departments.DepartmentName, Departments.DepartmentId FROM Departments INNER JOIN DepartmentHeads ON Departments.DepartmentId = DepartmentHeads.DepartmentId Where DepartmentHeads.EmployeeId = ?"
            objDatabaseOperations.ExecuteQuery(strQuery, Qparamlist, True)
        End If
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' With strDeptId = "All" it returns every department of strCompId. Otherwise it treats
    ''' strDeptId as a comma-separated id list.
    ''' </summary>
    Public Sub GetAccessibleDepartments(ByRef objDataSet As DataSet, ByVal strEmpId As String, ByVal strDeptId As String, ByVal strCompId As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim Qparamlist As New ArrayList
        If strDeptId = "All" Then
            Qparamlist.Add(TextParameter("CompanyId", strCompId))
            objDatabaseOperations.ExecuteQuery("SELECT DepartmentName , DepartmentId From Departments Where CompanyId = ?", Qparamlist, True)
        Else
            ' Example: "3, 7" splits into "3" and " 7", giving marks "?,?", parameters
            ' DepartmentId0 = "3" and DepartmentId1 = "7" after Trim, and SQL In (?,?). An empty
            ' string still splits into one element, so the query is In (?) bound to "".
            Dim ids() As String = strDeptId.Split(","c)
            Dim marks(ids.Length - 1) As String
            For i As Integer = 0 To ids.Length - 1
                marks(i) = "?"
                Qparamlist.Add(TextParameter("DepartmentId" & i, ids(i).Trim()))
            Next
            objDatabaseOperations.ExecuteQuery("SELECT DepartmentName , DepartmentId From Departments Where DepartmentId In (" + String.Join(",", marks) + ")", Qparamlist, True)
        End If
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub

    ''' <summary>
    ''' Lists the heads of one department with their name, designation, employment type and email.
    ''' The inner joins drop heads lacking an Employees, Designations or EmploymentTypes row. The
    ''' Email &lt;&gt; '' test also drops NULL emails, because NULL comparisons are never true.
    ''' </summary>
    Public Sub GetDepartmentHeads(ByVal DepartmentId As Integer, ByRef objDataSet As DataSet)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        objDatabaseOperations.ExecuteQuery("SELECT DepartmentHeads.EmployeeId, Employees.EmployeeName, Designations.Designation, EmploymentTypes.EmploymentType,Employees.Email FROM DepartmentHeads INNER JOIN (Designations INNER JOIN (EmploymentTypes INNER JOIN Employees ON EmploymentTypes.EmploymentTypeId = Employees.EmploymentTypeId) ON Designations.DesignationId = Employees.DesignationId) ON DepartmentHeads.EmployeeId = Employees.Id where DepartmentHeads.DepartmentId = " & DepartmentId & " and Employees.Email <> ''", Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Returns the EmploymentTypes lookup list unfiltered.
    ''' </summary>
    Public Sub GetEmploymentTypes(ByRef objDataSet As DataSet)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        objDatabaseOperations.ExecuteQuery("Select EmploymentTypeId,EmploymentType from EmploymentTypes ", Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Fetches one employee by the internal Employees.Id, not by the EmployeeId code. An employee
    ''' missing a department, designation or employment type row comes back as an empty table.
    ''' </summary>
    Public Sub GetEmployeeDetailsById(ByRef objDataSet As DataSet, ByVal strEmpId As String)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT Departments.DepartmentName, Employees.*, Designations.Designation,EmploymentTypes.EmploymentType FROM (( Employees INNER JOIN Departments ON "
        strQuery = strQuery & " Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN Designations ON Employees.DesignationId = "
        strQuery = strQuery & " Designations.DesignationId )"
        strQuery = strQuery & " INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId "
        strQuery = strQuery & " Where Id = ?"
        Dim Qparamlist As New ArrayList
        Qparamlist.Add(TextParameter("Id", strEmpId))
        objDatabaseOperations.ExecuteQuery(strQuery, Qparamlist, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' strFilterCondition is appended right after "Where Employees.Id &gt; 0". It must therefore be
    ''' empty or begin with a connective such as " and ...". It may refer to any of the joined
    ''' tables, including Companies. Rows come back ordered by the EmployeeId code.
    ''' </summary>
    Public Sub GetAllEmployeesList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)

        Dim strQuery As String = " SELECT Departments.DepartmentName, Employees.*, Designations.Designation, Companies.CompanyName , EmploymentTypes.EmploymentType FROM ((( Employees "
        strQuery = strQuery & " INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN Designations ON "
        strQuery = strQuery & " Employees.DesignationId = Designations.DesignationId )INNER JOIN Companies ON Departments.CompanyId = Companies.CompanyId ) "
        strQuery = strQuery & " INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId "
        strQuery = strQuery & " Where Employees.Id > 0 " & strFilterCondition & " order By Employees.EmployeeId"
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub

    ''' <summary>
    ''' Writes the self-service profile fields of the employee whose internal Id is
    ''' objEmployee.EmployeeId. Text values are quoted through SqlText, while the Id is concatenated
    ''' as it stands.
    ''' </summary>
    Public Sub UpdateEmployeeDetailsById(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)
        Dim temp As String
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        temp = "UPDATE Employees SET  DOB ='" & SqlText(objEmployee.DOB) & "' ,BloodGroup ='" & SqlText(objEmployee.BloodGroup) + "' , "
        temp = temp & " SpouseName ='" & SqlText(objEmployee.SpouseName) + "' ,FatherName ='" & SqlText(objEmployee.FatherName) & "' ,"
        temp = temp & " MotherName ='" & SqlText(objEmployee.MotherName) & "' ,EmergencyContact = '" & SqlText(objEmployee.EmergencyContact) & "', "
        temp = temp & " ContactNumber = '" & SqlText(objEmployee.ContactNo) & "',EMail ='" & SqlText(objEmployee.OffEmail) & "' ,PermanentAddress = '" + SqlText(objEmployee.PermanentAddress) + "' ,"
        temp = temp & " PresentAddress ='" & SqlText(objEmployee.PresentAddress) + "' ,EmployeeSex ='" & SqlText(objEmployee.Gender) & "' ,"
        temp = temp & " AlternateContactNumber = '" & SqlText(objEmployee.AltCNumber) & "',PersonalEMail = '" & SqlText(objEmployee.PerEmail) & "' "
        temp = temp + " WHERE Id = " & objEmployee.EmployeeId + " "

        objDatabaseOperations.ExecuteQuery(temp, Nothing, True)

        ' ErrorCode takes EditEmployeePic's result, which is always 0. The picture update runs on
        ' its own second connection while this one is still open, and it runs whatever
        ' EmployeeImage holds.
        ErrorCode = 0
        ErrorCode = EditEmployeePic(objEmployee.EmployeeId, objEmployee.EmployeeImage)
        objDatabaseOperations.CloseConnection()

    End Sub

    ''' <summary>
    ''' Replaces EmployeeImage for one employee. The image parameter is added before the Id because
    ''' "EmployeeImage=?" precedes "Id=?" in the SQL. Id is assigned to m_str, so it is sent as
    ''' text. The method returns 0 on every path that does not throw.
    ''' </summary>
    Public Function EditEmployeePic(ByVal Id As Integer, ByVal Pic() As Byte) As Integer
        Dim param As QueryParameter
        Dim Qparamlist As New ArrayList
        param = New QueryParameter
        param.ParameterType = "ByteArray"
        param.m_Bytes = Pic
        param.ParameterName = "EmployeeImage"
        Qparamlist.Add(param)

        param = New QueryParameter
        param.ParameterType = "String"
        param.m_str = Id
        param.ParameterName = "Id"
        Qparamlist.Add(param)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        objDatabaseOperations.ExecuteQuery("update Employees set EmployeeImage=? where Id=?", Qparamlist, True)
        objDatabaseOperations.CloseConnection()
        Return 0

    End Function
    ''' <summary>
    ''' Lists leave records with leave type, employee and department name. Companies is joined so
    ''' strFilterCondition can refer to its columns. That join also leaves out employees whose
    ''' department has no company row. "LeaveTypeId &gt; 0" gives the filter a WHERE to append to,
    ''' and rows are ordered by FromDate.
    ''' </summary>
    Public Sub GetLeaveList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT Employees.Id,Employees.EmployeeId,Employees.EmployeeName, EmployeeLeaves.*,LeaveTypes.LeaveType,Departments.DepartmentName,Employees.EMail FROM ((( LeaveTypes INNER JOIN EmployeeLeaves "
        strQuery = strQuery & " ON LeaveTypes.LeaveTypeId = EmployeeLeaves.LeaveTypeId ) INNER JOIN Employees ON EmployeeLeaves.EmployeeId = Employees.Id ) INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN "
        strQuery = strQuery & " Companies ON Departments.CompanyId = Companies.CompanyId  Where EmployeeLeaves.LeaveTypeId > 0 " & strFilterCondition & " order By EmployeeLeaves.FromDate "
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' Deletes one leave and then has EmployeeManagement recount the balance for the year the leave
    ''' started in.
    ''' </summary>
    Public Sub DeleteEmployeeLeaves(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)

        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        ' FromDate must be read before the DELETE, since the row, and with it the year to recount,
        ' is gone afterwards. If no leave has this id, Rows(0) throws here and nothing is deleted.
        objDatabaseOperations.ExecuteQuery("SELECT FromDate FROM EmployeeLeaves WHERE EmployeeLeaveId = " & objEmployee.EmployeeLeaveId, Nothing, True)
        ' The year comes only from FromDate, so a leave starting on the last day of one year and
        ' ending in the next is recounted against the first year.
        Dim LeaveYear As Integer = CDate(objDatabaseOperations.objDataSet.Tables(0).Rows(0)(0)).Year
        Dim strQuery As String = "DELETE FROM EmployeeLeaves WHERE EmployeeLeaveId = " & objEmployee.EmployeeLeaveId
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        ' Leaves taken is counted again from the approved leaves, as adding a leave does.
        Call New EmployeeManagement().RecalculateLeaves(LeaveYear, objEmployee.EmployeeId)
        ErrorCode = 0
        objDatabaseOperations.CloseConnection()

    End Sub

    ''' <summary>
    ''' Records the decision on one leave. Status is copied from objEmployee.Status, and ApprovedBy
    ''' is set from objEmployee.EmployeeName, so the caller must put the approver's name there, not
    ''' the applicant's.
    ''' </summary>
    Public Sub UpdateEmployeeLeaves(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)

        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "UPDATE EmployeeLeaves SET  Status ='" & SqlText(objEmployee.Status) & "' ,ApprovedBy ='" & SqlText(objEmployee.EmployeeName) & "' , "
        ' Formatting the date as #yyyy-MM-dd HH:mm:ss# keeps the literal independent of the server
        ' culture. HH gives a 24-hour clock.
        strQuery = strQuery & " ApprovedDate =#" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "# WHERE EmployeeLeaveId = " & objEmployee.EmployeeLeaveId & " "
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        ' Only the exact string "Rejected" triggers a recount in this method; every other status
        ' only updates the row.
        If (objEmployee.Status = "Rejected") Then
            ' Leaves taken is counted again from the approved leaves, so a rejected leave that had
            ' been approved is given back, and one that had not changes nothing.
            objDatabaseOperations.ExecuteQuery("SELECT FromDate FROM EmployeeLeaves WHERE EmployeeLeaveId = " & objEmployee.EmployeeLeaveId, Nothing, True)
            ' The row still exists after the UPDATE, so its FromDate year can be read here.
            ' Rows(0) throws if the id matched nothing.
            Call New EmployeeManagement().RecalculateLeaves(CDate(objDatabaseOperations.objDataSet.Tables(0).Rows(0)(0)).Year, objEmployee.EmployeeId)
        End If
        ErrorCode = 0
        objDatabaseOperations.CloseConnection()

    End Sub

    ''' <summary>
    ''' Returns the full LeaveTypes list.
    ''' </summary>
    Public Sub GetLeaveTypes(ByRef objDataSet As DataSet)
        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)

        objDatabaseOperations.ExecuteQuery("SELECT LeaveTypeId ,LeaveType FROM LeaveTypes", Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Returns the balance row for one employee and leave type in the server's current calendar
    ''' year, taken from Date.Now. The LeaveType argument is bound as the LeaveTypeId. Parameters
    ''' are added in the same order as the two ? markers.
    ''' </summary>
    Public Sub GetLeaveBalance(ByRef objDataSet As DataSet, ByVal EmpId As String, ByVal LeaveType As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim Qparamlist As New ArrayList
        Qparamlist.Add(TextParameter("EmployeeId", EmpId))
        Qparamlist.Add(TextParameter("LeaveTypeId", LeaveType))
        objDatabaseOperations.ExecuteQuery("SELECT * FROM EmployeeLeaveTypes where EmployeeId=? and EmployeeLeaveTypes.LeaveTypeId = ? and LeaveYear = " + Date.Now.Year.ToString, Qparamlist, True)
        objDatabaseOperations.CloseConnection()

        objDataSet = objDatabaseOperations.objDataSet

    End Sub


    ''' <summary>
    ''' Inserts a leave request and then recounts the employee's balance for the year of FromDate.
    ''' The recount runs after the INSERT so the new row is present when leaves are counted again.
    ''' </summary>
    Public Sub AddEmpLeaveEntry(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)
        Dim objDatabaseOps As New DatabaseOp
        objDatabaseOps.OpenConnection(SDKLockPassword)

        Dim strQuery As String = "INSERT INTO EmployeeLeaves (EmployeeId,FromDate,ToDate,LeaveTypeId,LeaveValue,Reason,Remark,Status,Duration,TotalDays)"
        ' EmployeeId, LeaveTypeId, Duration and Totaldays are concatenated unquoted, so they must
        ' be numeric. The date and text fields go in as quoted strings.
        strQuery = strQuery & " Values(" + objEmployee.EmployeeId & ",'" & SqlText(objEmployee.FromDate) & "','" & SqlText(objEmployee.ToDate) & "'," & objEmployee.LeaveTypeId & ","
        strQuery = strQuery & "'" & SqlText(objEmployee.Leavevalue) & "','" & SqlText(objEmployee.Reason) & "','" & SqlText(objEmployee.Remarks) & "','" & SqlText(objEmployee.Status) & "'," & objEmployee.Duration & "," & objEmployee.Totaldays & ") "
        objDatabaseOps.ExecuteQuery(strQuery, Nothing, True)


        Dim objEmployeeManagement As New EmployeeManagement
        ' CDate parses the FromDate string with the current culture, so it must be in a form that
        ' culture reads. The recount runs in a separate EmployeeManagement object while this
        ' connection is still open.
        objEmployeeManagement.RecalculateLeaves(CDate(objEmployee.FromDate).Year, objEmployee.EmployeeId)

        ErrorCode = 0
        objDatabaseOps.CloseConnection()

    End Sub
    ''' <summary>
    ''' Lists on-duty records with employee, department and company details. EmployeeOnDutyRecords.*
    ''' already carries an EmployeeId column that holds the internal Id. The employee code is
    ''' therefore aliased to EmpId to avoid a clash. No ORDER BY is given, so row order is not
    ''' fixed.
    ''' </summary>
    Public Sub GetODEntries(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT EmployeeOnDutyRecords.*,Employees.EmployeeId as EmpId, Employees.EmployeeName, Departments.DepartmentName, Departments.DepartmentId,Companies.CompanyId, "
        strQuery = strQuery & " Companies.CompanyName,Employees.EMail FROM (( Departments INNER JOIN Employees ON Departments.DepartmentId = Employees.DepartmentId ) INNER JOIN "
        strQuery = strQuery & " Companies ON Departments.CompanyId = Companies.CompanyId ) INNER JOIN EmployeeOnDutyRecords ON Employees.Id = EmployeeOnDutyRecords.EmployeeId "
        strQuery = strQuery & "Where EmployeeOnDutyRecords.EmployeeOnDutyRecordId > 0 " & strFilterCondition

        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()

        objDataSet = objDatabaseOperations.objDataSet
    End Sub
    ''' <summary>
    ''' Deletes one on-duty record by its id. Unlike leave deletion, no balance recount follows.
    ''' </summary>
    Public Sub DeleteEmployeeODEntry(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)
        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "DELETE FROM EmployeeOnDutyRecords WHERE EmployeeOnDutyRecordId = " & objEmployee.EmployeeODEntryId
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        ErrorCode = 0
        objDatabaseOperations.CloseConnection()
    End Sub

    ''' <summary>
    ''' Writes status, approver name and approval time for an on-duty record, in the same way as
    ''' UpdateEmployeeLeaves. No status triggers any further work here.
    ''' </summary>
    Public Sub UpdateEmployeeODEntry(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)
        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "UPDATE EmployeeOnDutyRecords SET  Status ='" + SqlText(objEmployee.Status) & "' ,ApprovedBy ='" + SqlText(objEmployee.EmployeeName) & "' , "
        strQuery = strQuery & " ApprovedDate =#" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "# "
        strQuery = strQuery & " WHERE EmployeeOnDutyRecordId = " & objEmployee.EmployeeODEntryId + " "
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        ErrorCode = 0
        objDatabaseOperations.CloseConnection()
    End Sub

    ''' <summary>
    ''' Inserts an on-duty request. Dates and in/out times are written as quoted strings for the
    ''' database to convert, and EmployeeId and Duration are written as bare numbers.
    ''' </summary>
    Public Sub AddODEntry(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)
        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String

        strQuery = "INSERT INTO EmployeeOnDutyRecords (EmployeeId,FromDate,ToDate,InTime,OutTime,Reason,Status,Remark,Duration)"
        strQuery = strQuery & " VALUES(" & objEmployee.EmployeeId & ",'" & SqlText(objEmployee.FromDate) & "','" & SqlText(objEmployee.ToDate) & "','" & SqlText(objEmployee.Intime) & "','" & SqlText(objEmployee.OutTime) & "',"
        strQuery = strQuery & " '" & SqlText(objEmployee.Reason) & "','" & SqlText(objEmployee.Status) & "','" & SqlText(objEmployee.Remarks) & "'," & objEmployee.Duration & ")"

        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        ErrorCode = 0
        objDatabaseOperations.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns device punches with device, employee, department and company details, ordered by
    ''' LogDate. DeviceLogs.UserId is matched to the Employees.EmployeeId code, not to Employees.Id.
    ''' The inner join to Devices drops logs whose device is not listed.
    ''' </summary>
    Public Sub GetPunchRecords(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT Devices.DeviceName, DeviceLogs.DeviceId, DeviceLogs.LogDate, DeviceLogs.DeviceLogId, Employees.EmployeeId,"
        strQuery = strQuery & " Employees.EmployeeName, DeviceLogs.FunctionCode, DeviceLogs.Direction, EmploymentTypes.EmploymentType, "
        strQuery = strQuery & " Departments.DepartmentName, Departments.DepartmentId, Companies.CompanyId, Companies.CompanyName "
        strQuery = strQuery & " FROM (((( EmploymentTypes INNER JOIN Employees ON EmploymentTypes.EmploymentTypeId = Employees.EmploymentTypeId ) INNER JOIN "
        strQuery = strQuery & " Departments ON Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN Companies ON Departments.CompanyId = Companies.CompanyId ) INNER JOIN "
        strQuery = strQuery & " DeviceLogs ON Employees.EmployeeId = DeviceLogs.UserId ) INNER JOIN Devices ON DeviceLogs.DeviceId = Devices.DeviceId"
        strQuery = strQuery & " Where Employees.Id > 0 " & strFilterCondition & " order By DeviceLogs.LogDate"

        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub
    ''' <summary>
    ''' Returns processed attendance rows ordered by AttendanceDate. Attendance.EmployeeId is
    ''' matched to the internal Employees.Id, unlike DeviceLogs.UserId in GetPunchRecords. Filters
    ''' may use Companies, Departments, EmploymentTypes or Employees columns.
    ''' </summary>
    Public Sub GetAttLogs(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)

        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT Attendance.AttendanceDate , Attendance.InTime , Attendance.OutTime ,Attendance.WorkDuration , Attendance.LateComing ,Attendance.OverStay,"
        strQuery = strQuery & " Attendance.EarlyGoing , Attendance.Status, Companies.CompanyName, Companies.CompanyId, Departments.DepartmentName,EmploymentTypes.EmploymentType, EmploymentTypes.EmploymentTypeId,"
        strQuery = strQuery & " Departments.DepartmentId,Employees.EmployeeId , Employees.Id, Employees.EmployeeName FROM ((( Departments INNER JOIN "
        strQuery = strQuery & " Companies ON Departments.CompanyId = Companies.CompanyId ) INNER JOIN Employees ON Departments.DepartmentId = "
        strQuery = strQuery & " Employees.DepartmentId ) INNER JOIN Attendance ON Employees.Id = Attendance.EmployeeId ) "
        strQuery = strQuery & " INNER JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId "
        strQuery = strQuery & " Where Employees.Id > 0 " & strFilterCondition & " order By Attendance.AttendanceDate"
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub

    ''' <summary>
    ''' Lists the shifts assigned to employees per date, with shift times. Departments and Companies
    ''' add no output columns; they are joined so strFilterCondition can filter on them.
    ''' "EmployeeShiftId &gt; 0" is the append point for the filter.
    ''' </summary>
    Public Sub GetShiftList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = " SELECT EmployeeShifts.*, Shifts.BeginTime,Shifts.EndTime, Shifts.ShiftCode, Shifts.Shift, Shifts.IsNightShift,Employees.EmployeeName"
        strQuery = strQuery & " FROM ((( EmployeeShifts INNER JOIN Shifts ON EmployeeShifts.ShiftId = Shifts.ShiftId ) INNER JOIN Employees ON EmployeeShifts.EmployeeId = Employees.Id ) "
        strQuery = strQuery & " INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN Companies ON Departments.CompanyId = Companies.CompanyId "
        strQuery = strQuery & " Where EmployeeShifts.EmployeeShiftId > 0 " & strFilterCondition & " order By EmployeeShifts.AttendanceDate "

        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Reads the Shifts master table alone. A filter may only refer to its columns, and no order is
    ''' set.
    ''' </summary>
    Public Sub GetAllShiftList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)

        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT ShiftId,ShiftCode,Shift,BeginTime,EndTime,IsNightShift FROM Shifts where ShiftId > 0 " + strFilterCondition
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Replaces any shift assigned to this employee on AttendanceDate by deleting first and then
    ''' inserting. After it runs, only the new row exists for that employee and date-time.
    ''' </summary>
    Public Sub AddEmpshift(ByVal objEmployee As EssEmployee, ByRef ErrorCode As Integer)

        Dim objDatabaseOperations As New DatabaseOp
        Dim strQuery As String
        objDatabaseOperations.OpenConnection(SDKLockPassword)

        ' The DELETE matches the full date and time. A stored row whose time part differs from
        ' AttendanceDate is therefore left in place next to the new one.
        objDatabaseOperations.ExecuteQuery("delete from EmployeeShifts where EmployeeId=" & objEmployee.EmployeeId & " and AttendanceDate=#" & objEmployee.AttendanceDate.ToString("yyyy-MM-dd HH:mm:ss") & "# ", Nothing, True)
        strQuery = "INSERT INTO EmployeeShifts (EmployeeId,ShiftId,AttendanceDate)"
        strQuery = strQuery & " Values(" & objEmployee.EmployeeId & "," & objEmployee.ShiftId & ",'" & objEmployee.AttendanceDate.ToString("yyyy-MM-dd HH:mm:ss") & "' )"
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        ErrorCode = 0
        objDatabaseOperations.CloseConnection()
    End Sub


    ''' <summary>
    ''' Returns holidays in the group named 'General Holidays', joined through the WHERE clause,
    ''' ordered by HolidayDate. SELECT * over both tables returns HolidayGroupId twice.
    ''' </summary>
    Public Sub GetHolidayList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)
        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT * FROM Holidays,HolidayGroups Where HolidayGroups.HolidayGroupId=Holidays.HolidayGroupId and HolidayGroups.HolidayGroupName='General Holidays' and  HolidayId > 0  " & strFilterCondition & "   order By HolidayDate"

        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)

        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub

    ''' <summary>
    ''' Returns the holidays from either of the employee's two optional holiday groups, with the
    ''' group name. strFilterCondition is placed inside the subquery, so it may only refer to
    ''' Holidays or HolidayGroups columns. The single ? marker binds LoginEmployeeID against the
    ''' internal Employees.Id.
    ''' </summary>
    Public Sub GetOtherHolidayList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String, ByVal LoginEmployeeID As String)

        Dim objDatabaseOperations As New DatabaseOp

        objDatabaseOperations.OpenConnection(SDKLockPassword)

        Dim strQuery As String = "select * from (SELECT Holidays.*,HolidayGroups.HolidayGroupName as HolidayGroupName FROM Holidays,HolidayGroups Where HolidayGroups.HolidayGroupId=Holidays.HolidayGroupId  and  HolidayId > 0  " & strFilterCondition & ") " & _
            " as a, Employees where  (a.HolidayGroupId=Employees.OptionalHolidayGroupId1 or a.HolidayGroupId=Employees.OptionalHolidayGroupId2) and Employees.Id=?"

        strQuery = strQuery & " order By HolidayDate"
        Dim Qparamlist As New ArrayList
        Qparamlist.Add(TextParameter("Id", LoginEmployeeID))
        objDatabaseOperations.ExecuteQuery(strQuery, Qparamlist, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet

    End Sub
    ''' <summary>
    ''' Sends one email with SMTP settings read through Masters.GetMasterKey. It returns "" on
    ''' success, or the exception message if building or sending the message fails. Since the method
    ''' is Shared, it needs no EssManagement instance.
    ''' </summary>
    Public Shared Function Sendmail(ByVal toMail As String, ByVal subject As String, ByVal Content As String, ByVal SendMailToAdmin As Boolean, Optional ByVal IsHTML As Boolean = True, Optional ByVal IsHighPriority As Boolean = False) As [String]
        Dim errMSG As String = ""
        Dim msg As System.Net.Mail.MailMessage = Nothing
        Dim objMasters As New Masters
        Dim UseSsl As Boolean = False
        Dim toEmailAddress As String = ""
        Dim SMTPServer As String = ""
        Dim SMTPPort As String = ""

        Dim SMTPEmail As String = ""
        Dim SMTPPassword As String = ""

        Dim EnableSSL As String = ""

        objMasters.GetMasterKey("SMTPServer", SMTPServer)
        objMasters.GetMasterKey("txtSMTPPort", SMTPPort)

        objMasters.GetMasterKey("txtSMTPEmail", SMTPEmail)
        objMasters.GetMasterKey("txtSMTPPassword", SMTPPassword)
        objMasters.GetMasterKey("EnableSSL", EnableSSL)

        ' Only the exact value "1" turns SSL on; any other value, including an empty one, leaves
        ' it off.
        If EnableSSL = "1" Then
            UseSsl = True
        Else
            UseSsl = False
        End If
        ' The configured SMTP account is both the sender and the admin copy address.
        toEmailAddress = SMTPEmail

        Try

            ' CInt runs inside the Try, so an empty or non-numeric port comes back as the returned
            ' error text instead of escaping the method.
            Dim smtp As New SmtpClient(SMTPServer, CInt(SMTPPort))
            If UseSsl = True Then
                smtp.EnableSsl = True
            Else
                smtp.EnableSsl = False
            End If

            smtp.Credentials = New NetworkCredential(SMTPEmail, SMTPPassword)

            ' An empty or malformed toMail makes this constructor throw. The catch then returns
            ' that message and nothing is sent.
            msg = New System.Net.Mail.MailMessage(SMTPEmail, toMail)
            ' With SendMailToAdmin the SMTP account is added as CC, so the admin sees each mail
            ' sent this way.
            If SendMailToAdmin = True Then
                msg.CC.Add(toEmailAddress)
            End If
            With msg
                .Subject = subject
                .Body = Content
                .IsBodyHtml = IsHTML

                If IsHighPriority = True Then
                    .Priority = MailPriority.High
                Else
                    .Priority = MailPriority.Normal
                End If

            End With

            smtp.Send(msg)

            msg.Dispose()
        Catch ex As Exception
            ' msg is still Nothing if the failure came before the MailMessage was built, so it is
            ' checked before Dispose.
            If msg IsNot Nothing Then msg.Dispose()

            errMSG = ex.Message
        End Try

        Return errMSG
    End Function

    ''' <summary>
    ''' Matches DocumentDate exactly, time included. The caller must pass the same date-time that
    ''' was stored, for example with a zero time part, or no row is returned.
    ''' </summary>
    Public Sub GetPayslipDocuments(ByRef objDataSet As DataSet, ByVal Documentdate As DateTime, ByVal EmployeeId As Integer)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)

        objDatabaseOperations.ExecuteQuery("SELECT * FROM EmployeePayslipDocuments where EmployeeId = " & EmployeeId & " and DocumentDate=#" & Documentdate.ToString("yyyy-MM-dd HH:mm:ss") & "#", Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

    ''' <summary>
    ''' Returns only Id and EmployeeId for the employees matching strFilterCondition, ordered by the
    ''' EmployeeId code. The joins let the filter use EmploymentTypes, Departments and Companies
    ''' columns. They also drop employees missing any of those rows.
    ''' </summary>
    Public Sub GetEmployeesList(ByRef objDataSet As DataSet, ByVal strFilterCondition As String)
        Dim objDatabaseOperations As New DatabaseOp
        objDatabaseOperations.OpenConnection(SDKLockPassword)
        Dim strQuery As String = "SELECT Employees.Id, Employees.EmployeeId"
        strQuery = strQuery & " FROM (( EmploymentTypes INNER JOIN Employees ON EmploymentTypes.EmploymentTypeId = Employees.EmploymentTypeId ) INNER JOIN "
        strQuery = strQuery & " Departments ON Employees.DepartmentId = Departments.DepartmentId ) INNER JOIN Companies ON Departments.CompanyId = Companies.CompanyId "
        strQuery = strQuery & " Where Employees.Id > 0 " & strFilterCondition & " order By Employees.EmployeeId"
        objDatabaseOperations.ExecuteQuery(strQuery, Nothing, True)
        objDatabaseOperations.CloseConnection()
        objDataSet = objDatabaseOperations.objDataSet
    End Sub

End Class
