Imports FentaTec

''' <summary>
''' Keeps the SMTP settings in the Masters keys that frmForgotPassword and EssManagement.Sendmail
''' read. EnableSSL is stored as "1" or "0". A '#' is passed as "@123456", which DatabaseOp turns back into '#'.
''' </summary>
Public Class frmEmailerSetup
    Dim objMasters As New Masters

    Private Sub frmEmailerSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SMTPServer As String = ""
        Dim SMTPPort As String = ""
        Dim SMTPEmail As String = ""
        Dim SMTPPassword As String = ""
        Dim EnableSSL As String = ""

        ' The key names mix a bare form (SMTPServer, EnableSSL) with a "txt" prefix; BtnSave_Click
        ' writes exactly these five names, so a rename has to be made on both sides or saved
        ' values are not read back here.
        objMasters.GetMasterKey("SMTPServer", SMTPServer)
        objMasters.GetMasterKey("txtSMTPPort", SMTPPort)
        objMasters.GetMasterKey("txtSMTPEmail", SMTPEmail)
        objMasters.GetMasterKey("txtSMTPPassword", SMTPPassword)
        objMasters.GetMasterKey("EnableSSL", EnableSSL)

        txtSMTPServer.Text = SMTPServer
        txtSMTPPort.Text = SMTPPort
        txtSMTPEmail.Text = SMTPEmail
        txtSMTPPassword.Text = SMTPPassword
        ' Only the exact text "1" checks the box; an empty value or any other text leaves SSL
        ' unchecked.
        chkEnableSSL.Checked = (EnableSSL = "1")
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim EnableSSL As String = "0"
        If chkEnableSSL.Checked Then
            EnableSSL = "1"
        End If

        ' Every '#' in each text field becomes the marker, so a password "ab#c" is stored as
        ' "ab@123456c"; the port is stored as typed, with no numeric check.
        objMasters.SetMasterKey("SMTPServer", txtSMTPServer.Text.Replace("#", "@123456"))
        objMasters.SetMasterKey("txtSMTPPort", txtSMTPPort.Text.Replace("#", "@123456"))
        objMasters.SetMasterKey("txtSMTPEmail", txtSMTPEmail.Text.Replace("#", "@123456"))
        objMasters.SetMasterKey("txtSMTPPassword", txtSMTPPassword.Text.Replace("#", "@123456"))
        ' The SSL flag is always "0" or "1", so it needs no escaping.
        objMasters.SetMasterKey("EnableSSL", EnableSSL)

        MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' OK here, against the Cancel set by BtnCancel_Click, lets a caller of ShowDialog tell
        ' whether the settings were saved.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
