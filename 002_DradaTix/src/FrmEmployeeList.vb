''' <summary>
''' Shows employees one page at a time, filtered by the company tree selection, designation,
''' employment type, ID and name text and status, and opens the add, edit, pay structure, upload and
''' delete dialogs for the selected rows. The paging fields are shared by every path: each filter
''' change goes through btnFirst_Click to DoPaging, which clamps PageNumber and calls LoadGrid to
''' fetch one page. DoPaging then recomputes TotalPages from TotalRecords and PageSize and updates
''' the navigation label and buttons. The combo boxes must be filled before the first load, and
''' permissions are applied once, after it.
''' </summary>
Public Class FrmEmployeeList
    ''' <summary>
    ''' One-based page index; DoPaging clamps it into 1..TotalPages before every load, so the
    ''' navigation buttons may push it out of range.
    ''' </summary>
    Private PageNumber As Integer
    ''' <summary>
    ''' Recomputed by DoPaging after each load, so its clamp always uses the count from the previous
    ''' load.
    ''' </summary>
    Private TotalPages As Integer
    Private TotalRecords As Integer
    Private PageSize As Integer
    ''' <summary>
    ''' Shared by the listing, pay structure and device lookups; the delete handler creates its own
    ''' instance.
    ''' </summary>
    Dim objEmployeeManagement As New FentaTec.EmployeeManagement
    Dim objUtilities As New Utilities

    Private Sub FrmEmployeeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = New System.Drawing.Icon(Me.Icon, Me.Icon.Size)
        ' The tree needs the user and permissions before LoadTreeView builds its nodes.
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions


        Me.WindowState = FormWindowState.Maximized
        ' LoadGrid reads the combos' SelectedValue and Text, so they must be bound before the
        ' first page is fetched.
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200

        CompanyTree1.LoadTreeView("All_0")

        ' TotalPages starts at 1 so the upper clamp in DoPaging leaves PageNumber at 1 on the
        ' first load.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1

        btnFirst_Click(sender, e)
        ' Runs only here, so it only disables items; nothing re-enables them later.
        CheckPermission()
    End Sub

    Private Sub CheckPermission()
        ' MainAdmin skips both checks, leaving every menu item enabled.
        If LoggedInUserPermissions.Contains("MainAdmin") Then
            Exit Sub
        End If

        If Not LoggedInUserPermissions.Contains("chkManageEmployeeDetails") Then
            AddEmployeeToolStripMenuItem.Enabled = False
            DeleteEmployeesToolStripMenuItem.Enabled = False
            EditEmployeeToolStripMenuItem.Enabled = False

        End If

        If Not LoggedInUserPermissions.Contains("chkUploadEmployees") Then
            UploadEmployeesToDeviceToolStripMenuItem.Enabled = False
            UploadEmployeesToUSBToolStripMenuItem.Enabled = False
            UploadEmployeesToMultipleDeviceToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A new tree selection restarts at page 1, because the old page number may not exist under the
    ''' new filter.
    ''' </summary>
    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()

        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Items.Add("All")
        ' Active employees are listed first; LoadGrid passes this text straight to
        ' GetEmployeesList.
        cmbEmployeeStatus.Text = "Active"

        Dim obj As FentaTec.Masters = New FentaTec.Masters
        Dim ds As New DataSet


        obj.GetDesignations(ds)
        ' A "- Select -" row with Id 0 is appended after binding and then selected, so LoadGrid
        ' passes 0 while no designation is chosen.
        Dim drNew As DataRow = ds.Tables(0).NewRow()
        cmbDesignation.DataSource = ds.Tables(0)
        drNew("DesignationId") = 0
        drNew("Designation") = "- Select -"
        ds.Tables(0).Rows.Add(drNew)
        cmbDesignation.DisplayMember = "Designation"
        cmbDesignation.ValueMember = "DesignationId"
        cmbDesignation.SelectedValue = 0


        Dim ds4 As New DataSet
        obj.GetEmploymentTypes(ds4)

        ' Same placeholder pattern, but the row is added before the table is bound.
        drNew = ds4.Tables(0).NewRow()
        drNew("EmploymentTypeId") = 0
        drNew("EmploymentType") = "- Select -"
        ds4.Tables(0).Rows.Add(drNew)

        cmbEmployeeType.DataSource = ds4.Tables(0)
        cmbEmployeeType.DisplayMember = "EmploymentType"
        cmbEmployeeType.ValueMember = "EmploymentTypeId"
        cmbEmployeeType.SelectedValue = 0

    End Sub

    ''' <summary>
    ''' selectedId is the internal Id of a row to reselect after the reload; 0 skips reselection.
    ''' </summary>
    Public Sub LoadGrid(ByVal selectedId As Integer)
        Dim ds1 As New DataSet
        Dim i As Integer

        PageSize = 100
        Try
            ' Empty or non-numeric text makes CInt throw, so PageSize keeps 100 and the box is
            ' reset; "0" is also replaced by 100, and "12.6" rounds to 13.
            PageSize = CInt(txtPageSize.Text)
            If PageSize = 0 Then
                PageSize = 100
                txtPageSize.Text = 100
            End If
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try


        ' Apostrophes are stripped and "#" is replaced with "@123456" in the ID and name filters
        ' before the call. The column list must include Id, because the menu handlers read it from
        ' the selected rows.
        objEmployeeManagement.GetEmployeesList(ds1, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, cmbDesignation.SelectedValue, cmbEmployeeType.SelectedValue, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbEmployeeStatus.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId, " Id, EmployeeId, EmployeeName,CompanyName,  DepartmentName, Designation, EmploymentType, DOJ, DOC, DOR,  DOB, Shift, AttendanceRule, CardNumber, NumberOfFingerprint, FaceCount,EmployeeStatus")
        DataGridView1.DataSource = ds1.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For i = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        ' Hidden, but still read through Cells("Id") by every menu handler.
        DataGridView1.Columns("Id").Visible = False

        ' The loop stops at the first row whose Id matches and deselects the rows before it; a
        ' matching row on another page leaves nothing selected.
        If selectedId <> 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                If (DataGridView1.Rows(i).Cells("ID").Value = selectedId) Then
                    DataGridView1.Rows(i).Selected = True

                    Exit For
                Else
                    DataGridView1.Rows(i).Selected = False
                End If
            Next
        End If

        ' The date columns are hidden but stay in the bound table.
        DataGridView1.Columns("DOC").Visible = False
        DataGridView1.Columns("DOB").Visible = False
        DataGridView1.Columns("DOJ").Visible = False
        DataGridView1.Columns("DOR").Visible = False


        DataGridView1.Columns("EmployeeId").HeaderText = "Employee ID"
        DataGridView1.Columns("EmployeeName").HeaderText = "Name"

        DataGridView1.Columns("DepartmentName").HeaderText = "Department"
        DataGridView1.Columns("EmploymentType").HeaderText = "Employment Type"
        DataGridView1.Columns("AttendanceRule").HeaderText = "Attendance Rule"
        DataGridView1.Columns("CardNumber").HeaderText = "Card"
        DataGridView1.Columns("NumberOfFingerprint").HeaderText = "Fingerprint"
        DataGridView1.Columns("EmployeeStatus").HeaderText = "Status"
        DataGridView1.Columns("FaceCount").HeaderText = "Face"

    End Sub
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ' Changing filters restarts at page 1, as with a tree selection.
        btnFirst_Click(sender, e)
    End Sub
    Private Sub AddEmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEmployeeToolStripMenuItem.Click
        Dim frm As New frmAddEmployee
        frm.SystemUserId = LoggedInUserId
        frm.StartPosition = FormStartPosition.CenterParent
        ' On OK the current page is reloaded with the new employee's Id selected, which only shows
        ' if it falls on this page.
        If (frm.ShowDialog()) = Windows.Forms.DialogResult.OK Then
            LoadGrid(frm.Id)
        End If
    End Sub
    Private Sub EditEmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditEmployeeToolStripMenuItem.Click
        ' One selected row opens the single editor with both the internal Id and EmployeeId;
        ' several rows open the bulk editor with the internal Ids; no selection does nothing.
        If DataGridView1.SelectedRows.Count = 1 Then
            Dim frm As New frmEditEmployee
            frm.SystemUserId = LoggedInUserId
            frm.SystemUserPermissions = LoggedInUserPermissions
            frm.Id = DataGridView1.SelectedRows(0).Cells("Id").Value
            frm.EmployeeId = DataGridView1.SelectedRows(0).Cells("EmployeeId").Value

            frm.StartPosition = FormStartPosition.CenterParent
            If (frm.ShowDialog()) = Windows.Forms.DialogResult.OK Then
                LoadGrid(frm.Id)
            End If
        ElseIf (DataGridView1.SelectedRows.Count > 1) Then

            Dim frm As New frmEditEmplyees
            frm.SystemUserId = LoggedInUserId
            ' Cleared first so that only the current selection is passed.
            frm.IdList.Clear()

            For i = 0 To DataGridView1.SelectedRows.Count - 1
                frm.IdList.Add(DataGridView1.SelectedRows(i).Cells("Id").Value)
            Next

            frm.StartPosition = FormStartPosition.CenterParent
            If (frm.ShowDialog()) = Windows.Forms.DialogResult.OK Then
                LoadGrid(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the selected employee's latest pay structure with its component amounts. An employee
    ''' without one gets a new structure, whose amounts are set when it is opened again.
    ''' </summary>
    Private Sub PayStructureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayStructureToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count = 1 Then
            Dim frm As New frmAddEditPayStructure
            frm.SystemUserId = LoggedInUserId
            frm.EmployeeId = DataGridView1.SelectedRows(0).Cells("Id").Value
            frm.Status = "Proposed"
            Dim ds As New DataSet
            objEmployeeManagement.GetEmployeePayStructureList(ds, frm.EmployeeId)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The last row in the returned order is taken as the latest structure; with no
                ' rows the form keeps Status "Proposed" and gets no EmployeePayStructureId.
                Dim dr As DataRow = ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1)
                frm.EmployeePayStructureId = dr("EmployeePayStructureId")
                frm.Status = dr("ApprovalStatus")
                frm.DTApplicableDate.Value = dr("ApplicableDate")
                ' The invariant culture keeps the month abbreviation in English whatever the
                ' system culture is.
                frm.DTApprovedDate.Text = CDate(dr("ApprovedDate")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                frm.txtApprovedBy.Text = dr("ApprovedBy")
                frm.txtremarks.Text = dr("Remarks")
            End If
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
        End If
    End Sub
    Private Sub btnPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSize.Click
        ' LoadGrid reads the new page size, so paging restarts at page 1.
        btnFirst_Click(sender, e)
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Going below page 1 is corrected by the lower clamp in DoPaging.
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlast.Click
        ' Uses the page count from the previous load.
        PageNumber = TotalPages
        DoPaging()
    End Sub

    Public Sub DoPaging()
        ' Upper clamp first, then lower: with no records TotalPages is 0, PageNumber drops to 0,
        ' and the second check lifts it back to 1.
        If PageNumber >= TotalPages Then
            PageNumber = TotalPages
        End If
        If PageNumber <= 0 Then
            PageNumber = 1
        End If

        ' The new total is only known after this load, so the clamp above uses the previous count.
        LoadGrid(0)

        ' CInt rounds the Double to even, so the check below adds the partial page. For 250
        ' records at 100 per page, 2.5 rounds to 2, and 250 > 200 gives 3. For 350, 3.5 rounds to
        ' 4 and no page is added.
        TotalPages = CInt(TotalRecords / PageSize)
        If TotalRecords > (TotalPages * PageSize) Then
            TotalPages = TotalPages + 1
        End If

        Dim firstRowOfCurrentPage As Integer

        ' Page 3 at 100 per page starts at row 201. If that is past TotalRecords, the start is
        ' worked back from the rows shown: 150 records with 50 shown gives 101, and no rows gives
        ' 0.
        firstRowOfCurrentPage = (PageSize * (PageNumber - 1)) + 1
        If firstRowOfCurrentPage > TotalRecords Then
            firstRowOfCurrentPage = If(DataGridView1.RowCount = 0, 0, TotalRecords - DataGridView1.RowCount + 1)
        End If
        ' The last row shown is first + RowCount - 1, so 201 with 50 rows shown ends at 250.
        lblPage.Text = "Displaying " & firstRowOfCurrentPage & " to " & If(firstRowOfCurrentPage = 0, 0, firstRowOfCurrentPage - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"

        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True

        ' On a single page, both checks hold and all four buttons are disabled.
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If
        If PageNumber = TotalPages Then

            btnNext.Enabled = False
            btnlast.Enabled = False

        End If

        ' Focus goes back to the tree; RowEnter does the same.
        CompanyTree1.TreeView1.Select()
    End Sub

    Private Sub UploadEmployeesToDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadEmployeesToDeviceToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim deviceId As Integer = 0

            Dim ds As New DataSet
            Dim tempDS As DataSet
            ' The first employee's result seeds the DataSet, and each later employee's table is
            ' merged into it. Device Id 0 is passed for every lookup.
            objEmployeeManagement.GetEmployeeForDevice(DataGridView1.SelectedRows(0).Cells("Id").Value, ds, deviceId)
            For i = 1 To DataGridView1.SelectedRows.Count - 1
                tempDS = New DataSet
                objEmployeeManagement.GetEmployeeForDevice(DataGridView1.SelectedRows(i).Cells("Id").Value, tempDS, deviceId)
                ds.Tables(0).Merge(tempDS.Tables(0))
            Next

            Dim frm As New frmUploadUsersToDevice
            frm.SelectedUserTable = ds.Tables(0)
            frm.StartPosition = FormStartPosition.CenterParent
            Dim diaresult As DialogResult = frm.ShowDialog()
        Else
            MessageBox.Show("Please select at least One Employee.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub UploadEmployeesToMultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadEmployeesToMultipleDeviceToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then

            ' Only internal Ids are passed; the dialog does its own lookups.
            Dim selectedEmpIds As New List(Of Integer)
            For i = 0 To DataGridView1.SelectedRows.Count - 1
                selectedEmpIds.Add(DataGridView1.SelectedRows(i).Cells("Id").Value)
            Next

            Dim frm As New frmUploadUsersToMultipleDevice
            frm.SelectedEmployeeList = selectedEmpIds
            frm.StartPosition = FormStartPosition.CenterScreen
            If (frm.ShowDialog()) = Windows.Forms.DialogResult.OK Then

            End If

        Else
            MessageBox.Show("Please select at least One Employee.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub UploadEmployeesToUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadEmployeesToUSBToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim deviceId As Integer = 0
            Dim tempDS As DataSet
            Dim UtilUsb As Utilities = New Utilities
            ' The table is built with the fixed columns that frmUploadUsersToUSB receives, one row
            ' per selected employee.
            Dim dt As New DataTable

            dt.Columns.Add("UserId", GetType(String))
            dt.Columns.Add("UserName", GetType(String))
            dt.Columns.Add("GId", GetType(Integer))
            dt.Columns.Add("Password", GetType(String))
            dt.Columns.Add("Card", GetType(String))
            dt.Columns.Add("AccessLevel", GetType(String))
            dt.Columns.Add("AuthMode", GetType(String))
            dt.Columns.Add("FpCount", GetType(Integer))
            dt.Columns.Add("DOB", GetType(String))
            dt.Columns.Add("ExpiryDate", GetType(String))
            dt.Columns.Add("Fp", GetType(String))
            dt.Columns.Add("Pic", GetType(Byte()))

            For i = 0 To DataGridView1.SelectedRows.Count - 1

                tempDS = New DataSet
                objEmployeeManagement.GetEmployeeForDevice(DataGridView1.SelectedRows(i).Cells("Id").Value, tempDS, deviceId)

                Dim newRow As DataRow = dt.NewRow()
                ' Only the first row of each employee's lookup result is used.
                newRow("UserId") = tempDS.Tables(0).Rows(0)("EmployeeId").ToString()
                newRow("UserName") = tempDS.Tables(0).Rows(0)("EmployeeName").ToString()
                newRow("GId") = 0
                newRow("Password") = tempDS.Tables(0).Rows(0)("Password").ToString()
                newRow("Card") = tempDS.Tables(0).Rows(0)("CardNumber").ToString()
                Try
                    Dim card As Integer = 0
                    Dim FacilityCode As Integer = 0

                    ' The card is combined with the facility code only when the card is numeric,
                    ' the facility code parses as an integer, and the merge returns Err0.
                    ' Otherwise the raw card stays; for example, "12345678901" passes IsNumeric
                    ' but overflows CInt, and the exception is swallowed.
                    If IsNumeric(newRow("Card")) AndAlso Integer.TryParse(tempDS.Tables(0).Rows(0)("FacilityCode").ToString(), FacilityCode) AndAlso UtilUsb.MergeCardNoAndFacilityCode(CInt(newRow("Card")), FacilityCode, card) = ErrorCodes.Err0 Then
                        newRow("Card") = card.ToString()

                    End If
                Catch ex As Exception

                End Try
                newRow("AccessLevel") = "U"
                newRow("AuthMode") = "Finger"

                Try
                    ' If the count cannot be stored in the Integer column, 0 is used instead.
                    newRow("FpCount") = tempDS.Tables(0).Rows(0)("NumberOfFingerprint")
                Catch ex As Exception
                    newRow("FpCount") = 0
                End Try


                Try
                    ' DOB is normalised to yyyy-MM-dd; a null or unparseable value makes
                    ' Date.Parse throw and falls back to the placeholder date.
                    newRow("DOB") = Date.Parse(tempDS.Tables(0).Rows(0)("DOB").ToString()).ToString("yyyy-MM-dd")
                Catch ex As Exception
                    newRow("DOB") = "1900-01-01"
                End Try
                Try
                    newRow("ExpiryDate") = "4000-01-01"
                Catch ex As Exception
                    newRow("ExpiryDate") = "4000-01-01"
                End Try


                newRow("Fp") = ""
                ' The fingerprint template is sent as Base64; a null or empty template leaves Fp
                ' as "".
                If Not IsDBNull(tempDS.Tables(0).Rows(0)("Fingerprint")) Then
                    Dim template As Byte() = CType(tempDS.Tables(0).Rows(0)("Fingerprint"), Byte())
                    If (template.Length > 0) Then
                        newRow("Fp") = Convert.ToBase64String(template)
                    End If
                End If

                ' The image value is copied as it is, including null.
                newRow("Pic") = tempDS.Tables(0).Rows(0)("EmployeeImage")
                dt.Rows.Add(newRow)
            Next

            Dim frm As New frmUploadUsersToUSB
            frm.SelectedUserTable = dt
            frm.StartPosition = FormStartPosition.CenterParent
            Dim diaresult As DialogResult = frm.ShowDialog()
        Else

            MessageBox.Show("Please select at least One Employee.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        CompanyTree1.TreeView1.Select()
    End Sub

    Private Sub DeleteEmployeesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEmployeesToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete Employees", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' Collects the EmployeeId codes, not the internal Id used by the other handlers.
            Dim employeeIdList As New ArrayList
            If DataGridView1.SelectedRows.Count > 0 Then

                For i = 0 To DataGridView1.SelectedRows.Count - 1

                    employeeIdList.Add(DataGridView1.SelectedRows(i).Cells("EmployeeId").Value)
                Next
            End If

            Dim objEmployeeMgmt As FentaTec.EmployeeManagement = New FentaTec.EmployeeManagement
            objEmployeeMgmt.DeleteEmployees(employeeIdList)

            ' The count shown is the number of codes sent, not a result returned by
            ' DeleteEmployees.
            MessageBox.Show(employeeIdList.Count & " records deleted.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Reloads the current page number without re-clamping it and without selecting any
            ' row.
            LoadGrid(0)
        End If
    End Sub
End Class
