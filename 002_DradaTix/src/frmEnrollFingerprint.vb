''' <summary>
''' Form that looks up one employee by the typed ID, shows that employee's stored details, and
''' writes the employee's fingerprint template back to the store. Load fills the holiday-group table
''' once. The load button then clears every field and the fingerprint state before calling
''' LoadEmployeeDetils, which sets the form-level ids and resolves each positive id to a display
''' name. Id is the shared key: it is reset to 0 at the start of each lookup and is only set when a
''' lookup succeeds. SaveEmployeeDetails refuses to run while Id is 0, and the form closes with OK
''' only when the store returns 0.
''' </summary>
Public Class frmEnrollFingerprint
    ''' <summary>
    ''' Database key of the fetched employee. A value of 0 means no employee is loaded, and the save
    ''' step blocks on it.
    ''' </summary>
    Dim Id As Integer = 0
    Dim EmployeeId As String = ""
    Dim CompanyId As Integer = 0
    Dim DepartmentId As Integer = 0
    Dim DesignationId As Integer = 0
    Dim EmploymentTypeId As Integer = 0
    Dim EmployeeStatus As String = "Active"
    Dim ShiftId As Integer = 0
    Dim HolidayId As Integer = 0
    Dim AttendanceRuleId As Integer = 0
    ''' <summary>
    ''' Raw fingerprint template bytes read from the employee row. EmployeeFpCount below is only
    ''' ever 0 or 1 here, and it drives the fingerprint indicator image.
    ''' </summary>
    Dim EmployeeFp As Byte() = Nothing
    Dim EmployeeFpCount As Integer = 0
    Dim objEmployeeManagement As New FentaTec.EmployeeManagement
    Dim FpInstanceCount As Integer = Utilities.FpInstanceCount
    Dim userPicFileMaxFize As Integer = 5
    Dim fromInit As Boolean = False
    Dim objUtilities As New Utilities
    ''' <summary>
    ''' Holiday groups cached on Load and searched by GroupId, so the holiday group name is resolved
    ''' without another database call.
    ''' </summary>
    Dim objHolidayGroupDatatable As New DataTable

    Private Sub frmEnrollFingerprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBoxFpImg.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxPic.SizeMode = PictureBoxSizeMode.StretchImage
        ' Must run before any lookup, because LoadEmployeeDetils reads the holiday-group table to
        ' fill txtHolidayGroup.
        LoadEmployeeDetailsCombobox()
    End Sub

    Private Sub LoadEmployeeDetils()
        If Me.txtEmployeeId.Text.Trim = "" Then
            Exit Sub
        End If
        Id = 0
        Dim objEmployee As New DataSet
        Dim retVal As Integer = 0
        ' Apostrophes are stripped and each # is replaced by the fixed text shown before the ID is
        ' sent to GetEmployee. For example, A'12 becomes A12.
        EmployeeId = Me.txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456")
        objEmployeeManagement.GetEmployee(EmployeeId, objEmployee, retVal)
        ' A nonzero retVal counts as True, so any nonzero result is treated as not found. Id stays
        ' 0 in that case, which keeps saving blocked.
        If retVal Then
            MessageBox.Show("Unable to find Employee", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The string is implicitly converted to Integer, so a non-numeric value here would throw.
        Id = (objEmployee.Tables(0).Rows(0).Item("Id").ToString)
        Me.txtEmployeename.Text = objEmployee.Tables(0).Rows(0).Item("EmployeeName").ToString
        CompanyId = (objEmployee.Tables(0).Rows(0).Item("CompanyId").ToString)
        DepartmentId = (objEmployee.Tables(0).Rows(0).Item("DepartmentId").ToString)
        DesignationId = (objEmployee.Tables(0).Rows(0).Item("DesignationId").ToString)
        EmploymentTypeId = (objEmployee.Tables(0).Rows(0).Item("EmploymentTypeId").ToString)
        EmployeeStatus = objEmployee.Tables(0).Rows(0).Item("EmployeeStatus")

        ' Shift, holiday group and attendance rule fall back to 0 when the value cannot be
        ' converted, for example DBNull, which gives an empty string. Because the value is then 0,
        ' the matching name lookup below is skipped.
        Try
            ShiftId = (objEmployee.Tables(0).Rows(0).Item("ShiftId").ToString)
        Catch ex As Exception
            ShiftId = 0
        End Try
        Try
            HolidayId = (objEmployee.Tables(0).Rows(0).Item("HolidayGroupId").ToString)
        Catch ex As Exception
            HolidayId = 0
        End Try
        Try
            AttendanceRuleId = (objEmployee.Tables(0).Rows(0).Item("AttendanceRuleId").ToString)
        Catch ex As Exception
            AttendanceRuleId = 0
        End Try

        Try
            ' Invariant culture keeps the month abbreviation as Jan in every locale, so the
            ' placeholder comparison on the next line still matches. The date 01/Jan/1900 is
            ' treated as no date and shown blank.
            Me.txtDOJ.Text = CDate(objEmployee.Tables(0).Rows(0).Item("DOJ")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            If Me.txtDOJ.Text = "01/Jan/1900" Then Me.txtDOJ.Text = ""
        Catch ex As Exception
            Me.txtDOJ.Text = ""
        End Try
        Try
            Me.txtDOC.Text = CDate(objEmployee.Tables(0).Rows(0).Item("DOC")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            If Me.txtDOC.Text = "01/Jan/1900" Then Me.txtDOC.Text = ""
        Catch ex As Exception
            Me.txtDOC.Text = ""
        End Try
        Try
            Me.txtDOR.Text = CDate(objEmployee.Tables(0).Rows(0).Item("DOR")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            ' The leaving date also treats 01/Jan/3000 as blank, in addition to the 1900
            ' placeholder.
            If Me.txtDOR.Text = "01/Jan/3000" Or Me.txtDOR.Text = "01/Jan/1900" Then Me.txtDOR.Text = ""
        Catch ex As Exception
            Me.txtDOR.Text = ""
        End Try
        'employee pic
        Dim byUserPic() As Byte
        ' A null or zero-length image clears the picture. Decode errors are swallowed, which
        ' leaves the picture that the load button already cleared.
        If Not IsDBNull(objEmployee.Tables(0).Rows(0).Item("EmployeeImage")) Then
            byUserPic = objEmployee.Tables(0).Rows(0).Item("EmployeeImage")
            If byUserPic.Length = 0 Then
                Me.PictureBoxPic.Image = Nothing
            Else
                Try
                    Dim objMemoryStream As New System.IO.MemoryStream(byUserPic, 0, byUserPic.Length)
                    objMemoryStream.Write(byUserPic, 0, byUserPic.Length)
                    ' The memory stream is left open, which Image.FromStream needs for as long as
                    ' the image is in use.
                    Me.PictureBoxPic.Image = System.Drawing.Image.FromStream(objMemoryStream, False)
                Catch ex As Exception
                End Try
            End If
        Else
            Me.PictureBoxPic.Image = Nothing
        End If
        ' Only M or F checks a radio button. Any other value leaves both unchecked, because
        ' btnLoadEmployee_Click cleared them.
        If objEmployee.Tables(0).Rows(0).Item("EmployeeSex").ToString = "M" Then
            Me.rdlMale.Checked = True
        End If
        If objEmployee.Tables(0).Rows(0).Item("EmployeeSex").ToString = "F" Then
            Me.rdlFemale.Checked = True
        End If

        Me.txtBloodGroup.Text = objEmployee.Tables(0).Rows(0).Item("BloodGroup").ToString
        Me.txtEMail.Text = objEmployee.Tables(0).Rows(0).Item("EMail").ToString
        Me.txtFacilityCode.Text = objEmployee.Tables(0).Rows(0).Item("FacilityCode").ToString
        Me.txtCardNo.Text = objEmployee.Tables(0).Rows(0).Item("CardNumber").ToString
        Me.txtPassword.Text = objEmployee.Tables(0).Rows(0).Item("Password").ToString

        Me.txtESSLogin.Text = objEmployee.Tables(0).Rows(0).Item("ESSLogin").ToString
        Me.txtESSPassword.Text = objEmployee.Tables(0).Rows(0).Item("ESSPassword").ToString
        ' The role defaults to Normal User when the stored ESSRole is empty or null.
        Me.txtESSRole.Text = "Normal User"
        If (objEmployee.Tables(0).Rows(0).Item("ESSRole").ToString <> "") Then
            Me.txtESSRole.Text = objEmployee.Tables(0).Rows(0).Item("ESSRole")
        End If


        ' A non-null, non-empty fingerprint counts as one template. A null or zero-length value
        ' gives Nothing with a count of 0.
        If Not IsDBNull(objEmployee.Tables(0).Rows(0).Item("Fingerprint")) Then
            EmployeeFp = objEmployee.Tables(0).Rows(0).Item("Fingerprint")
            If EmployeeFp.Length = 0 Then
                EmployeeFp = Nothing
                EmployeeFpCount = 0
            Else
                EmployeeFpCount = 1
            End If
        Else
            EmployeeFp = Nothing
            EmployeeFpCount = 0
        End If
        UpdateFpInfo()

        Me.txtEmployeeStatus.Text = EmployeeStatus
        Dim objMaster As New FentaTec.Masters
        ' Only positive ids are looked up, and each lookup takes the name from the first row of
        ' the returned table.
        If CompanyId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetCompanyDetails(CompanyId, objDataset)
            txtCompany.Text = objDataset.Tables(0).Rows(0).Item("CompanyName")
        End If
        If DepartmentId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetDepartmentDetails(DepartmentId, objDataset)
            txtDepartment.Text = objDataset.Tables(0).Rows(0).Item("DepartmentName")
        End If
        If DesignationId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetDesignationDetails(DesignationId, objDataset)
            txtDesignation.Text = objDataset.Tables(0).Rows(0).Item("Designation")
        End If

        If EmploymentTypeId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetEmploymentTypeDetails(EmploymentTypeId, objDataset)
            txtEmployeeType.Text = objDataset.Tables(0).Rows(0).Item("EmploymentType")
        End If

        If ShiftId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetShiftDetails(ShiftId, objDataset)
            txtShift.Text = objDataset.Tables(0).Rows(0).Item("Shift")
        End If

        If AttendanceRuleId > 0 Then
            Dim objDataset As New DataSet
            objMaster.GetAttendanceRules(AttendanceRuleId, objDataset)
            txtAttendanceRule.Text = objDataset.Tables(0).Rows(0).Item("AttendanceRule")
        End If
        If HolidayId > 0 Then
            ' The holiday group name comes from the table cached at Load. If no row matches, the
            ' field stays blank.
            If objHolidayGroupDatatable.Rows.Count > 0 Then
                Dim objRows As DataRow() = objHolidayGroupDatatable.Select("GroupId = " & HolidayId)
                If objRows.Length > 0 Then
                    txtHolidayGroup.Text = objRows(0)("GroupName")
                End If
            End If
        End If
        PictureBoxFpImg.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxPic.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    Private Sub LoadEmployeeDetailsCombobox()
        Dim objUtilities As New Utilities
        ' The table is cleared before it is refilled, so repeated calls do not add duplicate rows.
        objHolidayGroupDatatable.Clear()
        objUtilities.GetHolidayGroupList(objHolidayGroupDatatable)
    End Sub

    Private Sub UpdateFpInfo()
        LblFpCountVal.Text = EmployeeFpCount.ToString
        Try
            ' The count is read back from the label text. For example, a count of 1 gives "1",
            ' which is above 0, so the yesFinger resource is shown; a count of 0 clears the image.
            ' Conversion errors are ignored.
            If CDbl(LblFpCountVal.Text.Trim) > 0 Then
                PictureBoxFpImg.Image = My.Resources.yesFinger
            Else
                PictureBoxFpImg.Image = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function SaveEmployeeDetails() As Integer
        Dim retVal As Integer = 0
        ' Returns 1 without calling the store, so the click handler keeps the form open.
        If Id = 0 Then
            MessageBox.Show("Please fetch Employee first", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        ' Fingerprint index 0 is always passed, together with whatever EmployeeFp currently holds.
        Dim FingerprintIndex As Integer = 0
        retVal = objEmployeeManagement.EditEmployeeFp(Id, EmployeeFp, FingerprintIndex)
        If retVal = 0 Then
            MessageBox.Show("Saved.", "Employee Fingerprints ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Unable to save.", "Employee Fingerprints ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return retVal
    End Function

    Private Sub btnSaveEmpDetails_Click(sender As Object, e As EventArgs) Handles btnSaveEmpDetails.Click
        ' Only a return value of 0 closes the form with DialogResult OK. On failure the form stays
        ' open so the user can try again.
        If SaveEmployeeDetails() = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelEmpDetails_Click(sender As Object, e As EventArgs) Handles btnCancelEmpDetails.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnLoadEmployee_Click(sender As Object, e As EventArgs) Handles btnLoadEmployee.Click
        ' Every field is cleared first. When a lookup fails and exits early, the form shows blanks
        ' instead of the previous employee's data.
        Me.txtEmployeename.Text = ""
        Me.txtBloodGroup.Text = ""
        Me.txtCompany.Text = ""
        Me.txtDepartment.Text = ""
        Me.txtEmployeeStatus.Text = ""
        Me.txtDesignation.Text = ""
        Me.txtShift.Text = ""
        Me.txtEmployeeType.Text = ""
        Me.txtHolidayGroup.Text = ""
        Me.txtAttendanceRule.Text = ""
        Me.txtDOJ.Text = ""
        Me.txtDOC.Text = ""
        Me.txtDOR.Text = ""
        Me.txtEMail.Text = ""
        Me.txtFacilityCode.Text = ""
        Me.txtCardNo.Text = ""
        Me.txtPassword.Text = ""
        Me.txtESSLogin.Text = ""
        Me.txtESSPassword.Text = ""
        Me.txtESSRole.Text = ""

        Me.rdlFemale.Checked = False
        Me.rdlMale.Checked = False
        ' The fingerprint state is reset and the indicator refreshed, so a stale template is not
        ' carried over into the next employee.
        EmployeeFp = Nothing
        EmployeeFpCount = 0
        UpdateFpInfo()
        Me.PictureBoxPic.Image = Nothing

        LoadEmployeeDetils()
    End Sub
End Class
