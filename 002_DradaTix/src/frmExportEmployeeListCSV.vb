' Dialog for exporting employee data to a CSV file. The user picks a company, optionally a
' department, and an ordered set of fields. Field names move between the source list box and the
' destination list box, and updateButtons runs after every move so that OK is enabled only once at
' least one field is chosen. On OK, the destination items are joined, in list order, after
' EmployeeId to form the column list for ExportEmployees. The first returned table is then written
' to a file in the chosen folder.
Imports System.Windows.Forms

Public Class frmExportEmployeeListCSV

    ''' <summary>
    ''' Each reset of the source list (on load and in Remove All) refills it from this array, so the
    ''' array order is the source order after a reset.
    ''' </summary>
    Dim m_FieldList() As String = {"EmployeeName", "EmployeeSex", "DepartmentName", "Designation", "EmploymentType", _
                                   "FacilityCode", "CardNumber", "Password", "EmployeeStatus", "DOJ", "DOC", "DOR", "DOB", "BloodGroup", _
                                   "SpouseName", "HealthInsurance", "DrivingLicense", "FatherName", "MotherName", "ContactNumber", _
                                   "EmergencyContact", "EMail", "PermanentAddress", "PresentAddress", "NationalID", "BankAccount", _
                                   "IncomeTax"}

    Private Sub frmExportEmployeeListCSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ObjEmployeeList As New FentaTec.Masters
        Dim dsCompany As New DataSet

        ObjEmployeeList.GetCompanies(dsCompany, MainModule.LoggedInUserId)
        ' Only the first table that GetCompanies fills is bound.
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = dsCompany.Tables(0)
        ' Left unselected if the user has no companies.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0

        loadListBox()
        updateButtons()
    End Sub

    Private Sub loadListBox()
        lstBxSrc.Items.Clear()
        lstBxDest.Items.Clear()

        lstBxSrc.Items.AddRange(m_FieldList)
    End Sub

    Private Sub updateButtons()
        ' Each button needs items in the list it takes from. For example, with every field moved
        ' to the destination, Select and Select All turn off and OK, Remove and Remove All turn
        ' on.
        Me.OK_Button.Enabled = lstBxDest.Items.Count <> 0
        Me.btnRemove.Enabled = lstBxDest.Items.Count <> 0
        Me.btnRemoveAll.Enabled = lstBxDest.Items.Count <> 0
        Me.btnSelect.Enabled = lstBxSrc.Items.Count <> 0
        Me.btnSelectAll.Enabled = lstBxSrc.Items.Count <> 0
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlgChooser As New FolderBrowserDialog
        Dim dlgResult As DialogResult

        dlgResult = dlgChooser.ShowDialog

        If dlgResult = Windows.Forms.DialogResult.OK Then
            txtDirPath.Text = dlgChooser.SelectedPath
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtFileName.Text.Trim = "" Then
            MessageBox.Show("Please mention file name.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtDirPath.Text = "" Then
            MessageBox.Show("Please select folder", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' EmployeeId is always the first column. Choosing EMail and then DOB gives " EmployeeId ,
        ' EMail, DOB".
        Dim strExportFields As String = " EmployeeId "
        Dim strTempField As String

        For Each strTempField In lstBxDest.Items
            strExportFields &= ", " & strTempField
        Next

        Dim ObjEmpMgmt As New FentaTec.EmployeeManagement
        Dim dsExport As New DataSet

        ' With the placeholder department selected, the department value passed is 0.
        ObjEmpMgmt.ExportEmployees(cmbCompany.SelectedValue, cmbDepartment.SelectedValue, strExportFields, dsExport, 0)

        Dim ObjUtil As New Utilities

        ' The path is just the folder, a backslash and the file name as typed, with no extension
        ' added.
        ObjUtil.CreateCSVFile(dsExport.Tables(0), txtDirPath.Text & "\" & txtFileName.Text)

        MessageBox.Show("Export Operation Completed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim ObjMasters As New FentaTec.Masters
        Dim dsResults As New DataSet

        ObjMasters.GetDepartments(cmbCompany.SelectedValue, "", dsResults)

        ' The placeholder row goes after the fetched departments, so it is last in the list. It is
        ' chosen by its value 0, not by its position.
        Dim newdrow As DataRow = dsResults.Tables(0).NewRow

        newdrow.Item("DepartmentId") = 0
        newdrow.Item("DepartmentName") = "- Select -"
        dsResults.Tables(0).Rows.Add(newdrow)

        Me.cmbDepartment.DataSource = dsResults.Tables(0)
        Me.cmbDepartment.DisplayMember = "DepartmentName"
        Me.cmbDepartment.ValueMember = "DepartmentId"
        Me.cmbDepartment.SelectedValue = 0
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' The destination is cleared first so that refilling it from the full array creates no
        ' duplicates.
        lstBxDest.Items.Clear()
        lstBxDest.Items.AddRange(m_FieldList)

        lstBxSrc.Items.Clear()
        updateButtons()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If lstBxSrc.SelectedItems.Count > 0 Then
            Dim strItem As String
            ' Items are copied first and removed afterwards, so the loop never removes from
            ' SelectedItems while enumerating it.
            For Each strItem In lstBxSrc.SelectedItems
                lstBxDest.Items.Add(strItem)
            Next

            ' Each Remove drops the first selected item, which shrinks SelectedItems until the
            ' loop ends.
            Do While lstBxSrc.SelectedItems.Count > 0
                lstBxSrc.Items.Remove(lstBxSrc.SelectedItem)
            Loop
        End If

        updateButtons()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstBxDest.SelectedItems.Count > 0 Then
            Dim strItem As String
            For Each strItem In lstBxDest.SelectedItems
                ' Returned fields are appended to the end of the source list rather than put back
                ' in their array position.
                lstBxSrc.Items.Add(strItem)
            Next

            Do While lstBxDest.SelectedItems.Count > 0
                lstBxDest.Items.Remove(lstBxDest.SelectedItem)
            Loop
        End If

        updateButtons()
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        ' Clearing both lists and refilling the source from the array restores the original field
        ' order.
        lstBxDest.Items.Clear()

        lstBxSrc.Items.Clear()
        lstBxSrc.Items.AddRange(m_FieldList)

        updateButtons()
    End Sub
End Class
