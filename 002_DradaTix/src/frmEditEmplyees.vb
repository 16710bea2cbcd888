' Dialog that applies one set of department, designation, employment type, shift, attendance rule
' and two holiday group values to every employee id in IdList. On load, each combo box is filled
' from a FentaTec.Masters lookup, mostly with a "--Select--" row of id 0 at the top. Choosing a
' company reloads the department list for that company. OK makes one EditEmployee call per id with
' the current selections, counts the results by returned status, shows the totals and closes. The
' caller must fill IdList and set SystemUserId before the form loads.
Imports System.Windows.Forms
Public Class frmEditEmplyees

    ''' <summary>
    ''' Ids of the employees to edit, filled by the caller; FormClosing empties it, so a reused
    ''' instance starts with no ids.
    ''' </summary>
    Public IdList As New List(Of Integer)
    ''' <summary>
    ''' Passed to GetCompanies while loading and to every EditEmployee call, so it must be set
    ''' before the form is shown.
    ''' </summary>
    Public SystemUserId As Integer

    Private Sub EditEmplyees_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, OK and Cancel alike; the OK loop has already used the ids by then.
        IdList.Clear()
    End Sub

    Private Sub EditEmplyees_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCombobox()
    End Sub

    Private Sub LoadCombobox()


        Dim clsMasters As New FentaTec.Masters
        Dim datNewRow As DataRow
        Dim datNewRow1 As DataRow

        Dim datCompanies As New DataSet
        clsMasters.GetCompanies(datCompanies, SystemUserId)

        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        ' Placeholder row at index 0 with CompanyId 0, so a new dialog starts with no real company
        ' chosen.
        datNewRow = datCompanies.Tables(0).NewRow()
        datNewRow("CompanyName") = "--Select--"
        datNewRow("CompanyId") = 0
        datCompanies.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbCompany.DataSource = datCompanies.Tables(0)

        Dim datDesignations As New DataSet
        clsMasters.GetDesignations(datDesignations)
        datNewRow = datDesignations.Tables(0).NewRow()
        datNewRow("Designation") = "--Select--"
        datNewRow("DesignationId") = 0
        datDesignations.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbDesignation.DataSource = datDesignations.Tables(0)
        cmbDesignation.DisplayMember = "Designation"
        cmbDesignation.ValueMember = "DesignationId"

        Dim datEmploymentType As New DataSet
        clsMasters.GetEmploymentTypes(datEmploymentType)
        datNewRow = datEmploymentType.Tables(0).NewRow()
        datNewRow("EmploymentType") = "--Select--"
        datNewRow("EmploymentTypeId") = 0
        datEmploymentType.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbEmployeeType.DataSource = datEmploymentType.Tables(0)

        cmbEmployeeType.DisplayMember = "EmploymentType"
        cmbEmployeeType.ValueMember = "EmploymentTypeId"

        Dim datShift As New DataSet
        clsMasters.GetShifts(datShift, False)
        datNewRow = datShift.Tables(0).NewRow()
        datNewRow("Shift") = "--Select--"
        datNewRow("ShiftId") = 0
        datShift.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbShift.DataSource = datShift.Tables(0)

        cmbShift.DisplayMember = "Shift"
        cmbShift.ValueMember = "ShiftId"

        Dim datAttendanceRule As New DataSet
        clsMasters.GetAttendanceRules(datAttendanceRule)
        datNewRow = datAttendanceRule.Tables(0).NewRow()
        datNewRow("AttendanceRule") = "--Select--"
        datNewRow("AttendanceRuleId") = 0
        datAttendanceRule.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbAttendanceRule.DataSource = datAttendanceRule.Tables(0)
        cmbAttendanceRule.DisplayMember = "AttendanceRule"
        cmbAttendanceRule.ValueMember = "AttendanceRuleId"

        Dim datHolidayGroup As New DataSet
        clsMasters.GetHolidayGroups(datHolidayGroup, False)
        cmbHolidayGroup.DisplayMember = "HolidayGroupName"
        cmbHolidayGroup.ValueMember = "HolidayGroupId"
        ' The placeholder is added only when there are two or more groups, so a single group stays
        ' preselected and an empty table gets no placeholder row.
        If datHolidayGroup.Tables(0).Rows.Count > 1 Then
            datNewRow = datHolidayGroup.Tables(0).NewRow()
            datNewRow("HolidayGroupId") = 0
            datNewRow("HolidayGroupName") = "--Select--"
            datHolidayGroup.Tables(0).Rows.InsertAt(datNewRow, 0)
        End If
        cmbHolidayGroup.DataSource = datHolidayGroup.Tables(0).DefaultView

        ' A second, separate DataSet keeps the two holiday group combos from sharing one binding
        ' position; bound to one table, they would change selection together.
        Dim datHolidayGroup1 As New DataSet
        clsMasters.GetHolidayGroups(datHolidayGroup1, False)

        cmbHolidayGroup1.DisplayMember = "HolidayGroupName"
        cmbHolidayGroup1.ValueMember = "HolidayGroupId"
        If datHolidayGroup1.Tables(0).Rows.Count > 1 Then
            datNewRow1 = datHolidayGroup1.Tables(0).NewRow()
            datNewRow1("HolidayGroupId") = 0
            datNewRow1("HolidayGroupName") = "--Select--"
            datHolidayGroup1.Tables(0).Rows.InsertAt(datNewRow1, 0)
        End If
        cmbHolidayGroup1.DataSource = datHolidayGroup1.Tables(0).DefaultView

    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim clsMasters As New FentaTec.Masters
        Dim datDepartments As New DataSet
        Dim datNewRow As DataRow


        ' Loads departments for whichever value is selected, including 0 when the placeholder row
        ' is chosen.
        clsMasters.GetDepartments(cmbCompany.SelectedValue, "", datDepartments)
        datNewRow = datDepartments.Tables(0).NewRow()
        datNewRow("DepartmentName") = "--select--"
        datNewRow("DepartmentId") = 0
        datDepartments.Tables(0).Rows.InsertAt(datNewRow, 0)
        cmbDepartment.DataSource = datDepartments.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"

    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Dim clsEmployeeManagement As New FentaTec.EmployeeManagement
        Dim intStatus As Integer = 0
        Dim intSuccessCount As Integer = 0
        Dim intFailCount As Integer = 0

        For i As Integer = 0 To IdList.Count - 1
            ' SelectedValue of a "--Select--" row is 0 and is passed unchanged; intStatus is read
            ' after each call, and 0 counts as success.
            clsEmployeeManagement.EditEmployee(IdList.Item(i), cmbDepartment.SelectedValue, cmbDesignation.SelectedValue, cmbEmployeeType.SelectedValue, cmbShift.SelectedValue,
                                               cmbAttendanceRule.SelectedValue, cmbHolidayGroup.SelectedValue, cmbHolidayGroup1.SelectedValue, intStatus, SystemUserId)
            If intStatus = 0 Then
                intSuccessCount += 1
            Else
                intFailCount += 1
            End If
        Next

        ' For example, five ids with four statuses of 0 report "Updated: 4 and Failed: 1"; an
        ' empty IdList reports 0 and 0.
        MessageBox.Show("Recods Updated: " & intSuccessCount & " and Failed: " & intFailCount, "Edit Result", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The result is OK even when some edits failed; the counts shown above are the only report
        ' of failures.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' No EditEmployee calls are made on this path.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
