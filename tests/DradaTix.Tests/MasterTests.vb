Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' The Masters and Admin list screens, driven as a user drives them: the list is shown, its buttons
' are clicked, and the dialogs and message boxes they open are answered by a timer. Needs the
' database of .ci/db-setup (the seeded admin is SystemUserId 1, with access to every company).
Public Class MasterTests
    ''' <summary>
    ''' xUnit constructs the class again for each test, so every test starts logged in.
    ''' </summary>
    Public Sub New()
        JobScreens.LogIn()
    End Sub

    ''' <summary>
    ''' Prefix, a space and the first 8 characters of a new GUID, e.g. "MT 1a2b3c4d", so names from
    ''' earlier runs never clash with rows already in the database.
    ''' </summary>
    Private Shared Function Unique(ByVal Prefix As String) As String
        Return Prefix & " " & Guid.NewGuid.ToString.Substring(0, 8)
    End Function

    ' Types into the named text boxes: name, text, name, text, ...
    Private Shared Sub TypeInto(ByVal frm As Form, ByVal ParamArray NamesAndTexts() As String)
        ' Steps two at a time over name/text pairs; an odd count makes NamesAndTexts(i + 1) run
        ' past the end.
        For i As Integer = 0 To NamesAndTexts.Length - 1 Step 2
            Find(Of TextBox)(frm, NamesAndTexts(i)).Text = NamesAndTexts(i + 1)
        Next
    End Sub

    ' An answer to a dialog: types into it, then clicks its button.
    Private Shared Function Fill(ByVal ButtonName As String, ByVal ParamArray NamesAndTexts() As String) As Action(Of Form)
        ' Runs later, on the dialog that Click hands it, so the boxes and the button are looked up
        ' on that dialog and not on the list form.
        Return Sub(d)
                   TypeInto(d, NamesAndTexts)
                   Find(Of Button)(d, ButtonName).PerformClick()
               End Sub
    End Function

    ' Clicks a button of frm. Each dialog it opens is handed once to Answer (none: cancelled), every
    ' message box is answered OK, and a dialog still open after five seconds is cancelled.
    Private Shared Sub Click(ByVal frm As Form, ByVal ButtonName As String, Optional ByVal Answer As Action(Of Form) = Nothing)
        ' seen holds the dialogs already handled, so each one goes to Answer only once even though
        ' the timer visits it on every tick. It is also the list disposed at the end.
        Dim seen As New List(Of Form)
        Dim errors As New List(Of Exception)
        Dim ticks As Integer = 0
        ' Exceptions thrown on the UI thread during the click reach Application.ThreadException,
        ' not the test; they are collected here and fail the test afterwards.
        Dim onError As ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        ' A Windows Forms timer ticks on the UI thread inside the modal loop of any dialog that
        ' PerformClick opens, which is what lets it answer dialogs before the click returns.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ticks += 1
                               ' OpenForms is copied first because answering a dialog can close it
                               ' and change the collection during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Only modal forms other than the clicked list form are treated
                                   ' as dialogs; modeless forms are left alone.
                                   If f Is frm OrElse Not f.Modal Then Continue For
                                   ' 100 ticks of 50 ms is the five seconds; after that every open
                                   ' dialog is cancelled on each tick, and the ticks assertion at
                                   ' the end fails the test.
                                   If ticks > 100 Then
                                       f.DialogResult = DialogResult.Cancel
                                   ElseIf Not seen.Contains(f) Then
                                       seen.Add(f)
                                       ' Message boxes are recognised by their type name and
                                       ' answered OK; any other dialog is cancelled when no Answer
                                       ' was given.
                                       If f.GetType.Name = "MessageBoxForm" Or Answer Is Nothing Then
                                           f.DialogResult = If(f.GetType.Name = "MessageBoxForm", DialogResult.OK, DialogResult.Cancel)
                                       Else
                                           Dim d As Form = f
                                           ' Answer is queued with BeginInvoke rather than run
                                           ' inside the tick, so the tick returns first. Any
                                           ' dialog or message box that Answer's clicks open is
                                           ' then handled by later ticks, because the timer keeps
                                           ' running in the nested modal loop.
                                           d.BeginInvoke(New MethodInvoker(Sub() Answer(d)))
                                       End If
                                   End If
                               Next
                           End Sub
        AddHandler Application.ThreadException, onError
        t.Start()
        Try
            Find(Of Button)(frm, ButtonName).PerformClick()
        Finally
            ' The timer is stopped before the dialogs are disposed, so no tick can reach a form
            ' being torn down.
            t.Dispose()
            RemoveHandler Application.ThreadException, onError
            ' Under Mono a form left to the finalizer with a message box it showed still owned
            ' kills the process, so the dialogs are disposed here.
            For Each f As Form In seen
                f.Dispose()
            Next
        End Try
        ' Both assertions come after the cleanup, so a failure never leaves the timer, the handler
        ' or the dialogs behind.
        Assert.Empty(errors)
        Assert.True(ticks <= 100, "a dialog did not close")
    End Sub

    Private Shared Function Column(ByVal frm As Form, ByVal Name As String) As List(Of String)
        ' Reads the named column of the form's grid called "DataGridView" as strings, in display
        ' order; the tests use it both to check contents and to find positions.
        Return Find(Of DataGridView)(frm, "DataGridView").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(Name).Value.ToString).ToList
    End Function

    ' Selects the row whose Name cell holds Value, as a click on it does.
    Private Shared Sub Pick(ByVal frm As Form, ByVal Name As String, ByVal Value As String)
        Dim grid As DataGridView = Find(Of DataGridView)(frm, "DataGridView")
        ' First throws when no row holds Value, so a row that is missing fails the test at this
        ' point.
        Dim row As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(Name).Value.ToString = Value)
        ' The row becomes current through its first visible cell, because DataGridView refuses to
        ' make a hidden cell current.
        grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ' Adds a row through the screen's Add dialog, renames it through Edit, deletes it.
    Private Shared Sub AddEditDelete(ByVal frm As Form, ByVal NameColumn As String, ByVal SaveButton As String, ByVal NameBox As String, ParamArray OtherBoxes() As String)
        Dim name As String = Unique("MT")
        ' The Using disposes the list form even when an assertion fails partway through.
        Using frm
            frm.Show()
            ' The name pair goes first, then OtherBoxes, which must itself be name/text pairs.
            Click(frm, "btnAdd", Fill(SaveButton, {NameBox, name}.Concat(OtherBoxes).ToArray))
            Assert.Contains(name, Column(frm, NameColumn))

            Pick(frm, NameColumn, name)
            ' Edit retypes only the name, so every other field must reach the dialog from the
            ' picked row for the save to succeed.
            Click(frm, "btnEdit", Fill(SaveButton, NameBox, name & "b"))
            Assert.Contains(name & "b", Column(frm, NameColumn))
            ' The old name being gone shows that Edit updated the row instead of adding a second
            ' one.
            Assert.DoesNotContain(name, Column(frm, NameColumn))

            Pick(frm, NameColumn, name & "b")
            ' Delete has no Answer: a confirmation message box is answered OK and any other dialog
            ' is cancelled.
            Click(frm, "btnDelete")
            Assert.DoesNotContain(name & "b", Column(frm, NameColumn))
        End Using
    End Sub

    <Fact>
    Public Sub CompaniesAddEditDelete()
        AddEditDelete(New FrmCompanies, "CompanyName", "OK_Button", "txtName")
    End Sub

    <Fact>
    Public Sub HolidayGroupsAddEditDelete()
        AddEditDelete(New FrmHolidayGroups, "HolidayGroupName", "BtnSave", "TxtBxHolidayGroup")
    End Sub

    <Fact>
    Public Sub LeaveTypesAddEditDelete()
        ' Leave types also need a code, so a second unique value is passed as an extra pair.
        AddEditDelete(New FrmLeaveTypes, "LeaveType", "BtnSave", "TxtBxType", "txtLeaveTypeCode", Unique("C"))
    End Sub

    ' Text in a limit or grace-time box is refused and the dialog stays open, where it was saved as 0;
    ' Flex Punch chosen after Single Punch opens the half-day and absent boxes again.
    <Fact>
    Public Sub TextInNumberBoxesIsRefused()
        Dim name As String = Unique("MT")
        Using frm As New FrmLeaveTypes
            frm.Show()
            Click(frm, "btnAdd", Sub(d)
                                     ' "ten" in the yearly limit box: the save must leave
                                     ' DialogResult at None, meaning the dialog stays open. A
                                     ' valid 12 is then typed and saved in the same dialog.
                                     TypeInto(d, "TxtBxType", name, "txtLeaveTypeCode", Unique("C"), "TxtBxYearLimit", "ten")
                                     Find(Of Button)(d, "BtnSave").PerformClick()
                                     Assert.Equal(DialogResult.None, d.DialogResult)
                                     Fill("BtnSave", "TxtBxYearLimit", "12")(d)
                                 End Sub)
            ' The stored limit is read straight from LeaveTypes and must be the 12 typed on the
            ' second try.
            Assert.Equal(12, CDbl(JobScreens.Sql("select YearlyLimit from LeaveTypes where LeaveType = ?", name)))
            Pick(frm, "LeaveType", name)
            Click(frm, "btnDelete")
        End Using
        Using frm As New FrmAttendanceRules
            frm.Show()
            Click(frm, "btnAdd", Sub(d)
                                     ' The same check for the late grace time box, with the text
                                     ' "abc".
                                     TypeInto(d, "TxtBxName", name, "txtLateGraceTime", "abc")
                                     Find(Of Button)(d, "BtnSave").PerformClick()
                                     Assert.Equal(DialogResult.None, d.DialogResult)
                                     Dim formula As ComboBox = Find(Of ComboBox)(d, "cmbAttendanceFormula")
                                     formula.SelectedItem = "Single Punch"
                                     ' Switching to Single Punch and back to Flex Punch must leave
                                     ' the half-day box enabled.
                                     formula.SelectedItem = "Flex Punch"
                                     Assert.True(Find(Of TextBox)(d, "txtHalfDayMins").Enabled)
                                     ' The dialog is cancelled here, so the rule must not appear
                                     ' in the list afterwards.
                                     d.DialogResult = DialogResult.Cancel
                                 End Sub)
            Assert.DoesNotContain(name, Column(frm, "AttendanceRule"))
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceRulesAddEditDelete()
        AddEditDelete(New FrmAttendanceRules, "AttendanceRule", "BtnSave", "TxtBxName")
    End Sub

    <Fact>
    Public Sub DesignationsAddEditDelete()
        AddEditDelete(New FrmDesignations, "Designation", "BtnSave", "TxtBxDegn")
    End Sub

    <Fact>
    Public Sub EmploymentTypesAddEditDelete()
        AddEditDelete(New FrmEmployments, "EmploymentType", "BtnSave", "TxtBxEmpType")
    End Sub

    <Fact>
    Public Sub ShiftRostersAddEditDelete()
        AddEditDelete(New frmShiftRosters, "ShiftRosterName", "BtnSave", "txtShiftRosterName")
    End Sub

    <Fact>
    Public Sub RolesAddEditDeleteKeepingPermissions()
        Dim name As String = Unique("MT")
        Using frm As New FrmRoles
            frm.Show()
            Click(frm, "btnAdd", Sub(d)
                                     ' MainAdmin is unticked and only Master Details is ticked, so
                                     ' the permissions saved are exactly "chkMasterDetails;".
                                     Find(Of CheckBox)(d, "chkMainAdmin").Checked = False
                                     Find(Of CheckBox)(d, "chkMasterDetails").Checked = True
                                     Fill("BtnSave", "txtRoleName", name)(d)
                                 End Sub)
            Pick(frm, "RoleName", name)
            ' Edit changes only the name; the permission boxes filled from the row are saved again
            ' unchanged.
            Click(frm, "btnEdit", Fill("BtnSave", "txtRoleName", name & "b"))
            ' Edit hands the permissions to the dialog, which saves them again from its boxes.
            Assert.Equal("chkMasterDetails;", Column(frm, "Permissions")(Column(frm, "RoleName").IndexOf(name & "b")))

            Pick(frm, "RoleName", name & "b")
            ' The role has no users, so this Delete goes through, unlike the one in
            ' NewUserWithNewRoleLogsInAndSeesOnlyItsMenus.
            Click(frm, "btnDelete")
            Assert.DoesNotContain(name & "b", Column(frm, "RoleName"))
        End Using
    End Sub

    <Fact>
    Public Sub ShiftsAddEditDelete()
        Dim name As String = Unique("MT")
        Using frm As New FrmShifts
            frm.Show()
            ' The pickers show only the time, so the user changes the time and keeps the date.
            Dim SetTime = Sub(d As Form, Picker As String, Hour As Integer, Minute As Integer)
                              Dim p As DateTimePicker = Find(Of DateTimePicker)(d, Picker)
                              ' Keeps the picker's date part and replaces its time; for example, 9
                              ' and 0 give that same date at 09:00.
                              p.Value = p.Value.Date.AddHours(Hour).AddMinutes(Minute)
                          End Sub
            ' Add: a break inside the day shift is accepted.
            Click(frm, "btnAdd", Sub(d)
                                     SetTime(d, "TimePickerST", 9, 0) : SetTime(d, "TimePickerET", 17, 30)
                                     Find(Of CheckBox)(d, "chkBreak1").Checked = True
                                     SetTime(d, "TimePickerBR1ST", 10, 0) : SetTime(d, "TimePickerBR1ET", 10, 30)
                                     ' Substring(3) drops the "MT " prefix, so the code is the 8
                                     ' GUID characters.
                                     Fill("BtnSave", "TxtBxShift", name, "txtCode", name.Substring(3))(d)
                                 End Sub)
            Assert.Contains(name, Column(frm, "Shift"))

            ' Edit hands the shift's times to the dialog; a second break outside the shift is
            ' refused and the dialog stays open, one inside it is saved.
            Pick(frm, "Shift", name)
            Click(frm, "btnEdit", Sub(d)
                                      Find(Of CheckBox)(d, "chkBreak2").Checked = True
                                      ' The second break, 18:00-18:30, lies after the shift's
                                      ' 17:30 end, so the save is refused.
                                      SetTime(d, "TimePickerBR2ST", 18, 0) : SetTime(d, "TimePickerBR2ET", 18, 30)
                                      Find(Of Button)(d, "BtnSave").PerformClick()
                                      Assert.Equal(DialogResult.None, d.DialogResult)
                                      ' 12:30-13:00 lies inside 09:00-17:30 and is accepted.
                                      SetTime(d, "TimePickerBR2ST", 12, 30) : SetTime(d, "TimePickerBR2ET", 13, 0)
                                      Fill("BtnSave", "TxtBxShift", name & "b")(d)
                                  End Sub)
            Dim ds As New DataSet
            Call New FentaTec.Masters().GetShifts(ds)
            ' Read back through Masters.GetShifts rather than the grid to compare stored times.
            ' The end time and first break set only at Add show that Edit carried them through.
            Dim row As DataRow = ds.Tables(0).Select("Shift = '" & name & "b'")(0)
            Assert.Equal("17:30", CDate(row("EndTime")).ToString("HH:mm"))
            Assert.Equal("10:30", CDate(row("Break1EndTime")).ToString("HH:mm"))
            Assert.Equal("12:30", CDate(row("Break2BeginTime")).ToString("HH:mm"))

            Pick(frm, "Shift", name & "b")
            Click(frm, "btnDelete")
            Assert.DoesNotContain(name & "b", Column(frm, "Shift"))
        End Using
    End Sub

    <Fact>
    Public Sub DepartmentsAddUpdateDeleteInTheList()
        Dim objMasters As New FentaTec.Masters
        Dim CompanyId As Integer = 0, ErrorCode As Integer = 0
        Dim name As String = Unique("MT")
        ' A company of its own, so its department list starts empty and Assert.Single can prove
        ' that the added row is the only one. AddEditCompany writes the new Id into CompanyId.
        objMasters.AddEditCompany(Unique("MT"), "", CompanyId, Nothing, ErrorCode)
        Try
            Using frm As New FrmDepartments
                frm.Show()
                Find(Of ComboBox)(frm, "cmbCompany").SelectedValue = CompanyId
                TypeInto(frm, "txtDepartmentName", name)
                ' Departments are edited on the list form itself: the name is typed into the
                ' form's box and btnAdd saves it with no dialog.
                Click(frm, "btnAdd")
                Assert.Equal(name, Assert.Single(Column(frm, "DepartmentName")))

                TypeInto(frm, "txtDepartmentName", name & "b")
                ' Renames the single department in place; the list must still hold one row.
                Click(frm, "btnEdit")
                Assert.Equal(name & "b", Assert.Single(Column(frm, "DepartmentName")))

                Click(frm, "btnDelete")
                Assert.Empty(Column(frm, "DepartmentName"))
            End Using
        Finally
            ' Removed in Finally, so the company is cleaned up even when an assertion fails.
            objMasters.DeleteCompany(CompanyId, ErrorCode)
        End Try
    End Sub

    <Fact>
    Public Sub DesignationHeldByAnEmployeeIsNotDeleted()
        Dim objMasters As New FentaTec.Masters
        Dim name As String = Unique("MT")
        Dim DesignationId As Integer = 0, ErrorCode As Integer = 0
        objMasters.AddEditDesignation(name, 0, "", DesignationId, ErrorCode)
        ' An employee row holding the designation is inserted directly with RecordStatus 1, so
        ' deleting the designation must be refused and it stays in the list.
        Sql("insert into Employees (EmployeeId, EmployeeName, DesignationId, RecordStatus) values (?, ?, ?, 1)", name, name, DesignationId)
        Try
            Using frm As New FrmDesignations
                frm.Show()
                Pick(frm, "Designation", name)
                Click(frm, "btnDelete")
                Assert.Contains(name, Column(frm, "Designation"))
            End Using
        Finally
            ' The employee goes first, since it still holds the designation.
            Sql("delete from Employees where EmployeeId = ?", name)
            objMasters.DeleteDesignation(DesignationId, ErrorCode)
        End Try
    End Sub

    <Fact>
    Public Sub NewUserWithNewRoleLogsInAndSeesOnlyItsMenus()
        Dim role As String = Unique("MT")
        Dim user As String = Unique("mt")
        ' Two companies, so the user can be limited to the second in the list.
        Dim objMasters As New FentaTec.Masters
        ' Companies(1) declares two elements, indices 0 and 1, one per company created below.
        Dim Companies(1) As Integer, ErrorCode As Integer
        For i As Integer = 0 To 1
            objMasters.AddEditCompany(Unique("MT"), "", Companies(i), Nothing, ErrorCode)
        Next
        Dim Second As String = ""
        ' Logs in as the new user on each call, so each assertion sees the CompanyAccess stored at
        ' that moment.
        Dim Access = Function() As String
                         Dim ds As New DataSet
                         Call New FentaTec.SystemUsersManagement().Login(user, "Pw 1", ds)
                         Return ds.Tables(0).Rows(0)("CompanyAccess").ToString
                     End Function
        Using roles As New FrmRoles, users As New FrmSystemUsers
            roles.Show()
            Click(roles, "btnAdd", Sub(d)
                                       Find(Of CheckBox)(d, "chkMainAdmin").Checked = False
                                       Find(Of CheckBox)(d, "chkMasterDetails").Checked = True
                                       Fill("BtnSave", "txtRoleName", role)(d)
                                   End Sub)
            users.Show()
            Click(users, "btnAdd", Sub(d)
                                       Dim cmbRole As ComboBox = Find(Of ComboBox)(d, "cmbRole")
                                       cmbRole.SelectedIndex = cmbRole.FindStringExact(role)
                                       ' Unticking "All Companies Access" leaves no company selected.
                                       Find(Of CheckBox)(d, "chkCompanyAccess").Checked = False
                                       Dim lst As ListBox = Find(Of ListBox)(d, "lstCompanies")
                                       ' Index 1 is the second company in the list; its CompanyId
                                       ' is kept to build the expected access string.
                                       lst.SetSelected(1, True)
                                       Second = lst.Items(1)("CompanyId").ToString
                                       Fill("BtnSave", "txtName", user, "txtPwd", "Pw 1")(d)
                                   End Sub)
            Assert.Contains(user, Column(users, "UserName"))
            ' CompanyAccess is "0;" then the chosen Id and ";", e.g. Id 57 gives "0;57;".
            Assert.Equal("0;" & Second & ";", Access())
            ' Edit shows exactly the saved companies, so saving unchanged keeps them.
            Pick(users, "UserName", user)
            ' Only the password is retyped; the company selection shown by the dialog is saved
            ' back as it was.
            Click(users, "btnEdit", Fill("BtnSave", "txtPwd", "Pw 1"))
            Assert.Equal("0;" & Second & ";", Access())

            Dim ds As New DataSet
            Call New FentaTec.SystemUsersManagement().Login(user, "Pw 1", ds)
            Assert.Equal(1, ds.Tables(0).Rows.Count)
            ' LoggedInUserPermissions is shared static state read by MDIParent. It is set through
            ' reflection to the new user's permissions and restored in Finally for the other
            ' tests.
            Dim Permissions As FieldInfo = Type.GetType("DradaTix.MainModule, DradaTix").GetField("LoggedInUserPermissions")
            Dim Before As Object = Permissions.GetValue(Nothing)
            Permissions.SetValue(Nothing, ds.Tables(0).Rows(0)("Permissions"))
            Try
                Using mdi As New MDIParent
                    mdi.Show()
                    ' Menu items are read by name through non-public instance properties of
                    ' MDIParent.
                    Dim Menu = Function(Name As String) CType(GetType(MDIParent).GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(mdi), ToolStripItem)
                    ' With only Master Details granted, the Masters menu is enabled and Admin is
                    ' not.
                    Assert.True(Menu("MastersMenu").Enabled)
                    Assert.False(Menu("AdminToolStripMenuItem").Enabled)
                    ' Without Device Manager, neither its toolbar button nor the panel's attendance
                    ' button opens it.
                    Assert.False(Menu("ToolStripDeviceManager").Enabled)
                    Assert.False(Find(Of Button)(mdi, "btnAttendance").Enabled)
                End Using
            Finally
                Permissions.SetValue(Nothing, Before)
            End Try

            ' The role of a user is not deleted.
            Pick(roles, "RoleName", role)
            ' A role held by a user is refused on delete, so it stays in the list.
            Click(roles, "btnDelete")
            Assert.Contains(role, Column(roles, "RoleName"))

            Pick(users, "UserName", user)
            ' Once the user is gone, the role is no longer held by anyone.
            Click(users, "btnDelete")
            Assert.DoesNotContain(user, Column(users, "UserName"))
        End Using
        For i As Integer = 0 To 1
            objMasters.DeleteCompany(Companies(i), ErrorCode)
        Next
    End Sub

    <Fact>
    Public Sub EmailerSettingsAreReadBackWhenReopened()
        Dim objMasters As New FentaTec.Masters
        ' Master-key names as stored, not control names, even where they start with "txt".
        Dim Keys() As String = {"SMTPServer", "txtSMTPPort", "txtSMTPEmail", "txtSMTPPassword", "EnableSSL"}
        Dim Saved(4) As String
        ' The current values are kept first and written back in Finally, so the real mail settings
        ' survive the test.
        For i As Integer = 0 To 4
            Saved(i) = ""
            objMasters.GetMasterKey(Keys(i), Saved(i))
        Next
        Try
            Using frm As New frmEmailerSetup
                frm.Show()
                Find(Of CheckBox)(frm, "chkEnableSSL").Checked = True
                TypeInto(frm, "txtSMTPServer", "smtp.mt.test", "txtSMTPPort", "2525", "txtSMTPEmail", "mt@mt.test", "txtSMTPPassword", "mt#pw")
                ' The save goes through Click, so any message box it shows is answered OK.
                Click(frm, "BtnSave")
            End Using
            ' A second, new form must load the values from storage, not from the first form.
            Using frm As New frmEmailerSetup
                frm.Show()
                Assert.Equal("smtp.mt.test", Find(Of TextBox)(frm, "txtSMTPServer").Text)
                Assert.Equal("2525", Find(Of TextBox)(frm, "txtSMTPPort").Text)
                Assert.Equal("mt@mt.test", Find(Of TextBox)(frm, "txtSMTPEmail").Text)
                Assert.Equal("mt#pw", Find(Of TextBox)(frm, "txtSMTPPassword").Text)
                Assert.True(Find(Of CheckBox)(frm, "chkEnableSSL").Checked)
            End Using
            ' The value EssManagement.Sendmail compares.
            Dim EnableSSL As String = ""
            objMasters.GetMasterKey("EnableSSL", EnableSSL)
            ' A ticked SSL box is stored as "1".
            Assert.Equal("1", EnableSSL)
        Finally
            For i As Integer = 0 To 4
                objMasters.SetMasterKey(Keys(i), Saved(i))
            Next
        End Try
    End Sub
End Class
