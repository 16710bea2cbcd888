''' <summary>
''' Dialog that checks a payroll component's name, sort order and type, then hands them to
''' FentaTec.Masters.AddPayrollComponent. It closes with OK unless that call reports a duplicate.
''' The caller sets PayRollComponentId before showing it; zero means add, which the Load handler
''' shows in the title.
''' </summary>
Public Class frmAddEditPayRollComponent
    ''' <summary>
    ''' Zero selects add mode; any other value is passed straight to AddPayrollComponent.
    ''' </summary>
    Public PayRollComponentId As Integer

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If txtPayrollComponent.Text.Trim = "" Then
            MessageBox.Show("PayrollComponent Name cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A blank or non-numeric entry such as "abc" makes CInt throw, and the empty Catch leaves
        ' this at zero.
        Dim SortOrder As Integer = 0
        Try
            SortOrder = CInt(txtSortOrder.Text)
        Catch ex As Exception

        End Try
        Dim objMaster As New FentaTec.Masters
        ' Read after the call below; a value of 1 means the name is a duplicate.
        Dim IsDuplicate As Integer = 0
        Dim strType As String
        ' Any state other than Payable being checked, including neither option selected, saves as
        ' Deductable.
        If rdlPayable.Checked = True Then
            strType = "Payable"
        Else
            strType = "Deductable"
        End If
        ' Single quotes are removed and each # becomes @123456, so "A#1'x" is saved as
        ' "A@1234561x".
        objMaster.AddPayrollComponent(txtPayrollComponent.Text.Replace("'", "").Replace("#", "@123456"), _
                                      txtDescription.Text.Replace("'", "").Replace("#", "@123456"), CStr(SortOrder), strType, PayRollComponentId, IsDuplicate)
        If IsDuplicate = 1 Then
            MessageBox.Show("Duplicate PayRoll Component.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddEditPayRollComponent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If PayRollComponentId = 0 Then
            Me.Text = "Add PayRoll Component"
        Else
            Me.Text = "Edit PayRoll Component"
        End If
    End Sub
End Class
