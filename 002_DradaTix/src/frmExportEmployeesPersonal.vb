' Lets the user export employee personal details for one company to an Excel file. On load, the
' company list is filled with the companies returned for the logged-in user. The OK button checks
' the folder and file name, gets the employee data through
' EmployeeManagement.ExportEmployeesToExcel, writes the first returned table into a new workbook
' through Office interop, and then closes the dialog with OK.
Imports FentaTec
Imports Microsoft.Office.Interop
Public Class frmExportEmployeesPersonal

    ''' <summary>
    ''' Shows CompanyName and keeps CompanyId as the value, which OK_Button_Click reads through
    ''' SelectedValue.
    ''' </summary>
    Private Sub frmExportEmployeesPersonal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objDS As DataSet
        Dim objMaster As Masters

        objMaster = New Masters
        objDS = New DataSet

        Call objMaster.GetCompanies(objDS, LoggedInUserId)

        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = objDS.Tables(0)

        ' Left unselected if the user has no companies.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim objDs As DataSet
        Dim objEmployeeMaster As EmployeeManagement
        Dim objUtilities As Utilities
        Dim exportCols As String

        ' This comma-separated column list is passed unchanged to ExportEmployeesToExcel; the
        ' sheet's columns come from whatever table it returns.
        exportCols = "EmployeeId,ContactNumber,AlternateContactNumber,PersonalEMail,SpouseName,FatherName,MotherName,DOB,NumberOfMaleChildren,NumberOfFemaleChildren,PresentAddress,PermanentAddress,EmergencyContact,ModeOfTransport,HealthInsurance,PassportDetails,FoodPreference,NationalID,IncomeTax,BankAccount,DrivingLicense,Hobbies"

        If txtFileName.Text.Trim = "" Then
            MessageBox.Show("Please mention file name.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtDirPath.Text.Trim = "" Then
            MessageBox.Show("Please mention file name.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Any name containing "xls" passes, so "staff.xls" and "staff.xlsx" are both accepted and
        ' "staff.csv" is refused; the extension later picks the save format.
        If txtFileName.Text.Contains("xls") = False Then
            MessageBox.Show("file format should be excel only.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        objEmployeeMaster = New EmployeeManagement
        objDs = New DataSet
        ' Only Tables(0) of the filled DataSet is written out.
        objEmployeeMaster.ExportEmployeesToExcel(cmbCompany.SelectedValue, 0, exportCols, objDs, 0)
        objUtilities = New Utilities
        DatatableToExcel(objDs.Tables(0), txtDirPath.Text & "\" & txtFileName.Text)

        MessageBox.Show("Export Operation Completed.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Setting DialogResult lets a caller of ShowDialog see that the export finished.
        DialogResult = DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Writes the column names into row 1 and each DataRow into the row below it, one cell per
    ''' column. For example, a table with 3 columns and 2 rows fills A1:C3.
    ''' </summary>
    Private Sub DatatableToExcel(ByVal dtTemp As DataTable, FileURL As String)

        Dim objExcelApp As New Excel.Application

        Dim objWb As Excel.Workbook = objExcelApp.Workbooks.Add()
        Dim objSheet As Excel.Worksheet
        objSheet = objWb.ActiveSheet

        Dim dcCurrent As DataColumn
        Dim drCurrent As DataRow
        Dim currentTable As DataTable
        Dim lColCount As Integer
        Dim lRowCount As Integer
        currentTable = dtTemp
        lColCount = 0
        lRowCount = 0

        For Each dcCurrent In currentTable.Columns
            lColCount += 1
            ' Cells on the application object address the active sheet of the new workbook, which
            ' is objSheet.
            objExcelApp.Cells(1, lColCount) = dcCurrent.ColumnName
        Next

        For Each drCurrent In currentTable.Rows
            lRowCount += 1
            lColCount = 0
            For Each dcCurrent In currentTable.Columns
                lColCount += 1
                objExcelApp.Cells(lRowCount + 1, lColCount) = drCurrent(dcCurrent.ColumnName)
            Next
        Next

        objSheet.Columns.AutoFit()

        Dim strFile As String
        strFile = FileURL

        ' Deletes any file already at the path, so SaveAs writes to a free path.
        If System.IO.File.Exists(strFile) Then
            System.IO.File.Delete(strFile)
        End If

        ' A name ending in ".xls" in any case is saved as xlExcel8 (Excel 97-2003); other names
        ' pass Type.Missing, so Excel picks its default format.
        objWb.SaveAs(strFile, _
        If(strFile.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, Type.Missing), Type.Missing, Type.Missing, Type.Missing, _
        Type.Missing, Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, _
        Type.Missing, Type.Missing, Type.Missing, Type.Missing)

        ' Closes the workbook and quits Excel, so the instance started for this export does not
        ' keep running.
        objWb.Close()
        objExcelApp.Quit()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fd As New FolderBrowserDialog
        Dim drResult As DialogResult

        drResult = fd.ShowDialog()

        ' The folder text changes only on OK; cancelling keeps the previous path.
        If drResult = DialogResult.OK Then
            txtDirPath.Text = fd.SelectedPath
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
