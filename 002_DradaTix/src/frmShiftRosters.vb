' Lists shift rosters in a grid and lets the user add, edit or delete them, or open the schedule
' of one roster. LoadDataGrid rebuilds the grid from objMasters.GetShiftRosters and is called
' after every change, with the id to reselect or 0. The edit, delete and schedule handlers all
' take their values from the first selected row through the ShiftRosterId, ShiftRosterName and
' Description columns. All dialogs are modal, so each handler continues only after the user closes
' them.
Imports FentaTec
Public Class frmShiftRosters
    Dim objMasters As New Masters
    Dim objUtilities As New Utilities

    Private Sub frmShiftRosters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDataGrid(0)
        CheckPermission()
    End Sub
    ''' <summary>
    ''' Binds the first table of a freshly filled DataSet. A nonzero SelectedId marks the first row
    ''' with that ShiftRosterId; for example, 3 selects the row for roster 3. With 0, or an id that
    ''' is not found, no row is marked.
    ''' </summary>
    Sub LoadDataGrid(ByVal SelectedId As Integer)
        Dim dsRoster As New DataSet
        objMasters.GetShiftRosters(dsRoster)
        DataGridView.DataSource = dsRoster.Tables(0).DefaultView

        If SelectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("ShiftRosterId").Value = SelectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' The hidden id column is still readable from row cells by the edit, delete and schedule
        ' handlers.
        DataGridView.Columns("ShiftRosterId").Visible = False
        ' Only the caption changes; the handlers still address the column as ShiftRosterName.
        DataGridView.Columns("ShiftRosterName").HeaderText = "Shift Roster Name"
    End Sub
    Private Sub CheckPermission()

    End Sub

    ''' <summary>
    ''' Starts the editor in add mode with an id of 0 and empty name and description.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim objfrmAddEditShiftRoster As New frmAddEditShiftRoster
        objfrmAddEditShiftRoster.StartPosition = FormStartPosition.CenterParent
        objfrmAddEditShiftRoster.WindowState = FormWindowState.Normal
        'Clear the controls
        objfrmAddEditShiftRoster.ShiftRosterId = 0
        objfrmAddEditShiftRoster.txtShiftRosterName.Text = ""
        objfrmAddEditShiftRoster.txtDescription.Text = ""
        Dim result As DialogResult
        result = objfrmAddEditShiftRoster.ShowDialog()
        ' OK and Yes both trigger a reload that reselects the id the dialog holds after closing.
        If result = System.Windows.Forms.DialogResult.OK Or result = System.Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objfrmAddEditShiftRoster.ShiftRosterId)
        End If
    End Sub

    ''' <summary>
    ''' Without a selected row the click is ignored. Otherwise the first selected row's id, name and
    ''' description seed the editor.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objfrmAddEditShiftRoster As New frmAddEditShiftRoster
            objfrmAddEditShiftRoster.ShiftRosterId = DataGridView.SelectedRows(0).Cells("ShiftRosterId").Value
            objfrmAddEditShiftRoster.txtShiftRosterName.Text = DataGridView.SelectedRows(0).Cells("ShiftRosterName").Value
            objfrmAddEditShiftRoster.txtDescription.Text = DataGridView.SelectedRows(0).Cells("Description").Value
            objfrmAddEditShiftRoster.StartPosition = FormStartPosition.CenterParent
            objfrmAddEditShiftRoster.WindowState = FormWindowState.Normal
            Dim result As DialogResult
            result = objfrmAddEditShiftRoster.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Or result = System.Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objfrmAddEditShiftRoster.ShiftRosterId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirms, then deletes the first selected roster by id, or shows an error message when
    ''' nothing is selected.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iRetValue As Integer
        Dim iRosterId As Integer

        If DataGridView.SelectedRows.Count > 0 Then
            Dim iResult As Integer = MessageBox.Show("Are you want to delete ?", "Delete Shift Roster", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If iResult = DialogResult.Cancel Then
                Exit Sub
            Else
                ' DeleteShiftRoster reports through iRetValue, which is reset first. A value of 1
                ' means employees still use the roster, and anything else is reported as success.
                iRetValue = 0
                ' The id is read as text and converted back to Integer on assignment.
                iRosterId = (DataGridView.SelectedRows(0).Cells("ShiftRosterId").Value.ToString)
                objMasters.DeleteShiftRoster(iRosterId, iRetValue)
                If iRetValue = 1 Then
                    'Dependant Records exist.cannot delete
                    MessageBox.Show("Employee with this shiftroster exist.Unable to delete.", "Delete ShiftRoster", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Successfully deleted.", "Delete ShiftRoster", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' Reloads in either case, with no row reselected.
                LoadDataGrid(0)
            End If
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the schedule for the first selected roster, passing its id and name. With no selection
    ''' nothing happens, and the grid is not reloaded after the dialog closes.
    ''' </summary>
    Private Sub btnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchedule.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objfrmShiftRosterSchedule As New frmShiftRosterSchedule
            objfrmShiftRosterSchedule.ShiftRosterId = DataGridView.SelectedRows(0).Cells("ShiftRosterId").Value
            objfrmShiftRosterSchedule.ShiftRosterName = DataGridView.SelectedRows(0).Cells("ShiftRosterName").Value
            objfrmShiftRosterSchedule.ShowDialog()
        End If
    End Sub
End Class
