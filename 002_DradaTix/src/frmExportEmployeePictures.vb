' Exports stored employee photos as JPEG files into a folder tree on disk. When the form loads, it
' fills the company list. Each company change refills the department list and adds a placeholder
' entry. The OK handler passes the selected company and department to the export query. It then
' writes each row that has a non-empty image to folder\company text\department
' name\EmployeeId.jpg, creating folders as needed, and reports how many files were written.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class frmExportEmployeePictures

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtDirPath.Text = "" Then
            MessageBox.Show("Please select folder", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objEmp As FentaTec.EmployeeManagement = New FentaTec.EmployeeManagement
        Dim dsEmployeeList As New DataSet
        Dim count As Integer = 0

        Dim rowsaffected As Integer
        objEmp.ExportEmployeePictures(cmbCompany.SelectedValue, cmbDepartment.SelectedValue, 0, dsEmployeeList, rowsaffected)

        ' A zero in rowsaffected is treated as the query having returned rows. Any other value
        ' ends the export with an error message and writes nothing.
        If rowsaffected = 0 Then
            Dim findDirPath As String
            For Each drEmployee As DataRow In dsEmployeeList.Tables(0).Rows
                If Not IsDBNull(drEmployee("EmployeeImage")) Then
                    ' The path is rebuilt for each row, so employees from different departments
                    ' land in separate subfolders. For example, a row whose DepartmentName is
                    ' Sales goes to C:\Out\company\Sales.
                    findDirPath = Path.Combine(txtDirPath.Text, cmbCompany.Text)
                    findDirPath = Path.Combine(findDirPath, drEmployee("DepartmentName"))
                    If My.Computer.FileSystem.DirectoryExists(findDirPath) = False Then
                        My.Computer.FileSystem.CreateDirectory(findDirPath)
                    End If
                    Dim byteArrayPhoto() As Byte = DirectCast(drEmployee("EmployeeImage"), Byte())
                    Dim strm As MemoryStream
                    ' Zero-length arrays are skipped and not counted, the same as rows with a null
                    ' image.
                    If byteArrayPhoto.Length <> 0 Then
                        Try
                            strm = New MemoryStream(byteArrayPhoto, 0, byteArrayPhoto.Length)
                            strm.Write(byteArrayPhoto, 0, byteArrayPhoto.Length)
                            ' The image is decoded from whatever format the bytes hold, and Save
                            ' re-encodes it as JPEG, overwriting any existing file with the same
                            ' EmployeeId name.
                            Using bmpPhoto As Image = Bitmap.FromStream(strm, False)
                                bmpPhoto.Save(Path.Combine(findDirPath, drEmployee("EmployeeId").ToString & ".jpg"), ImageFormat.Jpeg)
                            End Using
                            ' This line runs only after a successful save. A failed decode or save
                            ' falls into the empty Catch, so that picture is skipped without
                            ' notice and the loop continues.
                            count = count + 1
                        Catch exp As Exception

                        Finally
                            If strm IsNot Nothing Then strm.Close()
                        End Try
                    End If
                End If
            Next
        Else
            MessageBox.Show("No Employee Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Number of Picture Exported = " & count.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Dim fldr As New FolderBrowserDialog
        Dim result As DialogResult

        result = fldr.ShowDialog()
        If result = DialogResult.OK Then
            txtDirPath.Text = fldr.SelectedPath
        End If
    End Sub

    Private Sub frmExportEmployeePictures_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objMaster As New FentaTec.Masters
        Dim ds As New DataSet

        objMaster.GetCompanies(ds, LoggedInUserId)
        Me.cmbCompany.DisplayMember = "CompanyName"
        Me.cmbCompany.ValueMember = "CompanyId"
        Me.cmbCompany.DataSource = ds.Tables(0)
        ' Selecting the first company fills the department list through
        ' cmbCompany_SelectedIndexChanged.
        If Me.cmbCompany.Items.Count > 0 Then Me.cmbCompany.SelectedIndex = 0
    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim objMaster As New FentaTec.Masters
        Dim ds As New DataSet

        objMaster.GetDepartments(Me.cmbCompany.SelectedValue, "", ds)

        Dim dr As DataRow
        ' A placeholder row with DepartmentId 0 is appended and preselected, so the export
        ' receives 0 as the department until the user picks a real one.
        dr = ds.Tables(0).NewRow
        dr("DepartmentId") = 0
        dr("DepartmentName") = "- Select -"
        ds.Tables(0).Rows.Add(dr)

        Me.cmbDepartment.DataSource = ds.Tables(0)
        Me.cmbDepartment.DisplayMember = "DepartmentName"
        Me.cmbDepartment.ValueMember = "DepartmentId"
        Me.cmbDepartment.SelectedValue = 0
    End Sub
End Class
