' Edits the amount of one payslip component: the caller sets the public IDs, and OK converts the
' typed amount and saves it through EmployeeManagement, closing with OK only if the save doesn't
' throw.
Imports FentaTec
Public Class frmAddEditPayslipComponent
    ''' <summary>
    ''' Set by the caller before showing the form; OK passes them unchanged to
    ''' EditEmployeePayslipComponent.
    ''' </summary>
    Public SystemUserId As Integer
    Public EmployeePaySlipComponentId As Integer
    Public EmployeePaySlipId As Integer
    Public PayrollComponentId As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim EmployeeMgt As New EmployeeManagement
        Dim amount As Double = 0
        Try
            ' Apostrophes are stripped before the implicit conversion to Double, so "12'5" becomes
            ' 125; non-numeric text throws into the Catch.
            amount = (txtAmount.Text.Replace("'", "").Replace("#", "@123456"))
            EmployeeMgt.EditEmployeePayslipComponent(amount, EmployeePaySlipId, PayrollComponentId, EmployeePaySlipComponentId, SystemUserId)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ' Returning here leaves the dialog open so the user can correct the amount.
            Exit Sub
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmAddEditPayslipComponent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
