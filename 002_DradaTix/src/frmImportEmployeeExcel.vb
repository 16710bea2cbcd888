' Imports one employee per selected .xlsx workbook into the company chosen on the form, with an
' optional fallback department. The form lists the user's companies on load, and choosing a
' company reloads its departments. The browse button picks the files. OK runs importsEmployee,
' which opens each workbook in its own Excel instance and reads row 3 of the worksheet named
' sheet1 into a FentaTec.Employee. It resolves department, designation and employment type names
' against lookup tables shared across all files, then calls ImportEmployee. Each Excel object is
' released through releaseObject, and a per-file message log with insert and update counts is
' shown at the end.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports FentaTec
Public Class frmImportEmployeeExcel
    ''' <summary>
    ''' Allowed extensions, compared against the lowercased extension, so ".XLSX" also passes. Any
    ''' other file is logged as unsupported and never opened.
    ''' </summary>
    Dim extensionList As New List(Of String)(New String() {".xlsx"})
    ''' <summary>
    ''' The dialog closes with OK only when importsEmployee returns 0. That happens once validation
    ''' passes, even if every file failed. A return of 1 means a validation message was shown and
    ''' the form stays open for correction.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        If txtFiles.Text.Length > 0 Then
            If importsEmployee() = 0 Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            MessageBox.Show("Please select atleast one file.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
     
    End Sub

    ''' <summary>
    ''' Closes without importing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Binds the companies returned for the logged-in user to cmbCompany. ValueMember is set before
    ''' DataSource, so SelectedValue is already a CompanyId when the selection changes and
    ''' cmbCompany_SelectedIndexChanged loads departments. With no companies nothing is selected,
    ''' and importsEmployee later rejects the empty selection.
    ''' </summary>
    Private Sub frmImportEmployeeExcel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim masters As New FentaTec.Masters
        Dim ds As New DataSet
        masters.GetCompanies(ds, MainModule.LoggedInUserId)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0)

        If ds.Tables(0).Rows.Count > 0 Then
            cmbCompany.SelectedIndex = 0
        End If
        
    End Sub

    ''' <summary>
    ''' Reloads departments for the selected company each time it changes. A placeholder row with
    ''' DepartmentId 0 is appended at the end and then selected. importsEmployee treats 0 as "no
    ''' default department".
    ''' </summary>
    Private Sub cmbCompany_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim masters As New FentaTec.Masters
        Dim ds As New DataSet
        masters.GetDepartments(CInt(cmbCompany.SelectedValue), "", ds)

        Dim _ro As DataRow = ds.Tables(0).NewRow
        _ro("DepartmentId") = 0
        _ro("DepartmentName") = "- Select -"
        ds.Tables(0).Rows.Add(_ro)
        cmbDepartment.DataSource = ds.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"
        cmbDepartment.SelectedValue = 0
    End Sub

    ''' <summary>
    ''' Clearing first means a cancelled dialog leaves the box empty, so OK then reports that no
    ''' file is selected. The text only shows names joined by ";", for example "a.xlsx;b.xlsx" after
    ''' the trailing separator is removed. The import itself reads the full paths from
    ''' ofdSelectFiles.FileNames, not this text.
    ''' </summary>
    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        txtFiles.Text = ""
        Dim retValue As DialogResult = ofdSelectFiles.ShowDialog
        If retValue = Windows.Forms.DialogResult.OK Then
            Dim i As Integer = 0
            Dim filenames As String = ""
            For i = 0 To ofdSelectFiles.FileNames.Length - 1
                filenames = filenames & Path.GetFileName(ofdSelectFiles.FileNames(i)) & ";"
            Next
            If Not String.IsNullOrEmpty(filenames) Then
                txtFiles.Text = filenames.Remove(filenames.Length - 1, 1)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Returns 1 after showing a message when no file or company is selected, otherwise 0 once all
    ''' files are handled. Per-file problems never stop the loop; each one only appends a line "name
    ''' : reason" to strMsg. The three lookup DataSets are loaded once, before the loop, so every
    ''' file shares them.
    ''' </summary>
    Private Function importsEmployee() As Integer
        Dim employeeManagement As New FentaTec.EmployeeManagement
        Dim strMsg As String = ""
        Dim files As String() = ofdSelectFiles.FileNames
        If files.Length = 0 Then
            MessageBox.Show("Please select atlest one file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        Dim companyId As Integer = 0
        Dim departmentId As Integer = 0
        ' SelectedValue is Nothing when the company list is empty. The OrElse stops the comparison
        ' with 0 from running on Nothing.
        If cmbCompany.SelectedValue Is Nothing OrElse cmbCompany.SelectedValue = 0 Then
            MessageBox.Show("Please select a company.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        Else
            companyId = CInt(cmbCompany.SelectedValue)
        End If

        ' If the department selection cannot convert to an integer, departmentId stays 0, which
        ' means no fallback department.
        Try
            departmentId = CInt(cmbDepartment.SelectedValue)
        Catch ex As Exception

        End Try

        ' Departments are loaded for the selected company only, so names in the sheet resolve
        ' within that company.
        Dim masters As New FentaTec.Masters
        Dim deptDataSet As New DataSet
        masters.GetDepartments(CInt(cmbCompany.SelectedValue), "", deptDataSet)

        Dim designationDataSet As New DataSet
        masters.GetDesignations(designationDataSet)

        Dim employeeTypeDataSet As New DataSet
        masters.GetEmploymentTypes(employeeTypeDataSet)

        Dim NoOfFilesProcessed As Integer = 0, recordsUpdated As Integer = 0, recordsInserted As Integer = 0
        ' Tab separates the parts packed into EmergencyContact and PassportDetails.
        Dim delimiter As Char = Microsoft.VisualBasic.ControlChars.Tab
        For Each file In files
            ' Only files that pass the extension test are opened.
            If extensionList.Contains(Path.GetExtension(file).ToLowerInvariant) Then
                NoOfFilesProcessed = NoOfFilesProcessed + 1
                ' A fresh Excel instance is started for every file. Each exit path below closes
                ' the book, quits the app and releases what was created, so no Excel process is
                ' left running.
                Dim app As New Excel.Application
                Dim book As Excel.Workbook
                Dim sheet As Excel.Worksheet
                Try
                    ' If Open throws, only the application exists yet, so only it is quit and
                    ' released before moving to the next file.
                    book = app.Workbooks.Open(file)
                Catch ex As Exception
                    strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Unable to Open."
                    app.Quit()
                    releaseObject(app)
                    Continue For
                End Try


                Try
                    ' The worksheet is looked up by the name sheet1. A workbook without that sheet
                    ' is logged as a format error and skipped.
                    sheet = book.Worksheets.Item("sheet1")
                Catch ex As Exception
                    strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "excel format is not correct."
                    book.Close()
                    app.Quit()
                    releaseObject(book)
                    releaseObject(app)
                    Continue For
                End Try
                ' Cells below are indexed relative to the top-left corner of UsedRange. The fixed
                ' layout therefore assumes the used range starts at A1, with the data in row 3.
                Dim rngdata As Excel.Range = sheet.UsedRange()
                Try
                    ' Fewer than three used rows means there is no data row, which is logged as a
                    ' format error. Only row 3 is read, so each workbook yields at most one
                    ' employee.
                    Dim columnCount As Integer = rngdata.Columns.Count
                    Dim rownCount As Integer = rngdata.Rows.Count
                    'row count of total sheet
                    'Column Count of total sheet

                    If rownCount >= 3 Then
                        Dim employee As New FentaTec.Employee
                        Try
                            ' Every text cell below follows the same pattern: apostrophes are
                            ' removed and "#" is replaced with the fixed text "@123456". An empty
                            ' cell has a Value of Nothing, so ToString throws and the empty catch
                            ' leaves the field as it was.
                            employee.EmployeeId = CType(rngdata.Cells(3, "A"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.EmployeeId = employee.EmployeeId.Trim()
                        Catch ex As Exception

                        End Try
                        ' A missing ID is the only field that rejects the whole file. The book,
                        ' sheet and app are all released before moving on.
                        If String.IsNullOrEmpty(employee.EmployeeId) Then
                            strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Employee ID Cannot be left Blank."
                            book.Close()
                            app.Quit()
                            releaseObject(book)
                            releaseObject(sheet)
                            releaseObject(app)
                            Continue For
                        End If


                        Try
                            employee.EmployeeName = CType(rngdata.Cells(3, "B"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.EmployeeName = employee.EmployeeName.Trim()
                        Catch ex As Exception

                        End Try

                        ' The full name is built from columns B, C and D with single spaces,
                        ' skipping blank parts. For example, "First", blank and "Last" gives
                        ' "First Last".
                        Dim Name As String = ""

                        Try
                            Name = CType(rngdata.Cells(3, "C"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            Name = Name.Trim()
                        Catch ex As Exception

                        End Try

                        If Not String.IsNullOrEmpty(Name) Then
                            employee.EmployeeName = employee.EmployeeName & " " & Name
                        End If
                        Name = ""
                        Try
                            Name = CType(rngdata.Cells(3, "D"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            Name = Name.Trim()
                        Catch ex As Exception

                        End Try
                        If Not String.IsNullOrEmpty(Name) Then
                            employee.EmployeeName = employee.EmployeeName & " " & Name
                        End If


                        ' Department, designation and type are kept as read, without trimming. The
                        ' lookups further down match the exact text.
                        Dim department As String = ""
                        Try
                            department = CType(rngdata.Cells(3, "E"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception

                        End Try

                        Dim designation As String = ""
                        Try
                            designation = CType(rngdata.Cells(3, "F"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception

                        End Try

                        Dim type As String = ""
                        Try
                            type = CType(rngdata.Cells(3, "G"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception

                        End Try


                        'id, name, last name
                        'depart, designation type, 
                        'status, doj, doc, sex, dob,blood group,spouse name
                        Try
                            employee.EmployeeStatus = CType(rngdata.Cells(3, "H"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                        End Try

                        ' The status is normalised to two values. A trimmed, case-insensitive
                        ' "inactive" (for example "INACTIVE ") gives "InActive", and any other
                        ' text, including "Left", gives "Active".
                        If employee.EmployeeStatus.Trim.ToLower <> "inactive" Then
                            employee.EmployeeStatus = "Active"
                        Else
                            employee.EmployeeStatus = "InActive"
                        End If

                        ' Each date cell is parsed with CDate under the current culture and stored
                        ' as text in the "yyyy-MM-dd" form. For example, 15 March 2020 gives
                        ' "2020-03-15". A blank or unparsable cell falls back to 1900-01-01.
                        Dim DOJ As Date = "1900-01-01"
                        Try
                            DOJ = CDate(CType(rngdata.Cells(3, "I"), Excel.Range).Value.ToString())
                        Catch ex As Exception
                            DOJ = "1900-01-01"
                        End Try
                        employee.DOJ = DOJ.ToString("yyyy-MM-dd")

                        Dim DOC As Date = "1900-01-01"
                        Try
                            DOC = CDate(CType(rngdata.Cells(3, "J"), Excel.Range).Value.ToString())
                        Catch ex As Exception
                            DOC = "1900-01-01"
                        End Try
                        employee.DOC = DOC.ToString("yyyy-MM-dd")

                        ' Column K uses a far-future default of 3000-01-01 instead of 1900-01-01
                        ' when the cell is blank or unparsable.
                        Dim DOR As Date = "3000-01-01"
                        Try
                            DOR = CDate(CType(rngdata.Cells(3, "K"), Excel.Range).Value.ToString())
                        Catch ex As Exception
                            DOR = "3000-01-01"
                        End Try
                        employee.DOR = DOR.ToString("yyyy-MM-dd")

                        Try
                            employee.EmployeeSex = CType(rngdata.Cells(3, "L"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.EmployeeSex = employee.EmployeeSex.Trim()
                        Catch ex As Exception

                        End Try

                        ' Only the first character is kept, so "Male" is stored as "M". An empty
                        ' value is left as it is.
                        If employee.EmployeeSex.Length > 0 Then
                            employee.EmployeeSex = employee.EmployeeSex.Substring(0, 1)
                        End If


                        Dim dtDOB As Date = "1900-01-01"
                        Try
                            dtDOB = CDate(CType(rngdata.Cells(3, "M"), Excel.Range).Value.ToString())
                        Catch ex As Exception
                            dtDOB = "1900-01-01"
                        End Try
                        employee.DOB = dtDOB.ToString("yyyy-MM-dd")

                        Try
                            employee.BloodGroup = CType(rngdata.Cells(3, "N"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.BloodGroup = employee.BloodGroup.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            employee.SpouseName = CType(rngdata.Cells(3, "O"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.SpouseName = employee.SpouseName.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            employee.FatherName = CType(rngdata.Cells(3, "P"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.FatherName = employee.FatherName.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            employee.MotherName = CType(rngdata.Cells(3, "Q"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.MotherName = employee.MotherName.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            employee.ContactNumber = CType(rngdata.Cells(3, "R"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.ContactNumber = employee.ContactNumber.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            employee.AlternateContactNumber = CType(rngdata.Cells(3, "S"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.AlternateContactNumber = employee.AlternateContactNumber.Trim()
                        Catch ex As Exception

                        End Try


                        'name, person name, contact, Relation 
                        Dim name1 As String = ""
                        Try
                            name1 = CType(rngdata.Cells(3, "T"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            name1 = name1.Trim()
                        Catch ex As Exception

                        End Try

                        Dim phone As String = ""
                        Try
                            phone = CType(rngdata.Cells(3, "U"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            phone = phone.Trim()
                        Catch ex As Exception

                        End Try
                        Dim relation As String = ""
                        Try
                            relation = CType(rngdata.Cells(3, "V"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            relation = relation.Trim()
                        Catch ex As Exception

                        End Try
                        ' The labels are always written, even when a part is blank. For example,
                        ' all three parts empty gives "Person: ", a tab, "Contact No: ", a tab,
                        ' then "Relation: ".
                        employee.EmergencyContact = "Person: " + name1 + delimiter + "Contact No: " + phone + delimiter + "Relation: " + relation

                        Try
                            employee.PersonalEMail = CType(rngdata.Cells(3, "W"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PersonalEMail = employee.PersonalEMail.Trim()
                        Catch ex As Exception

                        End Try

                        ' Columns X through AC are joined into the present address with spaces,
                        ' and AD through AI into the permanent address. A blank cell is skipped
                        ' because its ToString throws before the append. For example, X "12 Main",
                        ' Y blank and Z "Town" gives "12 Main Town".
                        Dim address As String = ""
                        Try
                            address = CType(rngdata.Cells(3, "X"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = address.Trim()
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "Y"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = employee.PresentAddress & " " & address.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "Z"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = employee.PresentAddress & " " & address.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "AA"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = employee.PresentAddress & " " & address.Trim
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "AB"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = employee.PresentAddress & " " & address.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            address = CType(rngdata.Cells(3, "AC"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PresentAddress = employee.PresentAddress & " " & address.Trim
                        Catch ex As Exception

                        End Try

                        Try
                            address = CType(rngdata.Cells(3, "AD"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = address.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            address = CType(rngdata.Cells(3, "AE"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = employee.PermanentAddress & " " & address.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            address = CType(rngdata.Cells(3, "AF"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = employee.PermanentAddress & " " & address.Trim()
                        Catch ex As Exception

                        End Try

                        Try
                            address = CType(rngdata.Cells(3, "AG"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = employee.PermanentAddress & " " & address.Trim()
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "AH"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = employee.PermanentAddress & " " & address.Trim()
                        Catch ex As Exception

                        End Try
                        Try
                            address = CType(rngdata.Cells(3, "AI"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.PermanentAddress = employee.PermanentAddress & " " & address.Trim()
                        Catch ex As Exception

                        End Try
                        Try
                            ' A blank AJ cell converts to 0, because CInt of Nothing is 0, while
                            ' text that cannot convert gives -1. AK goes through ToString first,
                            ' so a blank AK throws and gives -1.
                            employee.NumberOfMaleChildren = CInt(CType(rngdata.Cells(3, "AJ"), Excel.Range).Value)
                        Catch ex As Exception
                            employee.NumberOfMaleChildren = -1
                        End Try
                        Try
                            employee.NumberOfFemaleChildren = CInt(CType(rngdata.Cells(3, "AK"), Excel.Range).Value.ToString())
                        Catch ex As Exception
                            employee.NumberOfFemaleChildren = -1
                        End Try

                        ' The transport choices come from a worksheet list box control called
                        ' "List Box 26", reached through late binding. Its items are numbered from
                        ' 1. Each selected item is appended followed by a newline. If the control
                        ' is absent or the call fails, the field stays empty.
                        employee.ModeOfTransport = ""
                        Try
                            Dim i As Integer
                            Dim listbox As Object = sheet.ListBoxes("List Box 26")
                            For i = 1 To listbox.ListCount
                                If listbox.Selected(i) Then
                                    employee.ModeOfTransport = employee.ModeOfTransport & listbox.List(i).Replace("'", "").Replace("#", "@123456") & Environment.NewLine
                                End If
                            Next
                            listbox = Nothing
                        Catch ex As Exception

                        End Try


                        Try
                            employee.FoodPreference = CType(rngdata.Cells(3, "AQ"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.FoodPreference = employee.FoodPreference.Trim()
                        Catch ex As Exception

                        End Try


                        Dim PassportNo As String = ""
                        Try
                            PassportNo = CType(rngdata.Cells(3, "AT"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            PassportNo = PassportNo.Trim()
                        Catch ex As Exception

                        End Try

                        Dim ExpiryDate As String = ""
                        Try
                            ExpiryDate = CType(rngdata.Cells(3, "AU"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            ExpiryDate = ExpiryDate.Trim()
                        Catch ex As Exception
                        End Try
                        ' The expiry text is reformatted as "dd/MMM/yyyy" using the invariant
                        ' culture, so 2025-06-30 becomes "30/Jun/2025". Blank or unparsable text
                        ' becomes an empty string.
                        Try
                            Dim dtExpiry As Date = Date.Parse(ExpiryDate)
                            ExpiryDate = dtExpiry.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                        Catch ex As Exception
                            ExpiryDate = ""
                        End Try

                        Dim Location As String = ""
                        Try
                            Location = CType(rngdata.Cells(3, "AV"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            Location = Location.Trim()
                        Catch ex As Exception

                        End Try

                        ' The passport number, formatted expiry and location are stored as one
                        ' tab-separated string, with empty slots kept.
                        employee.PassportDetails = PassportNo & delimiter & ExpiryDate & delimiter & Location

                        Try
                            employee.Hobbies = CType(rngdata.Cells(3, "AW"), Excel.Range).Value.ToString().Replace("'", "").Replace("#", "@123456")
                            employee.Hobbies = employee.Hobbies.Trim()
                        Catch ex As Exception

                        End Try


                        Dim returnValue As Integer = 0
                        ' A department name in column E takes priority over the form's department
                        ' selection. The selection is used only when E is blank and something
                        ' other than the placeholder is chosen. Apostrophes were stripped earlier,
                        ' so the name cannot close the quoted literal in the Select filter.
                        If department <> "" Then
                            Dim selectedRows As DataRow() = deptDataSet.Tables(0).Select("DepartmentName = '" & department & "'")
                            If selectedRows.Length > 0 Then
                                employee.DepartmentId = CInt(selectedRows(0)("DepartmentId"))
                            Else
                                'Add
                                masters.AddEditDepartment(CStr(cmbCompany.SelectedValue), department, CType(0, Integer), department, "", employee.DepartmentId, returnValue)
                                masters.GetDepartments(CInt(cmbCompany.SelectedValue), "", deptDataSet)
                            End If
                        ElseIf departmentId <> 0 Then
                            employee.DepartmentId = departmentId
                        End If

                        ' Designation and employment type follow the same find-or-add pattern as
                        ' departments, but with no form fallback. A blank cell leaves the
                        ' employee's ID untouched.
                        If designation <> "" Then
                            Dim selectedRows As DataRow() = designationDataSet.Tables(0).Select("Designation = '" & designation & "'")
                            If selectedRows.Length > 0 Then
                                employee.DesignationId = CInt(selectedRows(0)("DesignationId"))
                            Else
                                'Add
                                masters.AddEditDesignation(designation, CStr(0), "", employee.DesignationId, returnValue)
                                masters.GetDesignations(designationDataSet)
                            End If
                        End If

                        If type <> "" Then
                            Dim selectedRows As DataRow() = employeeTypeDataSet.Tables(0).Select("EmploymentType = '" & type & "'")
                            If selectedRows.Length > 0 Then
                                employee.EmploymentTypeId = CInt(selectedRows(0)("EmploymentTypeId"))
                            Else
                                'Add
                                masters.AddEditEmploymentType(type, "", employee.EmploymentTypeId, returnValue)
                                masters.GetEmploymentTypes(employeeTypeDataSet)
                            End If
                        End If

                        ' returnValue is the same variable passed to the add calls above.
                        ' Afterwards 1 is counted as an insert and 2 as an update. Any other value
                        ' adds no line to the log for this file.
                        employeeManagement.ImportEmployee(employee, companyId, returnValue, MainModule.LoggedInUserId, "", "", "", False)
                        If returnValue = 1 Then
                            'inserted
                            strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Successfully inserted."
                            recordsInserted = recordsInserted + 1
                        ElseIf returnValue = 2 Then
                            'updated
                            strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Successfully updated."
                            recordsUpdated = recordsUpdated + 1

                        End If

                    Else
                        strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "excel format is not correct."

                    End If

                Catch ex As Exception
                    ' Any unexpected failure while reading the sheet is logged here. Execution
                    ' then continues to the cleanup below, so Excel is still closed for this file.
                    strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Unable to pasre excel file."
                End Try

                ' Cleanup order: the workbook is closed before Excel quits, and only then are the
                ' COM references released.
                book.Close()
                app.Quit()
                releaseObject(book)
                releaseObject(sheet)
                releaseObject(app)

            Else
                strMsg = strMsg & Environment.NewLine & Path.GetFileName(file) & " : " & "Unsupported file."
            End If

        Next


        ' The window title is "Success" whatever happened. The counts show only inserts and
        ' updates, and the per-file lines explain every skipped or failed workbook.
        Dim frmResults As New ShowResults
        frmResults.Text = "Success"
        frmResults.LabelMsg.Text = "Records Inserted: " & recordsInserted & "  and Records Updated: " & recordsUpdated & "."
        frmResults.RichTextBoxMsg.Text = strMsg
        frmResults.StartPosition = FormStartPosition.CenterScreen
        frmResults.ShowDialog()

        Return 0

    End Function

    ''' <summary>
    ''' ReleaseComObject drops this wrapper's reference to the Excel object. A failure is swallowed
    ''' so cleanup of the other objects continues. GC.Collect runs in Finally on every call, so each
    ''' release also forces a garbage collection.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sample workbook Employee.xlsx from the application's base directory with whatever
    ''' program Windows associates with it.
    ''' </summary>
    Private Sub lblSampleFormat_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSampleFormat.LinkClicked
        Process.Start(AppDomain.CurrentDomain.BaseDirectory + "\Employee.xlsx")
    End Sub
End Class
