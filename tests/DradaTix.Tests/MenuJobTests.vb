Imports System.Data.Odbc
Imports System.IO
Imports System.Windows.Forms
Imports NPOI.XSSF.UserModel
Imports Xunit

' Helpers shared by the screen tests: driving DradaTix screens and reading the test database.
Friend Module JobScreens
    ''' <summary>
    ''' Sets the program's shared login fields to user 1 with the MainAdmin permission string, so
    ''' screens that read them behave as if that user had signed in.
    ''' </summary>
    Friend Sub LogIn()
        ' The module's type is looked up by name through the assembly of a public form. If either
        ' field name stops matching, GetField returns Nothing and the SetValue calls throw.
        Dim main As Type = GetType(DradaTix.MDIParent).Assembly.GetType("DradaTix.MainModule")
        main.GetField("LoggedInUserId").SetValue(Nothing, 1)
        main.GetField("LoggedInUserPermissions").SetValue(Nothing, "MainAdmin")
    End Sub

    ''' <summary>
    ''' Searches the whole control tree, nested panels and tabs included, and returns the first
    ''' control with that name. A missing name fails on the empty array's index, and a control of
    ''' another type fails the cast.
    ''' </summary>
    Friend Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' A designer component that is not a control (dialogs, menus) through its Friend property.
    Friend Function Member(ByVal form As Object, ByVal name As String) As Object
        ' Both public and non-public instance properties are searched. An unknown name leaves
        ' GetProperty returning Nothing, so the GetValue call throws.
        Return form.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(form)
    End Function

    ' Runs action while a timer answers each modal window that opens: the handler for its type,
    ' or Close for any other (message boxes, result windows). Handlers run from the message loop,
    ' so they may open dialogs. Nothing waits forever: a dialog still open 30 seconds after it
    ' showed is closed, and that, a handler that throws, or a handler whose dialog never opened
    ' fails the test. The dialogs are disposed here, on the UI thread: Mono's finalizer would
    ' otherwise dispose them late.
    Friend Sub WithDialogs(ByVal action As Action, Optional ByVal handlers As Dictionary(Of Type, Action(Of Form)) = Nothing)
        ' Holds each modal form the timer has met, with the time it was first seen. The timeout
        ' check, the disposal in Finally and the check that each handled type opened all read it.
        Dim seen As New Dictionary(Of Form, Date)
        Dim errors As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread through the message loop. Its ticks
        ' therefore arrive while a modal dialog opened by action pumps messages, and it answers
        ' dialogs every 200 ms.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' The list is copied first because closing a form changes
                                   ' OpenForms during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Forms opened with Show, such as the screen under test,
                                       ' are not modal and are left alone. Hidden forms are
                                       ' skipped too.
                                       If Not f.Modal OrElse Not f.Visible Then Continue For
                                       If Not seen.ContainsKey(f) Then
                                           seen.Add(f, Now)
                                           Dim handler As Action(Of Form) = Nothing
                                           If handlers IsNot Nothing AndAlso handlers.TryGetValue(f.GetType(), handler) Then
                                               ' BeginInvoke queues the handler to run after this
                                               ' tick returns. A handler that opens a further modal
                                               ' dialog then pumps messages itself, and this same
                                               ' timer answers that nested dialog.
                                               f.BeginInvoke(Sub()
                                                                 Try
                                                                     handler(f)
                                                                 Catch ex As Exception
                                                                     ' The failure is recorded with the form's type name,
                                                                     ' and the form is closed so its ShowDialog returns
                                                                     ' and action can finish.
                                                                     errors.Add(f.GetType().Name & ": " & ex.ToString())
                                                                     f.Close()
                                                                 End Try
                                                             End Sub)
                                           Else
                                               ' A form with no handler is closed from the message
                                               ' loop, not from inside the tick.
                                               f.BeginInvoke(Sub() f.Close())
                                           End If
                                       ElseIf Now > seen(f).AddSeconds(30) Then
                                           Dim msg As String = f.GetType().Name & " (" & f.Text & ") was still open after 30 seconds"
                                           ' The close may not take effect before the next tick,
                                           ' so the same form can time out again. The check keeps
                                           ' a single message for it.
                                           If Not errors.Contains(msg) Then errors.Add(msg)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        ' Started before action so the first dialog it opens is already watched.
        timer.Start()
        Try
            action()
        Finally
            ' Stop, Dispose and the disposal loop run even when action throws, so no watched
            ' dialog outlives the call.
            timer.Stop()
            timer.Dispose()
            For Each f As Form In seen.Keys
                If Not f.IsDisposed Then f.Dispose()
            Next
        End Try
        ' Checked after cleanup. Every recorded failure is joined with line feeds into a single
        ' assertion message.
        Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        If handlers IsNot Nothing Then
            For Each t As Type In handlers.Keys
                ' Each handled type must have been seen at least once. A handler for a dialog that
                ' never opened fails here with the message "Name did not open".
                Assert.True(seen.Keys.Any(Function(f) f.GetType() Is t), t.Name & " did not open")
            Next
        End If
    End Sub

    ' The audit rows that Edit Employee's Audit Logs tab shows for the employee of this code.
    Friend Function AuditLogs(ByVal code As String) As List(Of String)
        Dim ds As New DataSet
        ' The employee's internal Id is looked up from its code, then the audit log query fills
        ' ds, and its first table holds the rows.
        Call New FentaTec.EmployeeManagement().GetEmployeeAuditLogs(CInt(Sql("select Id from Employees where EmployeeId = ?", code)), ds)
        ' Each row becomes "AuditLog by SystemUser", the form the tests match, for example
        ' "Employee attendance record edited by Admin".
        Return ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("AuditLog")) & " by " & CStr(r("SystemUser"))).ToList()
    End Function

    ' The database the program uses: the one db.dat beside the test assembly names (line 6).
    Friend ReadOnly ConnectionString As String = "Driver={MySQL ODBC 5.2 ANSI Driver};Server=127.0.0.1;Port=3306;Database=" &
        File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db.dat"))(5) & ";User=dradatix;Password=dradatix;"

    ' Runs one statement with ? parameters on the test database; an insert returns the new key,
    ' anything else its first value.
    Friend Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        ' A new connection is opened for each statement and closed when the Using ends.
        Using con As New OdbcConnection(ConnectionString)
            con.Open()
            Using cmd As New OdbcCommand(text, con)
                For Each v As Object In values
                    ' ODBC parameters bind by position, so the repeated name "p" is ignored. The
                    ' values must come in the order of the ? marks in text.
                    cmd.Parameters.AddWithValue("p", v)
                Next
                ' Only text starting with lowercase "insert" takes the new-key path, because
                ' StartsWith is case-sensitive here. Any other statement returns ExecuteScalar's
                ' first column of the first row.
                If Not text.StartsWith("insert") Then Return cmd.ExecuteScalar()
                cmd.ExecuteNonQuery()
                ' MySQL's last_insert_id is kept per connection, so it must run on this same
                ' connection before it closes.
                cmd.CommandText = "select last_insert_id()"
                ' The key query has no ? marks, so the insert's parameters are removed first.
                cmd.Parameters.Clear()
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function
End Module

' The screens joined to the main window's menus, each through its own data path.
Public Class MenuJobTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so every test starts logged in as
    ''' user 1 with the shared test data in place.
    ''' </summary>
    Public Sub New()
        JobScreens.LogIn()
        TestData.Ensure()
    End Sub

    ' An employee with a calculated attendance day: punches at 9:00 and 18:00 on the 1st of this
    ' month, calculated as Calculate Attendance does.
    Private Function CalculatedDay(ByVal code As String) As Date
        ' The day depends on the current date. The tests that use it query by employee code and,
        ' where needed, this same computed date.
        Dim day As New Date(Today.Year, Today.Month, 1)
        Dim id As Integer = TestData.AddEmployee(code)
        TestData.Punch(code, day.AddHours(9))
        TestData.Punch(code, day.AddHours(18))
        Dim am As New FentaTec.AttendanceManagement
        Dim ds As New DataSet
        ' Loads the attendance data for this employee code and the single day into ds. The next
        ' call calculates that day for the employee's internal id from ds.
        am.LoadAttendanceDataSet(TestData.CompanyId, "", code, 1, "", 0, ds, day, day)
        am.CalculateEmployeeAttendance(id, ds, day, day, False, True)
        Return day
    End Function

    ''' <summary>
    ''' Drives the Daily Attendance screen's edit menu and checks that the three approver fields and
    ''' an audit row are stored.
    ''' </summary>
    <Fact>
    Public Sub DailyAttendanceEditSavesOvertimeApprovalAndRemarks()
        Dim code As String = TestData.NewCode()
        Dim day As Date = CalculatedDay(code)
        Dim frm As New DradaTix.frmEmployeeDailyAttendance
        frm.Show()
        Try
            ' Both pickers are set to the calculated day, so the filter returns only that day's
            ' row for the new employee.
            JobScreens.Find(Of DateTimePicker)(frm, "DTPickerFrom_PR").Value = day
            JobScreens.Find(Of DateTimePicker)(frm, "DTPickerTo_PR").Value = day
            JobScreens.Find(Of TextBox)(frm, "txtEmployeeId").Text = code
            JobScreens.Find(Of Button)(frm, "btnFilter").PerformClick()
            Dim grid As DataGridView = JobScreens.Find(Of DataGridView)(frm, "DataGridView1")
            Assert.Equal(1, grid.Rows.Count)
            ' The edit menu item acts on the selected row.
            grid.Rows(0).Selected = True
            ' Clicking the menu item shows the edit dialog modally. The handler fills the fields
            ' and presses OK, and any other modal window, such as a message box, is closed.
            JobScreens.WithDialogs(Sub() grid.ContextMenuStrip.Items("EditEmployeeToolStripMenuItem").PerformClick(),
                                   New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.frmEditAttendanceLog), Sub(f)
                                       JobScreens.Find(Of TextBox)(f, "txtOverTime").Text = "45"
                                       JobScreens.Find(Of TextBox)(f, "txtApprovedBy").Text = "Supervisor"
                                       JobScreens.Find(Of TextBox)(f, "txtremarks").Text = "Stayed late"
                                       JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()
                                   End Sub}})
        Finally
            ' Closed in Finally so a failed assertion inside Try does not leave the screen open
            ' for later tests.
            frm.Close()
        End Try
        ' Attendance refers to the employee by internal Id, so the join makes the code usable as
        ' the filter. The employee has a single attendance row, so each scalar query is
        ' unambiguous.
        Dim where As String = " from Attendance a join Employees e on a.EmployeeId = e.Id where e.EmployeeId = ?"
        ' The value is compared as text through CStr, so the stored column type does not matter.
        Assert.Equal("45", CStr(JobScreens.Sql("select ApprovedOverTime" & where, code)))
        Assert.Equal("Supervisor", JobScreens.Sql("select ApprovedBy" & where, code))
        Assert.Equal("Stayed late", JobScreens.Sql("select ApproverRemarks" & where, code))
        Assert.Contains("Employee attendance record edited by Admin", JobScreens.AuditLogs(code))
    End Sub

    ''' <summary>
    ''' Checks the monthly grid's status for day 1, then edits that day through the grid's context
    ''' menu.
    ''' </summary>
    <Fact>
    Public Sub MonthlyAttendanceShowsEachDaysStatus()
        Dim code As String = TestData.NewCode()
        CalculatedDay(code)
        Dim frm As New DradaTix.frmEmployeeMonthlyAttendance
        frm.Show()
        Try
            JobScreens.Find(Of TextBox)(frm, "txtEmployeeId").Text = code
            JobScreens.Find(Of Button)(frm, "btnFilter").PerformClick()
            Dim grid As DataGridView = JobScreens.Find(Of DataGridView)(frm, "DataGridView1")
            Assert.Equal(1, grid.Rows.Count)
            ' "P" is the grid's status for the present day calculated by CalculatedDay.
            Assert.Equal("P", grid.Rows(0).Cells(3).Value)
            ' Edit Attendance on day 1 (column 3) loads and saves that day.
            grid.CurrentCell = grid.Rows(0).Cells(3)
            ' The menu acts on the current cell, which chose both the employee row and the day.
            JobScreens.WithDialogs(Sub() grid.ContextMenuStrip.Items("EditAttendanceToolStripMenuItem").PerformClick(),
                                   New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.frmEditAttendanceLog), Sub(f)
                                       JobScreens.Find(Of TextBox)(f, "txtOverTime").Text = "30"
                                       JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()
                                   End Sub}})
        Finally
            frm.Close()
        End Try
        ' The date parameter restricts the check to the row for the 1st, the day that was edited.
        Assert.Equal("30", CStr(JobScreens.Sql("select ApprovedOverTime from Attendance a join Employees e on a.EmployeeId = e.Id where e.EmployeeId = ? and a.AttendanceDate = ?", code, New Date(Today.Year, Today.Month, 1))))
        Assert.Contains("Employee attendance record edited by Admin", JobScreens.AuditLogs(code))
    End Sub

    ''' <summary>
    ''' Builds a small workbook in code, imports it through the Excel import screen, and checks the
    ''' stored employee fields.
    ''' </summary>
    <Fact>
    Public Sub ExcelImportAddsTheEmployeeOfRowThree()
        Dim code As String = TestData.NewCode()
        ' Named after the unique code so parallel or repeated runs do not share a file.
        Dim file As String = Path.Combine(Path.GetTempPath(), code & ".xlsx")
        Dim book As New XSSFWorkbook()
        Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet("Sheet1")
        ' Two heading rows as in the sample workbook: the used range then starts at A1.
        sheet.CreateRow(0).CreateCell(0).SetCellValue("Employee Details")
        ' The data row is created at index 2, the third row of the sheet, which the test name
        ' refers to.
        sheet.CreateRow(1).CreateCell(0).SetCellValue("Employee ID")
        Dim row As NPOI.SS.UserModel.IRow = sheet.CreateRow(2)
        ' The assertion below expects columns B and D joined with a space as the name, "Excel
        ' Import", with column C left empty.
        row.CreateCell(0).SetCellValue(code)
        row.CreateCell(1).SetCellValue("Excel")
        row.CreateCell(3).SetCellValue("Import")
        ' Matches the name of the department the test data creates, so the import resolves it to
        ' TestData.DepartmentId.
        row.CreateCell(4).SetCellValue("Dept" & TestData.Tag)
        Dim doj As NPOI.SS.UserModel.ICell = row.CreateCell(8)
        doj.SetCellValue(#2/3/2021#)
        doj.CellStyle = book.CreateCellStyle()
        ' Format 14 is a built-in Excel date format, so the cell is read as a date and not as a
        ' plain number.
        doj.CellStyle.DataFormat = 14
        ' Index 35 is column AJ; the assertion reads it back as NumberOfMaleChildren.
        row.CreateCell(35).SetCellValue(2)
        ' FileMode.Create overwrites a file left from an earlier run.
        Using stream As New FileStream(file, FileMode.Create)
            book.Write(stream)
        End Using

        Dim frm As New DradaTix.frmImportEmployeeExcel
        frm.Show()
        ' SelectedValue selects by the combo's bound value, so the company is chosen by Id and not
        ' by display text.
        JobScreens.Find(Of ComboBox)(frm, "cmbCompany").SelectedValue = TestData.CompanyId
        ' The dialog is never shown. Its FileName gets the full path a user's choice would give,
        ' and the text box gets only the file name.
        CType(JobScreens.Member(frm, "ofdSelectFiles"), OpenFileDialog).FileName = file
        JobScreens.Find(Of TextBox)(frm, "txtFiles").Text = Path.GetFileName(file)
        ' No handlers: every modal window the import shows, such as its result message, is closed.
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        frm.Close()

        Assert.Equal("Excel Import", JobScreens.Sql("select EmployeeName from Employees where EmployeeId = ?", code))
        Assert.Equal(CLng(TestData.DepartmentId), CLng(JobScreens.Sql("select DepartmentId from Employees where EmployeeId = ?", code)))
        ' The DOJ value must match the date written to the cell.
        Assert.Equal(#2/3/2021#, JobScreens.Sql("select DOJ from Employees where EmployeeId = ?", code))
        Assert.Equal(2L, CLng(JobScreens.Sql("select NumberOfMaleChildren from Employees where EmployeeId = ?", code)))
    End Sub

    ' The attendance log CSV (frmGenerateReport "CSV") loads the day's attendance and writes it.
    <Fact>
    Public Sub AttendanceLogCsvHoldsTheCalculatedDay()
        Dim code As String = TestData.NewCode()
        Dim day As Date = CalculatedDay(code)
        Dim ds As New DataSet
        Call New FentaTec.AttendanceManagement().LoadAttendanceLogs(ds, day, day)
        Dim file As String = Path.Combine(Path.GetTempPath(), code & ".csv")
        Call New DradaTix.Utilities().CreateCSVFile(ds.Tables(0), file)
        ' Only checks that the employee code appears somewhere in the written file.
        Assert.Contains(code, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub CsvImportAddsTheEmployeeRow()
        Dim code As String = TestData.NewCode()
        Dim file As String = Path.Combine(Path.GetTempPath(), code & "-import.csv")
        ' A quoted field holds a comma, as the CSV export writes one.
        IO.File.WriteAllLines(file, {"SL,EmployeeId,EmployeeName,DepartmentName", "1," & code & ",""Person, Csv"",Dept" & TestData.Tag})
        Dim frm As New DradaTix.frmImportEmployeesCSV
        frm.Show()
        JobScreens.Find(Of ComboBox)(frm, "cmbCompany").SelectedValue = TestData.CompanyId
        ' OK before a file is chosen is answered, not thrown.
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        ' The full path is typed into the text box, unlike the Excel import, which takes it from
        ' its dialog.
        JobScreens.Find(Of TextBox)(frm, "txtFile").Text = file
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        frm.Close()
        ' The comma inside the quotes stays in the name, so the quoted field is read as one value.
        Assert.Equal("Person, Csv", JobScreens.Sql("select EmployeeName from Employees where EmployeeId = ?", code))
        Assert.Equal(CLng(TestData.DepartmentId), CLng(JobScreens.Sql("select DepartmentId from Employees where EmployeeId = ?", code)))
        ' A date column the file leaves out gets its default.
        Assert.Equal(#1/1/3000#, JobScreens.Sql("select DOR from Employees where EmployeeId = ?", code))
    End Sub

    ' A user whose company access names no company still opens the screens that list companies.
    <Fact>
    Public Sub CompanyScreensOpenForAUserWithoutCompanies()
        ' MainModule is reached by reflection, as in LogIn, to change the logged-in user.
        Dim main As Type = GetType(DradaTix.MDIParent).Assembly.GetType("DradaTix.MainModule")
        ' The lowercase insert makes Sql return the new SystemUserId. The user name gets a fresh
        ' code so repeated runs do not collide.
        Dim userId As Integer = JobScreens.Sql("insert into SystemUsers (UserName, Password, RoleId, CompanyAccess) values (?, '', 1, '0;')", "NoCo" & TestData.NewCode())
        ' Only the user id changes. The permission string set by LogIn stays MainAdmin.
        main.GetField("LoggedInUserId").SetValue(Nothing, userId)
        Try
            ' Each form is built up front. The payroll and attendance calculation forms also get
            ' the new user's id through SystemUserId.
            For Each frm As Form In New Form() {New DradaTix.frmCalculatePayroll With {.SystemUserId = userId}, New DradaTix.frmCalculateAttendance With {.SystemUserId = userId},
                                                New DradaTix.frmGenerateReport, New DradaTix.frmExportEmployeesOfficial, New DradaTix.frmExportEmployeesPersonal,
                                                New DradaTix.frmExportEmployeeListCSV, New DradaTix.frmExportEmployeePictures, New DradaTix.frmImportUsersFromUSB,
                                                New DradaTix.frmImportEmployeesCSV, New DradaTix.frmImportEmployeesPersonal, New DradaTix.frmImportEmployeesOfficial}
                Using frm
                    ' Show runs inside WithDialogs because a form may show message boxes while it
                    ' loads, and those are closed.
                    JobScreens.WithDialogs(Sub() frm.Show())
                    ' Some forms name the combo cmbCompanies and others cmbCompany. Either way,
                    ' the user has no company, so nothing is selected and SelectedIndex is -1.
                    Assert.Equal(-1, JobScreens.Find(Of ComboBox)(frm, If(frm.Controls.Find("cmbCompanies", True).Length > 0, "cmbCompanies", "cmbCompany")).SelectedIndex)
                End Using
            Next
        Finally
            ' User 1 is restored before the temporary user is deleted, so later tests in the same
            ' process run as the admin again.
            main.GetField("LoggedInUserId").SetValue(Nothing, 1)
            JobScreens.Sql("delete from SystemUsers where SystemUserId = ?", userId)
        End Try
    End Sub

    <Fact>
    Public Sub CsvExportWritesTheChosenFields()
        Dim code As String = TestData.NewCode()
        TestData.AddEmployee(code, "Listed Person")
        Dim dir As String = Path.Combine(Path.GetTempPath(), "csv" & code)
        Directory.CreateDirectory(dir)
        Dim frm As New DradaTix.frmExportEmployeeListCSV
        frm.Show()
        JobScreens.Find(Of ComboBox)(frm, "cmbCompany").SelectedValue = TestData.CompanyId
        ' Selecting EmployeeName in the source list and clicking btnSelect moves it into the
        ' fields to export.
        JobScreens.Find(Of ListBox)(frm, "lstBxSrc").SelectedItem = "EmployeeName"
        JobScreens.Find(Of Button)(frm, "btnSelect").PerformClick()
        JobScreens.Find(Of TextBox)(frm, "txtFileName").Text = "Employees.csv"
        JobScreens.Find(Of TextBox)(frm, "txtDirPath").Text = dir
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        frm.Close()
        ' The first line is the header, so it must name the chosen field.
        Dim lines As String() = IO.File.ReadAllLines(Path.Combine(dir, "Employees.csv"))
        Assert.Contains("EmployeeName", lines(0))
        Assert.Contains(lines, Function(l) l.Contains(code) AndAlso l.Contains("Listed Person"))
    End Sub

    ' Forgot Password mails the decrypted password through the SMTP settings, here to a
    ' small SMTP sink on a free local port.
    <Fact>
    Public Sub ForgotPasswordMailsThePassword()
        Dim email As String = TestData.NewCode() & "@example.test"
        ' The email serves as both user name and address. The password is stored encrypted with
        ' the program's Encryption64, so the mail can only contain the expected text if the
        ' program decrypts it.
        JobScreens.Sql("insert into SystemUsers (UserName, Password, Email, RoleId, RecordStatus) values (?, ?, ?, 1, 1)", email, FentaTec.Encryption64.Encrypt("Pw" & TestData.Tag, "<PASSWORD_KEY>"), email)
        ' Port 0 lets the operating system pick a free port, which is read back from LocalEndpoint
        ' and stored as the SMTP port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim m As New FentaTec.Masters
        ' The three SMTP settings are read first so Finally can write them back and other tests
        ' keep the real values.
        Dim keys() As String = {"SMTPServer", "txtSMTPPort", "EnableSSL"}
        Dim saved() As String = {"", "", ""}
        For i As Integer = 0 To 2
            m.GetMasterKey(keys(i), saved(i))
        Next
        m.SetMasterKey("SMTPServer", "127.0.0.1")
        m.SetMasterKey("txtSMTPPort", CStr(CType(listener.LocalEndpoint, Net.IPEndPoint).Port))
        m.SetMasterKey("EnableSSL", "0")
        ' Written by the sink thread and read only after Join, or after the listener has stopped.
        Dim mail As New Text.StringBuilder
        ' A background thread: a sink left waiting (no mail came) ends with the run.
        Dim sink As New Threading.Thread(Sub()
                                             Try
                                                 ' Accepts exactly one connection, the one the Forgot
                                                 ' Password mail opens.
                                                 Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient(), reader As New StreamReader(client.GetStream()), writer As New StreamWriter(client.GetStream())
                                                     writer.AutoFlush = True
                                                     ' A minimal SMTP exchange: a 220 greeting, 250 for
                                                     ' each command, 354 after DATA, message lines
                                                     ' collected until a lone dot, and 221 on QUIT.
                                                     writer.Write("220 sink" & vbCrLf)
                                                     Dim inData As Boolean = False
                                                     Do
                                                         Dim line As String = reader.ReadLine()
                                                         If line Is Nothing Then Exit Do
                                                         If inData Then
                                                             ' In SMTP, a line holding only a dot ends the
                                                             ' message data.
                                                             If line = "." Then inData = False : writer.Write("250 OK" & vbCrLf) Else mail.AppendLine(line)
                                                         ElseIf line.StartsWith("DATA") Then
                                                             inData = True : writer.Write("354 go" & vbCrLf)
                                                         ElseIf line.StartsWith("QUIT") Then
                                                             writer.Write("221 bye" & vbCrLf) : Exit Do
                                                         Else
                                                             writer.Write("250 OK" & vbCrLf)
                                                         End If
                                                     Loop
                                                 End Using
                                             Catch ex As Exception
                                                 ' The listener stopped (no mail came): the assertion below fails.
                                             End Try
                                         End Sub) With {.IsBackground = True}
        sink.Start()
        Try
            Dim frm As New DradaTix.frmForgotPassword
            frm.Show()
            JobScreens.Find(Of TextBox)(frm, "txtSystemUserEmail").Text = email
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "Button1").PerformClick())
            frm.Close()
            ' Waits at most 5 seconds for the sink to finish after QUIT. If it has not, the test
            ' goes on and the assertion decides.
            sink.Join(5000)
        Finally
            ' Stopping the listener makes a still pending AcceptTcpClient throw, which ends the
            ' sink thread through its empty Catch.
            listener.Stop()
            For i As Integer = 0 To 2
                ' The saved SMTP settings are written back even when the form or the wait fails.
                m.SetMasterKey(keys(i), saved(i))
            Next
        End Try
        Assert.Contains("Your Password is : Pw" & TestData.Tag, mail.ToString())
    End Sub

    ' A payroll component; the employee's pay structure set from the employee list
    ' (a new structure, then its amount); payroll calculated for this month; the payslips screen
    ' showing the amount, and the payslip approved from it.
    <Fact>
    Public Sub PayrollFromPayStructureShowsInPayslips()
        Dim code As String = TestData.NewCode()
        TestData.AddEmployee(code)
        Dim componentId, err As Integer
        ' Creates a payable component named after the code, so its grid row and payslip column can
        ' be found by that name. The new id and error code come back through the last two
        ' arguments.
        Call New FentaTec.Masters().AddPayrollComponent("Basic" & code, "", "1", "Payable", componentId, err)

        Dim list As New DradaTix.FrmEmployeeList
        list.Show()
        Try
            JobScreens.Find(Of TextBox)(list, "txtEmployeeId").Text = code
            JobScreens.Find(Of Button)(list, "btnFilter").PerformClick()
            Dim employees As DataGridView = JobScreens.Find(Of DataGridView)(list, "DataGridView1")
            ' The pay structure menu item acts on the selected employee row.
            employees.Rows(0).Selected = True
            Dim payStructure As ToolStripItem = employees.ContextMenuStrip.Items("PayStructureToolStripMenuItem")
            ' First opening: only the applicable date is set before OK, which creates the new
            ' structure.
            JobScreens.WithDialogs(Sub() payStructure.PerformClick(), New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.frmAddEditPayStructure), Sub(f)
                JobScreens.Find(Of DateTimePicker)(f, "DTApplicableDate").Value = #1/1/2020#
                JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()
            End Sub}})
            ' Second opening of the same screen. Its handler opens the component dialog through
            ' btnPayableEdit, and the same timer answers that nested dialog with the second
            ' handler before the pay structure form is saved.
            JobScreens.WithDialogs(Sub() payStructure.PerformClick(), New Dictionary(Of Type, Action(Of Form)) From {
                {GetType(DradaTix.frmAddEditPayStructure), Sub(f)
                    Dim tabs As TabControl = JobScreens.Find(Of TabControl)(f, "TabControl1")
                    tabs.SelectedTab = JobScreens.Find(Of TabPage)(f, "TabPayables")
                    Dim components As DataGridView = JobScreens.Find(Of DataGridView)(f, "DGVPayableComponents")
                    ' Single fails unless exactly one payable row carries the new component's
                    ' name.
                    components.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("PayRollComponent").Value) = "Basic" & code).Selected = True
                    JobScreens.Find(Of Button)(f, "btnPayableEdit").PerformClick()
                    tabs.SelectedIndex = 0
                    JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()
                End Sub},
                {GetType(DradaTix.frmAddEditEmployeePayStructureComponent), Sub(f)
                    JobScreens.Find(Of TextBox)(f, "txtAmount").Text = "1234.5"
                    JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()
                End Sub}})
        Finally
            list.Close()
        End Try

        Dim calc As New DradaTix.frmCalculatePayroll
        ' The calculation form takes the acting user through SystemUserId, set before it is shown.
        calc.SystemUserId = 1
        calc.Show()
        JobScreens.Find(Of ComboBox)(calc, "cmbCompanies").SelectedValue = TestData.CompanyId
        JobScreens.Find(Of TextBox)(calc, "txtEmployeeId").Text = code
        ' The exact-match box limits the calculation to this employee code only.
        JobScreens.Find(Of CheckBox)(calc, "chkEmployeeIdExact").Checked = True
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(calc, "OK_Button").PerformClick())
        calc.Close()

        Dim slips As New DradaTix.frmEmployeePaySlips
        ' The payslips screen takes the user id and permissions through its own properties, not
        ' from LogIn's shared fields.
        slips.LoggedInUserId = 1
        slips.LoggedInUserPermissions = "MainAdmin"
        slips.Show()
        Try
            JobScreens.Find(Of TextBox)(slips, "txtEmployeeId").Text = code
            JobScreens.Find(Of Button)(slips, "btnFilter").PerformClick()
            Dim grid As DataGridView = JobScreens.Find(Of DataGridView)(slips, "DataGridView1")
            Assert.Equal(1, grid.Rows.Count)
            ' The component has its own column named after it. It is the only pay item, so gross
            ' and net pay both equal 1234.5.
            Assert.Equal(1234.5, CDbl(grid.Rows(0).Cells("Basic" & code).Value))
            Assert.Equal(1234.5, CDbl(grid.Rows(0).Cells("GrossPay").Value))
            Assert.Equal(1234.5, CDbl(grid.Rows(0).Cells("NetPay").Value))
            ' Selecting a cell in the row picks the payslip that the edit menu opens.
            grid.Rows(0).Cells("GrossPay").Selected = True
            JobScreens.WithDialogs(Sub() grid.ContextMenuStrip.Items("EditPayslipToolStripMenuItem").PerformClick(), New Dictionary(Of Type, Action(Of Form)) From {
                {GetType(DradaTix.frmAddEditPaySlip), Sub(f)
                    Dim tabs As TabControl = JobScreens.Find(Of TabControl)(f, "TabControl1")
                    tabs.SelectedTab = JobScreens.Find(Of TabPage)(f, "TabPayables")
                    ' Rows(0) is the employee's first payable component row, opened for editing.
                    JobScreens.Find(Of DataGridView)(f, "DGVPayableComponents").Rows(0).Selected = True
                    JobScreens.Find(Of Button)(f, "btnPayableEdit").PerformClick()
                    tabs.SelectedIndex = 0
                    JobScreens.Find(Of ComboBox)(f, "cmbStatus").Text = "Approved"
                    JobScreens.Find(Of Button)(f, "btnSavePayslip").PerformClick()
                End Sub},
                {GetType(DradaTix.frmAddEditPayslipComponent), Sub(f) JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()}})
        Finally
            slips.Close()
        End Try
        Assert.Equal("Approved", JobScreens.Sql("select ApprovalStatus from EmployeePaySlips p join Employees e on p.EmployeeId = e.Id where e.EmployeeId = ?", code))
        ' The component edits are audited under the user who made them (the pay structure's own
        ' save writes one more "edited" row).
        Assert.Equal(2, JobScreens.AuditLogs(code).Where(Function(l) l = "Employee pay structure edited by Admin").Count())
        Assert.Contains("Employee pay slip edited by Admin", JobScreens.AuditLogs(code))
    End Sub

    ' The employee is fetched by its code and its fingerprint record saved.
    <Fact>
    Public Sub EnrollFingerprintFetchesAndSavesTheEmployee()
        ' Loads the employee by code on the fingerprint screen, then saves the employee's details
        ' there.
        Dim code As String = TestData.NewCode()
        TestData.AddEmployee(code, "Finger Person")
        Dim frm As New DradaTix.frmEnrollFingerprint
        frm.Show()
        JobScreens.Find(Of TextBox)(frm, "txtEmployeeId").Text = code
        Try
            ' Any message box shown while loading is closed. The name box then shows the
            ' employee's name from the database.
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btnLoadEmployee").PerformClick())
            Assert.Equal("Finger Person", JobScreens.Find(Of TextBox)(frm, "txtEmployeename").Text)
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btnSaveEmpDetails").PerformClick())
            ' After a save, the screen's DialogResult is expected to be OK.
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
