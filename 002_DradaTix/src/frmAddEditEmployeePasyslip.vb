' A dialog that either adds a new payslip document for an employee or shows an existing one so it
' can be downloaded. The caller sets EmployeePayslipId before showing the form, and zero means add
' mode. On load, the month and year combos are filled; in edit mode the stored record is also
' read, and its bytes go into File. OK validates the input, reads the chosen file's bytes in add
' mode, and passes everything to the EmployeeManagement object. A returned Status of 1 is treated
' as a duplicate month and year.
Imports FentaTec.EmployeeManagement

Public Class frmAddEditEmployeePasyslip
    Public SystemUserId As Integer
    Public EmployeePayslipId As Integer = 0
    Public EmployeeId As Integer
    Dim objEmployeeManagement As New FentaTec.EmployeeManagement
    ''' <summary>
    ''' Document bytes: loaded from the database in edit mode, or read from disk when OK is clicked
    ''' in add mode.
    ''' </summary>
    Dim File() As Byte

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' In add mode the button picks a source file path; in edit mode it writes the loaded
        ' bytes, under the stored file name, into a chosen folder.
        If EmployeePayslipId = 0 Then
            Dim openFileDialog1 As New OpenFileDialog()
            Dim res As DialogResult = openFileDialog1.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                If openFileDialog1.FileName <> "" Then
                    txtFileName.Text = openFileDialog1.FileName
                End If
            End If
        Else
            Dim openFolder As New FolderBrowserDialog()
            openFolder.ShowDialog()
            If openFolder.SelectedPath <> "" Then
                IO.File.WriteAllBytes(openFolder.SelectedPath & "\" & txtFileName.Text, File)
            End If
        End If
    End Sub
    Sub LoadPayslipDetails()
        Dim ds As New DataSet()
        objEmployeeManagement.GetEmployeePayslipDocumentDetails(ds, EmployeePayslipId)
        ' Expects at least one row back. The month is formatted with two digits so it matches
        ' combo items such as "03".
        txtDocumentName.Text = ds.Tables(0).Rows(0)("DocumentName")
        txtDescription.Text = ds.Tables(0).Rows(0)("Description")
        txtFileName.Text = ds.Tables(0).Rows(0)("FileName")
        cmbPayslipMonth.Text = CDate(ds.Tables(0).Rows(0)("DocumentDate")).Month.ToString("00")
        cmbPayslipYear.Text = CDate(ds.Tables(0).Rows(0)("DocumentDate")).Year
        File = ds.Tables(0).Rows(0)("DocumentImage")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtDocumentName.Text = "" Then
            MessageBox.Show("File Name is mandatory.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If txtFileName.Text = "" Then
            MessageBox.Show("Please specify File to download.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Only the file name part of the path is stored, with single quotes removed and "#"
        ' replaced; the name and description get the same treatment.
        Dim FileName = IO.Path.GetFileName(txtFileName.Text).Replace("'", "").Replace("#", "@123456")
        ' In edit mode File already holds the bytes from LoadPayslipDetails, so no disk read is
        ' needed.
        If EmployeePayslipId = 0 Then
            Try
                File = IO.File.ReadAllBytes(txtFileName.Text)
            Catch ex As Exception
                MessageBox.Show("The file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
        Dim Status As Integer
        Dim DocumentDate = CDate("1900-01-01")
        ' The year and month texts are joined into a first-of-month string and implicitly
        ' converted to Date, overwriting the 1900 value.
        DocumentDate = cmbPayslipYear.Text & "-" & cmbPayslipMonth.Text & "-01"
        Status = 0
        objEmployeeManagement.AddEditEmployeePayslipDocument(txtDocumentName.Text.Replace("'", "").Replace("#", "@123456"), FileName, DocumentDate, File, txtDescription.Text.Replace("'", "").Replace("#", "@123456"), EmployeeId, EmployeePayslipId, SystemUserId, Status)
        ' On a duplicate the dialog stays open so the user can pick another month or year.
        If Status = 1 Then
            MessageBox.Show("Payslip already exists for selected month and year.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub frmAddEditEmployeePasyslip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCombobox()
        If EmployeePayslipId <> 0 Then
            btnBrowse.Text = "Download"
            LoadPayslipDetails()
        Else
            btnBrowse.Text = "Upload"
        End If
    End Sub
    Private Sub LoadCombobox()
        cmbPayslipMonth.Items.Clear()
        Dim i As Integer = 0
        For i = 0 To 11
            ' Indices 0 to 8 give "01" to "09", and 9 to 11 give "10" to "12".
            If i < 9 Then
                cmbPayslipMonth.Items.Add("0" & (i + 1))
            Else
                cmbPayslipMonth.Items.Add(CStr(i + 1))
            End If
        Next
        If Now.Month < 10 Then
            cmbPayslipMonth.Text = "0" & Now.Month
        Else
            cmbPayslipMonth.Text = Now.Month
        End If
        ' Adds 40 years, from 20 before to 19 after the current year.
        For i = -20 To 19
            cmbPayslipYear.Items.Add(CStr(Now.Year + i))
        Next
        cmbPayslipYear.Text = Now.Year
    End Sub
End Class
