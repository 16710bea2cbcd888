Imports Xunit
Imports FentaTec

' Employee and tool jobs through FentaTec on the MariaDB database that .ci/db-setup creates
' (db.dat beside the test assembly). Each test enters its own rows; names carry a run tag.
Friend Module TestData
    ''' <summary>
    ''' Ten digits of the start time, month to second, appended to every name and code the module
    ''' creates so that rows from different runs do not collide; NewCode and the leave type code
    ''' build on it.
    ''' </summary>
    Friend ReadOnly Tag As String = DateTime.Now.ToString("MMddHHmmss")
    ''' <summary>
    ''' Keys of the shared master rows, filled in by the Masters and DeviceManagement calls in
    ''' Ensure; they stay 0 until Ensure has run.
    ''' </summary>
    Friend CompanyId, DepartmentId, DesignationId, EmploymentTypeId, ShiftId, NightShiftId, RuleId, LeaveTypeId, DeviceId As Integer
    ''' <summary>
    ''' Set only at the end of Ensure, after every master has been added; if an insert throws first
    ''' it stays False, and the next Ensure adds a fresh set under the same names.
    ''' </summary>
    Private m_Ready As Boolean
    ''' <summary>
    ''' Counter behind NewCode; together with Tag it keeps each employee code distinct within a run.
    ''' </summary>
    Private m_Count As Integer

    ' Masters entered once per run through the code's own Masters/DeviceManagement calls.
    Friend Sub Ensure()
        If m_Ready Then Return
        Dim m As New Masters
        ' Error output shared by every call below and overwritten by each one.
        Dim err As Integer
        ' Passed for the shift's further date arguments; the begin and end times below sit on the
        ' same day, so only their time of day differs.
        Dim d As Date = #1/1/1900#
        m.AddEditCompany("Co" & Tag, "", CompanyId, Nothing, err)
        ' Needs CompanyId as the company call just above filled it, so the order of these calls
        ' matters; among them only the department takes the company key.
        m.AddEditDepartment(CompanyId, "Dept" & Tag, 1, "D", "", DepartmentId, err)
        m.AddEditDesignation("Desig" & Tag, "1", "", DesignationId, err)
        m.AddEditEmploymentType("Type" & Tag, "", EmploymentTypeId, err)
        m.AddEditShift("Day" & Tag, "D" & Tag, 0, #1/1/1900 9:00:00 AM#, #1/1/1900 6:00:00 PM#, ShiftId, 0, 0, d, d, 0, d, d, err)
        ' The night shift starts at 10 PM and ends at 6 AM, so it runs over midnight; the D and N
        ' prefixes keep the two shift codes apart. BulkEditSetsShift moves an employee onto this
        ' shift.
        m.AddEditShift("Night" & Tag, "N" & Tag, 1, #1/1/1900 10:00:00 PM#, #1/1/1900 6:00:00 AM#, NightShiftId, 0, 0, d, d, 0, d, d, err)
        m.AddEditAttendanceRule("Rule" & Tag, 10, 10, "First and Last Punch", "Sunday;True;True;True;True;True;", ";False;False;False;False;False;", ";False;False;False;False;False;", 480, 240, RuleId, 0, err)
        ' The code is L plus the last four characters of Tag (minutes and seconds), five
        ' characters in all, so unlike the other names it can repeat between runs started at the
        ' same minute and second of different hours.
        m.AddEditLeaveType("Leave" & Tag, "L" & Tag.Substring(6), "", 0, 12, 1, LeaveTypeId, err)
        ' DeviceId from this call is the device every Punch records against.
        Call New DeviceManagement().AddDevice("Desktop" & Tag, "127.0.0.1", "", "Office", "SN" & Tag, "", 1, Now, Now, Now, 0, 0, DeviceId, err)
        m_Ready = True
    End Sub

    Friend Function NewCode() As String
        m_Count += 1
        ' For example, the third call in a run returns "E" & Tag & "-3".
        Return "E" & Tag & "-" & m_Count
    End Function

    ' Adds an employee the way frmAddEmployee does, with the test shift and rule; returns its Id.
    Friend Function AddEmployee(ByVal Code As String, Optional ByVal Name As String = "Test Person") As Integer
        ' Masters must exist before their keys are copied into the Employee below.
        Ensure()
        Dim e As New Employee()
        e.EmployeeId = Code
        e.EmployeeName = Name
        e.EmployeeStatus = "Active"
        e.DepartmentId = DepartmentId
        e.DesignationId = DesignationId
        e.EmploymentTypeId = EmploymentTypeId
        e.ShiftId = ShiftId
        e.AttendanceRuleId = RuleId
        ' Dates go in as text in the same yyyy-MM-dd 00:00:00 form that LoadEmployee writes back,
        ' so a loaded Employee carries them unchanged.
        e.DOJ = "2020-01-01 00:00:00"
        e.DOC = "2020-01-01 00:00:00"
        e.DOR = "3000-01-01 00:00:00"
        e.DOB = "1990-01-01 00:00:00"
        e.AuthenticationMode = "Card/Finger/Face"
        ' DeleteSoftDeletesAndRenames later expects this status to read 0 after a delete.
        e.RecordStatus = 1
        Dim Id, err As Integer
        Call New EmployeeManagement().AddEmployee(e, Id, err, 1)
        ' A zero Id fails the calling test here, before any of its own steps run against a row
        ' that does not exist.
        Assert.NotEqual(0, Id)
        Return Id
    End Function

    Friend Function EmployeeRow(ByVal Id As Integer) As DataRow
        Dim ds As New DataSet
        Dim err As Integer
        Call New EmployeeManagement().GetEmployee(Id, ds, err)
        ' First row of the first table; with no matching employee the row index throws, which
        ' fails the test instead of returning Nothing.
        Return ds.Tables(0).Rows(0)
    End Function

    ' Loads the stored row back into an Employee, as frmEditEmployee does before saving.
    Friend Function LoadEmployee(ByVal Id As Integer) As Employee
        ' Every field copied below is set from the stored row, so an edit made with this object
        ' keeps the stored department, shift and rule; fields that are not copied, such as
        ' CardNumber, ESSLogin, the image and the personal details, start at the Employee
        ' defaults.
        Dim r As DataRow = EmployeeRow(Id)
        Dim e As New Employee()
        e.Id = Id
        ' Columns arrive as Object and are converted implicitly; a database null in any of them
        ' would fail the conversion.
        e.EmployeeId = r("EmployeeId")
        e.EmployeeName = r("EmployeeName")
        e.EmployeeStatus = r("EmployeeStatus")
        e.DepartmentId = r("DepartmentId")
        e.DesignationId = r("DesignationId")
        e.EmploymentTypeId = r("EmploymentTypeId")
        e.ShiftId = r("ShiftId")
        e.AttendanceRuleId = r("AttendanceRuleId")
        ' Each date is cut back to midnight in the text form AddEmployee used; 2020-01-01 with any
        ' time part becomes "2020-01-01 00:00:00".
        e.DOJ = CDate(r("DOJ")).ToString("yyyy-MM-dd 00:00:00")
        e.DOC = CDate(r("DOC")).ToString("yyyy-MM-dd 00:00:00")
        e.DOR = CDate(r("DOR")).ToString("yyyy-MM-dd 00:00:00")
        e.DOB = CDate(r("DOB")).ToString("yyyy-MM-dd 00:00:00")
        e.AuthenticationMode = r("AuthenticationMode")
        Return e
    End Function

    Friend Sub Punch(ByVal Code As String, ByVal At As Date)
        Dim Id, err As Integer
        ' Records a punch for Code on the Ensure device at the given time and discards the new
        ' record's Id. Punch does not call Ensure, so DeviceId is set only once some AddEmployee
        ' has run.
        Call New EmployeeManagement().AddEmployeePunchRecord(Code, DeviceId, At, "0", Now, 1, Id, err, 1)
    End Sub
End Module

''' <summary>
''' xUnit builds a new instance for each test, so em is fresh per test, while the masters and
''' counter in TestData are shared by all tests in the run.
''' </summary>
Public Class EmployeeJobTests
    Private em As New EmployeeManagement

    ' A name holding "top" used to break the MY SQL paging rewrite.
    <Fact>
    Public Sub BrowseFiltersByNameHoldingTop()
        ' The Tag in the name makes the name filter match only this employee, which is why the
        ' total must be exactly 1.
        Dim Id As Integer = AddEmployee(NewCode(), "Christopher " & Tag)
        Dim ds As New DataSet
        Dim total As Integer
        ' total is an output counting every match; the returned row's Id must equal the one
        ' AddEmployee gave.
        em.GetEmployeesList(ds, CompanyId, 0, 0, 0, "", "Christopher " & Tag, "All", 20, 1, total, 1)
        Assert.Equal(1, total)
        Assert.Equal(Id, CInt(ds.Tables(0).Rows(0)("Id")))
    End Sub

    ' The TOP rewrite limits the query part that holds the TOP, and leaves words holding "top".
    <Fact>
    Public Sub PagingRewriteLimitsThePartHoldingTop()
        Dim db As New DatabaseOp
        Dim sql As String = ""
        ' The first rewrite drops "top 1", leaving a double space, and appends "Limit 1" at the
        ' end of the statement; sql is the output argument.
        db.MYSQLFormatPagingQuery("select top 1 * from t where id in (1)", sql)
        Assert.Equal("select  * from t where id in (1) Limit 1", sql)
        ' Here the TOP sits inside the first parenthesised subquery, so "Limit 2" goes just before
        ' that subquery's closing bracket and the second subquery is left as it is.
        db.MYSQLFormatPagingQuery("select * from (select top 2 a from t) x join (select b from u) y on 1=1", sql)
        Assert.Equal("select * from (select  a from t Limit 2) x join (select b from u) y on 1=1", sql)
        ' StopDate holds "top" inside a word, so the Oracle rewrite must return the text
        ' unchanged.
        db.OracleFormatPagingQuery("select StopDate from t", sql)
        Assert.Equal("select StopDate from t", sql)
        ' Each TOP query becomes select * from (...) where rownum <= n with its TOP removed,
        ' innermost first: the inner query gets rownum <= 4 inside the outer query's rownum <= 2
        ' wrapper, and the quoted 'Ann' and the order by stay in place.
        db.OracleFormatPagingQuery("select top 2 * from (select top 4 Id from t where Name = 'Ann' order by Id) x", sql)
        Assert.Equal("select * from (select  * from (select * from (select  Id from t where Name = 'Ann' order by Id) where rownum <= 4) x) where rownum <= 2", sql)
    End Sub

    <Fact>
    Public Sub AddedEmployeeIsStored()
        Dim Code As String = NewCode()
        Dim r As DataRow = EmployeeRow(AddEmployee(Code, "Ann Added"))
        Assert.Equal(Code, r("EmployeeId"))
        ' AddEmployee sets a department but no company, so this expects the stored CompanyId to
        ' match the company Ensure put that department under.
        Assert.Equal(CompanyId, CInt(r("CompanyId")))
    End Sub

    ' Official details with a photo and an ESS login.
    <Fact>
    Public Sub OfficialDetailsAndPhotoAreSaved()
        ' Starting from the stored row means the edit below changes only the fields the test sets.
        Dim e As Employee = LoadEmployee(AddEmployee(NewCode()))
        e.CardNumber = "4711"
        e.ESSLogin = "ess" & e.EmployeeId
        e.EmployeeImage = New Byte() {1, 2, 3}
        Dim err As Integer = -1
        em.EditEmployeeBasicDetails(e, err, 1)
        Dim r As DataRow = EmployeeRow(e.Id)
        Assert.Equal("4711", r("CardNumber"))
        Assert.Equal(e.ESSLogin, r("ESSLogin"))
        ' xUnit compares the byte arrays element by element, so this checks the image content, not
        ' the array reference.
        Assert.Equal(New Byte() {1, 2, 3}, CType(r("EmployeeImage"), Byte()))
    End Sub

    <Fact>
    Public Sub PersonalDetailsAreSaved()
        Dim e As Employee = LoadEmployee(AddEmployee(NewCode()))
        ' An apostrophe and a backslash both have meaning inside MariaDB string literals; the
        ' value must come back exactly as given.
        e.FatherName = "O'Brien \ Sr."
        Dim err As Integer
        em.EditEmployeePersonalDetails(e, err, 1)
        Assert.Equal("O'Brien \ Sr.", EmployeeRow(e.Id)("FatherName"))
    End Sub

    <Fact>
    Public Sub BulkEditSetsShift()
        Dim Id As Integer = AddEmployee(NewCode())
        Dim err As Integer
        ' Only the shift argument is non-zero, and the test checks ShiftId alone.
        em.EditEmployee(Id, 0, 0, 0, NightShiftId, 0, 0, 0, err, 1)
        Assert.Equal(NightShiftId, CInt(EmployeeRow(Id)("ShiftId")))
    End Sub

    ' The MY SQL soft delete renames the code and clears the status.
    <Fact>
    Public Sub DeleteSoftDeletesAndRenames()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        ' DeleteEmployees takes employee codes, not Ids.
        em.DeleteEmployees(New ArrayList From {Code})
        Dim ds As New DataSet
        Dim err As Integer
        ' The row is looked up under its new code, built from the old code and the Id: code X with
        ' Id 57 becomes deleted_X_57.
        em.GetEmployeeDetails("deleted_" & Code & "_" & Id, ds, err)
        Assert.Equal(0, CInt(ds.Tables(0).Rows(0)("RecordStatus")))
    End Sub

    <Fact>
    Public Sub DocumentIsAddedEditedAndListed()
        Dim Id As Integer = AddEmployee(NewCode())
        ' Passing 0 adds a document and fills DocId with its key; the second call passes that key
        ' back, so it edits the same document, and the read by DocId must show the second name and
        ' bytes.
        Dim DocId As Integer = 0
        em.AddEditEmployeeDocument("Contract", "contract.pdf", Today, New Byte() {9, 8}, "first", Id, DocId, 1)
        em.AddEditEmployeeDocument("Contract v2", "contract2.pdf", Today, New Byte() {7}, "second", Id, DocId, 1)
        Dim ds As New DataSet
        em.GetEmployeeDocumentDetails(ds, DocId)
        Assert.Equal("Contract v2", ds.Tables(0).Rows(0)("DocumentName"))
        Assert.Equal(New Byte() {7}, CType(ds.Tables(0).Rows(0)("DocumentImage"), Byte()))
    End Sub

    ' A second payslip for the same date is refused, and the date finds the first.
    <Fact>
    Public Sub PayslipForSameDateIsRefused()
        Dim Id As Integer = AddEmployee(NewCode())
        Dim SlipId As Integer = 0
        Dim err As Integer = 0
        em.AddEditEmployeePayslipDocument("Jan", "jan.pdf", #1/31/2024#, New Byte() {1}, "", Id, SlipId, 1, err)
        ' A separate 0 key makes the second call an add for the same date instead of an edit of
        ' the first slip; err comes back 1 for the refusal.
        Dim SlipId2 As Integer = 0
        em.AddEditEmployeePayslipDocument("Jan again", "jan2.pdf", #1/31/2024#, New Byte() {2}, "", Id, SlipId2, 1, err)
        Assert.Equal(1, err)
        Dim ds As New DataSet
        ' Reading by date must still return the first slip's key in its first row.
        em.GetEmployeePayslip(ds, #1/31/2024#, Id)
        Assert.Equal(SlipId, CInt(ds.Tables(0).Rows(0)("EmployeePayslipId")))
    End Sub

    <Fact>
    Public Sub LeaveEntitlementIsShownInSummary()
        Dim Id As Integer = AddEmployee(NewCode())
        Dim EltId As Integer
        ' A fractional allocation of 7.5 days checks that the value is not rounded on the way in
        ' or out.
        em.EditEmployeeLeaveType(7.5, Id, 2024, LeaveTypeId, EltId, 1)
        Dim ds As New DataSet
        em.GetEmployeeLeaveSummary(ds, 2024, Id)
        ' The summary can list other leave types; Select picks this run's type, and the index
        ' throws if it is missing.
        Dim row As DataRow = ds.Tables(0).Select("LeaveTypeId = " & LeaveTypeId)(0)
        Assert.Equal(7.5, CDbl(row("LeavesAllocated")))
    End Sub

    <Fact>
    Public Sub AuditTrailNamesTheSystemUser()
        Dim Id As Integer = AddEmployee(NewCode())
        Dim ds As New DataSet
        em.GetEmployeeAuditLogs(Id, ds)
        ' Only the first audit row is read, so the add's entry must come first for a new employee.
        Assert.Equal("Employee added", ds.Tables(0).Rows(0)("AuditLog"))
        ' Column 2 is read by position; the test expects the user name Admin there.
        Assert.Equal("Admin", ds.Tables(0).Rows(0)(2))
    End Sub

    ' What goes to the USB file.
    <Fact>
    Public Sub EmployeeForDeviceCarriesCard()
        Dim e As Employee = LoadEmployee(AddEmployee(NewCode()))
        e.CardNumber = "99"
        Dim err As Integer
        em.EditEmployeeBasicDetails(e, err, 1)
        Dim ds As New DataSet
        ' Reading through the device query checks that a card set by the basic-details edit
        ' reaches what is written for devices.
        em.GetEmployeeForDevice(e.Id, ds, err)
        Assert.Equal("99", ds.Tables(0).Rows(0)("CardNumber"))
    End Sub

    ' A user read from a device file becomes an employee in the chosen company.
    <Fact>
    Public Sub ImportedDeviceUserBecomesEmployee()
        ' This test builds its Employee by hand instead of calling AddEmployee, so it loads the
        ' masters itself to get CompanyId.
        Ensure()
        Dim e As New Employee()
        e.EmployeeId = NewCode()
        e.EmployeeName = "From Device"
        e.CardNumber = "123"
        Dim rc As Integer
        ' rc comes back 1 for a code not yet stored.
        em.ImportEmployee(e, CompanyId, rc, 1, "", "", "", True)
        Assert.Equal(1, rc)
        Dim ds As New DataSet
        Dim err As Integer
        em.GetEmployee(e.EmployeeId, ds, err)
        Assert.Equal(CompanyId, CInt(ds.Tables(0).Rows(0)("CompanyId")))
        Assert.Equal("123", ds.Tables(0).Rows(0)("CardNumber"))
        ' A changed status is stored when the employee is imported again.
        e.RecordStatus = 2
        ' The same code again yields rc 2, so the second import updates the existing row instead
        ' of adding one.
        em.ImportEmployee(e, CompanyId, rc, 1, "", "", "", True)
        Assert.Equal(2, rc)
        em.GetEmployee(e.EmployeeId, ds, err)
        Assert.Equal(2, CInt(ds.Tables(0).Rows(0)("RecordStatus")))
    End Sub

    ' Imported text with quotes is stored as given, on insert and on update; # comes back from
    ' the @123456 the importers write for it.
    <Fact>
    Public Sub ImportWithoutTransactionKeepsQuotedText()
        Ensure()
        Dim e As New Employee()
        ' The apostrophe in the code checks that quoted text also survives in the key the lookup
        ' uses.
        e.EmployeeId = NewCode() & "'q"
        ' Worked case: "@123456" inside the name is turned back into "#", so "O'Hara @1234561"
        ' must read back as "O'Hara #1".
        e.EmployeeName = "O'Hara @1234561"
        e.DepartmentId = DepartmentId
        e.DesignationId = DesignationId
        e.EmploymentTypeId = EmploymentTypeId
        Dim rv As New List(Of Integer)
        ' rv gets one value per imported employee and is the same list across both calls, so after
        ' the update it holds {1, 2}: insert, then update.
        em.ImportEmployees_WithoutDBTransaction(New List(Of Employee) From {e}, CompanyId, 1, returnValueList:=rv)
        Dim ds As New DataSet
        Dim err As Integer
        em.GetEmployee(e.EmployeeId, ds, err)
        Assert.Equal("O'Hara #1", ds.Tables(0).Rows(0)("EmployeeName"))
        e.EmployeeName = "O'Neil"
        em.ImportEmployees_WithoutDBTransaction(New List(Of Employee) From {e}, CompanyId, 1, returnValueList:=rv)
        Assert.Equal({1, 2}, rv.ToArray())
        em.GetEmployee(e.EmployeeId, ds, err)
        Assert.Equal("O'Neil", ds.Tables(0).Rows(0)("EmployeeName"))
    End Sub

    ' A list of new employees goes into the given company's Unknown department.
    <Fact>
    Public Sub AddEmployeesUsesTheGivenCompany()
        ' No AddEmployee is called here, so Ensure loads CompanyId directly.
        Ensure()
        Dim e As New Employee()
        e.EmployeeId = NewCode()
        e.EmployeeName = "Listed"
        Dim rv As New List(Of Integer)
        em.AddEmployees(New List(Of Employee) From {e}, CompanyId, 1, returnValueList:=rv)
        ' Single throws unless exactly one return value came back; that value must be 1.
        Assert.Equal(1, rv.Single())
        Dim ds As New DataSet
        Dim err As Integer
        em.GetEmployee(e.EmployeeId, ds, err)
        Assert.Equal(CompanyId, CInt(ds.Tables(0).Rows(0)("CompanyId")))
    End Sub

    <Fact>
    Public Sub FrozenMonthIsReportedUntilUnfrozen()
        Dim m As New Masters
        Dim FreezeId As Integer
        Dim frozen As Integer
        ' A month far in the future keeps this freeze clear of the months other tests use;
        ' FreezeId receives the new record's key so it can be deleted below.
        m.AddEditFreezeRecord(1, 7, 2091, FreezeId)
        ' The last day of the frozen month reports 1.
        m.CheckIsFreezed("2091-07-31", frozen)
        Assert.Equal(1, frozen)
        ' Deleting by key must lift the freeze, so the same date then reports 0, and the database
        ' is left as before.
        m.DeleteFreezeRecord(FreezeId)
        m.CheckIsFreezed("2091-07-31", frozen)
        Assert.Equal(0, frozen)
    End Sub

    ' The SAP export reads the day's punches in time order, afternoon ones included.
    <Fact>
    Public Sub SapExportReadsTheDaysPunches()
        Dim Code As String = NewCode()
        AddEmployee(Code)
        Punch(Code, #3/5/2024 9:01:00 AM#)
        Punch(Code, #3/5/2024 5:30:00 PM#)
        Dim ds As New DataSet
        ' The range runs to 11:59:59 PM so the evening punch falls inside it; the sort is on
        ' LogDate.
        Call New DeviceManagement().GetDeviceLogList(ds, #3/5/2024#, #3/5/2024 11:59:59 PM#, 0, Code, True, "", False, 0, "LogDate", True)
        Assert.Equal(2, ds.Tables(0).Rows.Count)
        ' Row 1 being the 5:30 PM punch means the rows come back earliest first.
        Assert.Equal(#3/5/2024 5:30:00 PM#, CDate(ds.Tables(0).Rows(1)("LogDate")))
    End Sub

    ' A picture file named after the employee code.
    <Fact>
    Public Sub ImportedPictureIsStored()
        Dim Code As String = NewCode()
        Dim Id As Integer = AddEmployee(Code)
        Dim ds As New DataSet
        Dim err As Integer
        ' The Id is fetched again by code, the way a picture file named after a code is matched to
        ' its employee.
        em.GetEmployeeDetails(Code, ds, err)
        em.EditEmployeePic(ds.Tables(0).Rows(0)("Id"), New Byte() {5, 6})
        Assert.Equal(New Byte() {5, 6}, CType(EmployeeRow(Id)("EmployeeImage"), Byte()))
    End Sub

    <Fact>
    Public Sub ExportedPicturesCarryDepartment()
        Dim Id As Integer = AddEmployee(NewCode())
        em.EditEmployeePic(Id, New Byte() {4})
        Dim ds As New DataSet
        Dim err As Integer
        ' Filtered to the company and this Id; the row must carry Dept & Tag, the department
        ' Ensure created.
        em.ExportEmployeePictures(CompanyId, 0, Id, ds, err)
        Assert.Equal("Dept" & Tag, ds.Tables(0).Rows(0)("DepartmentName"))
        Assert.Equal(New Byte() {4}, CType(ds.Tables(0).Rows(0)("EmployeeImage"), Byte()))
    End Sub

    ' Back up a day's punches (clearing them), then restore them.
    <Fact>
    Public Sub PunchLogsBackUpAndRestore()
        Dim Code As String = NewCode()
        AddEmployee(Code)
        ' A day far in the future holds only the punches that tests put there.
        Dim day As Date = #6/3/2087#
        Punch(Code, day.AddHours(14))
        Dim dm As New DeviceManagement
        Dim ds As New DataSet
        ' This reads every punch on that day, not only this test's, so the loop below passes all
        ' of them to the backup.
        dm.GetDeviceLogs(day, day.AddDays(1), ds)
        Assert.Equal(1, ds.Tables(0).Select("UserId = '" & Code & "'").Length)
        For Each r As DataRow In ds.Tables(0).Rows
            Dim log As New DeviceLog
            log.UserId = r("UserId")
            log.LogDate = r("LogDate")
            log.DeviceId = r("DeviceId")
            log.FunctionCode = r("FunctionCode")
            log.Direction = r("Direction")
            ' After each log is passed here, the live table no longer holds it, which the next
            ' read checks for this test's punch.
            dm.AddDeviceLogsToBackupLogs(log, True)
        Next
        dm.GetDeviceLogs(day, day.AddDays(1), ds)
        ' No row for this code may remain in the live logs.
        Assert.Empty(ds.Tables(0).Select("UserId = '" & Code & "'"))
        dm.GetBackupLogs(day, day.AddDays(1), ds)
        ' The backup must hold exactly this test's one punch.
        Assert.Equal(1, ds.Tables(0).Select("UserId = '" & Code & "'").Length)
    End Sub
End Class
