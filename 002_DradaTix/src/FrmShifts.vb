Imports FentaTec
Public Class FrmShifts
    Dim objMasters As New Masters
    Private Sub FrmShifts_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Passing 0 loads the list without searching for a row to select.
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Rebinds the grid from a fresh DataSet on every call, so add, edit and delete all refresh
    ''' through here. If selectedId is not 0, the first row whose ShiftId equals it is selected.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        ' The 'WO' and 'H' shifts are left out of the list.
        objMasters.GetShifts(ds)
        ' The grid's columns come from the bound table, so every column name used below must exist
        ' in it. Otherwise Columns(...) returns Nothing and the property set throws.
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("ShiftId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id stays in the grid while hidden; edit and delete read it from the selected row.
        DataGridView.Columns("ShiftId").Visible = False
        DataGridView.Columns("ShiftCode").HeaderText = "Shift Code"
        DataGridView.Columns("BeginTime").HeaderText = "Begin Time"
        ' The 24-hour pattern shows a 2:05 pm begin time as "14:05:00".
        DataGridView.Columns("BeginTime").DefaultCellStyle.Format = "HH:mm:ss"
        DataGridView.Columns("EndTime").HeaderText = "End Time"
        DataGridView.Columns("EndTime").DefaultCellStyle.Format = "HH:mm:ss"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditShift
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' An id of 0 opens the dialog for a new shift. After the dialog closes, its ShiftId is
        ' passed to LoadDataGrid so that row is selected again; a value still at 0 selects
        ' nothing.
        objFrm.ShiftId = 0

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' OK and Yes both count as saved; any other result leaves the grid as it was.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.ShiftId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' With no row selected the button does nothing, unlike delete, which shows a message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditShift
            Dim row As DataGridViewRow = DataGridView.SelectedRows(0)
            objFrm.ShiftId = row.Cells("ShiftId").Value
            objFrm.TxtBxShift.Text = row.Cells("Shift").Value.ToString
            objFrm.txtCode.Text = row.Cells("ShiftCode").Value.ToString
            ' As frmMasterSettings loads its shift: only "0" clears a flag. The break times are
            ' stored as text.
            objFrm.chkNightShift.Checked = (row.Cells("IsNightShift").Value.ToString <> "0")
            ' The begin and end cells go straight into the pickers, while the break cells below
            ' are converted with CDate first.
            objFrm.TimePickerST.Value = row.Cells("BeginTime").Value
            objFrm.TimePickerET.Value = row.Cells("EndTime").Value
            If row.Cells("IsBreak1").Value.ToString = "0" Then
                objFrm.chkBreak1.Checked = False
                ' Only this branch disables the group; the checked branch leaves the group's
                ' Enabled state as it already is.
                objFrm.grpBreak1.Enabled = False
            Else
                objFrm.chkBreak1.Checked = True
                objFrm.TimePickerBR1ST.Value = CDate(row.Cells("Break1BeginTime").Value)
                objFrm.TimePickerBR1ET.Value = CDate(row.Cells("Break1EndTime").Value)
            End If
            If row.Cells("IsBreak2").Value.ToString = "0" Then
                objFrm.chkBreak2.Checked = False
                objFrm.grpBreak2.Enabled = False
            Else
                objFrm.chkBreak2.Checked = True
                objFrm.TimePickerBR2ST.Value = CDate(row.Cells("Break2BeginTime").Value)
                objFrm.TimePickerBR2ET.Value = CDate(row.Cells("Break2EndTime").Value)
            End If
            objFrm.chkFlexShift.Checked = (row.Cells("IsFlexShift").Value.ToString <> "0")
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.ShiftId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            ' Only Cancel stops the delete; OK continues.
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Shift", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' DeleteShift fills ErrorCode. A value of 1 means the shift is still assigned to
            ' employees; every other value is reported as a successful delete.
            objMasters.DeleteShift(DataGridView.SelectedRows(0).Cells("ShiftId").Value, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Employee with this shift exist.Unable to delete.", "Delete Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The grid is reloaded after either outcome, with no row reselected.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
