''' <summary>
''' A dialog that lets the user filter employees by company, department, designation, employment
''' type, ID, name and status, browse the results a page at a time, and pick one or more rows. On
''' load it fills the filter lists and then shows page one. The filter, page-size and navigation
''' buttons all set PageNumber and go through DoPaging, which clamps the page, reloads the grid
''' through LoadGrid and recomputes TotalPages from TotalRecords. OK collects the hidden Id of each
''' selected row into a string and a list, then closes with DialogResult.OK.
''' </summary>
Public Class frmSelectEmployees

    ''' <summary>
    ''' LoadCombobox reads this, so the caller sets it before the form loads; it decides whether the
    ''' company filter is locked.
    ''' </summary>
    Public DepartmentId As Integer

    ''' <summary>
    ''' PageNumber, TotalPages and TotalRecords are shared by the button handlers, LoadGrid and
    ''' DoPaging; TotalRecords is passed to GetEmployeesList on every load and read by DoPaging
    ''' right after.
    ''' </summary>
    Private PageNumber As Integer
    Private TotalPages As Integer
    Private TotalRecords As Integer
    Private PageSize As Integer
    Private m_SelectedEmployeeList As New List(Of Integer)
    ''' <summary>
    ''' Semicolon-joined Ids with a trailing separator, e.g. rows with Id 5 and 9 selected give
    ''' "5;9;".
    ''' </summary>
    Public SelectedEmployeeId As String

    Public Property SelectedEmployeeList() As List(Of Integer)
        Get
            Return m_SelectedEmployeeList
        End Get
        Set(ByVal value As List(Of Integer))
            m_SelectedEmployeeList = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        SelectedEmployeeId = ""
        ' The list is cleared before being rebuilt, so pressing OK twice adds no duplicates; a
        ' list assigned through SelectedEmployeeList is emptied too.
        m_SelectedEmployeeList.Clear()
        ' The grid holds only the current page, so only rows selected on that page are collected.
        For i = 0 To DataGridView1.Rows.Count - 1

            If DataGridView1.Rows(i).Selected Then
                SelectedEmployeeId = SelectedEmployeeId & DataGridView1.Rows(i).Cells("Id").Value & ";"
                m_SelectedEmployeeList.Add(CInt(DataGridView1.Rows(i).Cells("Id").Value.ToString))
            End If

        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ' A new filter restarts from page 1 so the page number fits the new result set.
        btnFirst_Click(sender, e)
    End Sub

    Sub LoadGrid(ByVal selectedId As Integer)

        Dim ds As New DataSet
        Dim objemployees As New FentaTec.EmployeeManagement
        'load grid
        PageSize = 100
        Try
            ' Assigning the text converts it to Integer; non-numeric text throws, the catch resets
            ' the box, and PageSize stays 100 from the line above.
            PageSize = txtPageSize.Text
            If PageSize = 0 Then
                PageSize = 100
                txtPageSize.Text = 100
            End If
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try
        ' Apostrophes are stripped and "#" replaced in the typed ID and name before they are
        ' passed on; the trailing string names the columns to return, and the formatting below
        ' looks up several of them by name.
        objemployees.GetEmployeesList(ds, cmbCompany.SelectedValue, _
                                      cmbDepartment.SelectedValue, cmbDesignation.SelectedValue, _
                                      cmbEmployeeType.SelectedValue, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbEmployeeStatus.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId, " Id, EmployeeId, EmployeeName,CompanyName,  DepartmentName, Designation, EmploymentType, DOJ, DOC, DOR, " & _
                                             " DOB, Shift, AttendanceRule, CardNumber, NumberOfFingerprint, FaceCount,EmployeeStatus")
        DataGridView1.DataSource = ds.Tables(0)

        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False

        For i = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next

        DataGridView1.Columns("Id").Visible = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' A non-zero id selects its matching row and returns at once, skipping the column
        ' formatting below; DoPaging always passes 0.
        If selectedId <> 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("ID").Value = selectedId Then
                    DataGridView1.Rows(i).Selected = True
                    Exit Sub
                Else
                    DataGridView1.Rows(i).Selected = False
                End If
            Next
        End If


        'format grid
        DataGridView1.Columns("DOC").Visible = False
        DataGridView1.Columns("DOB").Visible = False
        DataGridView1.Columns("DOJ").Visible = False
        DataGridView1.Columns("DOR").Visible = False
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee ID"
        DataGridView1.Columns("EmployeeName").HeaderText = "Name"
        DataGridView1.Columns("DepartmentName").HeaderText = "Department"
        DataGridView1.Columns("EmploymentType").HeaderText = "Employment Type"

        DataGridView1.Columns("AttendanceRule").Visible = False
        DataGridView1.Columns("CardNumber").Visible = False
        DataGridView1.Columns("NumberOfFingerprint").Visible = True
        DataGridView1.Columns("EmployeeStatus").Visible = False
        DataGridView1.Columns("Shift").Visible = False


    End Sub

    ''' <summary>
    ''' The combo boxes are filled first so their SelectedValue filters exist before the first
    ''' query, and the counters start at 1 so DoPaging's clamping settles on page 1.
    ''' </summary>
    Private Sub frmselectEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCombobox()
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        btnFirst_Click(sender, e)

    End Sub
    Public Sub LoadCombobox()

        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("All")
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Text = "Active"

        Dim dt As DataRow
        Dim ds As DataSet
        Dim objMasters As New FentaTec.Masters

        'load companies
        Dim dscompany As New DataSet
        objMasters.GetCompanies(dscompany, LoggedInUserId)
        'add - select one row
        dt = dscompany.Tables(0).NewRow
        ds = New DataSet
        ' Fills ds with the details of DepartmentId; its CompanyId is used below to fix the
        ' company filter.
        objMasters.GetDepartmentDetails(DepartmentId, ds)
        ' A "- Select -" placeholder with id 0 is inserted at index 0 so it shows first in the
        ' list.
        dt("CompanyId") = 0
        dt("CompanyName") = "- Select -"
        dscompany.Tables(0).Rows.InsertAt(dt, 0)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = dscompany.Tables(0)


        ' If the department lookup returns a row, the company is set to that department's company
        ' and locked, and departments are reloaded for it; with no row, Rows(0) throws and the
        ' placeholder 0 is selected instead.
        Try
            cmbCompany.SelectedValue = ds.Tables(0).Rows(0).Item("CompanyId").ToString
            cmbCompany.Enabled = False
            LoadDepartment()
        Catch ex As Exception
            cmbCompany.SelectedValue = 0
        End Try


        Dim dsdesignation As New DataSet
        objMasters.GetDesignations(dsdesignation)
        'add - select one row
        dt = dsdesignation.Tables(0).NewRow

        dt("DesignationId") = 0
        dt("Designation") = "- Select -"
        dsdesignation.Tables(0).Rows.InsertAt(dt, 0)

        cmbDesignation.DisplayMember = "Designation"
        cmbDesignation.ValueMember = "DesignationId"
        cmbDesignation.DataSource = dsdesignation.Tables(0)

        Dim dsEmptype As New DataSet
        objMasters.GetEmploymentTypes(dsEmptype)
        'add - select one row
        dt = dsEmptype.Tables(0).NewRow

        dt("EmploymentTypeId") = 0
        dt("EmploymentType") = "- Select -"

        dsEmptype.Tables(0).Rows.InsertAt(dt, 0)
        cmbEmployeeType.DisplayMember = "EmploymentType"
        cmbEmployeeType.ValueMember = "EmploymentTypeId"
        cmbEmployeeType.DataSource = dsEmptype.Tables(0)


    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        ' Each company change reloads the department list for that company.
        LoadDepartment()
    End Sub
    Public Sub LoadDepartment()
        Dim dt As DataRow
        Dim objMasters As New FentaTec.Masters

        'department
        Dim dsDepartment As New DataSet
        ' The department list follows whatever company is currently selected in cmbCompany.
        objMasters.GetDepartments(cmbCompany.SelectedValue, "", dsDepartment)
        'add - select one row
        dt = dsDepartment.Tables(0).NewRow
        dt("DepartmentId") = 0
        dt("DepartmentName") = "- Select -"
        dsDepartment.Tables(0).Rows.InsertAt(dt, 0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"
        cmbDepartment.DataSource = dsDepartment.Tables(0)
    End Sub


    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' This may reach 0; DoPaging clamps it back to 1.
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlast.Click
        ' TotalPages is the value computed by the last DoPaging run.
        PageNumber = TotalPages
        DoPaging()
    End Sub
    Private Sub btnPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Sub DoPaging()
        ' The upper clamp runs before the lower one, so when TotalPages is 0 the page still ends
        ' at 1; the clamp uses TotalPages from the previous load.
        If PageNumber >= TotalPages Then
            PageNumber = TotalPages
        End If

        If PageNumber <= 0 Then
            PageNumber = 1
        End If

        LoadGrid(0)
        ' "/" gives a Double that is rounded when assigned to Integer; e.g. 250 records at 100 per
        ' page gives 2.5, which rounds to 2, and the check below raises it to 3.
        TotalPages = TotalRecords / PageSize

        If TotalRecords > (TotalPages * PageSize) Then
            TotalPages += 1
        End If
        ' First record number on the page, e.g. page 3 at 100 per page gives 201.
        Dim startPage As Integer = (PageSize * (PageNumber - 1)) + 1

        ' With no records TotalRecords is 0, so the label starts at 0 instead of 1.
        If startPage > TotalRecords Then
            startPage = TotalRecords
        End If

        ' The last record number is start plus rows shown minus one, e.g. 201 + 50 - 1 = 250;
        ' Math.Max keeps it from dropping below start when the grid is empty.
        lblPage.Text = "Displaying " & startPage & " to " & Math.Max(startPage, startPage - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"

        'format pagination
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True

        ' The buttons are all enabled first and then disabled at either end; with a single page
        ' both conditions hold and all four are disabled.
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If

        If PageNumber = TotalPages Then
            btnNext.Enabled = False
            btnlast.Enabled = False
        End If
    End Sub
End Class
