' Exports the employees of a chosen company to an Excel workbook, using a folder and file name the
' user supplies. On load, the company combo box is bound to the first table that GetCompanies
' returns for the logged-in user. The OK handler validates the inputs and fetches the selected
' company's employee rows into a DataTable. It hands that table to DatatableToExcel, which drives
' Excel through Interop to write and save the sheet. The dialog then closes with OK, while Cancel
' closes it with Cancel.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Excel
Imports System.IO
Public Class frmExportEmployeesOfficial

    Private Sub frmExportEmployeesOfficial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objMaster As New FentaTec.Masters
        Dim ds As New DataSet
        objMaster.GetCompanies(ds, LoggedInUserId)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0)
        ' Preselecting the first company means SelectedValue is set when OK is pressed; if there
        ' are no companies, nothing is selected.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' This column list is sent to the export call, and the column names of the returned table
        ' become the sheet's header row.
        Dim empExportCols As String = "EmployeeId,EmployeeName,EmployeeSex,BloodGroup,DepartmentName,EmployeeStatus,Designation,Shift,EmploymentType,AttendanceRule,DOJ,DOC,DOR,EMail as OfficialEmail,FacilityCode as CardFacilityCode,CardNumber,Password as AccessPassword, OptionalHolidayGroup1, OptionalHolidayGroup2"

        If txtFileName.Text.Trim = "" Then
            MessageBox.Show("Please mention file name.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtDirPath.Text.Trim = "" Then
            MessageBox.Show("Please mention file path.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' This only checks that "xls" appears somewhere in the name, so names ending in both .xls
        ' and .xlsx pass.
        If Not txtFileName.Text.Contains("xls") Then
            MessageBox.Show("file format should be excel only.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim EmpMgmt As New FentaTec.EmployeeManagement
        Dim ds As New DataSet
        EmpMgmt.ExportEmployeesToExcel(cmbCompany.SelectedValue, 0, _
                                       empExportCols, ds, _
                                       0)

        Dim objUtilities As New Utilities
        ' The full path is built by joining the folder and the file name with a backslash.
        DatatableToExcel(ds.Tables(0), txtDirPath.Text + "\" + txtFileName.Text)

        MessageBox.Show("Export Operation Completed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim saveFD As New FolderBrowserDialog
        Dim rs As System.Windows.Forms.DialogResult
        rs = saveFD.ShowDialog
        If rs = Windows.Forms.DialogResult.OK Then
            txtDirPath.Text = saveFD.SelectedPath
        End If
    End Sub

    Private Sub DatatableToExcel(ByVal dtTemp As System.Data.DataTable, ByVal FileURL As String)
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Workbook = app.Workbooks.Add 'create a new workbook
        Try
        Dim ws As Worksheet = wb.ActiveSheet ' get a reference to the current worksheet

        Dim dtMain As System.Data.DataTable = dtTemp
        Dim c As Int32, r As Int32
        c = 0
        r = 0
        ' Excel cells are 1-based and headers fill row 1, so data row r lands on sheet row r + 1;
        ' for example, the third DataRow is written to row 4.
        For Each dc As DataColumn In dtMain.Columns
            c += 1
            app.Cells(1, c) = dc.ColumnName
        Next

        For Each dr As DataRow In dtMain.Rows
            r += 1
            c = 0
            For Each dc As DataColumn In dtMain.Columns
                c = c + 1
                ' Date columns are written as yyyy-MM-dd text, and null dates as empty text; other
                ' values are written as they are.
                If dc.DataType.Name.ToLower = "datetime" Then
                    app.Cells(r + 1, c) = If(IsDBNull(dr(dc.ColumnName)), "", CDate(dr(dc.ColumnName)).ToString("yyyy-MM-dd"))
                Else
                    app.Cells(r + 1, c) = dr(dc.ColumnName)
                End If
            Next
        Next
        ws.Columns.AutoFit()

        Dim strFile As String = FileURL
        ' Any existing file is deleted first so that SaveAs writes a new file at that path.
        If System.IO.File.Exists(strFile) Then
            System.IO.File.Delete(strFile)
        End If
        ' A name ending in .xls is saved in the Excel 97-2003 format, and any other name uses
        ' Excel's default format.
        If strFile.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) Then
            wb.SaveAs(strFile, XlFileFormat.xlExcel8)
        Else
            wb.SaveAs(strFile)
        End If
        Finally
            ' This runs even if writing fails: the workbook is closed without saving and the Excel
            ' instance is quit.
            wb.Close(False)
            app.Quit()
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
