Imports FentaTec
Public Class FrmDesignations
    Dim objMasters As New Masters
    Private Sub FrmDesignations_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Reloads every designation and selects the row whose DesignationId equals selectedId. With 0,
    ''' or with an id not found, the loop selects nothing.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        objMasters.GetDesignations(ds)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("DesignationId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id column is hidden but kept, because Edit and Delete read it from the selected row.
        DataGridView.Columns("DesignationId").Visible = False
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditDesignation
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' Id 0 opens the dialog for a new designation.
        objFrm.DesignationId = 0

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' OK and Yes both count as saved. The grid then reselects whatever DesignationId the
        ' dialog holds after it closes.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.DesignationId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' With no selected row, Edit does nothing and shows no message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditDesignation
            ' The dialog's id, name, grade and description are set from the selected row before it
            ' opens, so it shows the current values.
            objFrm.DesignationId = DataGridView.SelectedRows(0).Cells("DesignationId").Value
            objFrm.TxtBxDegn.Text = DataGridView.SelectedRows(0).Cells("Designation").Value.ToString
            objFrm.txtGrade.Text = DataGridView.SelectedRows(0).Cells("Grade").Value.ToString
            objFrm.TxtBxDegnDesp.Text = DataGridView.SelectedRows(0).Cells("Description").Value.ToString
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.DesignationId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Designation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' ErrorCode 1 means employees still hold this designation, and the row stays. The grid
            ' reloads in either case.
            objMasters.DeleteDesignation(DataGridView.SelectedRows(0).Cells("DesignationId").Value, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Employee with this designation exist.Unable to delete.", "Delete Designation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Designation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
