' Imports employee records from a CSV file chosen on the form into the company picked in the
' company combo box. Loading the form fills the company list, and each company change reloads the
' department list with a leading "- Select -" entry. The OK button runs ImportEmployee_LumenWorks
' and closes the dialog with OK when it returns 0. ImportEmployees and ImportEmployee_oledb follow
' the same per-row steps but read the file with other readers: raw text lines in one, the Jet text
' driver in the other. In each import, the department, designation and employment-type lists are
' loaded once and looked up by name for every row. A missing name is added to its list before the
' row goes to EmployeeManagement.ImportEmployee, whose result code drives the inserted and updated
' counts.
Imports FentaTec

''' <summary>
''' Dialog form: callers can read Me.DialogResult, which is set to OK after a successful import and
''' to Cancel when the user backs out.
''' </summary>
Public Class frmImportEmployeesCSV

    Private Sub ImportEmployeesCSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fetches the companies visible to LoggedInUserId. The first table of the DataSet must
        ' carry CompanyName and CompanyId columns, because the combo box binds to them below.
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters
        Dim ds As DataSet = New DataSet
        objMaster.GetCompanies(ds, LoggedInUserId)
        ' DisplayMember and ValueMember are set before DataSource so that any selection event
        ' raised while binding already sees SelectedValue as a CompanyId and not a whole row.
        ' cmbCompany_SelectedIndexChanged passes that value straight to GetDepartments.
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0)
        ' With no companies returned, nothing is selected, and the import methods later pass an
        ' empty SelectedValue as the company.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lets the user pick the CSV file; the path lands in txtFile, which every import method reads.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog
        Dim dr As DialogResult
        dr = ofd.ShowDialog

        ' Cancelling the dialog leaves txtFile as it was. The box can also be typed into, so the
        ' import methods check the path themselves.
        If dr = Windows.Forms.DialogResult.OK Then
            txtFile.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file as text lines and imports one employee per data line. It returns 1 when
    ''' the file is missing, 2 for an empty file or a bad header, and 0 once all lines have been
    ''' processed, and each failure is shown in a message box first.
    ''' </summary>
    Public Function ImportEmployees() As Integer
        Dim strFilePath As String = txtFile.Text
        ' A typed path that does not exist stops here with code 1, before any database work.
        If Not IO.File.Exists(strFilePath) Then
            MessageBox.Show("Problem with csv file. Please check again and try. " & vbCrLf & "File does not exists", "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If

        Dim Lines() As String = IO.File.ReadAllLines(strFilePath)
        ' At least a header and one data line are needed. A file holding only "SL,EmployeeId" has
        ' one line and returns 2.
        If Lines.Length < 2 Then
            MessageBox.Show("Empty csv file. Please check again and try. ", "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 2
        End If

        ' The header is split on every comma with no quote handling, so column names must not be
        ' quoted. "SL,EmployeeId,EmployeeName" gives {"SL","EmployeeId","EmployeeName"}, while a
        ' header of "SL" in quotes fails the exact check below.
        Dim arrFields() As String = Lines(0).Split(",")
        If arrFields.Length < 2 Then
            MessageBox.Show("Problem with csv file. Please check again and try. ", "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 2
        End If

        ' The first column name must be exactly "SL". Equals is case-sensitive, so "sl" or "Sl"
        ' returns 2.
        If Not arrFields(0).Equals("SL") Then
            MessageBox.Show("First Column of CSV file should be SL", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 2
        End If

        ' EmployeeId is the single required data column. Every other column is optional:
        ' Array.IndexOf gives -1 for an absent name, and indexing arrValues with -1 throws inside
        ' that field's Try, so the field keeps its default.
        If Array.IndexOf(arrFields, "EmployeeId") < 0 Then
            MessageBox.Show("EmployeeId column is must.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 2
        End If

        Dim objEmployeeMgmt As FentaTec.EmployeeManagement = New FentaTec.EmployeeManagement
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters

        ' The three lookup lists are fetched once before the loop and reused for every row.
        ' Departments are scoped to the selected company, while designations and employment types
        ' are not.
        Dim dsDep As DataSet = New DataSet
        objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)

        Dim dsDesig As DataSet = New DataSet
        objMaster.GetDesignations(dsDesig)

        Dim dsEmpType As DataSet = New DataSet
        objMaster.GetEmploymentTypes(dsEmpType)

        Dim objDB As FentaTec.DatabaseOp = New FentaTec.DatabaseOp
        Dim ImportedCount As Integer = 0
        Dim UpdatedCount As Integer = 0
        Dim EmployeesErrorList As String = ""
        ' Starts at 1 to skip the header. i is also the line's position in the file, so the first
        ' data line is recorded as "Row Number: 1".
        For i As Integer = 1 To Lines.Length - 1
            Dim strRow As String = Lines(i)
            ' Data lines go through Utilities.SplitCsvLine, while the header used a plain Split.
            ' Each value is matched to its column purely by position, so value k belongs to header
            ' name k.
            Dim arrValues() As String = Utilities.SplitCsvLine(strRow)
            Dim objEmp As FentaTec.Employee = New FentaTec.Employee
            ' Each field is read in its own Try. A short row or an absent column leaves only that
            ' field unset, and the rest of the row is still imported.
            Try
                objEmp.EmployeeId = arrValues(Array.IndexOf(arrFields, "EmployeeId"))
                ' Cleaning applied to every text field: trim, drop apostrophes, replace "#" with
                ' the fixed text "@123456", and, for the id only, trim again. For example, " E'07
                ' " becomes "E07" and "A#1" becomes "A@1234561".
                objEmp.EmployeeId = objEmp.EmployeeId.Trim.Replace("'", "").Replace("#", "@123456").Trim
            Catch ex As Exception
                'error processing empid
            End Try
            ' A row whose cleaned id is empty is not imported. Its line number is appended to
            ' EmployeesErrorList instead.
            If objEmp.EmployeeId <> "" Then
                Try
                    objEmp.EmployeeName = arrValues(Array.IndexOf(arrFields, "EmployeeName"))
                    objEmp.EmployeeName = objEmp.EmployeeName.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing EmployeeName
                End Try

                ' Department, designation and employment type are kept as names in locals because
                ' they are turned into ids further down, after all fields are read.
                Dim DepartmentName As String = ""
                Try
                    DepartmentName = arrValues(Array.IndexOf(arrFields, "DepartmentName"))
                    DepartmentName = DepartmentName.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing DepartmentName
                End Try

                Dim Designation As String = ""
                Try
                    Designation = arrValues(Array.IndexOf(arrFields, "Designation"))
                    Designation = Designation.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing designation
                End Try

                Dim EmploymentType As String = ""
                Try
                    EmploymentType = arrValues(Array.IndexOf(arrFields, "EmploymentType"))
                    EmploymentType = EmploymentType.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing EmploymentType
                End Try

                Try
                    objEmp.FacilityCode = arrValues(Array.IndexOf(arrFields, "FacilityCode"))
                    objEmp.FacilityCode = objEmp.FacilityCode.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing FacilityCode
                End Try

                Try
                    objEmp.CardNumber = arrValues(Array.IndexOf(arrFields, "CardNumber"))
                    objEmp.CardNumber = objEmp.CardNumber.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing card number
                End Try

                Try
                    objEmp.Password = arrValues(Array.IndexOf(arrFields, "Password"))
                    objEmp.Password = objEmp.Password.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing Password
                End Try

                Try
                    objEmp.EmployeeStatus = arrValues(Array.IndexOf(arrFields, "EmployeeStatus"))
                    objEmp.EmployeeStatus = objEmp.EmployeeStatus.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing EmployeeStatus
                End Try

                ' The default Date comes from an implicit string conversion. A CSV value is
                ' converted the same way using the current culture, so "2020-03-15" becomes that
                ' date. A missing column or text such as "n/a" throws, and the default 1900-01-01
                ' stays.
                Dim doj As Date = "1900-01-01"
                Try
                    doj = arrValues(Array.IndexOf(arrFields, "DOJ"))
                Catch ex As Exception
                    'error processing doj
                End Try
                ' The Employee receives dates as formatted text. 1900-01-01 becomes "1900-01-01
                ' 00:00:00", and any time part of the parsed value is kept.
                objEmp.DOJ = doj.ToString("yyyy-MM-dd HH:mm:ss")

                Dim doc As Date = "1900-01-01"
                Try
                    doc = arrValues(Array.IndexOf(arrFields, "DOC"))
                Catch ex As Exception
                    'error processing doc
                End Try
                objEmp.DOC = doc.ToString("yyyy-MM-dd HH:mm:ss")

                ' Unlike the other dates, DOR falls back to 3000-01-01, which gives "3000-01-01
                ' 00:00:00" when the column is absent or unparseable.
                Dim dor As Date = "3000-01-01"
                Try
                    dor = arrValues(Array.IndexOf(arrFields, "DOR"))
                Catch ex As Exception
                    'error processing dor
                End Try
                objEmp.DOR = dor.ToString("yyyy-MM-dd HH:mm:ss")

                Dim dob As Date = "1900-01-01"
                Try
                    dob = arrValues(Array.IndexOf(arrFields, "DOB"))
                Catch ex As Exception
                    'error processing dob
                End Try
                objEmp.DOB = dob.ToString("yyyy-MM-dd HH:mm:ss")

                Try
                    objEmp.BloodGroup = arrValues(Array.IndexOf(arrFields, "BloodGroup"))
                    objEmp.BloodGroup = objEmp.BloodGroup.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing BloodGroup
                End Try

                Try
                    objEmp.SpouseName = arrValues(Array.IndexOf(arrFields, "SpouseName"))
                    objEmp.SpouseName = objEmp.SpouseName.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing SpouseName
                End Try

                Try
                    objEmp.HealthInsurance = arrValues(Array.IndexOf(arrFields, "HealthInsurance"))
                    objEmp.HealthInsurance = objEmp.HealthInsurance.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing HealthInsurance
                End Try

                Try
                    objEmp.DrivingLicense = arrValues(Array.IndexOf(arrFields, "DrivingLicense"))
                    objEmp.DrivingLicense = objEmp.DrivingLicense.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing DrivingLicense
                End Try

                Try
                    objEmp.FatherName = arrValues(Array.IndexOf(arrFields, "FatherName"))
                    objEmp.FatherName = objEmp.FatherName.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing FatherName
                End Try

                Try
                    objEmp.MotherName = arrValues(Array.IndexOf(arrFields, "MotherName"))
                    objEmp.MotherName = objEmp.MotherName.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing MotherName
                End Try

                Try
                    objEmp.EmployeeSex = arrValues(Array.IndexOf(arrFields, "EmployeeSex"))
                    objEmp.EmployeeSex = objEmp.EmployeeSex.Trim.Replace("'", "").Replace("#", "@123456")
                    ' Full words are shortened without regard to case: "Male" becomes "M" and
                    ' "FEMALE" becomes "F". Any other text, such as "M" or "Other", is stored as
                    ' given after cleaning.
                    If objEmp.EmployeeSex.ToLower.Equals("male") Then
                        objEmp.EmployeeSex = "M"
                    ElseIf objEmp.EmployeeSex.ToLower.Equals("female") Then
                        objEmp.EmployeeSex = "F"
                    End If
                Catch ex As Exception
                    'error processing EmployeeSex
                End Try

                Try
                    objEmp.ContactNumber = arrValues(Array.IndexOf(arrFields, "ContactNumber"))
                    objEmp.ContactNumber = objEmp.ContactNumber.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing ContactNumber
                End Try

                Try
                    objEmp.EMail = arrValues(Array.IndexOf(arrFields, "EMail"))
                    objEmp.EMail = objEmp.EMail.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing EMail
                End Try

                Try
                    objEmp.PermanentAddress = arrValues(Array.IndexOf(arrFields, "PermanentAddress"))
                    objEmp.PermanentAddress = objEmp.PermanentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing PermanentAddress
                End Try

                Try
                    objEmp.PresentAddress = arrValues(Array.IndexOf(arrFields, "PresentAddress"))
                    objEmp.PresentAddress = objEmp.PresentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing PresentAddress
                End Try

                Try
                    objEmp.NationalID = arrValues(Array.IndexOf(arrFields, "NationalID"))
                    objEmp.NationalID = objEmp.NationalID.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing NationalID
                End Try

                Try
                    objEmp.EmergencyContact = arrValues(Array.IndexOf(arrFields, "EmergencyContact"))
                    objEmp.EmergencyContact = objEmp.EmergencyContact.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing EmergencyContact
                End Try

                Try
                    objEmp.BankAccount = arrValues(Array.IndexOf(arrFields, "BankAccount"))
                    objEmp.BankAccount = objEmp.BankAccount.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing BankAccount
                End Try

                Try
                    objEmp.IncomeTax = arrValues(Array.IndexOf(arrFields, "IncomeTax"))
                    objEmp.IncomeTax = objEmp.IncomeTax.Trim.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    'error processing IncomeTax
                End Try

                ' iresult first receives whatever the AddEdit calls below report. It is reset
                ' before the employee import so that those values never reach the counters.
                Dim iresult As Integer = 0
                If DepartmentName <> "" Then
                    ' DataTable.Select filters on the exact name, which is case-insensitive under
                    ' the DataTable default. Because apostrophes were stripped earlier, the name
                    ' cannot close the quoted literal early. "Sales" builds the filter
                    ' DepartmentName = 'Sales'.
                    Dim drdep() As DataRow = dsDep.Tables(0).Select("DepartmentName = '" & DepartmentName & "'")
                    If drdep.Length > 0 Then
                        ' When several rows match, the first one supplies the id.
                        objEmp.DepartmentId = drdep(0)("DepartmentId")
                    Else
                        ' An unknown name is created for the selected company, and
                        ' objEmp.DepartmentId is handed over in the id position. The cached list
                        ' is then fetched again, so later rows naming the same department can
                        ' match it instead of adding it again.
                        objMaster.AddEditDepartment(cmbCompany.SelectedValue, DepartmentName, 0, DepartmentName, "", objEmp.DepartmentId, iresult)
                        objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)
                    End If
                End If

                ' Designations follow the same rule: look up by name, otherwise add it and reload
                ' the cached list. A blank name leaves DesignationId untouched.
                If Designation <> "" Then
                    Dim drDes() As DataRow = dsDesig.Tables(0).Select("Designation = '" & Designation & "'")
                    If drDes.Length > 0 Then
                        objEmp.DesignationId = drDes(0)("DesignationId")
                    Else
                        objMaster.AddEditDesignation(Designation, 0, "", objEmp.DesignationId, iresult)
                        objMaster.GetDesignations(dsDesig)
                    End If
                End If

                ' Employment types follow the same rule. A blank name leaves EmploymentTypeId at
                ' the Employee default.
                If EmploymentType <> "" Then
                    Dim dremp() As DataRow = dsEmpType.Tables(0).Select("EmploymentType = '" & EmploymentType & "'")
                    If dremp.Length > 0 Then
                        objEmp.EmploymentTypeId = dremp(0)("EmploymentTypeId")
                    Else
                        objMaster.AddEditEmploymentType(EmploymentType, "", objEmp.EmploymentTypeId, iresult)
                        objMaster.GetEmploymentTypes(dsEmpType)
                    End If
                End If

                ' Cleared so that a code left by AddEditDepartment, AddEditDesignation or
                ' AddEditEmploymentType is not read as the import result.
                iresult = 0
                ' Writes the employee under the selected company for LoggedInUserId. The result
                ' code picks the counter: 1 is counted as inserted, 2 as updated, and any other
                ' value in neither.
                objEmployeeMgmt.ImportEmployee(objEmp, cmbCompany.SelectedValue, iresult, LoggedInUserId, "", "", "", False)
                If iresult = 1 Then ImportedCount += 1
                If iresult = 2 Then UpdatedCount += 1
            Else
                ' Only rows without an id reach this list; rows with failed fields are still
                ' imported.
                EmployeesErrorList &= "Row Number: " & i.ToString & vbCrLf
            End If

        Next
        ' The summary reports only the two counters, so skipped rows and rows with other result
        ' codes are not listed here.
        MessageBox.Show("Records Inserted: " & ImportedCount & "  and Records Updated: " & UpdatedCount & ".", "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' 0 means the file was processed, even when some rows were skipped.
        Return 0
    End Function

    ''' <summary>
    ''' Reads the CSV through the Jet OLE DB text driver into a DataSet and then runs the same
    ''' per-row steps. With no declared return type it returns Object: 1 on a bad first column or
    ''' any exception, 2 when the EmployeeId column is absent, and 0 otherwise.
    ''' </summary>
    Private Function ImportEmployee_oledb()
        ' The text driver treats the folder as the database and the file as a table, so the path
        ' is split into folder and file name.
        Dim filename As String = IO.Path.GetFileName(txtFile.Text)
        Dim filepath As String = IO.Path.GetDirectoryName(txtFile.Text)

        Dim objEmployeeMgmt As FentaTec.EmployeeManagement = New FentaTec.EmployeeManagement
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters

        Dim dsDep As DataSet = New DataSet
        objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)

        Dim dsDesig As DataSet = New DataSet
        objMaster.GetDesignations(dsDesig)

        Dim dsEmpType As DataSet = New DataSet
        objMaster.GetEmploymentTypes(dsEmpType)

        Dim isDepadded, isDesigadded, isEmpTypeadded As Boolean
        isDepadded = False
        isDesigadded = False
        isEmpTypeadded = False

        Try

            ' Data Source is the folder. HDR=Yes turns the first line into column names, and
            ' FMT=Delimited reads comma-separated values. CharacterSet=65001 reads UTF-8. IMEX=1
            ' with ImportMixedTypes=Text reads mixed columns as text, and MAXSCANROWS=1 lets the
            ' driver guess column types from a single row.
            Dim provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filepath & ";Extended Properties='text;HDR=Yes;FMT=Delimited;CharacterSet=65001;IMEX=1;ImportMixedTypes=Text;MAXSCANROWS=1;'"
            If System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE").IndexOf("64") > 0 Then
            End If

            Dim myconnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(provider)
            myconnection.Open()
            Dim dtResults As DataSet = New DataSet
            ' The file name is bracketed because it contains a dot, as in "staff.csv", which the
            ' driver would otherwise not accept as a table name.
            Dim strSQLQuery As String = "Select * from [" & filename & "]"
            Dim mycommand As OleDb.OleDbCommand = New OleDb.OleDbCommand
            mycommand.CommandText = strSQLQuery
            mycommand.Connection = myconnection
            mycommand.CommandType = CommandType.Text
            Dim adp As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
            adp.SelectCommand = mycommand
            ' Finally closes the connection even when Fill throws. That exception then reaches the
            ' outer Catch, which shows it and returns 1.
            Try
                adp.Fill(dtResults)
            Finally
                myconnection.Close()
            End Try

            For j As Integer = 0 To dtResults.Tables(0).Columns.Count - 1
            Next

            Dim i As Integer = 0

            Dim objDB As New DatabaseOp
            Dim rowIndex As Integer = 0
            Dim iImported, iUpdated As Integer
            iImported = 0
            iUpdated = 0
            Dim EmployeesErrorList As String = ""
            ' Column names come from the header row, so the same "SL first" rule as
            ' ImportEmployees holds here.
            If dtResults.Tables(0).Columns(0).ColumnName <> "SL" Then
                MessageBox.Show("First Column of CSV file should be SL", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 1
            End If
            ' DataColumnCollection returns Nothing for an absent name. Its name lookup falls back
            ' to a case-insensitive match, so "employeeid" would pass.
            If dtResults.Tables(0).Columns("EmployeeId") Is Nothing Then
                MessageBox.Show("EmployeeId column is must.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 2
            End If

            ' i bounds the loop and rowIndex picks the row; both advance together at the bottom.
            While i < dtResults.Tables(0).Rows.Count

                Dim objEmp As FentaTec.Employee = New FentaTec.Employee
                Try
                    ' ChangeType turns whatever type the driver inferred into text, so a numeric
                    ' id read as 1001 becomes "1001".
                    objEmp.EmployeeId = Convert.ChangeType(dtResults.Tables(0).Rows(rowIndex)("EmployeeId"), TypeCode.String)
                    objEmp.EmployeeId = objEmp.EmployeeId.Trim.Replace("'", "").Replace("#", "@123456").Trim
                Catch ex As Exception
                    'error processing empid
                End Try
                If objEmp.EmployeeId <> "" Then
                    Try
                        ' The name indexer throws for an absent column, and a DBNull cell cannot
                        ' be assigned to a String. Either way the Catch leaves the field unset.
                        objEmp.EmployeeName = dtResults.Tables(0).Rows(rowIndex)("EmployeeName")
                        objEmp.EmployeeName = objEmp.EmployeeName.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing EmployeeName
                    End Try

                    Dim DepartmentName As String = ""
                    Try
                        DepartmentName = dtResults.Tables(0).Rows(rowIndex)("DepartmentName")
                        DepartmentName = DepartmentName.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing DepartmentName
                    End Try

                    Dim Designation As String = ""
                    Try
                        Designation = dtResults.Tables(0).Rows(rowIndex)("Designation")
                        Designation = Designation.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing designation
                    End Try

                    Dim EmploymentType As String = ""
                    Try
                        EmploymentType = dtResults.Tables(0).Rows(rowIndex)("EmploymentType")
                        EmploymentType = EmploymentType.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing EmploymentType
                    End Try

                    Try
                        ' ToString turns a DBNull cell into an empty string instead of throwing,
                        ' so FacilityCode is always set when its column exists.
                        objEmp.FacilityCode = dtResults.Tables(0).Rows(rowIndex)("FacilityCode").ToString
                        objEmp.FacilityCode = objEmp.FacilityCode.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing FacilityCode
                    End Try

                    Try
                        objEmp.CardNumber = dtResults.Tables(0).Rows(rowIndex)("CardNumber")
                        objEmp.CardNumber = objEmp.CardNumber.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing card number
                    End Try

                    Try
                        objEmp.Password = dtResults.Tables(0).Rows(rowIndex)("Password")
                        objEmp.Password = objEmp.Password.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing Password
                    End Try

                    Try
                        objEmp.EmployeeStatus = dtResults.Tables(0).Rows(rowIndex)("EmployeeStatus")
                        objEmp.EmployeeStatus = objEmp.EmployeeStatus.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing EmployeeStatus
                    End Try

                    ' The cell may already hold a Date from the driver's type guess, or text that
                    ' converts implicitly. DBNull or bad text keeps 1900-01-01.
                    Dim doj As Date = "1900-01-01"
                    Try
                        doj = dtResults.Tables(0).Rows(rowIndex)("DOJ")
                    Catch ex As Exception
                        'error processing doj
                    End Try
                    ' Here the Date is assigned directly, with no "yyyy-MM-dd HH:mm:ss" formatting
                    ' as in the other two import methods.
                    objEmp.DOJ = doj

                    Dim doc As Date = "1900-01-01"
                    Try
                        doc = dtResults.Tables(0).Rows(rowIndex)("DOC")
                    Catch ex As Exception
                        'error processing doc
                    End Try
                    objEmp.DOC = doc

                    Dim dor As Date = "3000-01-01"
                    Try
                        dor = dtResults.Tables(0).Rows(rowIndex)("DOR")
                    Catch ex As Exception
                        'error processing dor
                    End Try
                    objEmp.DOR = dor
                    Dim dob As Date = "1900-01-01"
                    Try
                        dob = dtResults.Tables(0).Rows(rowIndex)("DOB")
                    Catch ex As Exception
                        'error processing dob
                    End Try
                    objEmp.DOB = dob

                    Try
                        objEmp.BloodGroup = dtResults.Tables(0).Rows(rowIndex)("BloodGroup")
                        objEmp.BloodGroup = objEmp.BloodGroup.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing BloodGroup
                    End Try

                    Try
                        objEmp.SpouseName = dtResults.Tables(0).Rows(rowIndex)("SpouseName")
                        objEmp.SpouseName = objEmp.SpouseName.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing SpouseName
                    End Try

                    Try
                        objEmp.HealthInsurance = dtResults.Tables(0).Rows(rowIndex)("HealthInsurance")
                        objEmp.HealthInsurance = objEmp.HealthInsurance.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing HealthInsurance
                    End Try

                    Try
                        objEmp.DrivingLicense = dtResults.Tables(0).Rows(rowIndex)("DrivingLicense")
                        objEmp.DrivingLicense = objEmp.DrivingLicense.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing DrivingLicense
                    End Try

                    Try
                        objEmp.FatherName = dtResults.Tables(0).Rows(rowIndex)("FatherName")
                        objEmp.FatherName = objEmp.FatherName.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing FatherName
                    End Try

                    Try
                        objEmp.MotherName = dtResults.Tables(0).Rows(rowIndex)("MotherName")
                        objEmp.MotherName = objEmp.MotherName.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing MotherName
                    End Try

                    Try
                        objEmp.EmployeeSex = dtResults.Tables(0).Rows(rowIndex)("EmployeeSex")
                        objEmp.EmployeeSex = objEmp.EmployeeSex.Trim.Replace("'", "").Replace("#", "@123456")
                        ' Keeps only the first character, upper-cased: "female" becomes "F" and
                        ' "male" becomes "M". An empty cell makes Substring throw, and the field
                        ' stays as the empty cleaned text.
                        objEmp.EmployeeSex = objEmp.EmployeeSex.Substring(0, 1).ToUpper
                    Catch ex As Exception
                        'error processing EmployeeSex
                    End Try

                    Try
                        objEmp.ContactNumber = dtResults.Tables(0).Rows(rowIndex)("ContactNumber")
                        objEmp.ContactNumber = objEmp.ContactNumber.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing ContactNumber
                    End Try

                    Try
                        objEmp.EMail = dtResults.Tables(0).Rows(rowIndex)("EMail")
                        objEmp.EMail = objEmp.EMail.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing EMail
                    End Try

                    Try
                        objEmp.PermanentAddress = dtResults.Tables(0).Rows(rowIndex)("PermanentAddress")
                        objEmp.PermanentAddress = objEmp.PermanentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing PermanentAddress
                    End Try

                    Try
                        objEmp.PresentAddress = dtResults.Tables(0).Rows(rowIndex)("PresentAddress")
                        objEmp.PresentAddress = objEmp.PresentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing PresentAddress
                    End Try

                    Try
                        objEmp.NationalID = dtResults.Tables(0).Rows(rowIndex)("NationalID")
                        objEmp.NationalID = objEmp.NationalID.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing NationalID
                    End Try

                    Try
                        objEmp.EmergencyContact = dtResults.Tables(0).Rows(rowIndex)("EmergencyContact")
                        objEmp.EmergencyContact = objEmp.EmergencyContact.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing EmergencyContact
                    End Try

                    Try
                        objEmp.BankAccount = dtResults.Tables(0).Rows(rowIndex)("BankAccount")
                        objEmp.BankAccount = objEmp.BankAccount.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing BankAccount
                    End Try

                    Try
                        objEmp.IncomeTax = dtResults.Tables(0).Rows(rowIndex)("IncomeTax")
                        objEmp.IncomeTax = objEmp.IncomeTax.Trim.Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception
                        'error processing IncomeTax
                    End Try


                    ' As in ImportEmployees, iresult is shared between the master-data calls and
                    ' the final import, and is reset before the import.
                    Dim iresult As Integer = 0

                    If DepartmentName <> "" Then
                        Dim drdep() As DataRow = dsDep.Tables(0).Select("DepartmentName = '" & DepartmentName & "'")
                        If drdep.Length > 0 Then
                            objEmp.DepartmentId = drdep(0)("DepartmentId")
                        Else
                            objMaster.AddEditDepartment(cmbCompany.SelectedValue, DepartmentName, 0, DepartmentName, "", objEmp.DepartmentId, iresult)
                            ' The flag defers reloading the department list until after
                            ' ImportEmployee for this row has run.
                            isDepadded = True
                        End If
                    End If

                    If Designation <> "" Then
                        Dim drDes() As DataRow = dsDesig.Tables(0).Select("Designation = '" & Designation & "'")
                        If drDes.Length > 0 Then
                            objEmp.DesignationId = drDes(0)("DesignationId")
                        Else
                            objMaster.AddEditDesignation(Designation, 0, "", objEmp.DesignationId, iresult)
                            isDesigadded = True
                        End If
                    End If

                    If EmploymentType <> "" Then
                        Dim dremp() As DataRow = dsEmpType.Tables(0).Select("EmploymentType = '" & EmploymentType & "'")
                        If dremp.Length > 0 Then
                            objEmp.EmploymentTypeId = dremp(0)("EmploymentTypeId")
                        Else
                            objMaster.AddEditEmploymentType(EmploymentType, "", objEmp.EmploymentTypeId, iresult)
                            isEmpTypeadded = True
                        End If
                    End If


                    iresult = 0
                    ' Same result codes as ImportEmployees: 1 counts as inserted, 2 as updated.
                    objEmployeeMgmt.ImportEmployee(objEmp, cmbCompany.SelectedValue, iresult, LoggedInUserId, "", "", "", False)
                    If iresult = 1 Then iImported += 1
                    If iresult = 2 Then iUpdated += 1

                    ' Each list is reloaded only when this row added to it, so rows with known
                    ' names cost no extra queries. The flags are then cleared for the next row.
                    If isDepadded Then
                        objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)
                    End If
                    If isDesigadded Then
                        objMaster.GetDesignations(dsDesig)
                    End If
                    If isEmpTypeadded Then
                        objMaster.GetEmploymentTypes(dsEmpType)
                    End If

                    isDepadded = False
                    isDesigadded = False
                    isEmpTypeadded = False
                Else
                    'no employee id
                    EmployeesErrorList &= "Row Number: " & rowIndex.ToString & vbCrLf
                End If

                ' rowIndex counts data rows from zero, so a skipped first data row is recorded as
                ' "Row Number: 0".
                i = i + 1
                rowIndex += 1
            End While
            MessageBox.Show("Records Inserted: " & iImported & "  and Records Updated: " & iUpdated & ".", "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any failure to open, query or read the file, or an error in the loop outside a field
            ' Try, ends the whole import here with code 1. Rows imported before the failure stay
            ' imported.
            MessageBox.Show("Problem with csv file. Please check again and try. " & vbCrLf & ex.Message, "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' The import the OK button runs. It reads the file with Utilities.ReadCSVFile into a DataTable
    ''' and then runs the same per-row steps. It returns 1 on a read error, a wrong first column or
    ''' an exception, 2 when the EmployeeId column is absent, and 0 after all rows.
    ''' </summary>
    Private Function ImportEmployee_LumenWorks() As Integer

        Dim objEmployeeMgmt As FentaTec.EmployeeManagement = New FentaTec.EmployeeManagement
        Dim objMaster As FentaTec.Masters = New FentaTec.Masters

        Dim dsDep As DataSet = New DataSet
        objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)

        Dim dsDesig As DataSet = New DataSet
        objMaster.GetDesignations(dsDesig)

        Dim dsEmpType As DataSet = New DataSet
        objMaster.GetEmploymentTypes(dsEmpType)

        Dim isDepadded, isDesigadded, isEmpTypeadded As Boolean
        isDepadded = False
        isDesigadded = False
        isEmpTypeadded = False


        Try
            Dim filename As String = IO.Path.GetFileName(txtFile.Text)
            Dim filepath As String = IO.Path.GetDirectoryName(txtFile.Text)
            'lumen works csv read
            Dim csvUtil As Utilities = New Utilities
            ' ReadCSVFile fills dtResults and reports through strError. A return of 0 is treated
            ' as success, and anything else is shown in the Else branch.
            Dim dtResults As DataTable = New DataTable
            Dim strError As String = ""
            If csvUtil.ReadCSVFile(txtFile.Text, dtResults, strError) = 0 Then
                Dim i As Integer = 0
                Dim rowIndex As Integer = 0
                Dim objDB As FentaTec.DatabaseOp = New FentaTec.DatabaseOp
                Dim iImported, iUpdated As Integer
                iImported = 0
                iUpdated = 0
                Dim EmployeesErrorList As String = ""

                ' The first column name must be exactly "SL". A table with no columns at all makes
                ' Columns(0) throw, which the outer Catch reports with code 1.
                If dtResults.Columns(0).ColumnName <> "SL" Then
                    MessageBox.Show("First Column of CSV file should be SL", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 1
                End If
                ' Other columns are optional. Their absence surfaces as caught exceptions in the
                ' field reads, leaving those fields unset.
                If dtResults.Columns("EmployeeId") Is Nothing Then
                    MessageBox.Show("EmployeeId column is must.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 2
                End If

                ' i bounds the loop and rowIndex indexes the row; both start at 0 and advance
                ' together.
                While i < dtResults.Rows.Count
                    Dim objEmp As FentaTec.Employee = New FentaTec.Employee
                    Try
                        ' ChangeType converts whatever object the reader stored into text before
                        ' cleaning.
                        objEmp.EmployeeId = Convert.ChangeType(dtResults.Rows(rowIndex)("EmployeeId"), TypeCode.String)
                        objEmp.EmployeeId = objEmp.EmployeeId.Trim.Replace("'", "").Replace("#", "@123456").Trim
                    Catch ex As Exception
                        'error processing empid
                    End Try
                    If objEmp.EmployeeId <> "" Then
                        Try
                            objEmp.EmployeeName = dtResults.Rows(rowIndex)("EmployeeName")
                            objEmp.EmployeeName = objEmp.EmployeeName.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing EmployeeName
                        End Try

                        Dim DepartmentName As String = ""
                        Try
                            DepartmentName = dtResults.Rows(rowIndex)("DepartmentName")
                            DepartmentName = DepartmentName.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing DepartmentName
                        End Try

                        Dim Designation As String = ""
                        Try
                            Designation = dtResults.Rows(rowIndex)("Designation")
                            Designation = Designation.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing designation
                        End Try

                        Dim EmploymentType As String = ""
                        Try
                            EmploymentType = dtResults.Rows(rowIndex)("EmploymentType")
                            EmploymentType = EmploymentType.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing EmploymentType
                        End Try

                        Try
                            ' ToString keeps FacilityCode from throwing on a DBNull cell; the
                            ' other fields assign the cell directly and fall into their Catch
                            ' instead.
                            objEmp.FacilityCode = dtResults.Rows(rowIndex)("FacilityCode").ToString
                            objEmp.FacilityCode = objEmp.FacilityCode.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing FacilityCode
                        End Try

                        Try
                            objEmp.CardNumber = dtResults.Rows(rowIndex)("CardNumber")
                            objEmp.CardNumber = objEmp.CardNumber.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing card number
                        End Try

                        Try
                            objEmp.Password = dtResults.Rows(rowIndex)("Password")
                            objEmp.Password = objEmp.Password.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing Password
                        End Try

                        Try
                            objEmp.EmployeeStatus = dtResults.Rows(rowIndex)("EmployeeStatus")
                            objEmp.EmployeeStatus = objEmp.EmployeeStatus.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing EmployeeStatus
                        End Try

                        ' A cell that converts to a Date replaces the default. Anything else,
                        ' including an absent column, keeps 1900-01-01.
                        Dim doj As Date = "1900-01-01"
                        Try
                            doj = dtResults.Rows(rowIndex)("DOJ")
                        Catch ex As Exception
                            'error processing doj
                        End Try
                        ' Dates are sent as text in the "yyyy-MM-dd HH:mm:ss" form, the same as
                        ' ImportEmployees. 2021-07-01 becomes "2021-07-01 00:00:00".
                        objEmp.DOJ = doj.ToString("yyyy-MM-dd HH:mm:ss")

                        Dim doc As Date = "1900-01-01"
                        Try
                            doc = dtResults.Rows(rowIndex)("DOC")
                        Catch ex As Exception
                            'error processing doc
                        End Try
                        objEmp.DOC = doc.ToString("yyyy-MM-dd HH:mm:ss")

                        ' DOR falls back to 3000-01-01 rather than 1900-01-01.
                        Dim dor As Date = "3000-01-01"
                        Try
                            dor = dtResults.Rows(rowIndex)("DOR")
                        Catch ex As Exception
                            'error processing dor
                        End Try
                        objEmp.DOR = dor.ToString("yyyy-MM-dd HH:mm:ss")
                        Dim dob As Date = "1900-01-01"
                        Try
                            dob = dtResults.Rows(rowIndex)("DOB")
                        Catch ex As Exception
                            'error processing dob
                        End Try
                        objEmp.DOB = dob.ToString("yyyy-MM-dd HH:mm:ss")

                        Try
                            objEmp.BloodGroup = dtResults.Rows(rowIndex)("BloodGroup")
                            objEmp.BloodGroup = objEmp.BloodGroup.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing BloodGroup
                        End Try

                        Try
                            objEmp.SpouseName = dtResults.Rows(rowIndex)("SpouseName")
                            objEmp.SpouseName = objEmp.SpouseName.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing SpouseName
                        End Try

                        Try
                            objEmp.HealthInsurance = dtResults.Rows(rowIndex)("HealthInsurance")
                            objEmp.HealthInsurance = objEmp.HealthInsurance.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing HealthInsurance
                        End Try

                        Try
                            objEmp.DrivingLicense = dtResults.Rows(rowIndex)("DrivingLicense")
                            objEmp.DrivingLicense = objEmp.DrivingLicense.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing DrivingLicense
                        End Try

                        Try
                            objEmp.FatherName = dtResults.Rows(rowIndex)("FatherName")
                            objEmp.FatherName = objEmp.FatherName.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing FatherName
                        End Try

                        Try
                            objEmp.MotherName = dtResults.Rows(rowIndex)("MotherName")
                            objEmp.MotherName = objEmp.MotherName.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing MotherName
                        End Try

                        Try
                            objEmp.EmployeeSex = dtResults.Rows(rowIndex)("EmployeeSex")
                            objEmp.EmployeeSex = objEmp.EmployeeSex.Trim.Replace("'", "").Replace("#", "@123456")
                            ' The first character is upper-cased: "female" becomes "F". An empty
                            ' value throws in Substring and is left as "".
                            objEmp.EmployeeSex = objEmp.EmployeeSex.Substring(0, 1).ToUpper
                        Catch ex As Exception
                            'error processing EmployeeSex
                        End Try

                        Try
                            objEmp.ContactNumber = dtResults.Rows(rowIndex)("ContactNumber")
                            objEmp.ContactNumber = objEmp.ContactNumber.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing ContactNumber
                        End Try

                        Try
                            objEmp.EMail = dtResults.Rows(rowIndex)("EMail")
                            objEmp.EMail = objEmp.EMail.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing EMail
                        End Try

                        Try
                            objEmp.PermanentAddress = dtResults.Rows(rowIndex)("PermanentAddress")
                            objEmp.PermanentAddress = objEmp.PermanentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing PermanentAddress
                        End Try

                        Try
                            objEmp.PresentAddress = dtResults.Rows(rowIndex)("PresentAddress")
                            objEmp.PresentAddress = objEmp.PresentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing PresentAddress
                        End Try

                        Try
                            objEmp.NationalID = dtResults.Rows(rowIndex)("NationalID")
                            objEmp.NationalID = objEmp.NationalID.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing NationalID
                        End Try

                        Try
                            objEmp.EmergencyContact = dtResults.Rows(rowIndex)("EmergencyContact")
                            objEmp.EmergencyContact = objEmp.EmergencyContact.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing EmergencyContact
                        End Try

                        Try
                            objEmp.BankAccount = dtResults.Rows(rowIndex)("BankAccount")
                            objEmp.BankAccount = objEmp.BankAccount.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing BankAccount
                        End Try

                        Try
                            objEmp.IncomeTax = dtResults.Rows(rowIndex)("IncomeTax")
                            objEmp.IncomeTax = objEmp.IncomeTax.Trim.Replace("'", "").Replace("#", "@123456")
                        Catch ex As Exception
                            'error processing IncomeTax
                        End Try


                        Dim iresult As Integer = 0

                        ' A department name from the file wins. A new name is added for the
                        ' selected company, and its list is reloaded after this row's import.
                        If DepartmentName <> "" Then
                            Dim drdep() As DataRow = dsDep.Tables(0).Select("DepartmentName = '" & DepartmentName & "'")
                            If drdep.Length > 0 Then
                                objEmp.DepartmentId = drdep(0)("DepartmentId")
                            Else
                                objMaster.AddEditDepartment(cmbCompany.SelectedValue, DepartmentName, 0, DepartmentName, "", objEmp.DepartmentId, iresult)
                                isDepadded = True
                            End If
                        ElseIf cmbDepartment.SelectedValue <> 0 Then
                            objEmp.DepartmentId = cmbDepartment.SelectedValue
                        End If

                        If Designation <> "" Then
                            Dim drDes() As DataRow = dsDesig.Tables(0).Select("Designation = '" & Designation & "'")
                            If drDes.Length > 0 Then
                                objEmp.DesignationId = drDes(0)("DesignationId")
                            Else
                                objMaster.AddEditDesignation(Designation, 0, "", objEmp.DesignationId, iresult)
                                isDesigadded = True
                            End If
                        End If

                        ' Employment types use the same lookup, add and reload rule. There is no
                        ' form fallback for them or for designations.
                        If EmploymentType <> "" Then
                            Dim dremp() As DataRow = dsEmpType.Tables(0).Select("EmploymentType = '" & EmploymentType & "'")
                            If dremp.Length > 0 Then
                                objEmp.EmploymentTypeId = dremp(0)("EmploymentTypeId")
                            Else
                                objMaster.AddEditEmploymentType(EmploymentType, "", objEmp.EmploymentTypeId, iresult)
                                isEmpTypeadded = True
                            End If
                        End If


                        ' Cleared so that a code from the AddEdit calls does not count as an
                        ' insert or update.
                        iresult = 0
                        ' Result 1 counts as inserted and 2 as updated; any other code is counted
                        ' in neither.
                        objEmployeeMgmt.ImportEmployee(objEmp, cmbCompany.SelectedValue, iresult, LoggedInUserId, "", "", "", False)
                        If iresult = 1 Then iImported += 1
                        If iresult = 2 Then iUpdated += 1

                        ' Each flag is cleared inside its own branch right after the reload, so
                        ' the next row starts clean.
                        If isDepadded Then
                            objMaster.GetDepartments(cmbCompany.SelectedValue, "", dsDep)
                            isDepadded = False
                        End If
                        If isDesigadded Then
                            objMaster.GetDesignations(dsDesig)
                            isDesigadded = False
                        End If
                        If isEmpTypeadded Then
                            objMaster.GetEmploymentTypes(dsEmpType)
                            isEmpTypeadded = False
                        End If

                    Else
                        'no employee id
                        EmployeesErrorList &= "Row Number: " & rowIndex.ToString & vbCrLf
                    End If

                    ' rowIndex is zero-based, so the first data row is reported as "Row Number:
                    ' 0".
                    i = i + 1
                    rowIndex += 1
                End While
                ' Unlike the other two import methods, the summary here also lists the rows
                ' skipped for lacking an EmployeeId.
                MessageBox.Show("Records Inserted: " & iImported & "  and Records Updated: " & iUpdated & "." & If(EmployeesErrorList <> "", vbCrLf & "Rows skipped without EmployeeId:" & vbCrLf & EmployeesErrorList, ""), "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                'error in csv file reading
                MessageBox.Show(strError, "Read Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A read failure returns 1, so OK_Button_Click keeps the dialog open.
                Return 1
            End If
        Catch ex As Exception
            ' An unexpected exception ends the import. Rows already imported stay, and 1 keeps the
            ' dialog open.
            MessageBox.Show("Problem with csv file. Please check again and try. " & vbCrLf & ex.Message, "Import File Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' The dialog closes with OK only when the import returns 0. Codes 1 and 2 leave it open so the
    ''' user can fix the file and retry.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ImportEmployee_LumenWorks() = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without importing and reports Cancel to the caller.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the department combo for the selected company. ImportEmployee_LumenWorks falls back
    ''' to this combo when a row names no department.
    ''' </summary>
    Private Sub cmbCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim dr As DataRow
        Dim ds As DataSet = New DataSet

        Dim objMaster As FentaTec.Masters = New FentaTec.Masters
        ' SelectedValue is expected to be a CompanyId here, which holds because Load sets
        ' ValueMember before DataSource.
        objMaster.GetDepartments(cmbCompany.SelectedValue, "", ds)
        ' A placeholder row with id 0 is appended so the user can choose no default department.
        ' The import checks for 0 to detect it.
        dr = ds.Tables(0).NewRow
        dr("DepartmentId") = 0
        dr("DepartmentName") = "- Select -"
        ds.Tables(0).Rows.Add(dr)

        ' The table, with the placeholder already added, becomes the combo's source.
        cmbDepartment.DataSource = ds.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"
        ' Starts on the placeholder, so no department is forced until the user picks one.
        cmbDepartment.SelectedValue = 0
    End Sub

    Private Sub lblSampleFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSampleFormat.LinkClicked
        ' Opens the sample Employees.csv from the application folder with whatever program the
        ' system associates with .csv files, showing the expected header layout.
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "\Employees.csv")
    End Sub
End Class
