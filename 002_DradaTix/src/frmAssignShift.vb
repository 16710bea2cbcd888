''' <summary>
''' Shows the shifts loaded at form load and, on OK, either saves the chosen shift to a shift roster
''' or leaves its id in ShiftId for the caller. The save path runs only when the caller sets
''' AssignShiftRosterId beforehand, and passes the shift's id, name and TotalDatelist.
''' </summary>
Public Class frmAssignShift
    Public ShiftId As Integer
    Public AssignShiftRosterId As Integer = 0
    Public TotalDatelist As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The default of 0 means no roster was given, so nothing is saved.
        If AssignShiftRosterId <> 0 Then
            Dim m As New FentaTec.Masters
            Dim Msg As Integer
            Msg = 0
            m.AddEditShiftRosterShifts(cmbShifts.SelectedValue, AssignShiftRosterId, cmbShifts.Text, TotalDatelist, Msg)
            ' Any nonzero Msg after the call is reported as a failure.
            If Msg <> 0 Then
                MessageBox.Show("Error while assigning shift to Shift Roster", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("ShiftRoster Shift Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ShiftId = cmbShifts.SelectedValue
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAssignShift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim m As New FentaTec.Masters
        Dim ds As New DataSet
        m.GetShifts(ds, True)
        cmbShifts.DataSource = ds.Tables(0)
        cmbShifts.DisplayMember = "Shift"
        cmbShifts.ValueMember = "ShiftId"
    End Sub
End Class
