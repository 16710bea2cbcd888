Imports FentaTec
Public Class FrmRoles
    ''' <summary>
    ''' Roles are read and deleted through SystemUsersManagement, not Masters.
    ''' </summary>
    Dim objSystemUsersManagement As New SystemUsersManagement
    Private Sub FrmRoles_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Reloads every role and selects the row whose RoleId equals selectedId. With 0, or with an id
    ''' not present, no row is picked.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        objSystemUsersManagement.GetRolesList(ds)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("RoleId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' Permissions stays in the hidden column, because Edit passes it to the dialog.
        DataGridView.Columns("RoleId").Visible = False
        DataGridView.Columns("Permissions").Visible = False
        DataGridView.Columns("RoleName").HeaderText = "Role Name"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditRole
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' Id 0 opens the dialog for a new role.
        objFrm.RoleId = 0
        ' FrmAddEditRole splits Permissions on load, so it must not be Nothing.
        objFrm.Permissions = ""

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' OK and Yes both count as saved. The grid reselects the RoleId the dialog holds after it
        ' closes.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.RoleId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' With no selected row, Edit does nothing and shows no message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditRole
            objFrm.RoleId = DataGridView.SelectedRows(0).Cells("RoleId").Value
            ' The role's permission text comes from the hidden column, together with its id, name
            ' and description.
            objFrm.Permissions = DataGridView.SelectedRows(0).Cells("Permissions").Value.ToString
            objFrm.txtRoleName.Text = DataGridView.SelectedRows(0).Cells("RoleName").Value.ToString
            objFrm.txtDescription.Text = DataGridView.SelectedRows(0).Cells("Description").Value.ToString
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.RoleId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Role", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' ErrorCode 1 means system users still have this role, and the row stays. The grid
            ' reloads in every case.
            objSystemUsersManagement.DeleteRole(DataGridView.SelectedRows(0).Cells("RoleId").Value, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("System user with this role exist.Unable to delete.", "Delete Role", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Role", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
