Imports FentaTec
Public Class FrmCompanies
    ''' <summary>
    ''' Data access object used for every read and delete on this form.
    ''' </summary>
    Dim objMasters As New Masters
    Private Sub FrmCompanies_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' selectedId 0 selects nothing; otherwise the row with that CompanyId is selected after
    ''' rebinding.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        ' Lists the companies the logged-in user has access to.
        objMasters.GetCompanies(ds, LoggedInUserId)
        ' The logo is not listed (Mono's grid makes no column for it).
        ds.Tables(0).Columns.Remove("Logo")
        ' Columns are created from the table when DataSource is set, so the removal above must
        ' come first and the header changes below after.
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                ' Late-bound comparison of the cell with the Integer id.
                If DataGridView.Rows(i).Cells("CompanyId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        DataGridView.Columns("CompanyId").Visible = False
        DataGridView.Columns("CompanyName").HeaderText = "Company Name"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditCompanies
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' CompanyId is text on the dialog; "0" asks it for a new company.
        objFrm.CompanyId = "0"

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            ' The dialog's CompanyId string is converted to the Integer parameter here; if it is
            ' still "0", nothing is selected.
            LoadDataGrid(objFrm.CompanyId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditCompanies
            ' The dialog loads the company, its logo and its documents itself.
            objFrm.CompanyId = DataGridView.SelectedRows(0).Cells("CompanyId").Value.ToString
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            ' Any other result, such as Cancel, leaves the grid as it was.
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.CompanyId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Company", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' The id is passed as text. ErrorCode 1 means departments still belong to the company;
            ' every other value is reported as a successful delete.
            objMasters.DeleteCompany(DataGridView.SelectedRows(0).Cells("CompanyId").Value.ToString, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Departments in this company exist.Unable to delete.", "Delete Company", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Company", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Reloaded either way, which also clears the selection.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
