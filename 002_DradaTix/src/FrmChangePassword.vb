' Lets the logged-in user set a new password. Save checks the two text boxes, passes the new value
' with LoggedInUserId to SystemUsersManagement.ChangePassword, shows a confirmation and closes the
' form, while Cancel only closes it.
Imports System.Windows.Forms
Imports FentaTec

Public Class FrmChangePassword

    Private Sub FrmChangePassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TxtBxNewPwd.Clear()
        TxtBxCnfPwd.Clear()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim _SystemUsersManagement As New SystemUsersManagement
        Dim ConfirmPwd As String
        Dim NewPwd As String
        Dim UserId As String = ""

        NewPwd = TxtBxNewPwd.Text
        ConfirmPwd = TxtBxCnfPwd.Text

        ' Trim is used only for this check, so a password of nothing but spaces is rejected, but
        ' one with leading or trailing spaces is saved as typed.
        If NewPwd.Trim = "" Then
            MessageBox.Show("Password cannot be blank.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        ElseIf Not NewPwd.Equals(ConfirmPwd) Then
            ' Equals compares exactly and is case-sensitive, so "Abc" and "abc" are reported as
            ' not matching.
            MessageBox.Show("New password and Confirm password are not same.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        _SystemUsersManagement.ChangePassword(LoggedInUserId, NewPwd)
        MessageBox.Show("Password changed.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Close()
    End Sub
End Class
