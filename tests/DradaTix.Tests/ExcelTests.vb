Imports System.IO
Imports System.Windows.Forms
Imports NPOI.SS.UserModel
Imports Xunit

' The Excel export through the form's own code and the Excel stand-in of
' stubs/Excel; the workbook it writes is read back with NPOI, the package the stand-in uses.
Public Class ExcelTests

    <Fact>
    Public Sub OfficialExportWritesEachEmployeeUnderHeaderRow()
        JobScreens.LogIn()
        Dim code As String = TestData.NewCode()
        TestData.AddEmployee(code, "Excel Person")
        ' The folder is named after the new employee code, so each run writes into its own empty
        ' folder and reads back only what this export wrote.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "xl" & code)
        Directory.CreateDirectory(dir)
        Dim frm As New DradaTix.frmExportEmployeesOfficial
        frm.Show()
        ' The company of the employee just added, so that employee must appear in the export.
        JobScreens.Find(Of ComboBox)(frm, "cmbCompany").SelectedValue = TestData.CompanyId
        JobScreens.Find(Of TextBox)(frm, "txtFileName").Text = "EmployeesOfficial.xls"
        JobScreens.Find(Of TextBox)(frm, "txtDirPath").Text = dir
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        frm.Close()

        Dim sheet As ISheet
        ' WorkbookFactory.Create loads the whole workbook into memory, so the sheet stays readable
        ' after the stream is closed.
        Using stream As New FileStream(Path.Combine(dir, "EmployeesOfficial.xls"), FileMode.Open, FileAccess.Read)
            sheet = WorkbookFactory.Create(stream).GetSheetAt(0)
        End Using
        Dim header As IRow = sheet.GetRow(0)
        ' The data rows below are checked against the same columns as the header: 0 for the code,
        ' 1 for the name and 10 for DOJ.
        Assert.Equal("EmployeeId", header.GetCell(0).StringCellValue)
        Assert.Equal("DOJ", header.GetCell(10).StringCellValue)
        Assert.Equal("OfficialEmail", header.GetCell(13).StringCellValue)
        ' Rows 1 to LastRowNum are the data under the header. Other employees of the company are
        ' exported too, so only rows whose first cell holds this test's code are kept, and exactly
        ' one must remain.
        Dim rows As List(Of IRow) = Enumerable.Range(1, sheet.LastRowNum).Select(Function(i) sheet.GetRow(i)).Where(Function(r) r.GetCell(0).StringCellValue = code).ToList()
        Assert.Single(rows)
        Assert.Equal("Excel Person", rows(0).GetCell(1).StringCellValue)
        ' DOJ is written as yyyy-MM-dd text, not as an Excel date cell, since it is read as a
        ' string.
        Assert.Equal("2020-01-01", rows(0).GetCell(10).StringCellValue)
    End Sub

    ' A name without "xls" is refused: nothing is written and the dialog stays open.
    <Fact>
    Public Sub ExportRefusesANameWithoutXls()
        JobScreens.LogIn()
        TestData.Ensure()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "xl" & TestData.NewCode())
        Directory.CreateDirectory(dir)
        Dim frm As New DradaTix.frmExportEmployeesPersonal
        frm.Show()
        JobScreens.Find(Of TextBox)(frm, "txtFileName").Text = "EmployeesPersonal.csv"
        JobScreens.Find(Of TextBox)(frm, "txtDirPath").Text = dir
        JobScreens.WithDialogs(Sub() JobScreens.Find(Of Button)(frm, "OK_Button").PerformClick())
        ' An empty folder and a form still visible are both needed to show the name was refused
        ' before anything was written.
        Assert.Empty(Directory.GetFiles(dir))
        Assert.True(frm.Visible)
        frm.Close()
    End Sub

End Class
