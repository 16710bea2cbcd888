Imports FentaTec
Public Class FrmAttendanceRules
    ''' <summary>
    ''' Data access object used for every read and delete on this form.
    ''' </summary>
    Dim objMasters As New Masters
    Private Sub FrmAttendanceRules_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadDataGrid(0)
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh copy of the rules; selectedId 0, or an id not in the list,
    ''' selects nothing.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As New DataSet
        objMasters.GetAttendanceRules(ds)
        ' Setting DataSource creates the grid's columns from the table, so the column changes
        ' below must come after it.
        DataGridView.DataSource = ds.Tables(0).DefaultView

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                ' The cell value is compared by late binding, so a numeric id column matches the
                ' Integer argument.
                If DataGridView.Rows(i).Cells("AttendanceRuleId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The id stays in the grid, hidden, because the edit and delete handlers read it from the
        ' selected row.
        DataGridView.Columns("AttendanceRuleId").Visible = False
        DataGridView.Columns("AttendanceRule").HeaderText = "Attendance Rule"
        DataGridView.Columns("AttendanceFormula").HeaderText = "Attendance Formula"
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As New FrmAddEditAttendanceRules
        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal
        ' 0 tells the dialog to add a new rule; after OK or Yes the id the dialog then holds is
        ' reselected.
        objFrm.AttendanceRuleId = 0

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        ' Any other result, such as Cancel, leaves the grid as it was.
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.AttendanceRuleId)
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As New FrmAddEditAttendanceRules
            ' Only the first selected row is edited.
            Dim row As DataGridViewRow = DataGridView.SelectedRows(0)
            objFrm.AttendanceRuleId = row.Cells("AttendanceRuleId").Value
            ' The dialog's LoadComboBox puts the formula and the weekly strings into its controls.
            objFrm.AttendanceFormula = row.Cells("AttendanceFormula").Value.ToString
            objFrm.WeeklyOff1 = row.Cells("WeeklyOff1").Value.ToString
            objFrm.WeeklyOff2 = row.Cells("WeeklyOff2").Value.ToString
            objFrm.WeeklyHalfDay = row.Cells("WeeklyHalfDay").Value.ToString
            objFrm.TxtBxName.Text = row.Cells("AttendanceRule").Value.ToString
            objFrm.txtLateGraceTime.Text = row.Cells("LateComingGraceTime").Value.ToString
            objFrm.txtEarlyGoingGraceTime.Text = row.Cells("EarlyGoingGraceTime").Value.ToString
            objFrm.txtHalfDayMins.Text = row.Cells("HalfDayDuration").Value.ToString
            objFrm.txtAbsentMinutes.Text = row.Cells("FullDayDuration").Value.ToString
            ' Only the text "0" leaves the box unchecked; a DBNull cell turns into "" and checks
            ' it.
            objFrm.chkDeductBreakHrs.Checked = (row.Cells("DeductBreakHrs").Value.ToString <> "0")
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()
            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.AttendanceRuleId)
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Attendance Rule", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim ErrorCode As Integer = 0
            ' ErrorCode is filled by the call: 1 means employees still use the rule, and every
            ' other value is reported as a successful delete.
            objMasters.DeleteAttendanceRule(DataGridView.SelectedRows(0).Cells("AttendanceRuleId").Value, ErrorCode)
            If ErrorCode = 1 Then
                MessageBox.Show("Employee with this attendance rule exist.Unable to delete.", "Delete Attendance Rule", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Attendance Rule", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Reloaded in both cases, which also clears the selection.
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
