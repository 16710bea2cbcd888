' Login dialog that checks credentials through SystemUsersManagement.Login and, on a match, copies
' the user's id, name, role and permissions into the MainModule globals that Main reads after the
' dialog closes. On load it makes sure db.dat exists and restores remembered credentials from
' user.dat, which each successful login rewrites. ValidateLicenseKey compares the license expiry
' date in objLicenseSettings with today and either blocks with the expired form or offers an
' update prompt. Other buttons open the database settings and forgot-password dialogs.
Imports FentaTec.SystemUsersManagement
Imports FentaTec.Encryption64
Imports System.IO

Public Class LoginForm1

    ''' <summary>
    ''' Set to 1 only when a login succeeds with a nonzero user id.
    ''' </summary>
    Public LoginStatus As Integer
    Public SystemUserId As String
    Public UserName As String
    Public RoleId As String
    Public RoleName As String
    Public Permissions As String

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim objSysUM As FentaTec.SystemUsersManagement = New FentaTec.SystemUsersManagement
        Dim dtSystemUser As DataSet = New DataSet

        ' Apostrophes are removed from the username and each "#" becomes "@123456"; the password
        ' is passed unchanged, and Login fills dtSystemUser.
        objSysUM.Login(UsernameTextBox.Text.Replace("'", "").Replace("#", "@123456").Replace("#", "@123456"), PasswordTextBox.Text, dtSystemUser)

        ' No rows means no match, so the form stays open for another attempt.
        If dtSystemUser.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Invalid Login Details", "Login", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            ' Declared bound 2 gives three elements; only the first two are set, so the third is
            ' written as an empty line.
            Dim lines(2) As String
            If chkRememberPassword.Checked = True Then
                lines(0) = UsernameTextBox.Text
                lines(1) = PasswordTextBox.Text
            Else
                ' Blank values overwrite anything saved earlier, and on the next load the empty
                ' first line leaves the checkbox unticked.
                lines(0) = ""
                lines(1) = ""
            End If

            ' Even an empty password is encrypted, so Decrypt in Load always receives output of
            ' Encrypt; the key here must match the one used there.
            lines(1) = Encrypt(lines(1), "ENCRYPTION_KEY_PLACEHOLDER")
            ' ASCII encoding turns any non-ASCII character in the saved username into "?".
            System.IO.File.WriteAllLines(System.AppDomain.CurrentDomain.BaseDirectory() + "\user.dat", lines, System.Text.Encoding.ASCII)


            ' Only the first returned row is used; the id and role id go into Integer globals, so
            ' those columns must hold numeric values.
            LoggedInUserId = dtSystemUser.Tables(0).Rows(0)("SystemUserId")
            LoggedInUserName = dtSystemUser.Tables(0).Rows(0)("FullName")
            LoggedInUserRoleId = dtSystemUser.Tables(0).Rows(0)("RoleId")
            LoggedInUserRoleName = dtSystemUser.Tables(0).Rows(0)("RoleName")
            LoggedInUserPermissions = dtSystemUser.Tables(0).Rows(0)("Permissions")

            objLicenseSettings = New FentaTec.CustomObjects

            ' An id of 0 leaves the dialog open, and Main treats 0 as no login.
            If LoggedInUserId = "0" Then
                Exit Sub
            Else
                LoginStatus = 1
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Example: an expiry 10 days ahead gives 10, which triggers a warning; answering No returns
    ''' True. An expiry date equal to today is earlier than Now, so it becomes 0 and is blocked.
    ''' </summary>
    Private Function ValidateLicenseKey() As Boolean
        Dim blnIsValidLicense As Boolean = objLicenseSettings.IsValidLicense
        If objLicenseSettings.IsValidLicense = False Then
            Dim intExpiryDateVal As Integer = System.Math.Abs(DateDiff(DateInterval.Day, CDate(objLicenseSettings.ExpiryDate), CDate(Now.ToString("yyyy-MM-dd"))))
            If CDate(objLicenseSettings.ExpiryDate) < Now Then
                intExpiryDateVal = 0
            End If
            ' For an invalid license, an expired date and one more than 30 days away are both
            ' blocked; for example, 45 days ahead shows the expired form. Resetting LoggedInUserId
            ' makes Main exit.
            If intExpiryDateVal = 0 Or intExpiryDateVal > 30 Then
                LoggedInUserId = 0
                Dim frmLV As New frmLicenseExpiredForm()
                frmLV.Owner = Me
                frmLV.ShowDialog()

                Return False
            Else
                ' Answering Yes opens the About dialog and then falls through to return
                ' blnIsValidLicense, which is False on this path.
                If MessageBox.Show("Trail period will be expired in " & intExpiryDateVal & " days. " + "Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    Dim frmAbt As New frmAbout
                    frmAbt.Owner = Me
                    frmAbt.ShowDialog()

                Else
                    blnIsValidLicense = True
                    Return blnIsValidLicense
                End If

            End If
        Else
            ' For a valid license only expiry blocks; 31 or more days ahead skips the prompt and
            ' returns True.
            Dim intExpiryDateVal As Integer = System.Math.Abs(DateDiff(DateInterval.Day, CDate(objLicenseSettings.ExpiryDate), CDate(Now.ToString("yyyy-MM-dd"))))
            If CDate(objLicenseSettings.ExpiryDate) < Now Then
                intExpiryDateVal = 0
            End If
            If intExpiryDateVal = 0 Then
                LoggedInUserId = 0
                Dim frmLV As New frmLicenseExpiredForm()
                frmLV.Owner = Me
                frmLV.ShowDialog()

                Return False
            Else
                If intExpiryDateVal > 0 And intExpiryDateVal <= 30 Then

                    If MessageBox.Show("Evaluation period will be expired in " & intExpiryDateVal & " days. " + "Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        Dim frmAbt As New frmAbout
                        frmAbt.Owner = Me
                        frmAbt.ShowDialog()
                    Else
                        blnIsValidLicense = True
                        Return blnIsValidLicense

                    End If

                End If

            End If
        End If

        Return blnIsValidLicense
    End Function
    ''' <summary>
    ''' LoggedInUserId stays 0 here, so Main exits.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bound 7 gives eight slots; the default path fills the first seven.
        Dim strDBInfo(7) As String
        If (System.IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "\db.dat") = False) Then
            strDBInfo(0) = "MS Access"
            strDBInfo(1) = System.AppDomain.CurrentDomain.BaseDirectory & "\FenreNor.mdb"
            strDBInfo(2) = ""
            strDBInfo(3) = ""
            strDBInfo(4) = ""
            strDBInfo(5) = ""
            strDBInfo(6) = ""

        Else
            ' An existing file replaces the array, and an empty Access path is filled with the
            ' application directory; the file is rewritten on every load as UTF-8 without a
            ' byte-order mark.
            strDBInfo = System.IO.File.ReadAllLines(System.AppDomain.CurrentDomain.BaseDirectory & "\db.dat")
            Select Case strDBInfo(0)
                Case "MS Access"
                    If strDBInfo(1) = "" Then
                        strDBInfo(1) = My.Application.Info.DirectoryPath & "\FenreNor.mdb"
                    End If
            End Select
        End If

        System.IO.File.WriteAllLines(System.AppDomain.CurrentDomain.BaseDirectory() + "\db.dat", strDBInfo, New System.Text.UTF8Encoding(False))

        Dim lines() As String
        If (System.IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "\user.dat")) Then
            lines = System.IO.File.ReadAllLines(System.AppDomain.CurrentDomain.BaseDirectory & "\user.dat")
            UsernameTextBox.Text = lines(0)
            PasswordTextBox.Text = Decrypt(lines(1), "ENCRYPTION_KEY_PLACEHOLDER")
            ' The checkbox is ticked only when a username was saved.
            If lines(0) <> "" Then
                chkRememberPassword.Checked = True
            End If
        End If

    End Sub

    Private Sub btnDataBase_Click(sender As System.Object, e As System.EventArgs) Handles btnDataBase.Click
        ' The login form is hidden while the settings dialog is modal and is shown again
        ' afterwards.
        Me.Hide()
        Dim DBS As New DBSettings1()
        DBS.StartPosition = FormStartPosition.CenterScreen
        DBS.ShowDialog()
        Me.Show()

    End Sub

    Private Sub lnkForgotPassword_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkForgotPassword.LinkClicked
        Dim obj As New frmForgotPassword
        obj.StartPosition = FormStartPosition.CenterScreen
        obj.ShowDialog()

    End Sub

    Private Sub lnkForgotPassword_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim obj As New frmForgotPassword
        obj.StartPosition = FormStartPosition.CenterScreen
        obj.ShowDialog()

    End Sub
End Class
