''' <summary>
''' Lets the user pick a company and then the departments to report on. On load, the companies for
''' LoggedInUserId fill cmbCompanies. Each change of company reloads lstDepartments with that
''' company's departments and then selects all of them through the select-all handler. The two links
''' select or clear every listed department.
''' </summary>
Public Class RandomCheckPunchReport
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub RandomCheckPunchReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters
        Dim ds As DataSet = New DataSet
        ' GetCompanies fills ds, and only its first table is bound, so the combo shows CompanyName
        ' and gives CompanyId as SelectedValue.
        objMaster.GetCompanies(ds, LoggedInUserId)
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        cmbCompanies.DataSource = ds.Tables(0)
        ' Skipped if the user has no companies, since index 0 then does not exist.
        If cmbCompanies.Items.Count > 0 Then
            cmbCompanies.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbCompanies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters
        Dim ds As DataSet = New DataSet
        ' The selected CompanyId is passed with an empty second argument, and the first result
        ' table replaces the previous departments.
        objMaster.GetDepartments(cmbCompanies.SelectedValue, "", ds)
        lstDepartments.DataSource = ds.Tables(0)
        lstDepartments.ValueMember = "DepartmentId"
        lstDepartments.DisplayMember = "DepartmentName"

        ' Passing Nothing is harmless because the handler never reads its event args, so a newly
        ' chosen company starts with every department selected.
        lnkSelectAll_LinkClicked(sender, Nothing)
    End Sub

    Private Sub lnkSelectAll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        For i As Integer = 0 To lstDepartments.Items.Count - 1
            lstDepartments.SelectedItems.Add(lstDepartments.Items(i))
        Next
    End Sub

    Private Sub lnkDeselectAll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeselectAll.LinkClicked
        For i As Integer = 0 To lstDepartments.Items.Count - 1
            ' Removing each item from SelectedItems clears the selection but keeps the list
            ' contents.
            lstDepartments.SelectedItems.Remove(lstDepartments.Items(i))
        Next
    End Sub
End Class
