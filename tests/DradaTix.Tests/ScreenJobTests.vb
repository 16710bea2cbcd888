Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Screens that failed when run from the menus under Mono: each test drives the form as
' the user does, on the database that .ci/db-setup creates.
Public Class ScreenJobTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the log-in here runs before every
    ''' test.
    ''' </summary>
    Public Sub New()
        JobScreens.LogIn()
    End Sub

    ''' <summary>
    ''' Each file goes into its own GUID-named folder under the temp path, so it keeps exactly the
    ''' given name without clashing with earlier runs. The full path is returned, while the tests
    ''' below expect only the bare name to be stored.
    ''' </summary>
    Private Shared Function TempFile(ByVal name As String, ByVal text As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, name), text)
        Return Path.Combine(dir, name)
    End Function

    ' Masters > Holidays > Add opens the dialog (the date once went in as text).
    <Fact>
    Public Sub HolidayIsAddedFromTheList()
        Dim groupId, err As Integer
        ' The fresh code makes the name unique, so the final query matches only the holiday this
        ' run adds.
        Dim name As String = "Screen Day " & TestData.NewCode()
        ' The group is created first so the dialog's group combo has a value to select; groupId is
        ' then read as that group's id.
        Call New FentaTec.Masters().AddEditHolidayGroup("HG " & name, "", groupId, err)
        Dim frm As New DradaTix.FrmHolidays
        frm.Show()
        Try
            ' The dialog is filled by the handler keyed by its form type. Its Save click writes
            ' the row that is checked after the list form closes.
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btnAdd").PerformClick(),
                                   New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.FrmAddEditHoliday), Sub(f)
                                       JobScreens.Find(Of TextBox)(f, "TxtBxName").Text = name
                                       JobScreens.Find(Of ComboBox)(f, "cmbHolidayGroup").SelectedValue = groupId
                                       JobScreens.Find(Of DateTimePicker)(f, "DTPickerHDate").Value = #12/8/2026#
                                       JobScreens.Find(Of Button)(f, "BtnSave").PerformClick()
                                   End Sub}})
        Finally
            ' Closing in Finally keeps a failing dialog from leaving the list form open for later
            ' tests.
            frm.Close()
        End Try
        ' Filtering by both name and group pins the row. CDate turns the stored value into a Date,
        ' so it compares with the literal that was set on the picker.
        Assert.Equal(#12/8/2026#, CDate(JobScreens.Sql("select HolidayDate from Holidays where Holiday = ? and HolidayGroupId = ?", name, groupId)))
    End Sub

    ' The uploaded document keeps only its file name, so that it can be downloaded again.
    <Fact>
    Public Sub DocumentUploadStoresTheFileName()
        Dim code As String = TestData.NewCode()
        Dim id As Integer = TestData.AddEmployee(code)
        Dim frm As New DradaTix.frmAddEditDocument With {.EmployeeId = id, .SystemUserId = 1}
        frm.Show()
        JobScreens.Find(Of TextBox)(frm, "txtDocumentName").Text = "Contract"
        ' A full temp path is entered, yet the assertion below expects only "contract.txt", so the
        ' directory part must not be stored.
        JobScreens.Find(Of TextBox)(frm, "txtFileName").Text = TempFile("contract.txt", "signed")
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        Assert.Equal("contract.txt", JobScreens.Sql("select FileName from EmployeeDocuments where EmployeeId = ?", id))
        ' Edit Employee's Documents tab: Edit saves the document for this employee.
        Dim edit As New DradaTix.frmEditEmployee With {.Id = id, .EmployeeId = code, .SystemUserId = 1, .SystemUserPermissions = "MainAdmin"}
        edit.Show()
        Try
            ' The Documents tab and the first grid row are selected before Edit. The employee is
            ' new, so that row is the document uploaded above.
            JobScreens.Find(Of TabControl)(edit, "tabemployeedetails").SelectedTab = JobScreens.Find(Of TabPage)(edit, "TabPage9")
            JobScreens.Find(Of DataGridView)(edit, "DGVDocuments").Rows(0).Selected = True
            ' The edit dialog is saved unchanged; the audit log is expected to record the update.
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(edit, "btnEditDocument").PerformClick(),
                                   New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.frmAddEditDocument), Sub(f) JobScreens.Find(Of Button)(f, "OK_Button").PerformClick()}})
        Finally
            edit.Close()
        End Try
        ' The audit entries are looked up by the employee code, not the numeric id.
        Assert.Contains("Employee document updated by Admin", JobScreens.AuditLogs(code))
    End Sub

    ' Likewise for a payslip file.
    <Fact>
    Public Sub PayslipUploadStoresTheFileName()
        Dim id As Integer = TestData.AddEmployee(TestData.NewCode())
        Dim frm As New DradaTix.frmAddEditEmployeePasyslip With {.EmployeeId = id, .SystemUserId = 1}
        frm.Show()
        JobScreens.Find(Of TextBox)(frm, "txtDocumentName").Text = "November"
        JobScreens.Find(Of TextBox)(frm, "txtFileName").Text = TempFile("payslip-nov.txt", "paid")
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        ' As with documents, only the file name of the full temp path is expected in the payslip
        ' table.
        Assert.Equal("payslip-nov.txt", JobScreens.Sql("select FileName from EmployeePayslipDocuments where EmployeeId = ?", id))
    End Sub

    ' Empty fields such as <Password /> (as the USB export writes them) keep each user on its own row.
    <Fact>
    Public Sub UsbFileWithEmptyFieldsLoadsEachUser()
        ' Two records, each with an empty Password element. The asserts check that they come out
        ' as two rows in file order, with each user's own name and card.
        Dim file As String = TempFile("Users.xml", "<ISS><Record><UserId>U1</UserId><UserName>Ann</UserName><Password /><Card>4711</Card></Record>" &
                                      "<Record><UserId>U2</UserId><UserName>Bob</UserName><Password /><Card>815</Card></Record></ISS>")
        Dim frm As New DradaTix.frmImportUsersFromUSB
        frm.Show()
        Try
            JobScreens.Find(Of TextBox)(frm, "txtFile").Text = file
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btnLoad").PerformClick())
            Dim grid As DataGridView = JobScreens.Find(Of DataGridView)(frm, "DataGridView1")
            Assert.Equal({"U1", "U2"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("UserId").Value)).ToArray())
            Assert.Equal("Bob", grid.Rows(1).Cells("UserName").Value)
            ' Only the end of the card cell is compared, so the check holds whatever comes before
            ' 4711.
            Assert.EndsWith("4711", CStr(grid.Rows(0).Cells("Card").Value))
        Finally
            frm.Close()
        End Try
        ' The encrypted form of the file reads the same fields.
        Dim parser As New DradaTix.XmlParser
        Dim xml As String = ""
        Dim names As New List(Of String)
        Dim values As New List(Of String)
        ' The empty middle value checks that the encrypted round trip neither drops the empty
        ' password nor shifts Card into its place. ParseXmlEnc is expected to return 0.
        parser.CreateXmlEnc(New List(Of String) From {"UserId", "Password", "Card"}, New List(Of String) From {"U1", "", "4711"}, xml)
        Assert.Equal(0, parser.ParseXmlEnc(names, values, xml))
        Assert.Equal({"UserId", "Password", "Card"}, names.ToArray())
        Assert.Equal({"U1", "", "4711"}, values.ToArray())
    End Sub

    ' The screen opens (its pickers were once set through text) and backs up and clears a day's punches.
    <Fact>
    Public Sub PunchLogsAreBackedUpFromTheScreen()
        Dim code As String = TestData.NewCode()
        TestData.AddEmployee(code)
        ' The range set below runs from this day to the next, so it covers the punch at 14:00.
        Dim day As Date = #6/4/2088#
        TestData.Punch(code, day.AddHours(14))
        Dim frm As New DradaTix.frmBackupRestoreLogs
        frm.Show()
        Try
            JobScreens.Find(Of DateTimePicker)(frm, "tr_DateTimePickerFrom").Value = day
            JobScreens.Find(Of DateTimePicker)(frm, "tr_DateTimePickerTo").Value = day.AddDays(1)
            JobScreens.Find(Of CheckBox)(frm, "chkClear").Checked = True
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btnStart").PerformClick())
        Finally
            frm.Close()
        End Try
        ' With chkClear ticked, the punch must be gone from DeviceLogs. The next line requires it
        ' in BackupLogs with its exact time.
        Assert.Equal(0L, JobScreens.Sql("select count(*) from DeviceLogs where UserId = ?", code))
        Assert.Equal(day.AddHours(14), CDate(JobScreens.Sql("select LogDate from BackupLogs where UserId = ?", code)))
    End Sub
    ' Employee Leave Summary > Import Leave Balance: an empty cell leaves that leave type alone and
    ' the row's other values are still added to the yearly limit.
    <Fact>
    Public Sub LeaveBalanceImportSkipsAnEmptyCell()
        ' The code is numeric, from 900000000 up to 999999998.
        Dim code As String = CStr(900000000 + New Random().Next(99999999))
        Dim id As Integer = TestData.AddEmployee(code)
        Dim otherTypeId, err As Integer
        ' The expected 15 below is this type's 12 plus the 3 imported from the CSV.
        Call New FentaTec.Masters().AddEditLeaveType("Other" & code, "O" & code, "", 0, 12, 1, otherTypeId, err)
        Dim frm As New DradaTix.frmImportLeaveBalance With {.ImportLeaveYear = 2026}
        frm.Show()
        ' The header names two leave types: one built from TestData.Tag and the new "O" type. The
        ' data row leaves the first empty and gives the second 3.
        JobScreens.Find(Of TextBox)(frm, "txt_Path").Text = TempFile("balance.csv", "EmployeeId,L" & TestData.Tag.Substring(6) & ",O" & code & vbLf & code & ",,3" & vbLf)
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "btn_Import").PerformClick())
        frm.Dispose()
        Assert.Equal(15, CDbl(JobScreens.Sql("select LeavesAllocated from EmployeeLeaveTypes where EmployeeId = ? and LeaveTypeId = ? and LeaveYear = 2026", id, otherTypeId)))
        ' No year filter is used, so the empty cell must create no allocation row for that leave
        ' type in any year.
        Assert.Null(JobScreens.Sql("select LeavesAllocated from EmployeeLeaveTypes where EmployeeId = ? and LeaveTypeId = ?", id, TestData.LeaveTypeId))
    End Sub
End Class
