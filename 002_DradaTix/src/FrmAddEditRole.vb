' Lets the user add or edit a role and its permissions. The caller sets RoleId and Permissions
' before showing the form. Load ticks the checkboxes named in Permissions, and Save rebuilds that
' string from the ticked boxes and passes it to SystemUsersManagement.AddEditRole. DialogResult OK
' tells the caller a record was written.
Imports FentaTec
Public Class FrmAddEditRole
    ''' <summary>
    ''' Zero means a new role is being added.
    ''' </summary>
    Public RoleId As Integer
    ''' <summary>
    ''' Either "MainAdmin" or checkbox names each followed by ";", e.g. "chkA;chkB;".
    ''' </summary>
    Public Permissions As String

    Private Sub FrmAddEditRole_Load(sender As Object, e As EventArgs) Handles Me.Load
        If RoleId = 0 Then
            Me.Text = "Add Role"
            chkMainAdmin.Checked = True
        Else
            Me.Text = "Edit Role"
        End If

        If Permissions = "MainAdmin" Then
            chkMainAdmin.Checked = True
        ElseIf RoleId <> 0 OrElse Permissions <> "" Then
            chkMainAdmin.Checked = False
            LoadPermissions()
        End If
    End Sub

    Sub LoadPermissions()
        ' The trailing ";" yields an empty last item, which the check below skips.
        Dim PermissionsArray() As String = Permissions.Split(";")
        For index = 0 To PermissionsArray.Length - 1
            If PermissionsArray(index) <> "" Then
                Dim chkArray() As String = PermissionsArray(index).Split(";")
                ' Searching child controls reaches checkboxes inside GroupBox1, and names with no
                ' matching control are ignored.
                Dim foundControls() As Control = Me.Controls.Find(chkArray(0), True)
                If foundControls.Length > 0 Then
                    CType(foundControls(0), CheckBox).Checked = True
                End If
            End If
        Next

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If txtRoleName.Text.Trim = "" Then
            MessageBox.Show("Role Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If chkMainAdmin.Checked Then
            Permissions = "MainAdmin"
        Else
            Dim Gb As GroupBox = CType(Me.Controls.Find("GroupBox1", True)(0), GroupBox)
            Permissions = ""
            ' Only controls whose names contain "chk" are cast to CheckBox, and MainAdmin is
            ' excluded because it is stored on its own.
            For chkIndex = Gb.Controls.Count - 1 To 0 Step -1
                If Gb.Controls.Item(chkIndex).Name.Contains("chk") AndAlso
                 Not Gb.Controls.Item(chkIndex).Name.Contains("chkMainAdmin") Then
                    If CType(Gb.Controls.Item(chkIndex), CheckBox).Checked Then
                        Permissions += Gb.Controls.Item(chkIndex).Name & ";"

                    End If
                End If
            Next
        End If
        Dim SelRole As New SystemUsersManagement
        Dim errNo As Integer
        errNo = 0
        ' Apostrophes are stripped and "#" is replaced in the name and description before saving.
        SelRole.AddEditRole(txtRoleName.Text.Replace("'", "").Replace("#", "@123456"), txtDescription.Text.Replace("'", "").Replace("#", "@123456"), Permissions, RoleId, errNo)
        ' An errNo of 1 after the call means the name already exists, and the form stays open.
        If errNo = 1 Then
            MessageBox.Show("Duplicate Role Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkMainAdmin_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainAdmin.CheckedChanged
        ' MainAdmin overrides the individual permissions, so the group is locked while it is
        ' ticked.
        If chkMainAdmin.Checked Then
            GroupBox1.Enabled = False
        Else
            GroupBox1.Enabled = True
        End If
    End Sub

End Class
