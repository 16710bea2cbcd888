Imports FentaTec.Encryption64

Public Class FrmAddEditSystemUser
    ''' <summary>
    ''' Shared by the load and save paths for role lists, user details and the add or edit call.
    ''' </summary>
    Dim objSystemUsersManagement As New FentaTec.SystemUsersManagement
    ''' <summary>
    ''' Set by the caller before the form is shown; 0 puts the form in add mode and any other value
    ''' loads that user for editing.
    ''' </summary>
    Public SystemUserId As Integer
    ''' <summary>
    ''' When the password box is left blank on save, this keeps whatever value it already holds,
    ''' such as one the caller assigned.
    ''' </summary>
    Public Password As String
    ''' <summary>
    ''' Must be set before the form loads, because LoadComboBox passes it to GetCompanies to fill
    ''' the company list.
    ''' </summary>
    Public LoggedInUserId As Integer
    ''' <summary>
    ''' Has to run before LoadSystyemUser, since that method selects the stored role and companies
    ''' among items bound here.
    ''' </summary>
    Public Sub LoadComboBox()
        Dim DsRoles As New DataSet
        objSystemUsersManagement.GetRolesList(DsRoles)
        cmbRole.DataSource = DsRoles.Tables(0)
        cmbRole.DisplayMember = "RoleName"
        cmbRole.ValueMember = "RoleId"


        'load companies
        Dim obj As New FentaTec.Masters
        Dim DsList As New DataSet
        obj.GetCompanies(DsList, LoggedInUserId)
        lstCompanies.DisplayMember = "CompanyName"
        lstCompanies.ValueMember = "CompanyId"
        lstCompanies.DataSource = DsList.Tables(0)


        ' Switching this from unchecked to checked fires chkCompanyAccess_CheckedChanged, which
        ' selects every company and disables the list.
        chkCompanyAccess.Checked = True

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If txtName.Text.Trim = "" Then
            MessageBox.Show("User Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The encryption key is fixed in code, so anything that decrypts Password must use the
        ' same key.
        If txtPwd.Text <> "" Then
            Password = FentaTec.Encryption64.Encrypt(txtPwd.Text, "<PASSWORD_KEY>")
        End If

        Dim CompanyAccess As String
        CompanyAccess = ""

        'if company access contains blank then it means all companies 
        Dim i As Integer
        Dim SMTPSSL As Integer
        SMTPSSL = 0
        ' CompanyAccess encoding: an empty string means all companies; otherwise "0;" followed by
        ' each selected CompanyId and a semicolon, so ids 3 and 7 give "0;3;7;".
        If chkCompanyAccess.Checked = True Then
            CompanyAccess = ""
        Else
            CompanyAccess = "0;"
            For i = 0 To lstCompanies.SelectedItems.Count - 1
                'It will be Company List separated by ;
                CompanyAccess = CompanyAccess & lstCompanies.SelectedItems(i)("CompanyId") & ";"
            Next
        End If

        ' EnableSSL is stored as 1 or 0, and LoadSystyemUser reads it back by comparing with 1.
        If chkEnableSMTPSSL.Checked = True Then
            SMTPSSL = 1
        End If

        ' Checked after AddEditSystemUser returns; a value of 1 keeps the form open so the
        ' username can be changed.
        Dim DuplicateError As Integer
        DuplicateError = 0

        ' Every free-text field is stripped of apostrophes and has each "#" replaced before it is
        ' passed on; role, company access, SSL flag and id go through unchanged.
        objSystemUsersManagement.AddEditSystemUser(txtName.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   Password, txtFullName.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   cmbRole.SelectedValue, txtPhone.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   txtEmail.Text.Replace("'", "").Replace("#", "@123456"), CompanyAccess, _
                                                   txtSMTPServer.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   txtSMTPPort.Text.Replace("'", "").Replace("#", "@123456"), SMTPSSL, _
                                                   txtSMTPEmail.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   txtSMTPPassword.Text.Replace("'", "").Replace("#", "@123456"), _
                                                   SystemUserId, DuplicateError)
        If DuplicateError = 1 Then
            MessageBox.Show("Duplicate Username.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If

        MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub


    Private Sub FrmAddEditSystemUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadComboBox()
        ' LoadComboBox comes first, so the role and company lists exist before an existing user's
        ' values are selected in them.
        If SystemUserId = 0 Then
            Me.Text = "Add System User"
        Else
            Me.Text = "Edit System User"

            LoadSystyemUser()
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first row of the first returned table, so the lookup must return at least one
    ''' row for SystemUserId.
    ''' </summary>
    Public Sub LoadSystyemUser()
        Dim DsList As New DataSet
        objSystemUsersManagement.GetSystemUserDetails(SystemUserId, DsList)

        txtName.Text = DsList.Tables(0).Rows(0)("Username")
        txtFullName.Text = DsList.Tables(0).Rows(0)("FullName")
        txtEmail.Text = DsList.Tables(0).Rows(0)("Email")
        txtPhone.Text = DsList.Tables(0).Rows(0)("Phone")
        txtSMTPServer.Text = DsList.Tables(0).Rows(0)("SMTPServer").ToString
        txtSMTPEmail.Text = DsList.Tables(0).Rows(0)("SMTPEmail").ToString
        txtSMTPPassword.Text = DsList.Tables(0).Rows(0)("SMTPPassword").ToString
        txtSMTPPort.Text = DsList.Tables(0).Rows(0)("SMTPPort").ToString
        cmbRole.SelectedValue = DsList.Tables(0).Rows(0)("RoleId")
        If DsList.Tables(0).Rows(0)("EnableSSL") = 1 Then
            chkEnableSMTPSSL.Checked = True
        Else
            chkEnableSMTPSSL.Checked = False
        End If


        Dim CompanyAccess As String
        CompanyAccess = DsList.Tables(0).Rows(0)("CompanyAccess").ToString
        ' Setting Checked to False fires the change handler, which clears the selection and
        ' enables the list before the stored companies are reselected below.
        If CompanyAccess = "" Then
            chkCompanyAccess.Checked = True
        Else
            chkCompanyAccess.Checked = False
            Dim CompanyList() As String
            CompanyList = CompanyAccess.Split(";")

            Dim i As Integer


            For i = 0 To lstCompanies.Items.Count - 1
                ' The leading "0;" written on save means the first id also has a semicolon before
                ' it; with "0;3;7;", id 3 matches ";3;" while id 13 would not.
                If CompanyAccess.Contains(";" & lstCompanies.Items(i)("CompanyId") & ";") Then
                    lstCompanies.SelectedItems.Add(lstCompanies.Items(i))

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' When the box is checked, every company is selected and the list is locked; when it is
    ''' unchecked, the selection is emptied so the user can choose companies.
    ''' </summary>
    Private Sub chkCompanyAccess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompanyAccess.CheckedChanged
        If chkCompanyAccess.Checked = True Then
            Dim i As Integer
            For i = 0 To lstCompanies.Items.Count - 1
                lstCompanies.SelectedItems.Add(lstCompanies.Items(i))
            Next
            lstCompanies.Enabled = False
        Else
            Dim i As Integer
            For i = 0 To lstCompanies.Items.Count - 1
                lstCompanies.SelectedItems.Remove(lstCompanies.Items(i))
            Next
            ' Under Mono the bound list would keep its first item selected.
            lstCompanies.ClearSelected()
            lstCompanies.Enabled = True
        End If
    End Sub
End Class
