Imports FentaTec
Public Class frmUploadEmployeePayslip
    ''' <summary>
    ''' Zero means a new upload: Browse opens a PDF and OK reads it from disk. Nonzero means an
    ''' existing payslip: Load fills the file name and bytes, and Browse saves them. It must be set
    ''' before the form loads.
    ''' </summary>
    Public EmployeeDocumentId As Integer = 0
    Public EmployeeId As Integer
    Dim objEmployeeManagement As New EmployeeManagement()

    ''' <summary>
    ''' The mode is picked by EmployeeDocumentId. A new document only records the chosen PDF path in
    ''' txtFileName. An existing one writes the bytes held in File to a chosen folder.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If EmployeeDocumentId = 0 Then
            Dim openFileDialog1 As New OpenFileDialog
            openFileDialog1.Filter = "PDF Files|*.pdf"
            Dim res As DialogResult


            res = openFileDialog1.ShowDialog()

            If res = Windows.Forms.DialogResult.OK Then

                If openFileDialog1.FileName <> "" Then
                    txtFileName.Text = openFileDialog1.FileName
                End If
            End If
        Else
            Dim folderBrowserDialog As New FolderBrowserDialog()
            folderBrowserDialog.ShowDialog()

            If folderBrowserDialog.SelectedPath <> "" Then
                ' The saved name is txtFileName.Text as Load filled it from the stored FileName.
                ' File holds the bytes read at Load.
                System.IO.File.WriteAllBytes(folderBrowserDialog.SelectedPath & "\" & txtFileName.Text, File)
            End If
        End If
    End Sub

    Private Sub frmUploadEmployeePayslip_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copies the user id and permissions into CompanyTree1 before anything uses it.
        ' LoadEmployees runs before LoadTreeView, so the first employee list uses whatever
        ' CompanyId and DepartmentId the tree holds at that moment.
        Me.Icon = New System.Drawing.Icon(Me.Icon, Me.Icon.Size)
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.LoadCombobox()
        Me.LoadEmployees()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        Me.CheckPermission()
        ' A nonzero id holds a saved payslip: its file name and bytes are what Browse saves.
        If EmployeeDocumentId <> 0 Then
            Dim ds As New DataSet
            objEmployeeManagement.GetEmployeePayslipDocumentDetails(ds, EmployeeDocumentId)
            txtFileName.Text = ds.Tables(0).Rows(0)("FileName").ToString
            File = ds.Tables(0).Rows(0)("DocumentImage")
        End If
    End Sub

    Private Sub LoadCombobox()
        cmbMonth.Items.Clear()
        ' Adds "01" to "12". For i below 9, the value i + 1 gets a leading zero: i = 8 gives "09",
        ' and i = 9 gives "10".
        For i As Integer = 0 To 11
            If i < 9 Then
                cmbMonth.Items.Add("0" & CStr(i + 1))
            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If

        Next

        ' Pads the current month the same way, so the text matches one of the items. For example,
        ' month 3 becomes "03".
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & CStr(Now.Month)
        Else
            cmbMonth.Text = CStr(Now.Month)
        End If

        ' Offers 40 years, from Now.Year - 20 to Now.Year + 19, and preselects the current year.
        For i As Integer = -20 To 19
            cmbYear.Items.Add(CStr(Now.Year + i))
        Next
        cmbYear.Text = CStr(Now.Year)
    End Sub

    Private Sub LoadEmployees()
        Dim dtEmployee As New DataSet
        ' Gets up to 10000 active employees for the tree's current company and department, with
        ' the listed columns.
        objEmployeeManagement.GetEmployeesList(dtEmployee, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, 0, 0, "", "", "Active", 10000, 1, 0, LoggedInUserId, " Id, EmployeeId, EmployeeName,CompanyName,  DepartmentName, Designation, EmploymentType, DOJ, DOC, DOR,  DOB, Shift, AttendanceRule, CardNumber, NumberOfFingerprint, FaceCount,EmployeeStatus")
        cmbEmployee.DisplayMember = "EmployeeId"
        ' The combo shows the EmployeeId column, but SelectedValue is the Id column. OK and
        ' Download pass that value as the employee key.
        cmbEmployee.ValueMember = "Id"
        cmbEmployee.DataSource = dtEmployee.Tables(0)
        If cmbEmployee.Items.Count > 0 Then cmbEmployee.SelectedIndex = 0
    End Sub

    Private Sub CheckPermission()

    End Sub
    ''' <summary>
    ''' This byte buffer is shared by Load, Browse and OK. Load fills it for an existing payslip, OK
    ''' fills it from disk for a new one, and Browse writes it out.
    ''' </summary>
    Dim File() As Byte
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim sFile As String
        Dim FileDate As Date
        If txtDocumentName.Text = "" Then
            MessageBox.Show("Document Name is mandatory.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtFileName.Text = "" Then
            MessageBox.Show("Please specify File to download.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim arrFile As String() = txtFileName.Text.Split("\"c)
        sFile = arrFile(txtFileName.Text.Split("\"c).Length - 1).Replace("'", "").Replace("#", "@123456")
        If EmployeeDocumentId = 0 Then
            ' Bytes are read from disk only for a new document. Otherwise File keeps the bytes
            ' loaded with the payslip.
            Try
                File = System.IO.File.ReadAllBytes(txtFileName.Text)
            Catch ex As Exception
                MessageBox.Show("The file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
        FileDate = CDate("1900-01-01")
        ' The combos give a "yyyy-MM-01" string, so the date is the first day of the chosen month
        ' and year. Download builds the same key to find the payslip.
        FileDate = CDate(cmbYear.Text & "-" & _
            cmbMonth.Text & "-01")

        Try

            ' The document name and description get the same apostrophe and "#" rewriting as the
            ' file name. Any exception from the upload shows only a generic error message.
            objEmployeeManagement.UploadEmployeePayslip(txtDocumentName.Text.Replace("'", "").Replace("#", "@123456"), sFile, FileDate, File, txtDescription.Text.Replace("'", "").Replace("#", "@123456"), CInt(cmbEmployee.SelectedValue), LoggedInUserId)

            MessageBox.Show("Payslip uploaded.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            MessageBox.Show("Error while uploading.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new company or department selection reloads the employee list, and the selection resets to
    ''' the first employee.
    ''' </summary>
    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        LoadEmployees()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Dim FileDate As Date
        Dim ds As New DataSet
        FileDate = CDate("1900-01-01")

        FileDate = CDate("" & Me.cmbYear.Text & "-" & Me.cmbMonth.Text & "-01")
        ' Looks up the payslip for the chosen employee and month, using the same first-of-month
        ' date as OK.
        objEmployeeManagement.GetEmployeePayslip(ds, FileDate, CInt(cmbEmployee.SelectedValue))
        If ds.Tables(0).Rows.Count > 0 Then

            ' Only the first matching row is used. Its bytes are saved under the FileName stored
            ' with it.
            Dim bytes As Byte() = CType(ds.Tables(0).Rows(0)("DocumentImage"), Byte())
            Dim folderBrowserDialog As New FolderBrowserDialog()
            ' The dialog's result is not checked. Only a non-empty SelectedPath leads to a write.
            folderBrowserDialog.ShowDialog()
            If folderBrowserDialog.SelectedPath <> "" Then
                System.IO.File.WriteAllBytes(CStr(folderBrowserDialog.SelectedPath & "\" & ds.Tables(0).Rows(0)("FileName")), bytes)
                MessageBox.Show(CStr(folderBrowserDialog.SelectedPath & "\" & ds.Tables(0).Rows(0)("FileName") & " - File saved "), "Download", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MsgBox("Payslip not exists for selected criteria")
        End If

    End Sub
End Class
