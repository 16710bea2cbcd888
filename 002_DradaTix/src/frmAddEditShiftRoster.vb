Imports FentaTec

Public Class frmAddEditShiftRoster
    ''' <summary>
    ''' Zero means a new roster; after a save it holds the roster's id. The caller fills
    ''' txtShiftRosterName and txtDescription before showing the dialog.
    ''' </summary>
    Public ShiftRosterId As Integer

    Private Sub frmAddEditShiftRoster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ShiftRosterId = 0 Then
            Me.Text = "Add Shift Roster"
        Else
            Me.Text = "Edit Shift Roster"
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If txtShiftRosterName.Text.Trim = "" Then
            MessageBox.Show("Shift Roster Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objMasters As New Masters
        Dim ErrorCode As Integer = 0
        objMasters.AddEditShiftRoster(txtShiftRosterName.Text.Replace("'", "").Replace("#", "@123456"), ShiftRosterId, txtDescription.Text.Replace("'", "").Replace("#", "@123456"), ErrorCode)
        ' 1 means a duplicate name; the dialog stays open so it can be changed.
        If ErrorCode = 1 Then
            MessageBox.Show("Duplicate Shift Roster Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
