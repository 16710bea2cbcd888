' Imports employee personal details from an Excel workbook, for employees whose official records
' already exist. The user picks a company and a file. OK_Button_Click then calls
' ImportEmployee_LumenWorks, which checks that the file can be read, loads the EmployeePersonal
' sheet through OleDb and has CheckHeader match the column names. It then merges each row's
' personal fields with the stored official fields and passes the result to
' EmployeeManagement.ImportEmployee. Rows that fail go into the form-level dtResult table, which
' Load builds and LinkError_LinkClicked hands to frmDisplayImportError.
Imports System.Text.RegularExpressions
Imports FentaTec
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO

Public Class frmImportEmployeesPersonal
    Dim msgstr As String = ""
    ''' <summary>
    ''' Error list for the latest import. Load gives it its schema and each import empties it first,
    ''' so the error link shows only the failures of the last run.
    ''' </summary>
    Dim dtResult As New DataTable
    Private Sub ImportEmployeesOfficial_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim ObjMaster As New Masters()
        Dim dscompany As New DataSet
        ObjMaster.GetCompanies(dscompany, LoggedInUserId)
        ' The first table of the filled DataSet supplies CompanyName and CompanyId pairs. The
        ' combo's SelectedValue is the company id that is later passed to ImportEmployee.
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = dscompany.Tables(0)
        ' Left unselected if the user has no companies.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0

        ' The four columns match the values added for each failed row in the import: the Id, the
        ' name, the SL read from the sheet and a status text.
        dtResult = New DataTable
        dtResult.Columns.Add("EmployeeId", GetType(Integer))
        dtResult.Columns.Add("EmployeeName", GetType(String))
        dtResult.Columns.Add("SLNumber", GetType(Integer))
        dtResult.Columns.Add("Status", GetType(String))
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        Dim L_Openfile As New OpenFileDialog
        Dim L_Result As DialogResult = L_Openfile.ShowDialog
        If L_Result = Windows.Forms.DialogResult.OK Then

            ' Any file type can be picked here; the format is tested only when OleDb opens the
            ' file during the import.
            txtFile.Text = L_Openfile.FileName
        End If
    End Sub

    Private Sub lblSampleFormat_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSampleFormat.LinkClicked
        ' Opens EmployeePersonal.xls from the application's base directory with whatever program
        ' the shell associates with that extension.
        System.Diagnostics.Process.Start(System.AppDomain.CurrentDomain.BaseDirectory + "\EmployeePersonal.xls")
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        msgstr = ""
        If txtFile.Text = "" Then
            MessageBox.Show("Please select a .xls type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The form closes with OK only when the import returns 0. Every Return in
        ' ImportEmployee_LumenWorks gives 1, so after a run the form stays open and the Display
        ' Error link stays reachable.
        If ImportEmployee_LumenWorks() = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Joins the column names with commas and compares the result to the fixed 23-name header,
    ''' exactly and case-sensitively. Order, spelling, and extra or missing columns all count as
    ''' mismatches. Message is written only on a mismatch, so the caller must pass it in empty. With
    ''' an empty array strrec stays empty, LastIndexOf gives -1 and Remove throws; in the import
    ''' that lands in the outer catch.
    ''' </summary>
    Sub CheckHeader(ByVal Str() As String, ByRef Message As String)
        Dim strheader = "SL,EmployeeId,ContactNumber,AlternateContactNumber,PersonalEMail,SpouseName,FatherName,MotherName,DOB,NumberOfMaleChildren,NumberOfFemaleChildren,PresentAddress,PermanentAddress,EmergencyContact,ModeOfTransport,HealthInsurance,PassportDetails,FoodPreference,NationalID,IncomeTax,BankAccount,DrivingLicense,Hobbies"
        Dim i = 0
        Dim strrec As String = ""
        While i < Str.Length
            strrec += Str(i).ToString + ","
            i += 1
        End While
        ' Drops only the trailing comma. For example, the names SL and EmployeeId build
        ' "SL,EmployeeId," and become "SL,EmployeeId".
        Dim strFileHeader As String = strrec.Remove(strrec.LastIndexOf(","))
        If strheader.Equals(strFileHeader) Then
        Else
            Message = "File Header does not match.Please check the File Format."
        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen file and imports it row by row. Failures go into dtResult and strGrid, and
    ''' a summary message follows. Each path, including header mismatch and any caught error,
    ''' returns 1.
    ''' </summary>
    Private Function ImportEmployee_LumenWorks() As Integer
        LinkError.Visible = False
        dtResult.Rows.Clear()
        Dim objEmployee As New EmployeeManagement
        Dim objmaster As New Masters
        Dim dsEmployee As New DataSet
        Dim objEmp As New Employee
        Dim DbRes As Integer = 0
        Dim RowsLen As Integer
        Dim LineString() As String
        Try
            Dim FilePath = txtFile.Text
            ' Reading the whole file first serves as an access check. If another program holds the
            ' file locked, the read throws and the import stops here, before OleDb is used.
            LineString = System.IO.File.ReadAllLines(FilePath)
            RowsLen = LineString.Length - 1
        Catch ex As Exception
            MessageBox.Show("Please close an open file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1
        End Try
        Try
            Dim dr As DataRow
            Dim strProvider As String
            Dim myOledbConnection As OleDb.OleDbConnection
            Dim myOleDbDataAdapter As OleDb.OleDbDataAdapter
            Dim strVersion As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
            If strVersion.IndexOf("64") > 0 Then
                strProvider = "Microsoft.Jet.OLEDB.4.0"
            Else
                strProvider = "Microsoft.Jet.OLEDB.4.0"
            End If
            ' Single quotes in the path are doubled because the path sits inside a quoted Data
            ' Source value. Excel 8.0 selects the .xls format, and Imex=1 makes the provider read
            ' columns of mixed types as text.
            myOledbConnection = New OleDb.OleDbConnection("provider=" + strProvider + ";Data Source='" & txtFile.Text.Replace("'", "''") & "';" & "Extended Properties='Excel 8.0;Imex=1;';")
            ' The workbook must contain a sheet named EmployeePersonal, or Fill throws and the
            ' outer catch reports a format problem. The first row of the sheet supplies the column
            ' names.
            myOleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from [EmployeePersonal$]", myOledbConnection)
            myOleDbDataAdapter.TableMappings.Add("Table", "Net-informations.com")
            Dim dt As New DataTable
            ' Fill opens and closes the connection itself when it starts closed, so nothing is
            ' left open by the time Close runs.
            myOleDbDataAdapter.Fill(dt)
            myOledbConnection.Close()

            ' Copies the column names in sheet order so that CheckHeader can compare them as one
            ' string.
            Dim strColumns(dt.Columns.Count - 1) As String
            Dim j As Integer = 0
            For Each dataColumn As DataColumn In dt.Columns
                strColumns(j) = (dataColumn.ColumnName)
                j = j + 1
            Next

            Dim msg As String = ""
            CheckHeader(strColumns, msg)

            ' An empty msg means the header matched. Anything else stops the import before any row
            ' is read.
            If msg = "" Then
            Else
                MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If


            Dim x As Integer = 0
            Dim DB As New DatabaseOp
            Dim ImportedEmp As Integer = 0
            Dim ExistingEmp As Integer = 0
            Dim strGrid = ""
            Dim resRowsLen As Integer = 0
            ' x indexes the data rows from 0, the first row under the header, and is the Row
            ' Number written to strGrid. Each pass must advance x exactly once: the success path
            ' adds 1 and uses Continue While, and every other path reaches the increment at the
            ' bottom.
            While x < dt.Rows.Count
                Dim ExceptionStatus As Boolean = False
                dr = dt.Rows(x)
                ' Skips a row when every column after SL is empty, so a row holding only an SL
                ' number counts as blank. The header check guarantees that indexes 1 to 22 exist.
                ' Unlike AndAlso, And tests all 22 cells.
                If (dr.IsNull(1) And dr.IsNull(2) And dr.IsNull(3) And dr.IsNull(4) And dr.IsNull(5) And dr.IsNull(6) And dr.IsNull(7) And dr.IsNull(8) And dr.IsNull(9) And dr.IsNull(10) And dr.IsNull(11) And dr.IsNull(12) And dr.IsNull(13) And dr.IsNull(14) And dr.IsNull(15) And dr.IsNull(16) And dr.IsNull(17) And dr.IsNull(18) And dr.IsNull(19) And dr.IsNull(20) And dr.IsNull(21) And dr.IsNull(22)) Then
                    x = x + 1
                    Continue While
                End If
                ' This counts positions up to the last non-blank row, failed rows included. For
                ' example, with ten data rows where only the last one is blank, resRowsLen ends at
                ' 9. The total shown counts the rows saved.
                resRowsLen = x + 1
                ExceptionStatus = True
                ' A new Employee for each row, so no field carries over from the previous row.
                Dim empPersonal As New Employee
                ' SLNo starts at 0 on each row, so when the conversion fails the row is listed
                ' with SL 0. The conversion is to Int16, so an SL above 32767 also
                ' fails this way.
                Dim SLNo As Integer = 0
                Try
                    SLNo = Convert.ChangeType(dt.Rows(x)("SL"), TypeCode.Int16)
                Catch ex As Exception
                End Try

                Try
                    ' The Id is trimmed, its single quotes are removed and each # is replaced with
                    ' the fixed text shown; every text field below gets the same cleanup. If the
                    ' conversion throws, EmployeeId keeps the Employee default.
                    empPersonal.EmployeeId = Convert.ChangeType(dt.Rows(x)("EmployeeId"), TypeCode.String)
                    empPersonal.EmployeeId = empPersonal.EmployeeId.Trim.Replace("'", "").Replace("#", "@123456").Trim
                Catch ex As Exception
                End Try
                Dim objDateForTest As DateTime
                ' In Visual Basic a Nothing string equals "", so both an empty Id and a failed
                ' conversion take the Else branch.
                If empPersonal.EmployeeId <> "" Then
                    Dim res As Integer = 0
                    Dim dsEmp As New DataSet
                    Dim resEmployee As Integer = 0
                    ' Loads the stored record for this Id into dsEmp. The row is imported only
                    ' when resEmployee comes back 0; any other value lists it as needing official
                    ' details first.
                    objEmployee.GetEmployee(empPersonal.EmployeeId, dsEmp, resEmployee)
                    If resEmployee = 0 Then
                        Try
                            Try
                                ' Each field has its own Try, so a null or unconvertible cell
                                ' leaves only that property at its default and the row goes on.
                                ' Assigning a DBNull cell to a String property throws here.
                                empPersonal.ContactNumber = dt.Rows(x)("ContactNumber")
                                empPersonal.ContactNumber = empPersonal.ContactNumber.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.AlternateContactNumber = dt.Rows(x)("AlternateContactNumber")
                                empPersonal.AlternateContactNumber = empPersonal.AlternateContactNumber.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.PersonalEMail = dt.Rows(x)("PersonalEMail")
                                empPersonal.PersonalEMail = empPersonal.PersonalEMail.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.SpouseName = dt.Rows(x)("SpouseName")
                                empPersonal.SpouseName = empPersonal.SpouseName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.FatherName = dt.Rows(x)("FatherName")
                                empPersonal.FatherName = empPersonal.FatherName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.MotherName = dt.Rows(x)("MotherName")
                                empPersonal.MotherName = empPersonal.MotherName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.MotherName = dt.Rows(x)("MotherName")
                                empPersonal.MotherName = empPersonal.MotherName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            ' The default date stays when the cell is empty or not a date.
                            ' Formatting to yyyy-MM-dd and converting back drops the time of day,
                            ' so a value with a time comes back at midnight of the same day.
                            Dim dtdob As DateTime = "1900-01-01"
                            Try
                                objDateForTest = dt.Rows(x)("DOB")
                                dtdob = objDateForTest.ToString("yyyy-MM-dd")
                            Catch ex As Exception
                            End Try
                            empPersonal.DOB = dtdob
                            Try
                                ' An empty or non-numeric cell stores -1 instead of leaving the
                                ' property at its default.
                                empPersonal.NumberOfMaleChildren = dt.Rows(x)("NumberOfMaleChildren")
                            Catch ex As Exception
                                empPersonal.NumberOfMaleChildren = -1
                            End Try
                            Try
                                empPersonal.NumberOfFemaleChildren = dt.Rows(x)("NumberOfFemaleChildren")
                            Catch ex As Exception
                                empPersonal.NumberOfFemaleChildren = -1
                            End Try

                            Try
                                empPersonal.PresentAddress = dt.Rows(x)("PresentAddress")
                                empPersonal.PresentAddress = empPersonal.PresentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.PermanentAddress = dt.Rows(x)("PermanentAddress")
                                empPersonal.PermanentAddress = empPersonal.PermanentAddress.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.EmergencyContact = dt.Rows(x)("EmergencyContact")
                                empPersonal.EmergencyContact = empPersonal.EmergencyContact.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.ModeOfTransport = dt.Rows(x)("ModeOfTransport")
                                empPersonal.ModeOfTransport = empPersonal.ModeOfTransport.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.HealthInsurance = dt.Rows(x)("HealthInsurance")
                                empPersonal.HealthInsurance = empPersonal.HealthInsurance.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.PassportDetails = dt.Rows(x)("PassportDetails")
                                empPersonal.PassportDetails = empPersonal.PassportDetails.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.FoodPreference = dt.Rows(x)("FoodPreference")
                                empPersonal.FoodPreference = empPersonal.FoodPreference.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.NationalID = dt.Rows(x)("NationalID")
                                empPersonal.NationalID = empPersonal.NationalID.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.IncomeTax = dt.Rows(x)("IncomeTax")
                                empPersonal.IncomeTax = empPersonal.IncomeTax.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.BankAccount = dt.Rows(x)("BankAccount")
                                empPersonal.BankAccount = empPersonal.BankAccount.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.DrivingLicense = dt.Rows(x)("DrivingLicense")
                                empPersonal.DrivingLicense = empPersonal.DrivingLicense.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            Try
                                empPersonal.Hobbies = dt.Rows(x)("Hobbies")
                                empPersonal.Hobbies = empPersonal.Hobbies.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try
                            'official
                            Try
                                ' From here the values come from the first row of the stored
                                ' record. The Employee passed to ImportEmployee therefore carries
                                ' the official data together with the sheet's personal data. A
                                ' missing column or a null value leaves that property unset.
                                empPersonal.EmployeeSex = dsEmp.Tables(0).Rows(0)("EmployeeSex")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.BloodGroup = dsEmp.Tables(0).Rows(0)("BloodGroup")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.EmployeeStatus = dsEmp.Tables(0).Rows(0)("EmployeeStatus")
                            Catch ex As Exception
                            End Try
                            ' DOJ and DOC fall back to the same early default as DOB, while DOR
                            ' falls back to the much later default assigned below. All of them go
                            ' through the same date round trip that drops the time.
                            Dim dtdoj As DateTime = "1900-01-01"
                            Try
                                objDateForTest = dsEmp.Tables(0).Rows(0)("DOJ")
                                dtdoj = objDateForTest.ToString("yyyy-MM-dd")
                            Catch ex As Exception
                            End Try
                            empPersonal.DOJ = dtdoj
                            Dim dtdoc As DateTime = "1900-01-01"
                            Try
                                objDateForTest = dsEmp.Tables(0).Rows(0)("DOC")
                                dtdoc = objDateForTest.ToString("yyyy-MM-dd")
                            Catch ex As Exception
                            End Try
                            empPersonal.DOC = dtdoc
                            Dim dtdor As DateTime = "3000-01-01"
                            Try
                                objDateForTest = dsEmp.Tables(0).Rows(0)("DOR")
                                dtdor = objDateForTest.ToString("yyyy-MM-dd")
                            Catch ex As Exception
                            End Try
                            empPersonal.DOR = dtdor
                            Try
                                empPersonal.EMail = dsEmp.Tables(0).Rows(0)("Email")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.FacilityCode = dsEmp.Tables(0).Rows(0)("FacilityCode")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.CardNumber = dsEmp.Tables(0).Rows(0)("CardNumber")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.Password = dsEmp.Tables(0).Rows(0)("Password")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.ESSLogin = dsEmp.Tables(0).Rows(0)("ESSLogin")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.ESSPassword = dsEmp.Tables(0).Rows(0)("ESSPassword")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.DepartmentId = dsEmp.Tables(0).Rows(0)("DepartmentId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.DesignationId = dsEmp.Tables(0).Rows(0)("DesignationId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.EmploymentTypeId = dsEmp.Tables(0).Rows(0)("EmploymentTypeId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.ShiftId = dsEmp.Tables(0).Rows(0)("ShiftId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.AttendanceRuleId = dsEmp.Tables(0).Rows(0)("AttendanceRuleId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.AttendanceRuleId = dsEmp.Tables(0).Rows(0)("AttendanceRuleId")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.HolidayGroupId1 = dsEmp.Tables(0).Rows(0)("OptionalHolidayGroup1")
                            Catch ex As Exception
                            End Try
                            Try
                                empPersonal.HolidayGroupId2 = dsEmp.Tables(0).Rows(0)("OptionalHolidayGroup2")
                            Catch ex As Exception
                            End Try

                            res = 0
                            ' Saves the merged record for the company chosen in the combo. A res
                            ' of 1 counts as imported and 2 as existing, and both add to the
                            ' summary total. Any other res value is counted in neither and is not
                            ' listed as an error. An exception thrown here is caught below and
                            ' listed.
                            objEmployee.ImportEmployee(empPersonal, cmbCompany.SelectedValue, res, LoggedInUserId, "", "", "", False)
                            If res = 1 Then
                                ImportedEmp = ImportedEmp + 1
                            End If
                            If res = 2 Then
                                ExistingEmp = ExistingEmp + 1
                            End If
                            x = x + 1
                            Continue While
                        Catch ex As Exception
                            ' ex.ToString holds the exception type, message and stack trace, and
                            ' this full text becomes the Status shown in the error list.
                            strGrid += "Row Number: " + x.ToString + vbNewLine
                            dtResult.Rows.Add(empPersonal.EmployeeId, empPersonal.EmployeeName, SLNo, ex.ToString)
                        End Try

                    Else
                        strGrid += "Row Number: " + x.ToString + vbNewLine
                        dtResult.Rows.Add(empPersonal.EmployeeId, empPersonal.EmployeeName, SLNo, "First add official details")
                    End If
                Else
                    ' ExceptionStatus is set to True earlier in every pass that reaches here, so
                    ' each data row without an EmployeeId is listed with Id 0.
                    If ExceptionStatus = True Then
                        strGrid += "Row Number: " + x.ToString + vbNewLine
                        dtResult.Rows.Add(0, empPersonal.EmployeeName, SLNo, "EmployeeId not found")
                    End If

                End If
                x = x + 1
            End While

            ' strGrid serves only as the flag for whether any row failed; its row texts are never
            ' shown. The total counts only res results of 1 and 2, not the failed or blank rows.
            If strGrid = "" Then
                MessageBox.Show("Total " + (ImportedEmp + ExistingEmp).ToString + " Employee personal details imported.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            Else
                LinkError.Visible = True
                MessageBox.Show("Total " + (ImportedEmp + ExistingEmp).ToString + " Employee personal details imported.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If
        Catch ex As Exception
            ' Catches failures in opening or reading the sheet, in the header comparison and in
            ' the setup before it. Rows already listed in dtResult during this pass stay there.
            MessageBox.Show("Please check file format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1
        End Try
    End Function

    Private Sub LinkError_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkError.LinkClicked
        ' Only the import fills dtResult, so the error form opens only after a run that listed at
        ' least one row.
        If dtResult.Rows.Count > 0 Then
            Dim frm As New frmDisplayImportError
            frm.dtError = dtResult
            frm.ShowDialog()
        End If

    End Sub

End Class
