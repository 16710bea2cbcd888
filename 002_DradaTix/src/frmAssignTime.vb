''' <summary>
''' Modal dialog for picking a date and time, preset to now on load. Only OK copies the picker value
''' into the public selectedTime field, so callers should read it after an OK result.
''' </summary>
Public Class frmAssignTime
    Public selectedTime As DateTime

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        selectedTime = DateTimePicker1.Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAssignTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateTimePicker1.Value = DateTime.Now
    End Sub
End Class
