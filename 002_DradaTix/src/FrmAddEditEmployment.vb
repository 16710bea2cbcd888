' Dialog that saves an employment type name and description through Masters.AddEditEmploymentType.
' The caller sets EmploymentTypeId first: zero adds a record and any other value edits that
' record. The caller learns the outcome from DialogResult.
Imports FentaTec
Public Class FrmAddEditEmployment
    Public EmploymentTypeId As Integer
    Private Sub FrmAddEditEmployment_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If EmploymentTypeId = 0 Then
            Me.Text = "Add Employment Type"
        Else
            Me.Text = "Edit Employment Type"
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        If TxtBxEmpType.Text.Trim = "" Then
            MessageBox.Show("Employment Type Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objmaster As New Masters
        Dim resultvalue As Integer = 0
        ' Apostrophes are removed and each # becomes "@123456" in both texts before saving, so
        ' "A#B's" is sent as "A@123456Bs".
        objmaster.AddEditEmploymentType(TxtBxEmpType.Text.Replace("'", "").Replace("#", "@123456"), TxtBxDesp.Text.Replace("'", "").Replace("#", "@123456"), Me.EmploymentTypeId, resultvalue)
        ' Only a result of 1 is a duplicate; the form stays open so the name can be changed.
        If resultvalue = 1 Then
            MessageBox.Show("Duplicate Employment Type Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
