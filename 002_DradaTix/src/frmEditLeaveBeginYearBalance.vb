' Sets one actual-leave value for a chosen year across lists of employees and leave types. The
' caller fills the public lists and Year before showing the form, and the update button validates
' the text, saves it and closes the form.
Imports FentaTec.EmployeeManagement
Public Class frmEditLeaveBeginYearBalance
    Dim AscDssc As String = " Asc"
    Public EmployeeId As Int32
    Public Year As String
    Public LeaveTypeId As Int32
    ''' <summary>
    ''' Only these two lists and Year reach the update call. EmployeeId and LeaveTypeId are not read
    ''' in this form.
    ''' </summary>
    Public arrEmployeeId As New ArrayList
    Public arrLeaveTypeId As New ArrayList

    Private Sub frmEditLeaveBeginYearBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn_update_Click(sender As System.Object, e As System.EventArgs) Handles btn_update.Click

        Dim ObjEmployeeManagement As New FentaTec.EmployeeManagement()
        Dim intUpdated As Integer
        ' Empty or non-numeric text stops here, before any update is attempted.
        If (ValidateInteger(Me.txt_actualleave.Text) = False) Then
            MessageBox.Show("Please enter actual leave as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        intUpdated = 0
        ObjEmployeeManagement.UpdateActualLeavesByEmployeeIdAndYear(Me.arrEmployeeId, Me.arrLeaveTypeId, Me.Year, CDbl(Me.txt_actualleave.Text), intUpdated)
        MessageBox.Show("Actual Leaves Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        MyClass.Close()
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        MyClass.Close()
    End Sub

    Private Function ValidateInteger(ByVal strValue) As Boolean
        Dim lngValue As Int32
        Try
            ' CInt throws on non-numeric text or text outside the Int32 range, and every such
            ' exception becomes False.
            lngValue = CInt(strValue)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Class
