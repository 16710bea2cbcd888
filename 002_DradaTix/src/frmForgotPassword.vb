Imports System.Net.Mail
Imports System.Net
Imports FentaTec

Public Class frmForgotPassword

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim ds As DataSet
        Dim objuserMgmnt As SystemUsersManagement

        Dim objMaster As New FentaTec.Masters
        Dim strPrefix As String = ""

        Dim sPasswd, sPort, sAdmEmail, sAdmPwd As String
        Dim SMTP_Server As String = ""
        sPort = ""
        sAdmEmail = ""
        sAdmPwd = ""

        ' The server, port, sender account and SSL flag are read from master keys by name into the
        ' variables passed in.
        objMaster.GetMasterKey("SMTPServer", SMTP_Server)
        objMaster.GetMasterKey("txtSMTPPort", sPort)
        objMaster.GetMasterKey("txtSMTPEmail", sAdmEmail)
        objMaster.GetMasterKey("txtSMTPPassword", sAdmPwd)
        objMaster.GetMasterKey("EnableSSL", strPrefix)

        ds = New DataSet

        objuserMgmnt = New SystemUsersManagement
        objuserMgmnt.GetSystemUserPassword(txtSystemUserEmail.Text, ds)

        ' An email with no matching system user row stops here, before any mail is built.
        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Email Id doesn't exists in System User records table.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strmsg As String

        ' The stored Password column is decrypted so that it can be placed in the mail body.
        strmsg = FentaTec.Encryption64.Decrypt(CStr(ds.Tables(0).Rows(0)("Password")), "<PASSWORD_KEY>")
        Try
            ' When no sender address is configured, the mail is sent from the user's own address
            ' to itself.
            Using objMsg As MailMessage = New MailMessage(If(sAdmEmail = "", txtSystemUserEmail.Text, sAdmEmail), txtSystemUserEmail.Text, _
                                                        "FenreNor - Forgot Password Request", _
                                                        "Your Password is : " & strmsg)

            objMsg.IsBodyHtml = False

            Using objSMTPServer As SmtpClient = New SmtpClient
            ' A stored EnableSSL value of 1 turns SSL on, and other numeric values leave it off.
            If strPrefix = 1 Then
                objSMTPServer.EnableSsl = True
            Else
                objSMTPServer.EnableSsl = False
            End If
            objSMTPServer.Host = SMTP_Server

            Try
                ' The port text is converted to an integer, and if that fails, for example when it
                ' is blank or not numeric, port 25 is used.
                objSMTPServer.Port = sPort
            Catch myerror As Exception
                objSMTPServer.Port = 25
            End Try

            objSMTPServer.UseDefaultCredentials = False
            ' Sign-in uses the configured sender account rather than the Windows credentials.
            objSMTPServer.Credentials = New System.Net.NetworkCredential(sAdmEmail, sAdmPwd)
            objSMTPServer.Send(objMsg)
            End Using
            End Using
        Catch ex As Exception
            ' Any failure from building or sending the mail is shown here, and the success message
            ' is skipped.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        MessageBox.Show("Message Sent", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
