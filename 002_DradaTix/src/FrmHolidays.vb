''' <summary>
''' Lists holidays for a chosen year and holiday group in a grid, and lets the user add, edit or
''' delete them. The load handler fills the year and group lists before the first grid load, because
''' LoadDataGrid reads both controls. Additions and edits happen in a FrmAddEditHoliday dialog,
''' after which the grid is reloaded with the saved holiday selected. Deletion asks for
''' confirmation, then reloads the grid with no row selected.
''' </summary>
Public Class FrmHolidays
    Dim objMasters As New FentaTec.Masters
    Dim objUtilities As New Utilities
    Private Sub FrmHolidays_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The loop adds 20 years, from ten before the current year through nine after it, so the
        ' current year is the eleventh item.
        Dim i As Integer = -10

        CbBxYear.Items.Clear()

        While i < 10
            CbBxYear.Items.Add(Now.Year + i)
            i = i + 1
        End While

        CbBxYear.Text = Now.Year
        ' Groups must be bound before LoadDataGrid, which passes the selected group id to the
        ' query.
        LoadHolidayGroup()
        LoadDataGrid(0)
        CheckPermission()
    End Sub
    Private Sub LoadHolidayGroup()
        Dim ds As New DataSet
        Dim dr As DataRow

        objMasters.GetHolidayGroups(ds, True)

        drpHolidayGroup.DisplayMember = "HolidayGroupName"
        drpHolidayGroup.ValueMember = "HolidayGroupId"

        ' The --All-- entry with id 0 is added only when there are at least two groups, so a
        ' single group is selected directly.
        If ds.Tables(0).Rows.Count > 1 Then
            dr = ds.Tables(0).NewRow
            dr("HolidayGroupId") = 0
            dr("HolidayGroupName") = "--All--"
            ds.Tables(0).Rows.InsertAt(dr, 0)
        End If
        drpHolidayGroup.DataSource = ds.Tables(0).DefaultView
    End Sub
    Private Sub CheckPermission()

    End Sub

    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim ds As DataSet = New DataSet
        Dim yr As Integer = CbBxYear.Text

        Try
            objMasters.GetHolidays(yr, drpHolidayGroup.SelectedValue.ToString, ds)
            DataGridView.DataSource = ds.Tables(0).DefaultView

            ' With a nonzero id, only the first row whose HolidayId matches is selected, and if
            ' none matches no row is changed.
            If selectedId <> 0 Then
                For i As Integer = 0 To DataGridView.Rows.Count - 1
                    If DataGridView.Rows(i).Cells("HolidayId").Value = selectedId Then
                        DataGridView.Rows(i).Selected = True
                        Exit For
                    End If
                Next
            End If

            ' These columns come from the bound table, so a result without them throws and is
            ' reported by the Catch block.
            DataGridView.Columns("HolidayId").Visible = False
            DataGridView.Columns("HolidayGroupId").Visible = False
            DataGridView.Columns("HolidayDate").HeaderText = "Holiday Date"
            DataGridView.Columns("HolidayDate").DefaultCellStyle.Format = "dd-MMM-yyyy"
        Catch ex As Exception
            ' With no groups bound, SelectedValue is Nothing and the ToString call above fails,
            ' which is shown as a missing group rather than the raw error.
            If drpHolidayGroup.SelectedValue Is Nothing Then
                MessageBox.Show("Please add holiday group first.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    Private Sub BtnFilter_Click(sender As Object, e As EventArgs) Handles BtnFilter.Click
        LoadDataGrid(0)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim objFrm As FrmAddEditHoliday = New FrmAddEditHoliday

        objFrm.StartPosition = FormStartPosition.CenterParent
        objFrm.WindowState = FormWindowState.Normal

        ' A HolidayId of 0 marks a new holiday, and after OK or Yes the grid reselects by the
        ' HolidayId the dialog holds, so the new row is selected only if the dialog sets it.
        objFrm.HolidayId = 0
        objFrm.HolidayGroupId = 0
        objFrm.TxtBxName.Text = ""
        objFrm.DTPickerHDate.Value = Now.ToString("yyyy-MM-dd 00:00:00")

        Dim dlgResut As DialogResult = objFrm.ShowDialog()
        If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objFrm.HolidayId)
        End If
        objFrm.Dispose()

    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Without a selected row nothing happens, whereas delete shows a message.
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objFrm As FrmAddEditHoliday = New FrmAddEditHoliday

            objFrm.HolidayId = DataGridView.SelectedRows(0).Cells("HolidayId").Value
            objFrm.HolidayGroupId = DataGridView.SelectedRows(0).Cells("HolidayGroupId").Value
            objFrm.TxtBxName.Text = DataGridView.SelectedRows(0).Cells("Holiday").Value
            objFrm.DTPickerHDate.Value = CDate(DataGridView.SelectedRows(0).Cells("HolidayDate").Value).ToString("yyyy-MM-dd 00:00:00")
            objFrm.StartPosition = FormStartPosition.CenterParent
            objFrm.WindowState = FormWindowState.Normal

            Dim dlgResut As DialogResult = objFrm.ShowDialog()

            If dlgResut = Windows.Forms.DialogResult.OK Or dlgResut = Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objFrm.HolidayId)
            End If
            objFrm.Dispose()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim dResult As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Holiday", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            ' Only Cancel aborts, and OK deletes the first selected row.
            If dResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim Hid As Integer = DataGridView.SelectedRows(0).Cells("HolidayId").Value.ToString
            objMasters.DeleteHoliday(Hid)
            MessageBox.Show("Successfully deleted.", "Delete Holiday", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadDataGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
