Imports FentaTec
Public Class FrmHolidayGroups
    Dim objMasters As New Masters
    Private Sub FrmHolidayGroups_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Reloads the holiday groups and selects the row whose HolidayGroupId equals selectedId. With
    ''' 0, or with an id not present, no row is picked.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        ' The default 'General Holidays' group is listed too.
        objMasters.GetHolidayGroups(ds, True)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("HolidayGroupId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id column is hidden but kept, because Edit and Delete read it from the selected row.
        DataGridView.Columns("HolidayGroupId").Visible = False
        DataGridView.Columns("HolidayGroupName").HeaderText = "Holiday Group"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditHolidayGroup
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' Id 0 opens the dialog for a new holiday group.
        objFrm.HolidayGroupId = 0

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' OK and Yes both count as saved. The grid reselects the HolidayGroupId the dialog holds
        ' after it closes.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.HolidayGroupId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' With no selected row, Edit does nothing and shows no message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditHolidayGroup
            ' The dialog's id, name and description come from the selected row, so it opens with
            ' the current values.
            objFrm.HolidayGroupId = DataGridView.SelectedRows(0).Cells("HolidayGroupId").Value
            objFrm.TxtBxHolidayGroup.Text = DataGridView.SelectedRows(0).Cells("HolidayGroupName").Value.ToString
            objFrm.TxtBxDesp.Text = DataGridView.SelectedRows(0).Cells("Description").Value.ToString
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.HolidayGroupId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            ' The same refusal as FrmAddEditHolidayGroup gives for the default group.
            If DataGridView.SelectedRows(0).Cells("HolidayGroupName").Value.ToString = "General Holidays" Then
                ' The check compares the name text only. It runs before the confirmation, so the
                ' default group never reaches DeleteHolidayGroup.
                MessageBox.Show("Cannot edit/delete this default group.", "Delete Holiday Group", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Holiday Group", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' Any error code other than 1 or 2 is reported as success.
            objMasters.DeleteHolidayGroup(DataGridView.SelectedRows(0).Cells("HolidayGroupId").Value, ErrorCode)
            ' 1: an employee has it as an optional holiday group; 2: it still holds holidays.
            If ErrorCode = 1 Then
                MessageBox.Show("Employee with this holiday group exist.Unable to delete.", "Delete Holiday Group", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ErrorCode = 2 Then
                MessageBox.Show("Holidays in this holiday group exist.Unable to delete.", "Delete Holiday Group", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Holiday Group", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The grid reloads whatever the outcome, with no row preselected.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
