' Builds a month-by-day shift grid for employees and saves it as an Excel workbook. The caller
' sets the month, year, company and department fields before the dialog opens. The OK handler
' checks the file name and folder, then fills a DataSet with GetEmployeeShiftToExport.
' DatatableToExcel turns those rows into one row per employee with a column for each day number.
' It then writes that grid through Excel automation and saves it.
Imports Microsoft.Office.Interop

Public Class frmExportEmployeesShift
    Public intMonth As Int32
    Public intYear As Int32
    Public CompanyId As Int32
    Public DepartmentId As Int32
    Private Sub frmExportEmployeesShift_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Function LastDayOfMonth(ByVal aDate As Date) As Date
        ' DaysInMonth gives the last day number, so a February in a leap year yields day 29 of the
        ' same month and year.
        LastDayOfMonth = New Date(aDate.Year, aDate.Month, DateTime.DaysInMonth(aDate.Year, aDate.Month))
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim str As String = ("EmployeeId,1,2,3,4,5,6,7,8,9,10,11,12,13,14,15,16,17,18,19,20,21,22,23,24,25,26,27,28,29,30,31")

        Dim startDate As Date = Nothing
        Dim endDate As Date = Nothing
        ' Builds the text year-month-01 with an unpadded month, for example year & "-7-01", and
        ' lets CDate parse it into the first day of the month.
        startDate = CDate(intYear & "-" & intMonth & "-01")
        endDate = LastDayOfMonth(startDate)
        ' Checks run in order: file name, then folder, then extension. Contains matches "xls"
        ' anywhere in the name, so ".xlsx" also passes.
        If (txtFileName.Text.Trim = "") Then
            MessageBox.Show("Please mention file name.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (txtDirPath.Text.Trim = "") Then
            MessageBox.Show("Please select file path.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (Not (txtFileName.Text.Contains("xls"))) Then
            MessageBox.Show("file format should be excel only.", "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim objEMPShift As New FentaTec.EmployeeManagement
        Dim dsTemp As DataSet = New DataSet
        Dim dateMonth As New Date(intYear, intMonth, 1, 0, 0, 0)
        ' The month's last day is passed as the date argument, together with the company and
        ' department set by the caller.
        Dim errMsg As String = objEMPShift.GetEmployeeShiftToExport(dsTemp, endDate, CompanyId, DepartmentId)
        Dim objUtil As Utilities = New Utilities
        Dim booRes As Boolean = False
        ' Folder and name are joined with a backslash. booRes comes back True only if at least one
        ' employee row was built.
        DatatableToExcel(dsTemp.Tables(0), txtDirPath.Text & "\" & txtFileName.Text, booRes)
        If booRes Then
            MessageBox.Show("Export Operation Completed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlgbfolder As New FolderBrowserDialog
        Dim sddres As DialogResult = dlgbfolder.ShowDialog()
        If sddres = Windows.Forms.DialogResult.OK Then
            Me.txtDirPath.Text = dlgbfolder.SelectedPath
        End If
      
    End Sub
    Private Sub DatatableToExcel(ByVal dtTemp As DataTable, ByVal FileURL As String, ByRef booRes As Boolean)

        Dim dtResult As New DataTable
        dtResult.Columns.Add("EmployeeId", GetType(String))
        dtResult.Columns.Add("1", GetType(String))
        dtResult.Columns.Add("2", GetType(String))
        dtResult.Columns.Add("3", GetType(String))
        dtResult.Columns.Add("4", GetType(String))
        dtResult.Columns.Add("5", GetType(String))
        dtResult.Columns.Add("6", GetType(String))
        dtResult.Columns.Add("7", GetType(String))
        dtResult.Columns.Add("8", GetType(String))
        dtResult.Columns.Add("9", GetType(String))
        dtResult.Columns.Add("10", GetType(String))
        dtResult.Columns.Add("11", GetType(String))
        dtResult.Columns.Add("12", GetType(String))
        dtResult.Columns.Add("13", GetType(String))
        dtResult.Columns.Add("14", GetType(String))
        dtResult.Columns.Add("15", GetType(String))
        dtResult.Columns.Add("16", GetType(String))
        dtResult.Columns.Add("17", GetType(String))
        dtResult.Columns.Add("18", GetType(String))
        dtResult.Columns.Add("19", GetType(String))
        dtResult.Columns.Add("20", GetType(String))
        dtResult.Columns.Add("21", GetType(String))
        dtResult.Columns.Add("22", GetType(String))
        dtResult.Columns.Add("23", GetType(String))
        dtResult.Columns.Add("24", GetType(String))
        dtResult.Columns.Add("25", GetType(String))
        dtResult.Columns.Add("26", GetType(String))
        dtResult.Columns.Add("27", GetType(String))
        dtResult.Columns.Add("28", GetType(String))
        dtResult.Columns.Add("29", GetType(String))
        dtResult.Columns.Add("30", GetType(String))
        dtResult.Columns.Add("31", GetType(String))

        Dim i As Integer

        Dim dvTemp As New DataView(dtTemp)
        ' Distinct EmployeeId1 values, in order of first appearance. Row i of dtResult is added in
        ' step with row i here, which the Item(j) write below relies on.
        Dim dtEmpId As DataTable = dvTemp.ToTable(True, "EmployeeId1")

        For i = 0 To dtEmpId.Rows.Count - 1
            ' The ID plus 31 empty strings fills all 32 columns, so days with no matching shift
            ' stay blank.
            dtResult.Rows.Add(dtEmpId.Rows(i).Item("EmployeeId1").ToString, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            ' Day numbers past the month's end make CDate throw, for example 30 in February. The
            ' empty Catch skips that day and leaves its cell blank.
            For j As Integer = 1 To 31
                Try
                    Dim dtLogDate As Date = CDate(intYear & "-" & intMonth & "-" & j)
                    ' The date literal inside # is written in invariant MM/dd/yyyy form, so the
                    ' filter reads the same on any system culture.
                    Dim dvResult As New DataView(dtTemp, "EmployeeId1='" & dtEmpId.Rows(i).Item("EmployeeId1").ToString & "' and AttendanceDate = #" & dtLogDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#", "", DataViewRowState.CurrentRows)
                    If dvResult.Count > 0 Then
                        ' If several rows match the same employee and day, only the first row's
                        ' ShiftCode is used. Column j is the day number, because column 0 holds
                        ' the ID.
                        dtResult.Rows(i).Item(j) = dvResult.Item(0)("ShiftCode")

                    End If
                Catch ex As Exception
                End Try
            Next
        Next

        If dtResult.Rows.Count > 0 Then
            booRes = True
            Dim excel_App As New Excel.ApplicationClass
            Dim excelworkbook As Excel.Workbook = Nothing
            Dim excel_WorkSheet As Excel.Worksheet = Nothing
            Try
            excelworkbook = excel_App.Workbooks.Add
            excel_WorkSheet = excelworkbook.ActiveSheet
            Dim Dt As DataTable = dtResult
            Dim dc As DataColumn
            Dim dr As DataRow
            Dim colIndex As Integer = 0
            Dim rowIndex As Integer = 0
            For Each dc In Dt.Columns
                colIndex = colIndex + 1
                ' Excel cells are 1-based. Row 1 holds the headers, so data row n is written to
                ' sheet row n+1.
                excel_App.Cells(1, colIndex) = dc.ColumnName
            Next
            For Each dr In Dt.Rows
                rowIndex = rowIndex + 1
                colIndex = 0
                For Each dc In Dt.Columns
                    colIndex = colIndex + 1
                    ' Cells on the application object address the active sheet of the workbook
                    ' just added.
                    excel_App.Cells(rowIndex + 1, colIndex) = dr(dc.ColumnName)
                Next
            Next
            excel_WorkSheet.Columns.AutoFit()
            Dim sFileName As String = FileURL
            ' Any existing file is removed first, so SaveAs writes to a path that is free.
            If System.IO.File.Exists(sFileName) Then
                System.IO.File.Delete(sFileName)
            End If
            ' A ".xls" name is saved in the Excel 97-2003 format. Any other name passes
            ' Type.Missing and leaves the format to Excel.
            excelworkbook.SaveAs(sFileName, If(sFileName.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Excel.XlFileFormat.xlExcel8, Type.Missing))
            Finally
            ' The Finally block runs even if writing fails. The workbook closes without saving
            ' again, and the Excel instance quits.
            If excelworkbook IsNot Nothing Then excelworkbook.Close(False)
            excel_App.Quit()
            End Try
        Else
            ' With no employees, no file is written. The message appears here, and the caller
            ' still closes the dialog.
            booRes = False
            MessageBox.Show("No data found.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub


End Class
