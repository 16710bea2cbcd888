' Gives an expired-license prompt two exits: open frmAbout modally and then close, or close at
' once.
Option Explicit On
Option Strict On

Imports FentaTec

Public Class frmLicenseExpiredForm

    Private Sub btn_updatelicenseKety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_updatelicenseKety.Click

        ' The form is hidden rather than closed so it can own the modal dialog, and it closes only
        ' after that dialog returns.
        Me.Visible = False
        Dim frmAbout As New frmAbout
        frmAbout.Owner = Me

        frmAbout.ShowDialog()

        Me.Close()


    End Sub

    Private Sub btn_logoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_logoff.Click
        Me.Close()

    End Sub
End Class
