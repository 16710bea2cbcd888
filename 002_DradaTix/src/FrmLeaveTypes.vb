Imports FentaTec
Public Class FrmLeaveTypes
    Dim objMasters As New Masters
    Private Sub FrmLeaveTypes_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Reloads every leave type and selects the row whose LeaveTypeId equals selectedId. With 0, or
    ''' with an id not found, nothing is picked.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        objMasters.GetLeaveTypes(ds)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("LeaveTypeId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id column is hidden but kept, because Edit and Delete read it from the selected row.
        DataGridView.Columns("LeaveTypeId").Visible = False
        DataGridView.Columns("LeaveType").HeaderText = "Leave Type"
        DataGridView.Columns("LeaveTypeCode").HeaderText = "Code"
        DataGridView.Columns("CarryForwardLimit").HeaderText = "Carry Forward Limit"
        DataGridView.Columns("YearlyLimit").HeaderText = "Yearly Limit"
        DataGridView.Columns("IsPaidLeave").HeaderText = "Paid Leave"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditLeaveType
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' Id 0 opens the dialog for a new leave type.
        objFrm.LeaveTypeId = 0

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' OK and Yes both count as saved. The grid reselects the LeaveTypeId the dialog holds
        ' after it closes.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.LeaveTypeId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' With no selected row, Edit does nothing and shows no message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditLeaveType
            ' The selected row is read once, and all seven dialog fields are filled from it before
            ' ShowDialog.
            Dim row As DataGridViewRow = DataGridView.SelectedRows(0)
            objFrm.LeaveTypeId = row.Cells("LeaveTypeId").Value
            objFrm.TxtBxType.Text = row.Cells("LeaveType").Value.ToString
            objFrm.txtLeaveTypeCode.Text = row.Cells("LeaveTypeCode").Value.ToString
            objFrm.TxtBxDesp.Text = row.Cells("Description").Value.ToString
            ' Both limits go into the dialog as the cells' text, so a blank cell gives an empty
            ' box.
            objFrm.TxtBxCFLimit.Text = row.Cells("CarryForwardLimit").Value.ToString
            objFrm.TxtBxYearLimit.Text = row.Cells("YearlyLimit").Value.ToString
            ' The box is checked only when the cell's text is exactly "1". A blank or any other
            ' text leaves it clear.
            objFrm.ChBxPL.Checked = (row.Cells("IsPaidLeave").Value.ToString = "1")
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.LeaveTypeId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Leave Type", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' ErrorCode 1 means leave records still use this type, and the row stays. The grid
            ' reloads either way.
            objMasters.DeleteLeaveType(DataGridView.SelectedRows(0).Cells("LeaveTypeId").Value, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Leave records with this leave type exist.Unable to delete.", "Delete Leave Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Leave Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
