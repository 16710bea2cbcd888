Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens and fills each tab for the employee in Id, one after another. The
    ''' grids are loaded with selectedId 0, so no row is forced into selection on open.
    ''' </summary>
    Private Sub frmEditEmployee_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PictureBoxFpImg.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxPic.SizeMode = PictureBoxSizeMode.StretchImage

        ' This is set before the attendance tab loads, because GenerateFilterExpression builds its
        ' status clause from cmbStatus.Text. A combo with no item at index 0 would make this line
        ' throw.
        cmbStatus.SelectedIndex = 0

        ' LoadEmployeeDetils selects combo items by value, and a SelectedValue set on a combo with
        ' no list yet does not stick. Whatever fills those combos therefore has to run before it.
        LoadEmployeeDetailsCombobox()
        LoadEmployeeDetils()

        'Document Tab
        LoadDocumentsGrid(0)

        'Leave Tab
        LoadLeaveRecords()
        ' LoadLeaveSummary rebinds its year list and then draws the summary grid, so the grid
        ' reflects the year it has just selected.
        LoadLeaveSummary()

        'OnDuty Tab
        LoadOnDutyRecords()

        'Punch Tab
        LoadPunchRecords()

        'Log Tab
        LoadAttendanceLogs()

        'Shift Tab
        LoadEmployeeShifts()

        'PaySlip
        LoadPayslipsGrid(0)
        ' This runs after every tab has been filled. It only disables editing buttons, so a user
        ' without the matching permission still sees the records.
        CheckPermission()

    End Sub

    ''' <summary>
    ''' Each record tab is checked on its own, and a missing permission disables that tab's add,
    ''' edit and delete buttons together. Nothing here enables a button, so a user holding a
    ''' permission keeps whatever state the buttons already have.
    ''' </summary>
    Private Sub CheckPermission()

        ' MainAdmin skips every check below, even when the specific permission names are absent.
        If LoggedInUserPermissions.Contains("MainAdmin") Then Return

        'Leave Record
        If Not LoggedInUserPermissions.Contains("chkManageLeaveRecords") Then
            btnAddLeaveRecord.Enabled = False
            btnEditLeaveRecord.Enabled = False
            btnDeleteLeaveRecord.Enabled = False
        End If

        'OD Record
        If Not LoggedInUserPermissions.Contains("chkManageOnDutyRecords") Then
            btnAddODRecord.Enabled = False
            btnEditODRecord.Enabled = False
            btnDeleteODRecord.Enabled = False
        End If

        'Punch Record
        If Not LoggedInUserPermissions.Contains("chkManagePunchRecords") Then
            btnAddPunchRecord.Enabled = False
            btnEditPunchRecord.Enabled = False
            btnDeletePunchRecord.Enabled = False
        End If

    End Sub

    Public Sub LoadLeaveSummary()
        Dim _dt As New DataTable
        ' The list starts twenty years back and holds 41 years, which puts the current year at
        ' index 20. These two numbers and the SelectedIndex below must change together.
        objUtilities.GetYearList(_dt, Date.Now.Year - 20, 41)
        cmbLeaveSummaryYear.DisplayMember = "Year"
        cmbLeaveSummaryYear.ValueMember = "Year"
        cmbLeaveSummaryYear.DataSource = _dt
        ' The year must be selected before LoadLeaveSummaryGrid, which converts
        ' cmbLeaveSummaryYear.Text with CInt. An empty text would make that conversion throw.
        cmbLeaveSummaryYear.SelectedIndex = 20
        LoadLeaveSummaryGrid()
    End Sub

    ''' <summary>
    ''' Rebinds the documents grid to a fresh fetch for Id, which replaces the old columns, so the
    ''' layout settings below are reapplied on every call. A non-zero selectedId reselects the
    ''' matching row.
    ''' </summary>
    Private Sub LoadDocumentsGrid(Optional ByVal selectedId As Integer = 0)

        Dim _ds As New DataSet
        objEmployeeManagement.GetEmployeeDocumentList(_ds, Id)
        DGVDocuments.DataSource = _ds.Tables(0)
        DGVDocuments.RowHeadersVisible = False
        DGVDocuments.ReadOnly = True
        DGVDocuments.AllowUserToAddRows = False
        DGVDocuments.AllowUserToResizeRows = False
        DGVDocuments.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim _i As Integer = 0
        ' All columns share the grid's width by fill weight instead of sizing to their content.
        Do While _i < DGVDocuments.Columns.Count
            DGVDocuments.Columns(_i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            _i = _i + 1
        Loop

        ' Columns are looked up by the names the fetch returns. If a name is missing, the lookup
        ' gives Nothing and setting a property on it throws.
        DGVDocuments.Columns("EmployeeDocumentId").Visible = False
        DGVDocuments.Columns("EmployeeId").Visible = False
        DGVDocuments.Columns("DocumentName").HeaderText = "Document Name"
        DGVDocuments.Columns("DocumentDate").HeaderText = "Document Date"
        DGVDocuments.Columns("DocumentDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        ' A null date shows as a blank cell.
        DGVDocuments.Columns("DocumentDate").DefaultCellStyle.NullValue = ""
        DGVDocuments.Columns("FileName").HeaderText = "File Name"
        ' The scan clears rows as it passes them and ends the method at the first matching id, so
        ' rows after the match keep their current selection. With no match, every row ends
        ' unselected. The id cell is read even though its column is hidden.
        If selectedId <> 0 Then
            _i = 0
            Do While _i < DGVDocuments.Rows.Count
                If DGVDocuments.Rows(_i).Cells("EmployeeDocumentId").Value = selectedId Then
                    DGVDocuments.Rows(_i).Selected = True
                    Exit Sub
                Else
                    DGVDocuments.Rows(_i).Selected = False
                End If
                _i = _i + 1
            Loop
        End If

    End Sub


    ''' <summary>
    ''' Fetches the leave summary for the year in cmbLeaveSummaryYear and for Id, with the same grid
    ''' layout as the other loaders. Unlike them, it hides columns after the selection loop, so that
    ''' loop must not leave the method.
    ''' </summary>
    Private Sub LoadLeaveSummaryGrid(Optional ByVal selectedId As Integer = 0)
        Dim _Masters As New FentaTec.Masters
        Dim _ds As New DataSet
        objEmployeeManagement.GetEmployeeLeaveSummary(_ds, CInt(cmbLeaveSummaryYear.Text), Id)
        DGVLeaveSummary.DataSource = _ds.Tables(0)
        DGVLeaveSummary.RowHeadersVisible = False
        DGVLeaveSummary.ReadOnly = True
        DGVLeaveSummary.AllowUserToAddRows = False
        DGVLeaveSummary.AllowUserToResizeRows = False
        DGVLeaveSummary.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim _i As Integer = 0
        Do While _i < DGVLeaveSummary.Columns.Count
            DGVLeaveSummary.Columns(_i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            _i = _i + 1
        Loop
        DGVLeaveSummary.Columns("LeaveType").HeaderText = "Leave Type"
        DGVLeaveSummary.Columns("LeaveTypeCode").HeaderText = "Leave Type Code"
        DGVLeaveSummary.Columns("CarryForwardLimit").HeaderText = "Carry Forward Limit"
        DGVLeaveSummary.Columns("YearlyLimit").HeaderText = "Yearly Limit"
        DGVLeaveSummary.Columns("LeavesAllocated").HeaderText = "Leaves Allocated"
        DGVLeaveSummary.Columns("LeavesTaken").HeaderText = "Leaves Taken"

        If selectedId <> 0 Then
            _i = 0
            Do While _i < DGVLeaveSummary.Rows.Count
                If DGVLeaveSummary.Rows(_i).Cells("EmployeeLeaveTypeId").Value = selectedId Then
                    DGVLeaveSummary.Rows(_i).Selected = True
                    ' Exit Do is used here, not Exit Sub, because the column hiding below has to
                    ' run whether or not a row matched. Otherwise the id columns would stay
                    ' visible after a reselect.
                    Exit Do
                Else
                    DGVLeaveSummary.Rows(_i).Selected = False
                End If
                _i = _i + 1
            Loop
        End If

        ' These columns are hidden after the loop, which still reads EmployeeLeaveTypeId. A hidden
        ' column keeps its cell values, so the loop works in either order.
        DGVLeaveSummary.Columns("LeaveTypeId").Visible = False
        DGVLeaveSummary.Columns("Description").Visible = False
        DGVLeaveSummary.Columns("IsPaidLeave").Visible = False
        DGVLeaveSummary.Columns("EmployeeLeaveTypeId").Visible = False

    End Sub

    Private Sub LoadPayslipsGrid(Optional ByVal selectedId As Integer = 0)

        Dim _ds As New DataSet
        ' The year is passed to the fetch as cmbPayslipYear.Text, without conversion, whatever the
        ' combo holds at the time of the call.
        objEmployeeManagement.GetEmployeePayslipsList(_ds, Id, cmbPayslipYear.Text)
        DGVPayslips.DataSource = _ds.Tables(0)
        DGVPayslips.RowHeadersVisible = False
        DGVPayslips.ReadOnly = True
        DGVPayslips.AllowUserToAddRows = False
        DGVPayslips.AllowUserToResizeRows = False
        DGVPayslips.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim _i As Integer = 0
        Do While _i < DGVPayslips.Columns.Count
            DGVPayslips.Columns(_i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            _i = _i + 1
        Loop

        DGVPayslips.Columns("EmployeePayslipId").Visible = False
        DGVPayslips.Columns("EmployeeId").Visible = False
        ' The payslip fetch uses the same DocumentName and DocumentDate column names as the
        ' documents grid, and only the headers differ.
        DGVPayslips.Columns("DocumentName").HeaderText = "Payslip Name"
        DGVPayslips.Columns("DocumentDate").HeaderText = "Payslip Date"
        DGVPayslips.Columns("DocumentDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGVPayslips.Columns("DocumentDate").DefaultCellStyle.NullValue = ""
        DGVPayslips.Columns("FileName").HeaderText = "File Name"
        If selectedId <> 0 Then
            _i = 0
            Do While _i < DGVPayslips.Rows.Count
                If DGVPayslips.Rows(_i).Cells("EmployeePayslipId").Value = selectedId Then
                    DGVPayslips.Rows(_i).Selected = True
                    Exit Sub
                Else
                    DGVPayslips.Rows(_i).Selected = False
                End If
                _i = _i + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Fills the details tab from the first row that the fetch returns for Id, so an empty result
    ''' makes Rows(0) throw. The ids and biometric data are stored in form fields before they are
    ''' used to select combos and before UpdateFpFaceInfo is called.
    ''' </summary>
    Private Sub LoadEmployeeDetils()
        ' The flag is cleared at the start of every load, before any fingerprint field is touched.
        isFpChanged = False
        Dim _ds As New DataSet
        Dim _ModifiedBy As Integer = 0
        objEmployeeManagement.GetEmployee(Id, _ds, _ModifiedBy)

        txtEmployeeId.Text = _ds.Tables(0).Rows(0).Item("EmployeeId").ToString
        txtEmployeename.Text = _ds.Tables(0).Rows(0).Item("EmployeeName").ToString
        ' These four ids are converted without a guard. A null value gives an empty string, CInt
        ' of an empty string throws, and the load stops here.
        CompanyId = CInt(_ds.Tables(0).Rows(0).Item("CompanyId").ToString)
        DepartmentId = CInt(_ds.Tables(0).Rows(0).Item("DepartmentId").ToString)
        DesignationId = CInt(_ds.Tables(0).Rows(0).Item("DesignationId").ToString)
        EmploymentTypeId = CInt(_ds.Tables(0).Rows(0).Item("EmploymentTypeId").ToString)
        EmployeeStatus = _ds.Tables(0).Rows(0).Item("EmployeeStatus")
        currentEmployeeStatus = EmployeeStatus
        ' The optional ids below fall back to 0 when the value is null or not a number. A 0 later
        ' means the matching combo is left as it is.
        Try
            ShiftId = CInt(_ds.Tables(0).Rows(0).Item("ShiftId").ToString)
        Catch ex As Exception
            ShiftId = 0
        End Try
        Try
            HolidayId1 = CInt(_ds.Tables(0).Rows(0).Item("OptionalHolidayGroupId1").ToString)
        Catch ex As Exception
            HolidayId1 = 0
        End Try
        Try
            HolidayId2 = CInt(_ds.Tables(0).Rows(0).Item("OptionalHolidayGroupId2").ToString)
        Catch ex As Exception
            HolidayId2 = 0
        End Try
        Try
            AttendanceRuleId = CInt(_ds.Tables(0).Rows(0).Item("AttendanceRuleId").ToString)
        Catch ex As Exception
            AttendanceRuleId = 0
        End Try
        Try
            ShiftRosterId = CInt(_ds.Tables(0).Rows(0).Item("ShiftRosterId").ToString)
        Catch ex As Exception
            ShiftRosterId = 0
        End Try
        Try
            ' The invariant culture keeps the month abbreviation in English, so the text test on
            ' the next line compares reliably. A stored 1900-01-01 becomes "01/Jan/1900" and shows
            ' as blank. A null value makes CDate throw, which also leaves the box blank.
            txtDOJ.Text = CDate(_ds.Tables(0).Rows(0).Item("DOJ")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            If txtDOJ.Text = "01/Jan/1900" Then txtDOJ.Text = ""
        Catch ex As Exception
            txtDOJ.Text = ""
        End Try
        Try
            txtDOC.Text = CDate(_ds.Tables(0).Rows(0).Item("DOC")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            If txtDOC.Text = "01/Jan/1900" Then txtDOC.Text = ""
        Catch ex As Exception
            txtDOC.Text = ""
        End Try
        Try
            txtDOR.Text = CDate(_ds.Tables(0).Rows(0).Item("DOR")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            ' DOR blanks two placeholder dates, 1 Jan 3000 and 1 Jan 1900.
            If txtDOR.Text = "01/Jan/3000" Or txtDOR.Text = "01/Jan/1900" Then txtDOR.Text = ""
        Catch ex As Exception
            txtDOR.Text = ""
        End Try
        Try
            txtDOB.Text = CDate(_ds.Tables(0).Rows(0).Item("DOB")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            If txtDOB.Text = "01/Jan/1900" Then txtDOB.Text = ""
        Catch ex As Exception
            txtDOB.Text = ""
        End Try

        ' A null or zero-length image clears the picture box. Bytes that fail to decode are
        ' swallowed, and the picture box keeps whatever image it showed before.
        If Not IsDBNull(_ds.Tables(0).Rows(0).Item("EmployeeImage")) Then
            Dim _buf As Byte() = _ds.Tables(0).Rows(0).Item("EmployeeImage")
            If _buf.Length = 0 Then
                PictureBoxPic.Image = Nothing
            Else
                Try
                    ' The stream is left open, because an Image created by FromStream keeps
                    ' reading from its stream while the image is in use.
                    Dim _stmBLOBData As New MemoryStream(_buf, 0, _buf.Length)
                    _stmBLOBData.Write(_buf, 0, _buf.Length)
                    PictureBoxPic.Image = Image.FromStream(_stmBLOBData, False)
                Catch ex As Exception
                End Try
            End If
        Else
            PictureBoxPic.Image = Nothing
        End If

        ' Only "M" and "F" set a radio button. Any other value, including null, leaves both
        ' buttons as they were.
        If _ds.Tables(0).Rows(0).Item("EmployeeSex").ToString = "M" Then rdlMale.Checked = True
        If _ds.Tables(0).Rows(0).Item("EmployeeSex").ToString = "F" Then rdlFemale.Checked = True

        txtBloodGroup.Text = _ds.Tables(0).Rows(0).Item("BloodGroup").ToString
        txtHealthInsurance.Text = _ds.Tables(0).Rows(0).Item("HealthInsurance").ToString
        txtDrivingLicense.Text = _ds.Tables(0).Rows(0).Item("DrivingLicense").ToString
        txtSpouseName.Text = _ds.Tables(0).Rows(0).Item("SpouseName").ToString
        txtFatherName.Text = _ds.Tables(0).Rows(0).Item("FatherName").ToString
        txtMotherName.Text = _ds.Tables(0).Rows(0).Item("MotherName").ToString
        txtNoOfMaleChildren.Text = _ds.Tables(0).Rows(0).Item("NumberOfMaleChildren").ToString
        txtNoOfFemaleChildren.Text = _ds.Tables(0).Rows(0).Item("NumberOfFemaleChildren").ToString
        txtPresentAddress.Text = _ds.Tables(0).Rows(0).Item("PresentAddress").ToString
        txtPermanentAdd.Text = _ds.Tables(0).Rows(0).Item("PermanentAddress").ToString
        txtNationalID.Text = _ds.Tables(0).Rows(0).Item("NationalID").ToString
        txtBankAc.Text = _ds.Tables(0).Rows(0).Item("BankAccount").ToString
        txtIncomeTax.Text = _ds.Tables(0).Rows(0).Item("IncomeTax").ToString
        txtPassportDetails.Text = _ds.Tables(0).Rows(0).Item("PassportDetails").ToString
        txtModeOfTransport.Text = _ds.Tables(0).Rows(0).Item("ModeOfTransport").ToString
        txtFoodPreference.Text = _ds.Tables(0).Rows(0).Item("FoodPreference").ToString
        txtHobbies.Text = _ds.Tables(0).Rows(0).Item("Hobbies").ToString
        txtEmergencyContact.Text = _ds.Tables(0).Rows(0).Item("EmergencyContact").ToString
        txtContactNo.Text = _ds.Tables(0).Rows(0).Item("ContactNumber").ToString
        txtAlternateContactNo.Text = _ds.Tables(0).Rows(0).Item("AlternateContactNumber").ToString
        txtEMail.Text = _ds.Tables(0).Rows(0).Item("EMail").ToString
        txtPersonalEmail.Text = _ds.Tables(0).Rows(0).Item("PersonalEMail").ToString
        txtFacilityCode.Text = _ds.Tables(0).Rows(0).Item("FacilityCode").ToString
        txtCardNo.Text = _ds.Tables(0).Rows(0).Item("CardNumber").ToString
        txtPassword.Text = _ds.Tables(0).Rows(0).Item("Password").ToString
        txtESSLogin.Text = _ds.Tables(0).Rows(0).Item("ESSLogin").ToString
        txtESSPassword.Text = _ds.Tables(0).Rows(0).Item("ESSPassword").ToString

        ' A null or blank ESSRole keeps the default "Normal User", since null becomes an empty
        ' string through ToString.
        cmbESSRole.Text = "Normal User"
        If _ds.Tables(0).Rows(0).Item("ESSRole").ToString <> "" Then
            cmbESSRole.Text = _ds.Tables(0).Rows(0).Item("ESSRole")
        End If


        ' A zero-length fingerprint is handled like null: the bytes become Nothing and the count
        ' becomes 0, so the two fields agree.
        If Not IsDBNull(_ds.Tables(0).Rows(0).Item("Fingerprint")) Then
            EmployeeFp = _ds.Tables(0).Rows(0).Item("Fingerprint")
            EmployeeFpCount = _ds.Tables(0).Rows(0).Item("NumberOfFingerprint")
            If EmployeeFp.Length = 0 Then
                EmployeeFp = Nothing
                EmployeeFpCount = 0
            End If
        Else
            EmployeeFp = Nothing
            EmployeeFpCount = 0
        End If

        ' Face data follows the same rule as the fingerprint, with zero length treated as absent
        ' and the count reset to 0.
        If Not IsDBNull(_ds.Tables(0).Rows(0).Item("Face")) Then
            EmployeeFace = _ds.Tables(0).Rows(0).Item("Face")
            EmployeeFaceCount = _ds.Tables(0).Rows(0).Item("FaceCount")
            If EmployeeFace.Length = 0 Then
                EmployeeFace = Nothing
                EmployeeFaceCount = 0
            End If
        Else
            EmployeeFace = Nothing
            EmployeeFaceCount = 0
        End If
        ' This is called only after both the fingerprint and the face fields have their final
        ' values.
        UpdateFpFaceInfo()


        cmbEmployeeStatus.Text = EmployeeStatus


        ' An id of 0, whether stored or produced by a failed conversion above, leaves that combo's
        ' selection untouched.
        If CompanyId > 0 Then
            cmbCompany.SelectedValue = CompanyId
        End If

        If DepartmentId > 0 Then
            cmbDepartment.SelectedValue = DepartmentId
        End If

        If DesignationId > 0 Then
            cmbDesignation.SelectedValue = DesignationId
        End If

        If EmploymentTypeId > 0 Then
            cmbEmployeeType.SelectedValue = EmploymentTypeId
        End If

        If ShiftId > 0 Then
            cmbShift.SelectedValue = ShiftId
        End If

        If AttendanceRuleId > 0 Then
            cmbAttendanceRule.SelectedValue = AttendanceRuleId
        End If
        If ShiftRosterId > 0 Then
            cmdShiftRoster.SelectedValue = ShiftRosterId
        End If

        If HolidayId1 > 0 Then
            cmbHolidayGroup1.SelectedValue = HolidayId1
        End If

        If HolidayId2 > 0 Then
            cmbHolidayGroup2.SelectedValue = HolidayId2
        End If

        ' This repeats the SizeMode that the Load handler sets, applied again at the end of each
        ' details load.
        PictureBoxFpImg.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBoxPic.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub


End Class
