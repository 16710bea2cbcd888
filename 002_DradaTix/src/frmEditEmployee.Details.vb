' Fills the employee editing form's lookup lists, handles its date, photo and fingerprint
' controls, and writes the employee's basic and personal details through an employee-management
' object. LoadEmployeeDetailsCombobox binds each combo to a table fetched from a Masters object,
' often inserting a blank or placeholder row with id 0 at the top. Binding the company list
' triggers cmbCompany_SelectedIndexChanged, which reloads departments for the chosen company. The
' fingerprint and face counts kept in form fields drive UpdateFpFaceInfo. SaveEmployeeBasicDetails
' validates the input, copies the controls into an Employee, saves it and then records a dirty
' status, and the save button closes the form with OK only when that returns 0.
#Region " Imports "

Imports System
Imports System.Drawing
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports FentaTec

#End Region

Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form


#Region " LoadGridCombo "

    ''' <summary>
    ''' Populates every lookup combo on the details tab, so it must run before a record's values are
    ''' pushed into these controls, or their Text and SelectedValue would have nothing to match.
    ''' </summary>
    Private Sub LoadEmployeeDetailsCombobox()

        Dim intMonthVal As Integer
        ' Adds month texts padded to two digits: values 0 to 8 become "01" to "09" and values 9 to
        ' 11 become "10" to "12", and "All" is then appended as a thirteenth item.
        For intMonthVal = 0 To 11
            If intMonthVal < 9 Then
                cmbMonth.Items.Add("0" & intMonthVal + 1)
                cmbShiftMonth.Items.Add("0" & intMonthVal + 1)
            Else
                cmbMonth.Items.Add(CStr(intMonthVal + 1))
                cmbShiftMonth.Items.Add(CStr(intMonthVal + 1))
            End If
        Next

        cmbMonth.Items.Add("All")
        cmbShiftMonth.Items.Add("All")
        ' Pads the current month the same way so the Text matches a list item, for example month 3
        ' becomes "03".
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
            cmbShiftMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
            cmbShiftMonth.Text = Now.Month
        End If

        ' Adds forty years, from twenty before the current year to nineteen after it, so the
        ' current year is always in the list.
        For intMonthVal = -20 To 19
            cmbYear.Items.Add(CStr(Now.Year + intMonthVal))
            cmbShiftYear.Items.Add(CStr(Now.Year + intMonthVal))
            cmbPayslipYear.Items.Add(CStr(Now.Year + intMonthVal))
        Next
        cmbYear.Text = Now.Year
        cmbShiftYear.Text = Now.Year
        cmbPayslipYear.Text = Now.Year

        '==========================================================Load EmployeeStatus

        cmbEmployeeStatus.Items.Clear()
        ' The save code compares these two values case-insensitively against "active" and
        ' "inactive" to decide the dirty status.
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")

        '==============Load Designations====================================
        Dim dsDesignations As DataSet
        Dim Masters As New Masters

        dsDesignations = New DataSet

        Masters.GetDesignations(dsDesignations)

        cmbDesignation.DataSource = dsDesignations.Tables(0)
        cmbDesignation.DisplayMember = "Designation"
        cmbDesignation.ValueMember = "DesignationId"

        '==============Load Employee Type ====================================
        Dim dsEmployementType As DataSet
        dsEmployementType = New DataSet
        Masters.GetEmploymentTypes(dsEmployementType)

        cmbEmployeeType.DataSource = dsEmployementType.Tables(0)
        cmbEmployeeType.DisplayMember = "EmploymentType"
        cmbEmployeeType.ValueMember = "EmploymentTypeId"

        '==============Load Shifts==========================================
        Dim dsShift As DataSet
        Dim drowShift As DataRow

        dsShift = New DataSet
        Masters.GetShifts(dsShift, False)

        ' A blank shift row with id 0 goes first, so the list opens with no shift chosen and saves
        ' 0 when none is picked.
        drowShift = dsShift.Tables(0).NewRow
        drowShift("Shift") = ""
        drowShift("ShiftId") = 0
        dsShift.Tables(0).Rows.InsertAt(drowShift, 0)

        cmbShift.DataSource = dsShift.Tables(0)
        cmbShift.DisplayMember = "Shift"
        cmbShift.ValueMember = "ShiftId"

        '==============Load Attendance Rules==================================
        Dim dsAttRule As DataSet
        Dim drowAttRule As DataRow

        dsAttRule = New DataSet
        Masters.GetAttendanceRules(dsAttRule)

        ' Same blank-row pattern as shifts: id 0 means no attendance rule.
        drowAttRule = dsAttRule.Tables(0).NewRow
        drowAttRule("AttendanceRule") = ""
        drowAttRule("AttendanceRuleId") = 0
        dsAttRule.Tables(0).Rows.InsertAt(drowAttRule, 0)

        cmbAttendanceRule.DataSource = dsAttRule.Tables(0)
        cmbAttendanceRule.DisplayMember = "AttendanceRule"
        cmbAttendanceRule.ValueMember = "AttendanceRuleId"

        '===============Load Other ESS Details========================

        cmbCompany.DataSource = Nothing

        Dim dsEmployeeConsolidated As DataSet

        dsEmployeeConsolidated = New DataSet

        Masters.GetCompanies(dsEmployeeConsolidated, SystemUserId)

        ' DisplayMember and ValueMember are set before DataSource so that SelectedValue returns
        ' CompanyId rather than a DataRowView when binding fires SelectedIndexChanged and the
        ' departments load.
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = dsEmployeeConsolidated.Tables(0)
        ' Forces the first company to be selected so departments load at once. Setting index 0
        ' throws if GetCompanies returns no rows.
        cmbCompany.SelectedIndex = 0

        '==============Load HolidayGroups===========================
        Dim dsHolidayGroups1 As New DataSet
        ' Each holiday-group combo gets its own DataSet, because two combos bound to the same
        ' table would share one position and selecting in one would move the other.
        Dim dsHolidayGroups2 As New DataSet
        Dim drow As DataRow

        Masters.GetHolidayGroups(dsHolidayGroups1, False)
        '==============Load Holiday Groups ==========================


        cmbHolidayGroup1.DisplayMember = "HolidayGroupName"
        cmbHolidayGroup1.ValueMember = "HolidayGroupId"

        ' The "--Select--" row with id 0 is added only when there are at least two groups, so a
        ' single group is shown without it and gets selected.
        If dsHolidayGroups1.Tables(0).Rows.Count > 1 Then
            drow = dsHolidayGroups1.Tables(0).NewRow

            drow("HolidayGroupId") = 0
            drow("HolidayGroupName") = "--Select--"
            dsHolidayGroups1.Tables(0).Rows.InsertAt(drow, 0)

        End If
        cmbHolidayGroup1.DataSource = dsHolidayGroups1.Tables(0).DefaultView

        Masters.GetHolidayGroups(dsHolidayGroups2, False)
        cmbHolidayGroup2.DisplayMember = "HolidayGroupName"
        cmbHolidayGroup2.ValueMember = "HolidayGroupId"
        If dsHolidayGroups2.Tables(0).Rows.Count > 1 Then
            drow = dsHolidayGroups2.Tables(0).NewRow

            drow("HolidayGroupId") = 0
            drow("HolidayGroupName") = "--Select--"
            dsHolidayGroups2.Tables(0).Rows.InsertAt(drow, 0)
        End If
        cmbHolidayGroup2.DataSource = dsHolidayGroups2.Tables(0).DefaultView

        ' Logs-movesheets 
        DTPickerFrom_PR.Value = Now.AddDays(-30)
        ' The log filter starts thirty days back, with type All.
        cmbLogType.Text = "All"

        '==============Load ShiftRosters==========================================
        Dim dsShiftRosters As DataSet
        Dim drowShiftRoster As DataRow

        dsShiftRosters = New DataSet
        Masters.GetShiftRosters(dsShiftRosters)

        ' Blank shift-roster row with id 0 at the top, same as for shifts, so that no roster is
        ' chosen by default.
        drowShiftRoster = dsShiftRosters.Tables(0).NewRow
        drowShiftRoster("ShiftRosterName") = ""
        drowShiftRoster("ShiftRosterId") = 0
        dsShiftRosters.Tables(0).Rows.InsertAt(drowShiftRoster, 0)

        cmdShiftRoster.DataSource = dsShiftRosters.Tables(0)
        cmdShiftRoster.DisplayMember = "ShiftRosterName"
        cmdShiftRoster.ValueMember = "ShiftRosterId"


    End Sub

#End Region

#Region " GridFetch "

    ''' <summary>
    ''' Shows the fingerprint and face counts and picks the matching picture: none, finger only,
    ''' face only, or both.
    ''' </summary>
    Private Sub UpdateFpFaceInfo()
        LblFpCountVal.Text = EmployeeFpCount.ToString
        LblFaceCountVal.Text = EmployeeFaceCount.ToString


        Try
            PictureBoxFpImg.Image = My.Resources.noFingerFace
            ' The label text is converted to a number for the comparison. For example, with 2
            ' fingerprints and 0 faces the finger image stays, and with 2 and 1 the combined image
            ' replaces it. A conversion error is swallowed and keeps whatever image was last
            ' assigned.
            If LblFpCountVal.Text.Trim() > 0 Then
                PictureBoxFpImg.Image = My.Resources.yesFinger
            ElseIf LblFaceCountVal.Text.Trim() > 0 Then
                PictureBoxFpImg.Image = My.Resources.yesFace
            End If
            If LblFpCountVal.Text.Trim() > 0 And LblFaceCountVal.Text.Trim() > 0 Then
                PictureBoxFpImg.Image = My.Resources.yesFingerFace
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " EmployeeDetails Events "


    ''' <summary>
    ''' Opens the date picker on the current joining date. If the text doesn't parse, the picker
    ''' starts on today.
    ''' </summary>
    Private Sub btnDOJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOJ.Click
        Dim dlg As New FrmDateSelection
        Dim dlgRes As DialogResult
        Try
            dlg.currentDate = CDate(txtDOJ.Text)
        Catch ex As Exception
            dlg.currentDate = System.DateTime.Now
        End Try
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlgRes = dlg.ShowDialog()
        ' The dialog may close with either OK or Yes, and both are treated as accepting the picked
        ' date.
        If dlgRes = Windows.Forms.DialogResult.OK Or dlgRes = DialogResult.Yes Then
            ' Invariant culture keeps the month abbreviation in English whatever the machine's
            ' locale, so the save code can parse the text back.
            txtDOJ.Text = dlg.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Same picker round trip as the joining date, for txtDOC.
    ''' </summary>
    Private Sub btnDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOC.Click

        Dim dlg As New FrmDateSelection
        Dim dlgRes As DialogResult

        Try
            dlg.currentDate = CDate(txtDOC.Text)
        Catch ex As Exception
            dlg.currentDate = System.DateTime.Now
        End Try
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlgRes = dlg.ShowDialog()

        If dlgRes = Windows.Forms.DialogResult.OK Or dlgRes = DialogResult.Yes Then
            txtDOC.Text = dlg.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Same picker round trip, for txtDOR. A blank or unparseable value later saves as the
    ''' far-future default.
    ''' </summary>
    Private Sub btnDOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOR.Click

        Dim dlg As New FrmDateSelection
        Dim dlgRes As DialogResult

        Try
            dlg.currentDate = CDate(txtDOR.Text)
        Catch ex As Exception
            dlg.currentDate = System.DateTime.Now
        End Try
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlgRes = dlg.ShowDialog()

        If dlgRes = Windows.Forms.DialogResult.OK Or dlgRes = DialogResult.Yes Then
            txtDOR.Text = dlg.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Same picker round trip, for the birth date used by SaveEmployeePersonalDetails.
    ''' </summary>
    Private Sub btnDOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOB.Click
        Dim dlg As New FrmDateSelection
        Dim dlgRes As DialogResult

        Try
            dlg.currentDate = CDate(txtDOB.Text)
        Catch ex As Exception
            dlg.currentDate = System.DateTime.Now
        End Try
        dlg.StartPosition = FormStartPosition.CenterScreen

        dlgRes = dlg.ShowDialog()

        If dlgRes = Windows.Forms.DialogResult.OK Or dlgRes = DialogResult.Yes Then
            txtDOB.Text = dlg.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Reloads departments for the selected company, so the department list always belongs to the
    ''' current company. It fires during the initial binding as well as on user changes.
    ''' </summary>
    Private Sub cmbCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim Masters As New Masters

        Dim dsDepartments As DataSet
        dsDepartments = New DataSet

        Masters.GetDepartments(cmbCompany.SelectedValue, "", dsDepartments)

        cmbDepartment.DataSource = dsDepartments.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"

    End Sub

    ''' <summary>
    ''' Loads a picture from disk, scaled to 120 by 140 through the WebCamera helper, and shows an
    ''' error message if the file can't be read as an image.
    ''' </summary>
    Private Sub btnUploadPic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUploadPic.Click
        Dim fDialog As OpenFileDialog
        fDialog = New OpenFileDialog
        Dim dlgres As DialogResult
        dlgres = fDialog.ShowDialog()
        If dlgres = Windows.Forms.DialogResult.OK Then
            Dim wc As New WebCamera()
            Try
                ' The Using block disposes the source bitmap, which releases the lock
                ' Image.FromFile keeps on the file, and only the resized copy is kept.
                Using srcImage As Image = Bitmap.FromFile(fDialog.FileName)
                    PictureBoxPic.Image = wc.ResizeImage(srcImage, 120, 140)
                End Using
            Catch ex As Exception
                MessageBox.Show("Unbale to load image.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Takes the webcam dialog's picture only when the dialog returns OK, and cancelling leaves the
    ''' current photo.
    ''' </summary>
    Private Sub btnWebcam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebcam.Click
        Dim wc As New WebCamera()
        If wc.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBoxPic.Image = wc.PictureBoxPic.Image
        End If
    End Sub


    ''' <summary>
    ''' With no image, the save stores Nothing as the employee image bytes.
    ''' </summary>
    Private Sub btnDeletePic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeletePic.Click
        PictureBoxPic.Image = Nothing
    End Sub


    Private Sub btnDeleteAllFp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteAllFp.Click
        ' Flags a fingerprint change only when prints existed, so clearing an employee with none
        ' doesn't mark the record as changed.
        If EmployeeFpCount <> 0 Then
            isFpChanged = True
        End If

        EmployeeFp = Nothing
        EmployeeFpCount = 0
        UpdateFpFaceInfo()
    End Sub

#End Region

#Region " SaveEmployeeDetails "

    ''' <summary>
    ''' Returns 0 when saved and 1 on a validation failure or duplicate employee id. Any other value
    ''' from EditEmployeeBasicDetails is returned without a message.
    ''' </summary>
    Private Function SaveEmployeeBasicDetails() As Integer

        Dim intRes As Integer = 0

        If txtEmployeeId.Text.Trim = "" Then
            MessageBox.Show("Employee ID Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If

        ' An unbound or empty combo yields Nothing, and in VB Nothing = 0 is True, so a missing
        ' selection also fails these checks.
        If cmbDepartment.SelectedValue = 0 Then
            MessageBox.Show("Please select a Department.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        If cmbDesignation.SelectedValue = 0 Then
            MessageBox.Show("Please select a Designation.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        If cmbEmployeeType.SelectedValue = 0 Then
            MessageBox.Show("Please select a Employment type.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If


        Dim objEmployee As Employee
        objEmployee = New Employee

        objEmployee.Id = Id
        ' Apostrophes are removed and each "#" is replaced by the literal "@123456" before text
        ' fields are stored. The same treatment is used for every free-text field below.
        objEmployee.EmployeeId = txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.EmployeeName = txtEmployeename.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.DesignationId = cmbDesignation.SelectedValue
        objEmployee.DepartmentId = cmbDepartment.SelectedValue
        objEmployee.EmploymentTypeId = cmbEmployeeType.SelectedValue
        objEmployee.EmployeeStatus = cmbEmployeeStatus.Text
        objEmployee.ShiftId = cmbShift.SelectedValue
        objEmployee.AttendanceRuleId = cmbAttendanceRule.SelectedValue
        objEmployee.HolidayGroupId1 = cmbHolidayGroup1.SelectedValue
        objEmployee.HolidayGroupId2 = cmbHolidayGroup2.SelectedValue
        objEmployee.ShiftRosterId = cmdShiftRoster.SelectedValue

        objEmployee.EMail = txtEMail.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.BloodGroup = txtBloodGroup.Text.Replace("'", "").Replace("#", "@123456")
        ' If neither radio button is checked, EmployeeSex is left at the Employee default.
        If rdlMale.Checked Then
            objEmployee.EmployeeSex = "M"
        ElseIf rdlFemale.Checked Then
            objEmployee.EmployeeSex = "F"
        End If
        objEmployee.Password = txtPassword.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.FacilityCode = txtFacilityCode.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.CardNumber = txtCardNo.Text.Replace("'", "").Replace("#", "@123456")
        ' The authentication mode is fixed at this constant and isn't read from the form.
        objEmployee.AuthenticationMode = "Card/Finger/Face"

        objEmployee.ESSLogin = txtESSLogin.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.ESSPassword = txtESSPassword.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.ESSRole = cmbESSRole.Text

        Int32.TryParse(lblFpCount.Text, objEmployee.NumberOfFingerprint)

        Dim dojDate As DateTime
        Dim dorDate As DateTime
        Dim docDate As DateTime
        Dim dobDate As DateTime
        ' These defaults stand when a date box is blank or invalid: 1900-01-01 for joining and
        ' confirmation, 3000-01-01 for retirement.
        dojDate = CDate("1900-01-01")
        docDate = CDate("1900-01-01")
        dorDate = CDate("3000-01-01")
        dobDate = CDate("1900-01-01")
        ' Any parse failure in PickedDate is ignored, so the default above is kept.
        Try
            dojDate = Utilities.PickedDate(txtDOJ.Text)
        Catch ex As Exception
        End Try
        Try
            docDate = Utilities.PickedDate(txtDOC.Text)
        Catch ex As Exception
        End Try
        Try
            dorDate = Utilities.PickedDate(txtDOR.Text)
        Catch ex As Exception
        End Try
        ' Dates are passed as invariant "yyyy-MM-dd 00:00:00" strings with the time dropped.
        objEmployee.DOJ = dojDate.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.DOC = docDate.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.DOR = dorDate.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)

        Dim arrImgBytes As Byte() = Nothing
        ' Encodes the displayed photo as JPEG bytes, whatever format it was loaded from.
        If PictureBoxPic.Image IsNot Nothing Then
            Dim ms As New MemoryStream()
            PictureBoxPic.Image.Save(ms, Imaging.ImageFormat.Jpeg)
            ' ReDim takes an upper bound, so Length - 1 gives an array of exactly Length bytes.
            ' The stream is rewound before Read because Save leaves the position at the end.
            ReDim arrImgBytes(ms.Length - 1)
            ms.Position = 0
            ms.Read(arrImgBytes, 0, ms.Length)
        End If
        objEmployee.EmployeeImage = arrImgBytes
        objEmployee.Fingerprint = EmployeeFp
        ' The fingerprint and face data come from the form fields, so a deletion done on this form
        ' is saved together with these details.
        objEmployee.NumberOfFingerprint = EmployeeFpCount

        objEmployee.Face = EmployeeFace
        objEmployee.FaceCount = EmployeeFaceCount


        ' The dirty status stays empty unless biometrics changed on an active employee ("A") or
        ' the status changed.
        Dim strDirtyStatus As String = ""
        If isFpChanged Then
            If objEmployee.EmployeeStatus.ToLower = "active" Then
                strDirtyStatus = "A"
            End If
        End If
        If isFaceChanged Then
            If objEmployee.EmployeeStatus.ToLower = "active" Then
                strDirtyStatus = "A"
            End If
        End If
        ' Status transitions override the biometric result. For example, prints changed while
        ' going from active to inactive gives "D", and going from inactive to active gives "A"
        ' with or without changes.
        If currentEmployeeStatus.ToLower = "active" And objEmployee.EmployeeStatus.ToLower = "inactive" Then
            strDirtyStatus = "D"
        ElseIf currentEmployeeStatus.ToLower = "inactive" And objEmployee.EmployeeStatus.ToLower = "active" Then
            strDirtyStatus = "A"
        End If

        ' intRes is read after this call as the save result: 0 for success and 1 for a duplicate
        ' employee id.
        objEmployeeManagement.EditEmployeeBasicDetails(objEmployee, intRes, LoggedInUserId, True)


        ' The dirty status is written only after a successful save, never after a duplicate or
        ' other failure.
        If intRes = 0 Then
            objEmployeeManagement.UpdateEmployeeDirtyStatus(objEmployee.Id, strDirtyStatus)
            MessageBox.Show("Saved.", "Employee Details ", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf intRes = 1 Then
            MessageBox.Show("Duplicate EmployeeId.", "Employee Details ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return intRes
    End Function

    ''' <summary>
    ''' Saves the personal tab fields, with the same character replacements, and returns the result
    ''' code from EditEmployeePersonalDetails.
    ''' </summary>
    Private Function SaveEmployeePersonalDetails() As Integer

        Dim intRes As Integer = 0

        Dim objEmployee As Employee
        objEmployee = New Employee

        objEmployee.Id = Id
        objEmployee.ContactNumber = txtContactNo.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.AlternateContactNumber = txtAlternateContactNo.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.PersonalEMail = txtPersonalEmail.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.PermanentAddress = txtPermanentAdd.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.PresentAddress = txtPresentAddress.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.EmergencyContact = txtEmergencyContact.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.SpouseName = txtSpouseName.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.FatherName = txtFatherName.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.MotherName = txtMotherName.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.NumberOfMaleChildren = 0
        ' TryParse leaves 0 for blank or non-numeric text, so the child counts are never invalid
        ' numbers.
        Int32.TryParse(txtNoOfMaleChildren.Text.Trim, objEmployee.NumberOfMaleChildren)
        objEmployee.NumberOfFemaleChildren = 0
        Int32.TryParse(txtNoOfFemaleChildren.Text.Trim, objEmployee.NumberOfFemaleChildren)
        objEmployee.HealthInsurance = txtHealthInsurance.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.DrivingLicense = txtDrivingLicense.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.NationalID = txtNationalID.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.BankAccount = txtBankAc.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.IncomeTax = txtIncomeTax.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.PassportDetails = txtPassportDetails.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.ModeOfTransport = txtModeOfTransport.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.FoodPreference = txtFoodPreference.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.Hobbies = txtHobbies.Text.Replace("'", "").Replace("#", "@123456")

        ' The birth date defaults to 1900-01-01 when the text can't be parsed.
        Dim dobDate As DateTime
        dobDate = CDate("1900-01-01")
        Try
            dobDate = Utilities.PickedDate(txtDOB.Text)
        Catch ex As Exception
        End Try
        objEmployee.DOB = dobDate.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)

        objEmployeeManagement.EditEmployeePersonalDetails(objEmployee, intRes, LoggedInUserId)
        ' "Saved." is shown whatever intRes holds.
        MessageBox.Show("Saved.", "Employee Personal Details ", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Return intRes
    End Function



    ''' <summary>
    ''' Only the basic details are saved here. A validation error or duplicate id returns non-zero
    ''' and keeps the form open for correction.
    ''' </summary>
    Private Sub btnSaveEmpDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveEmpDetails.Click

        Dim intRes As Integer
        intRes = SaveEmployeeBasicDetails()
        If intRes = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing with Cancel tells the caller nothing was saved.
    ''' </summary>
    Private Sub btnCancelEmpDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelEmpDetails.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Leaves Events"

    ''' <summary>
    ''' Fills the leave filters first, then loads the leave grid with 0.
    ''' </summary>
    Private Sub LoadLeaveRecords()
        LoadLeaveRecordComboBox()
        LoadLeaveRecordGrid(0)
    End Sub

    Private Sub LoadLeaveRecordComboBox()
        Dim nullMonthrow As DataRow

        Dim dtMonth As New DataTable
        objUtilities.GetMonthList(dtMonth)
        nullMonthrow = dtMonth.NewRow
        ' A month value of 0 stands for All, and selecting it first means the initial filter
        ' covers the whole year.
        nullMonthrow.Item("Month") = 0
        nullMonthrow.Item("MonthLong") = " -- All -- "
        dtMonth.Rows.InsertAt(nullMonthrow, 0)

        cmbMonth_LR.DisplayMember = "MonthLong"
        cmbMonth_LR.ValueMember = "Month"
        cmbMonth_LR.DataSource = dtMonth
        cmbMonth_LR.SelectedValue = 0

        Dim dtYear As New DataTable
        ' The year list is asked to start twenty years before now with 41 entries, and index 20 is
        ' its twenty-first entry.
        objUtilities.GetYearList(dtYear, System.DateTime.Now.Year - 20, 41)
        cmbYear_LR.DisplayMember = "Year"
        cmbYear_LR.ValueMember = "Year"
        cmbYear_LR.DataSource = dtYear
        cmbYear_LR.SelectedIndex = 20

        '=============================================Load Employee Leave Type Details=======================

        Dim Masters As New Masters
        Dim drow As DataRow
        Dim dsLeaveTypes As DataSet


        dsLeaveTypes = New DataSet
        Masters.GetLeaveTypes(dsLeaveTypes)

        ' Blank leave-type row with id 0 at the top, so the list opens with no type chosen.
        drow = dsLeaveTypes.Tables(0).NewRow
        drow("LeaveTypeCode") = ""
        drow("LeaveTypeId") = 0
        dsLeaveTypes.Tables(0).Rows.InsertAt(drow, 0)

        cmbLeaveType.DataSource = dsLeaveTypes.Tables(0)
        cmbLeaveType.DisplayMember = "LeaveTypeCode"
        cmbLeaveType.ValueMember = "LeaveTypeId"

    End Sub

#End Region

End Class
