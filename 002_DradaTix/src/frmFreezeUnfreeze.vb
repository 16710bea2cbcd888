' Lists freeze-month records for a chosen year in a grid and lets the user add, edit or delete
' them. Form load fills the year list and calls LoadDataGrid, which each action calls again to
' refresh the grid through objMasters. Add and edit open frmAddEditFreezeRecords modally, passing
' a FreezeMonthId (0 for a new record, plus the selected row's values for an edit). On an OK or
' Yes result they reload the grid with that id selected. Delete asks for confirmation, removes the
' record by id and reloads with no selection.
Imports FentaTec
Public Class frmFreezeUnfreeze

    Dim objMasters As New Masters()

    Private Sub frmFreezeUnfreeze_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Counting from -10 up to but not including 10 adds 20 years, from the current year minus
        ' 10 through the current year plus 9.
        Dim i As Integer = -10
        CbBxYear.Items.Clear()
        While i < 10
            CbBxYear.Items.Add(Now.Year + i)
            i += 1
        End While
        CbBxYear.Text = Now.Year
        LoadDataGrid()
    End Sub


    Public Sub LoadDataGrid(Optional ByVal selectedId As Integer = 0)
        Dim ds As New DataSet
        ' The combo's text is converted to Integer implicitly, so a typed value that is not a
        ' number fails here.
        Dim year As Integer = CbBxYear.Text

        objMasters.GetFreezeMonths(year, ds)
        DataGridView.DataSource = ds.Tables(0).DefaultView

        ' Zero means no row is re-selected; otherwise only the first row whose FreezeMonthId
        ' equals the given id is selected.
        If (selectedId <> 0) Then
            Dim i As Integer = 0
            For i = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("FreezeMonthId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' These columns are looked up by name after binding, so the table returned by
        ' GetFreezeMonths must contain all of them.
        DataGridView.Columns("FreezeMonthId").Visible = False
        DataGridView.Columns("FromDate").Visible = False
        DataGridView.Columns("ToDate").Visible = False
        DataGridView.Columns("FreezePayslips").Visible = False
        DataGridView.Columns("FreezeMonth").HeaderText = "Freeze Month"
        DataGridView.Columns("FreezeYear").HeaderText = "Freeze Year"
        DataGridView.Columns("FreezeDay").HeaderText = "Start Day"

    End Sub


    Private Sub BtnFilter_Click(sender As System.Object, e As System.EventArgs) Handles BtnFilter.Click
        LoadDataGrid()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Dim frmAddEditFreezeRecords As New frmAddEditFreezeRecords
        frmAddEditFreezeRecords.StartPosition = FormStartPosition.CenterParent
        frmAddEditFreezeRecords.WindowState = FormWindowState.Normal
        ' Id 0 marks a new record; the id is read back after the dialog closes so the grid can
        ' select that row.
        frmAddEditFreezeRecords.FreezeMonthId = 0

        Dim dreg = frmAddEditFreezeRecords.ShowDialog()
        If dreg = Windows.Forms.DialogResult.OK Or dreg = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(frmAddEditFreezeRecords.FreezeMonthId)
        End If

    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click

        If DataGridView.SelectedRows.Count > 0 Then

            Dim FrmFreezeRecord As New frmAddEditFreezeRecords
            ' Only the first selected row is used, and its values prefill the dialog.
            FrmFreezeRecord.FreezeMonthId = DataGridView.SelectedRows(0).Cells("FreezeMonthId").Value
            FrmFreezeRecord.FreezeMonth = DataGridView.SelectedRows(0).Cells("FreezeMonth").Value
            FrmFreezeRecord.FreezeYear = DataGridView.SelectedRows(0).Cells("FreezeYear").Value
            FrmFreezeRecord.FreezeDay = DataGridView.SelectedRows(0).Cells("FreezeDay").Value

            FrmFreezeRecord.StartPosition = FormStartPosition.CenterParent
            FrmFreezeRecord.WindowState = FormWindowState.Normal
            Dim dreg = FrmFreezeRecord.ShowDialog()
            If dreg = Windows.Forms.DialogResult.OK Or dreg = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(FrmFreezeRecord.FreezeMonthId)
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then

            If MessageBox.Show("Are you want to delete ?", Text, _
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' The cell value is turned into a string and then converted back to Integer on
            ' assignment.
            Dim FreezeMonthId As Integer = DataGridView.SelectedRows(0).Cells("FreezeMonthId").Value.ToString()
            objMasters.DeleteFreezeRecord(FreezeMonthId)
            MessageBox.Show("Successfully deleted.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' No id is passed, so no row is selected after the deletion.
            LoadDataGrid()

        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
