' Asks for a user name and password and reports the outcome to the caller through DialogResult. If
' the caller sets LoggedInUserId above zero before showing the form, the name is looked up and
' locked. Otherwise the name is typed freely. OK calls Login and accepts only when it returns at
' least one row.
Option Explicit On
Option Strict On

Imports System.Data
Imports FentaTec


Public Class frmPasswordAuthentication

    ''' <summary>
    ''' Set this before the form loads; zero or less means no user is preset.
    ''' </summary>
    Public LoggedInUserId As Integer = 0
    Private obj As New SystemUsersManagement

    Private Sub frmPasswordAuthentication_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtUserName.Text = ""
        txtPwd.Text = ""
        If LoggedInUserId > 0 Then
            txtUserName.Enabled = False
            loadUserName()
        Else
            txtUserName.Enabled = True
        End If
    End Sub

    Private Sub loadUserName()
        Dim dsSet As New DataSet
        obj.GetSystemUserDetails(LoggedInUserId, dsSet)
        ' If no row matches the id, the name box stays empty and disabled.
        If dsSet.Tables(0).Rows.Count > 0 Then
            txtUserName.Text = CStr(dsSet.Tables(0).Rows(0).Item("UserName"))
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim dsSet As New DataSet
        obj.Login(txtUserName.Text, txtPwd.Text, dsSet)
        If dsSet.Tables(0).Rows.Count > 0 Then
            txtPwd.Text = ""
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Access denied.", "Authentication failed.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The password is cleared after every attempt, failures included, so each retry starts
        ' blank.
        txtPwd.Text = ""
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
