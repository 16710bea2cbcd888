Imports FentaTec
Public Class FrmSystemUsers
    Dim objSystemUsersManagement As New SystemUsersManagement
    Private Sub FrmSystemUsers_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Follows the same rebind-then-select pattern as the shift list, matching on SystemUserId.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        objSystemUsersManagement.GetSystemUsersList(ds)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("SystemUserId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The passwords and the ids stay hidden; the edit dialog reads the user itself.
        DataGridView.Columns("SystemUserId").Visible = False
        DataGridView.Columns("Password").Visible = False
        DataGridView.Columns("SMTPPassword").Visible = False
        ' The role is shown by name under the "Role" header, so its id column is hidden along with
        ' the permission, company-access and status columns.
        DataGridView.Columns("RoleId").Visible = False
        DataGridView.Columns("Permissions").Visible = False
        DataGridView.Columns("CompanyAccess").Visible = False
        DataGridView.Columns("RecordStatus").Visible = False
        DataGridView.Columns("UserName").HeaderText = "User Name"
        DataGridView.Columns("FullName").HeaderText = "Full Name"
        DataGridView.Columns("RoleName").HeaderText = "Role"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditSystemUser
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        objFrm.SystemUserId = 0
        ' Id 0 marks a new user. The current user's id goes to the dialog in both add and edit.
        objFrm.LoggedInUserId = LoggedInUserId

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            ' The id the dialog holds after closing selects the saved user in the refreshed grid.
            LoadDataGrid(objFrm.SystemUserId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditSystemUser
            ' Only the id is copied from the row; nothing else from the grid is handed to the
            ' dialog.
            objFrm.SystemUserId = DataGridView.SelectedRows(0).Cells("SystemUserId").Value
            objFrm.LoggedInUserId = LoggedInUserId
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.SystemUserId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete System User", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' DeleteSystemUser returns no error code here. The success message is shown whenever
            ' the call returns without throwing.
            objSystemUsersManagement.DeleteSystemUser(DataGridView.SelectedRows(0).Cells("SystemUserId").Value)
            MessageBox.Show("Successfully deleted.", "Delete System User", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The reload with 0 clears any reselection, since the deleted row is gone.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
