' Dialog that edits how many leaves one employee is allocated for one leave type and year. The
' caller fills the public fields before showing it, then reads DialogResult: OK after the number
' is saved, Cancel otherwise.
Imports FentaTec

Public Class frmEditEmployeeLeaveType

    ''' <summary>
    ''' The form never changes these fields; OK passes them on as they were set.
    ''' </summary>
    Public SystemUserId As Integer
    Public EmployeeLeaveTypeId As Integer
    Public EmployeeId As Integer
    Public Year As Integer
    Public LeaveTypeId As Integer

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        Dim emp As New EmployeeManagement
        Dim NoOfAllocatedLeaves As Double = 0.0

        Try
            ' If the text does not convert to a Double (empty or non-numeric), the user is
            ' told and nothing is saved.
            NoOfAllocatedLeaves = CType(txtLeavesAllocated.Text.Replace("'", "").Replace("#", "@123456"), Double)
        Catch ex As Exception
            MessageBox.Show("Please enter a valid number of allocated leaves.")
            Exit Sub
        End Try

        ' If this call throws, DialogResult is never set to OK.
        emp.EditEmployeeLeaveType(NoOfAllocatedLeaves, EmployeeId, Year, LeaveTypeId, EmployeeLeaveTypeId, SystemUserId)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is saved on cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEditEmployeeLeaveType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
