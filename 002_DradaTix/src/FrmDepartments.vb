Imports FentaTec
''' <summary>
''' Departments have no add/edit dialog: the fields above the list are filled from the selected
''' row. Add saves them as a new department of the selected company, Update saves them over the
''' selected row.
''' </summary>
Public Class FrmDepartments
    Dim objMasters As New Masters
    Private Sub FrmDepartments_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' LoadCompanies has to run first. LoadDataGrid reads cmbCompany.SelectedValue and lists
        ' nothing while it is Nothing.
        LoadCompanies()
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Fills the combo with the companies returned for the logged-in user. The combo's value is
    ''' CompanyId, and LoadDataGrid and SaveDepartment send that value to Masters.
    ''' </summary>
    Private Sub LoadCompanies()
        Dim ds As New DataSet
        objMasters.GetCompanies(ds, LoggedInUserId)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0).DefaultView
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the departments of the company in cmbCompany, then selects the row
    ''' whose DepartmentId equals selectedId. With 0, or with an id that is not in the list, the
    ''' loop selects no row.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        ' With no company there is nothing to list.
        If cmbCompany.SelectedValue Is Nothing Then
            Exit Sub
        End If
        objMasters.GetDepartments(cmbCompany.SelectedValue, "", ds)
        ' The logo is not listed (Mono's grid makes no column for it).
        ds.Tables(0).Columns.Remove("Logo")
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("DepartmentId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id and grade columns are hidden but stay in the grid, because Update and Delete read
        ' DepartmentId and Grade from the selected row.
        DataGridView.Columns("DepartmentId").Visible = False
        DataGridView.Columns("CompanyId").Visible = False
        DataGridView.Columns("Grade").Visible = False
        DataGridView.Columns("DepartmentName").HeaderText = "Department Name"
    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCompany.SelectedIndexChanged
        ' Switching company reloads the list with no row preselected.
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Copies the first selected row into the three text boxes, and Add and Update save from those
    ''' boxes. When no row is selected, the boxes keep their last text.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        If DataGridView.SelectedRows.Count > 0 Then
            txtDepartmentName.Text = DataGridView.SelectedRows(0).Cells("DepartmentName").Value.ToString
            txtCode.Text = DataGridView.SelectedRows(0).Cells("Code").Value.ToString
            txtDescription.Text = DataGridView.SelectedRows(0).Cells("Description").Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' DepartmentId 0 adds a department (grade 0, as the importers add them); any other id
    ''' updates it and keeps its grade.
    ''' </summary>
    Private Sub SaveDepartment(ByVal DepartmentId As Integer, ByVal Grade As Integer)
        If txtDepartmentName.Text.Trim = "" Then
            MessageBox.Show("Department Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If cmbCompany.SelectedValue Is Nothing Then
            MessageBox.Show("Please add company first.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' ErrorCode 1 means a duplicate name. Any other value is treated as success.
        Dim ErrorCode As Integer = 0
        ' In the name, code and description, apostrophes are removed and each "#" becomes the
        ' marker text "@123456" before the call. The company id is sent as text.
        objMasters.AddEditDepartment(cmbCompany.SelectedValue.ToString, txtDepartmentName.Text.Replace("'", "").Replace("#", "@123456"), Grade, txtCode.Text.Replace("'", "").Replace("#", "@123456"), txtDescription.Text.Replace("'", "").Replace("#", "@123456"), DepartmentId, ErrorCode)
        If ErrorCode = 1 Then
            MessageBox.Show("Duplicate Department Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After an update the edited row is reselected. After an add, DepartmentId is 0, so
            ' the grid reloads with no row picked.
            LoadDataGrid(DepartmentId)
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Id 0 and grade 0 make this an add. The selected row only supplies the text in the boxes,
        ' not its id.
        SaveDepartment(0, 0)
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            ' Update keeps the row's grade. Val turns the Grade text into its number, and a blank
            ' cell gives Val("") = 0.
            SaveDepartment(DataGridView.SelectedRows(0).Cells("DepartmentId").Value, Val(DataGridView.SelectedRows(0).Cells("Grade").Value.ToString))
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Department", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' The id goes as text. ErrorCode 1 means employees still use the department, and the
            ' row is kept.
            objMasters.DeleteDepartment(DataGridView.SelectedRows(0).Cells("DepartmentId").Value.ToString, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Employee with this department exist.Unable to delete.", "Delete Department", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Department", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The grid reloads after either outcome, with no row preselected.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
