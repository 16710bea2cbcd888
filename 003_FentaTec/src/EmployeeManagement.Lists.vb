Imports System.Data
Imports System.Collections.Generic
Imports System.Globalization
Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Query text for each paged list, used as strings: the count query and the first page query
    ''' place it between "( " and the WHERE clause built by each method, so the text must be a
    ''' complete select that a WHERE clause can follow.
    ''' </summary>
    Dim vwEmployees, vwEmployeeOnDuty, vwEmployeePunchLogs, vwEmployeeAttendance As Object

    ''' <summary>
    ''' Turns a department list such as " ('3', 12 ,'007') " into "(3,12,7)". It strips the outer
    ''' parentheses, splits on commas, and removes spaces and single quotes from each entry. It then
    ''' parses each entry as an integer and writes it back, so only digits and commas reach the IN
    ''' clause.
    ''' </summary>
    Private Function DepartmentIdList(ByVal DepartmentIds As String) As String
        Dim ids As New List(Of String)
        For Each part As String In DepartmentIds.Trim().TrimStart("("c).TrimEnd(")"c).Split(","c)
            ' Any part that is not an integer throws FormatException and aborts the caller before
            ' any query runs. This includes an empty part from "()" or a trailing comma.
            Dim id As Integer = Integer.Parse(part.Trim().Trim("'"c), CultureInfo.InvariantCulture)
            ids.Add(id.ToString(CultureInfo.InvariantCulture))
        Next
        ' Parentheses are added back so the result can follow "in" directly.
        Return "(" & String.Join(",", ids.ToArray()) & ")"
    End Function

    ''' <summary>
    ''' Loads leave records for a date window into varDataSet, with no paging. Only leaves lying
    ''' wholly inside the window match, because the leave must start on or after FromDate and end on
    ''' or before Todate. A leave that straddles either edge is left out.
    ''' </summary>
    Public Sub GetEmployeeLeaves(ByRef varDataSet As DataSet, ByVal FromDate As Date, Todate As Date, ByVal CompanyId As Integer, ByVal DepartmentIds As String,
                                       ByVal EmployeeId As String, EmployeeIdExact As Integer, Employeename As String, EmployeeNameExact As Integer)


        'generating query string
        Dim sqlstr As String = "  where RecordStatus <> 0 and FromDate >= #" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") &
            "# And ToDate <=#" & Todate.ToString("yyyy-MM-dd HH:mm:ss") & "#"

        ' A CompanyId of 0 means no company filter. Unlike the paged methods, this method does not
        ' fall back to the user's company access list.
        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and CompanyId = " & CompanyId

        Else

        End If


        ' The department list goes through DepartmentIdList, so bad input throws here rather than
        ' producing broken SQL.
        If DepartmentIds <> "" Then
            sqlstr = sqlstr & " and Employees.DepartmentId in  " & DepartmentIdList(DepartmentIds) & " "
        End If
        If EmployeeId <> "" Then
            ' The Integer flag is treated as a Boolean: any nonzero value gives an exact match,
            ' and 0 gives a contains match. Quotes are doubled so the value stays inside its
            ' string literal.
            If EmployeeIdExact Then

                sqlstr = sqlstr & " and Employees.EmployeeId = '" & EmployeeId.Replace("'", "''") & "'"
            Else
                sqlstr = sqlstr & " and Employees.EmployeeId like '%" & EmployeeId.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            If EmployeeNameExact Then
                sqlstr = sqlstr & " and EmployeeName = '" & Employeename.Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"

            End If
        End If


        'executing query
        Dim objDB As New DatabaseOp
        ' One connection is opened per call and closed after the single query.
        objDB.OpenConnection(SDKLockPassword)
        Dim vwEmployeeLeaves_Query As Object = "select EmployeeLeaves.FromDate, EmployeeLeaves.ToDate, LeaveTypes.LeaveTypeId, LeaveTypes.LeaveType, EmployeeLeaves.EmployeeLeaveId, EmployeeLeaves.LeaveValue, EmployeeLeaves.Reason, EmployeeLeaves.Remark, EmployeeLeaves.Status, EmployeeLeaves.ApprovedBy, EmployeeLeaves.ApprovedDate, Employees.EmployeeId, Employees.EmployeeName,Employees.EmployeeIdstr,Employees.EmployeeIdint, Departments.CompanyId, Departments.DepartmentId, Departments.DepartmentName, Departments.Grade, Employees.Id From (EmployeeLeaves INNER JOIN (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) ON EmployeeLeaves.EmployeeId = Employees.Id) INNER JOIN LeaveTypes ON EmployeeLeaves.LeaveTypeId = LeaveTypes.LeaveTypeId"

        ' The join is wrapped as derived table "a" so the WHERE and ORDER BY can use the joined
        ' columns without table prefixes. Employee order uses EMPLOYEEIDSTR and then
        ' EMPLOYEEIDINT, the same sort key as the other lists.
        Dim SQLString As String = "select * FROM ( " & vwEmployeeLeaves_Query & sqlstr & ")  a ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "
        objDB.ExecuteQuery(SQLString, , True)
        ' varDataSet is replaced by the DataSet held on objDB after the query.
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub

    ''' <summary>
    ''' Same filter rules as GetEmployeeLeaves, applied to on-duty records. Records must lie wholly
    ''' inside the window, and the whole result is returned unpaged.
    ''' </summary>
    Public Sub GetEmployeeOnDuty(ByRef varDataSet As DataSet, ByVal FromDate As Date, Todate As Date, ByVal CompanyId As Integer, ByVal DepartmentIds As String,
                                       ByVal EmployeeId As String, EmployeeIdExact As Integer, Employeename As String, EmployeeNameExact As Integer)


        'generating query string
        Dim sqlstr As String = "  where RecordStatus <> 0 and FromDate >= #" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") &
            "# And ToDate <=#" & Todate.ToString("yyyy-MM-dd HH:mm:ss") & "#"

        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and CompanyId = " & CompanyId

        Else

        End If


        If DepartmentIds <> "" Then
            sqlstr = sqlstr & " and Employees.DepartmentId in  " & DepartmentIdList(DepartmentIds) & " "
        End If
        If EmployeeId <> "" Then
            If EmployeeIdExact Then

                sqlstr = sqlstr & " and Employees.EmployeeId = '" & EmployeeId.Replace("'", "''") & "'"
            Else
                sqlstr = sqlstr & " and Employees.EmployeeId like '%" & EmployeeId.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            If EmployeeNameExact Then
                sqlstr = sqlstr & " and EmployeeName = '" & Employeename.Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"

            End If
        End If


        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' The inner join on EmployeeOnDutyRecords drops employees who have no on-duty records.
        Dim vwEmployeesOnDuty_Query As Object = "select EmployeeOnDutyRecords.FromDate, EmployeeOnDutyRecords.ToDate,  EmployeeOnDutyRecords.Duration,EmployeeOnDutyRecords.EmployeeOnDutyRecordId, EmployeeOnDutyRecords.InTime, EmployeeOnDutyRecords.OutTime, EmployeeOnDutyRecords.Reason, EmployeeOnDutyRecords.Remark, EmployeeOnDutyRecords.Status, EmployeeOnDutyRecords.ApprovedBy, EmployeeOnDutyRecords.ApprovedDate, Employees.EmployeeId, Employees.EmployeeName,Employees.EmployeeIdstr,Employees.EmployeeIdint, Departments.CompanyId, Departments.DepartmentId, Departments.DepartmentName, Departments.Grade, Employees.Id FROM (Employees INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) INNER JOIN EmployeeOnDutyRecords ON Employees.Id = EmployeeOnDutyRecords.EmployeeId"

        Dim SQLString As String = "select * FROM ( " & vwEmployeesOnDuty_Query & sqlstr & ")  a ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "
        objDB.ExecuteQuery(SQLString, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub
    ''' <summary>
    ''' Paged overload. It counts the matches, then returns one page of the chosen Columns. Here a
    ''' record matches if it overlaps the window (it starts on or before Todate and ends on or after
    ''' FromDate), so records that straddle an edge are included.
    ''' </summary>
    Public Sub GetEmployeeOnDuty(ByRef varDataSet As DataSet, ByVal FromDate As Date, Todate As Date, ByVal CompanyId As Integer, ByVal DepartmentId As Integer,
                                       ByVal EmployeeId As String, ByVal Employeename As String, ByVal Status As String, ByVal EmployeeStatus As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional Columns As String = " EmployeeOnDutyRecordId as Id, FromDate, ToDate, EmployeeId, EmployeeName,  InTime, OutTime, Duration, Status, ApprovedBy, ApprovedDate")

        'generating query string for get records count
        Dim sqlstr As String = "  where RecordStatus <> 0 and  FromDate <= #" & Todate.ToString("yyyy-MM-dd HH:mm:ss") &
            "# And ToDate >=#" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") & "#"

        ' With CompanyId 0, the company filter comes from the system user's CompanyAccess value.
        ' Tables(0).Rows(0) must exist, so an unknown SystemUserId throws here. An empty
        ' CompanyAccess adds no company filter at all.
        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and CompanyId = " & CompanyId

        Else
            Dim varDataSet1 As New DataSet
            Dim objSM As New SystemUsersManagement
            objSM.GetSystemUserDetails(SystemUserId, varDataSet1)
            If varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString <> "" Then
                'returns company id's
                Dim sIds As String = varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString.Replace(";", ",")
                ' CompanyAccess is expected to end with a separator. For example, "1;4;9;" becomes
                ' "1,4,9," and Mid drops the last character to give "1,4,9".
                sqlstr = sqlstr & " and CompanyId in (" & Mid(sIds, 1, sIds.Length - 1) & ")"

            End If
        End If

        If DepartmentId <> 0 Then

            sqlstr = sqlstr & " and Employees.DepartmentId = " & DepartmentId
        End If
        If EmployeeId <> "" Then
            ' An EmployeeId carrying the 'E' marker asks for an exact match on the rest of the
            ' value: "'E'A102" matches only "A102". Without the marker, the value is matched
            ' anywhere within the id.
            If EmployeeId.Contains("'E'") Then

                sqlstr = sqlstr & " and Employees.EmployeeId = '" & EmployeeId.Replace("'E'", "").Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and Employees.EmployeeId like '%" & EmployeeId.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"
        End If

        ' Passing "All" skips this filter; any other text must equal EmployeeStatus exactly.
        If EmployeeStatus <> "All" Then
            sqlstr = sqlstr & " and EmployeeStatus = '" & EmployeeStatus.Replace("'", "''") & "'"

        End If
        If Status <> "All" Then
            sqlstr = sqlstr & " and Status = '" & Status.Replace("'", "''") & "'"

        End If

        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' The first query only counts the filtered rows, giving TotalRecords before the page is
        ' chosen. varDataSet briefly holds this count and is overwritten by the page further down.
        objDB.ExecuteQuery("select count(1) from ( " & vwEmployeeOnDuty & sqlstr & ")  a", , True)
        varDataSet = objDB.objDataSet
        ' The single cell of the count result is converted implicitly to Integer.
        TotalRecords = varDataSet.Tables(0).Rows(0).Item(0)


        Dim PageSizeToRead As Integer
        PageSizeToRead = PageSize

        ' On the last, partly filled page, only the rows left after the earlier pages are read.
        ' For example, with PageSize 20, PageNumber 3 and 45 rows, 60 exceeds 45, so 20 - 15 = 5
        ' rows are read.
        If (PageNumber * PageSize) > TotalRecords Then
            PageSizeToRead = PageSize - (((PageNumber * PageSize) - TotalRecords))

        End If
        ' A PageNumber past the end gives zero or a negative size, which falls back to a full
        ' page. For example, PageSize 20, PageNumber 5 and 45 rows gives 20 - 55 = -35, so 20 is
        ' used and the last 20 rows come back.
        If PageSizeToRead < 1 Then
            PageSizeToRead = PageSize
        End If

        ' Paging without row numbers happens in three layers. This layer takes the first
        ' PageNumber*PageSize rows in ascending order, so the wanted page sits at its tail.
        ' PageNumber counts from 1.
        Dim SQLString As String = "select Top " & PageNumber * PageSize & " * FROM ( " & vwEmployeeOnDuty & sqlstr & ")  a ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        ' Reversing the order and taking PageSizeToRead rows picks the tail of layer "a", which is
        ' the requested page.
        Dim SQLString1 As String = "SELECT TOP " & PageSizeToRead & " * FROM ( " & SQLString & " )  b ORDER BY Fromdate DESC, EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "

        ' The outer select restores ascending order and keeps only the requested Columns. Every
        ' name in Columns must exist in the view, and the sort columns must still be reachable
        ' from "c".
        Dim query As String = " SELECT " & Columns & "  FROM (" & SQLString1 & ")  c   ORDER BY Fromdate, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        objDB.ExecuteQuery(query, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub

    ''' <summary>
    ''' Paged punch-log search. The dates are widened to whole days, from 00:00:00 on FromDate to
    ''' 23:59:59 on Todate. Only rows whose employee has a nonzero RecordStatus are kept. The
    ''' company, department and employee filters follow the same rules as the paged on-duty search.
    ''' </summary>
    Public Sub GetEmployeePunchLogs(ByRef varDataSet As DataSet, ByVal FromDate As Date, Todate As Date, ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal IsmanualEntry As Integer,
                                       ByVal EmployeeId As String, ByVal Employeename As String, ByVal LogType As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional Columns As String = " DeviceLogId as Id, LogDate, FunctionCode,EmployeeId, EmployeeName, Devicename, IsManual, DownloadDate,AuthenticationMode")

        'generating query string for get records count
        Dim sqlstr As String = "  where  Employees.RecordStatus <> 0 and LogDate >= #" & FromDate.ToString("yyyy-MM-dd 00:00:00") &
            "# And LogDate <=#" & Todate.ToString("yyyy-MM-dd 23:59:59") & "#"

        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and CompanyId = " & CompanyId

        Else
            Dim varDataSet1 As New DataSet
            Dim objSM As New SystemUsersManagement
            objSM.GetSystemUserDetails(SystemUserId, varDataSet1)
            If varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString <> "" Then
                'returns company id's
                Dim sIds As String = varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString.Replace(";", ",")
                sqlstr = sqlstr & " and CompanyId in (" & Mid(sIds, 1, sIds.Length - 1) & ")"

            End If
        End If


        If DepartmentId <> 0 Then

            sqlstr = sqlstr & " and Employees.DepartmentId = " & DepartmentId

        End If
        If EmployeeId <> "" Then
            If EmployeeId.Contains("'E'") Then

                sqlstr = sqlstr & " and Employees.EmployeeId = '" & EmployeeId.Replace("'E'", "").Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and Employees.EmployeeId like '%" & EmployeeId.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"
        End If
        ' "All" adds no filter, "Manual Entries" keeps manual logs, and any other text keeps
        ' device logs only (IsManual = 0).
        If LogType <> "All" Then
            If LogType = "Manual Entries" Then
                sqlstr = sqlstr & " and IsManual = 1"

            Else
                sqlstr = sqlstr & " and IsManual = 0"

            End If

        End If
        ' This filter is independent of LogType and is combined with it by AND. A nonzero
        ' IsmanualEntry together with a LogType other than "All" can therefore give two IsManual
        ' conditions.
        If IsmanualEntry <> 0 Then

            sqlstr = sqlstr & " and IsManual = '" & IsmanualEntry & "'"

        End If


        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' The count covers the same filtered set that the page query reads.
        objDB.ExecuteQuery("select count(1) from ( " & vwEmployeePunchLogs & sqlstr & ")  a", , True)
        varDataSet = objDB.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0).Item(0)


        Dim PageSizeToRead As Integer
        PageSizeToRead = PageSize

        If (PageNumber * PageSize) > TotalRecords Then
            PageSizeToRead = PageSize - (((PageNumber * PageSize) - TotalRecords))

        End If
        If PageSizeToRead < 1 Then
            PageSizeToRead = PageSize
        End If

        ' Punch logs are paged newest first. Layer "a" sorts LogDate descending, and the outer
        ' select sorts the page back into that order.
        Dim SQLString As String = "select Top " & PageNumber * PageSize & " * FROM ( " & vwEmployeePunchLogs & sqlstr & ")  a ORDER BY LogDate DESC, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        Dim SQLString1 As String = "SELECT TOP " & PageSizeToRead & " * FROM ( " & SQLString & " )  b ORDER BY LogDate, EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "

        Dim query As String = " SELECT " & Columns & "  FROM (" & SQLString1 & ")  c   ORDER BY LogDate DESC, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        objDB.ExecuteQuery(query, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub
    ''' <summary>
    ''' Paged attendance search over whole days of AttendanceDate. It uses the same count and
    ''' three-layer paging as the other lists. The default Columns of "*" returns every column of
    ''' the view.
    ''' </summary>
    Public Sub GetEmployeeAttendance(ByRef varDataSet As DataSet, ByVal FromDate As Date, Todate As Date, ByVal CompanyId As Integer, ByVal DepartmentId As Integer,
                                         ByVal EmployeeId As String, ByVal Employeename As String, ByVal EmployeeStatus As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional Columns As String = " * ")

        'generating query string for get records count
        Dim sqlstr As String = "  where RecordStatus <> 0 and  Attendancedate >= #" & FromDate.ToString("yyyy-MM-dd 00:00:00") &
            "# And Attendancedate <=#" & Todate.ToString("yyyy-MM-dd 23:59:59") & "#"

        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and CompanyId = " & CompanyId

        Else
            Dim varDataSet1 As New DataSet
            Dim objSM As New SystemUsersManagement
            objSM.GetSystemUserDetails(SystemUserId, varDataSet1)
            If varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString <> "" Then
                'returns company id's
                Dim sIds As String = varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString.Replace(";", ",")
                sqlstr = sqlstr & " and CompanyId in (" & Mid(sIds, 1, sIds.Length - 1) & ")"

            End If
        End If

        If DepartmentId <> 0 Then

            sqlstr = sqlstr & " and Employees.DepartmentId = " & DepartmentId
        End If
        If EmployeeId <> "" Then
            If EmployeeId.Contains("'E'") Then

                sqlstr = sqlstr & " and Employees.EmployeeId = '" & EmployeeId.Replace("'E'", "").Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and Employees.EmployeeId like '%" & EmployeeId.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"
        End If

        If EmployeeStatus <> "All" Then
            sqlstr = sqlstr & " and EmployeeStatus = '" & EmployeeStatus.Replace("'", "''") & "'"

        End If

        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' TotalRecords comes from this count even when the page later returns fewer rows.
        objDB.ExecuteQuery("select count(1) from ( " & vwEmployeeAttendance & sqlstr & ")  a", , True)
        varDataSet = objDB.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0).Item(0)


        Dim PageSizeToRead As Integer
        PageSizeToRead = PageSize

        If (PageNumber * PageSize) > TotalRecords Then
            PageSizeToRead = PageSize - (((PageNumber * PageSize) - TotalRecords))

        End If
        If PageSizeToRead < 1 Then
            PageSizeToRead = PageSize
        End If

        ' Ascending by AttendanceDate and then employee sort key. The page is reversed in "b" and
        ' restored in "c".
        Dim SQLString As String = "select Top " & PageNumber * PageSize & " * FROM ( " & vwEmployeeAttendance & sqlstr & ")  a ORDER BY AttendanceDate, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        Dim SQLString1 As String = "SELECT TOP " & PageSizeToRead & " * FROM ( " & SQLString & " )  b ORDER BY AttendanceDate DESC, EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "

        Dim query As String = " SELECT " & Columns & "  FROM (" & SQLString1 & ") c   ORDER BY AttendanceDate, EMPLOYEEIDSTR , EMPLOYEEIDINT "

        objDB.ExecuteQuery(query, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub

    ''' <summary>
    ''' Builds a month grid for one page of active employees. Each employee row gets one column per
    ''' day of varDate's month, and each cell holds that day's ShortStatus from Attendance. Days
    ''' with no attendance row stay empty.
    ''' </summary>
    Public Sub GetEmployeeAttendanceStatus(ByRef varDataSet As DataSet, ByVal varDate As Date, ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal DesignationId As Integer, ByVal EmploymentTypeId As Integer,
                                         ByVal EmployeeId As String, ByVal Employeename As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer)

        ' The employee page, and TotalRecords, come from GetEmployeesList with status fixed to
        ' "Active" and only the Id, EmployeeId and EmployeeName columns.
        GetEmployeesList(varDataSet, CompanyId, DepartmentId, DesignationId, EmploymentTypeId, EmployeeId, Employeename, "Active", PageSize, PageNumber, TotalRecords, SystemUserId, " Id, EmployeeId, EmployeeName")
        Dim i As Integer = 0
        ' Any date is moved to the last day of its month: first day, plus one month, minus one
        ' day. Its Day is then the month's length, for example 30 for a 30-day month.
        varDate = CDate(varDate.ToString("yyyy-MM-01")).AddMonths(1).AddDays(-1)
        ' Adds columns named "1" up to the month's length. These names are the keys used when
        ' filling cells below.
        While i < varDate.Day
            varDataSet.Tables(0).Columns.Add(CStr(i + 1))
            i = i + 1
        End While

        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' Reads every attendance row of the month for all employees in one query. Each page's
        ' employees are then picked out in memory rather than filtered in SQL.
        objDB.ExecuteQuery("Select EmployeeId, Attendancedate, ShortStatus from Attendance where AttendanceDate>=#" & varDate.ToString("yyyy-MM-01 00:00:00") & "# and AttendanceDate<=#" & varDate.ToString("yyyy-MM-dd 23:59:59") & "# ", , True)
        objDB.CloseConnection()
        Dim ds As DataSet = objDB.objDataSet
        i = 0
        While i < varDataSet.Tables(0).Rows.Count
            ' Attendance.EmployeeId is compared with the employee's numeric Id, not the EmployeeId
            ' text. The Id is concatenated into the filter unquoted.
            Dim dv As New DataView(ds.Tables(0), " EmployeeId =" & varDataSet.Tables(0).Rows(i).Item("Id") & " ", "", DataViewRowState.CurrentRows)
            Dim k As Integer = 0
            While k < dv.Count
                Dim attDate As Date = dv(k).Item("AttendanceDate")
                ' The day number of AttendanceDate names the column. If an employee has two rows
                ' for the same day, the later one in the view overwrites the earlier.
                varDataSet.Tables(0).Rows(i).Item(CStr(attDate.Day)) = dv(k).Item("ShortStatus")
                k = k + 1

            End While

            i = i + 1

        End While

    End Sub

    ''' <summary>
    ''' Paged employee search with no date range, sorted by the employee sort key. A CompanyId of 0
    ''' falls back to the user's CompanyAccess list. Any nonzero department, designation or
    ''' employment type ID narrows the result, and "All" skips the status filter.
    ''' </summary>
    Public Sub GetEmployeesList(ByRef varDataSet As DataSet, ByVal CompanyId As Integer, ByVal DepartmentId As Integer, ByVal DesignationId As Integer, ByVal EmploymentTypeId As Integer,
                                       ByVal Employeeid As String, ByVal Employeename As String, ByVal EmployeeStatus As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer, ByVal SystemUserId As Integer, Optional Columns As String = " Id, EmployeeId, EmployeeName,CompanyName,  DepartmentName, Designation, EmploymentType, DOJ, DOC, DOR,  DOB, Shift, AttendanceRule, CardNumber, NumberOfFingerprint, FaceCount,EmployeeStatus")

        'generating query string for get records count
        Dim sqlstr As String = " where RecordStatus <>0  "

        ' The company filter is qualified as Departments.CompanyId, so the view must expose the
        ' Departments table under that name.
        If CompanyId <> 0 Then
            sqlstr = sqlstr & " and Departments.CompanyId = " & CompanyId

        Else
            Dim varDataSet1 As New DataSet
            Dim objSM As New SystemUsersManagement
            objSM.GetSystemUserDetails(SystemUserId, varDataSet1)
            If varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString <> "" Then
                'returns company id's
                Dim sIds As String = varDataSet1.Tables(0).Rows(0).Item("CompanyAccess").ToString.Replace(";", ",")
                sqlstr = sqlstr & " and Departments.CompanyId in (" & Mid(sIds, 1, sIds.Length - 1) & ")"

            End If
        End If

        If DepartmentId <> 0 Then

            sqlstr = sqlstr & " and Employees.DepartmentId = " & DepartmentId
        End If
        ' Designation and employment type filter by ID; 0 means no filter for each.
        If DesignationId <> 0 Then

            sqlstr = sqlstr & " and Employees.DesignationId = " & DesignationId
        End If

        If EmploymentTypeId <> 0 Then

            sqlstr = sqlstr & " and Employees.EmploymentTypeId = " & EmploymentTypeId
        End If
        If Employeeid <> "" Then
            If Employeeid.Contains("'E'") Then

                sqlstr = sqlstr & " and EmployeeId = '" & Employeeid.Replace("'E'", "").Replace("'", "''") & "'"

            Else
                sqlstr = sqlstr & " and EmployeeId like '%" & Employeeid.Replace("'", "''") & "%'"

            End If
        End If
        If Employeename <> "" Then
            sqlstr = sqlstr & " and EmployeeName like '%" & Employeename.Replace("'", "''") & "%'"
        End If
        If EmployeeStatus <> "All" Then
            sqlstr = sqlstr & " and EmployeeStatus = '" & EmployeeStatus.Replace("'", "''") & "'"
        End If
        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)
        ' Counting first gives TotalRecords, which sets the size of the last page below.
        objDB.ExecuteQuery("select count(1) from ( " & vwEmployees & sqlstr & ")  a", , True)
        varDataSet = objDB.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0).Item(0)


        Dim PageSizeToRead As Integer
        PageSizeToRead = PageSize

        If (PageNumber * PageSize) > TotalRecords Then
            PageSizeToRead = PageSize - (((PageNumber * PageSize) - TotalRecords))

        End If
        If PageSizeToRead < 1 Then
            PageSizeToRead = PageSize
        End If

        ' Same three-layer paging as the other lists, here ordered only by EMPLOYEEIDSTR and then
        ' EMPLOYEEIDINT.
        Dim SQLString As String = "select Top " & PageNumber * PageSize & " * FROM ( " & vwEmployees & sqlstr & ")  a ORDER BY EMPLOYEEIDSTR , EMPLOYEEIDINT "

        Dim SQLString1 As String = "SELECT TOP " & PageSizeToRead & " * FROM ( " & SQLString & " )  b ORDER BY EMPLOYEEIDSTR DESC, EMPLOYEEIDINT DESC "

        Dim query As String = " SELECT " & Columns & "  FROM (" & SQLString1 & ")  c   ORDER BY EMPLOYEEIDSTR , EMPLOYEEIDINT "

        objDB.ExecuteQuery(query, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub




    ''' <summary>
    ''' Returns the EmployeeId of every employee whose RecordStatus is not 0, without paging,
    ''' filters or a sort order.
    ''' </summary>
    Public Sub GetEmployeeIdList(ByRef varDataSet As DataSet)

        'generating query string
        Dim sqlstr As String = " where RecordStatus <>0  "


        'executing query
        Dim objDB As New DatabaseOp
        objDB.OpenConnection(SDKLockPassword)

        ' No ORDER BY is given, so the row order is whatever the database returns.
        objDB.ExecuteQuery("select EmployeeId from Employees " & sqlstr, , True)
        varDataSet = objDB.objDataSet

        objDB.CloseConnection()

    End Sub

End Class
