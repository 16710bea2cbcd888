Imports System.Net.Mail
Imports FentaTec
Imports System.Data.SqlClient
Imports GalneNia
Imports System.Net.Mime
Imports System.Net

Public Class SendEmail
    ''' <summary>
    ''' Set by the caller before Send is clicked; it picks the user row that supplies the sender
    ''' address and all SMTP settings.
    ''' </summary>
    Public SystemUserId As Integer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Declared outside the Try so the Finally block can dispose whatever was created before a
        ' failure.
        Dim message As MailMessage = Nothing
        Dim smtp As SmtpClient = Nothing
        Try
            Dim System As New SystemUsersManagement
            Dim changepassUser As New DataSet

            System.GetSystemUserDetails(SystemUserId, changepassUser)

            ' Expects at least one row in the first table; if none, the indexing throws and the
            ' error is shown instead.
            message = New MailMessage(changepassUser.Tables(0).Rows(0)("Email").ToString, txtToEmail.Text, txtSubject.Text, txtContent.Text)
            ' A CC is added only when the box holds non-blank text.
            If txtCCMail.Text.Trim <> "" Then
                message.CC.Add(txtCCMail.Text)
            End If

            message.IsBodyHtml = False

            ' The attachment path comes from the link label's text, so a missing file aborts the
            ' whole send.
            message.Attachments.Add(New Attachment(LinkLabel1.Text))

            smtp = New SmtpClient

           
            ' Only a value of 1 turns SSL on; any other value turns it off.
            If changepassUser.Tables(0).Rows(0)("EnableSSL") = 1 Then
                smtp.EnableSsl = True
            Else
                smtp.EnableSsl = False

            End If
            
            smtp.Host = changepassUser.Tables(0).Rows(0)("SMTPServer")

            Try
                ' If the stored port cannot be converted or is rejected, port 25 is used instead.
                smtp.Port = changepassUser.Tables(0).Rows(0)("SMTPPort")
            Catch ex As Exception
                smtp.Port = 25

            End Try

            smtp.UseDefaultCredentials = False
            Dim networkcredentials As Net.NetworkCredential

            networkcredentials = New Net.NetworkCredential(changepassUser.Tables(0).Rows(0)("SMTPEmail").ToString, changepassUser.Tables(0).Rows(0)("SMTPPassword").ToString)
            smtp.Credentials = networkcredentials
            smtp.Send(message)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaves the dialog open so the user can correct and retry, though Finally still
            ' disposes.
            Exit Sub
        Finally
            If message IsNot Nothing Then message.Dispose()
            If smtp IsNot Nothing Then smtp.Dispose()
        End Try

        ' Reached only after Send returned without throwing.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens the attachment with its associated program, and any failure is ignored.
            System.Diagnostics.Process.Start(LinkLabel1.Text)
        Catch ex As Exception

        End Try
    End Sub
End Class
