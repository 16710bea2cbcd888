' Imports employee official details from an Excel sheet into the company picked in cmbCompany.
' Load binds the company list and builds the columns of dtResult. OK checks the inputs and calls
' ImportEmployee_LumenWorks. That function reads the sheet through OLE DB, validates its header
' with CheckHeader, turns each non-blank row into an Employee whose lookups are resolved against
' master-data tables, and saves it through EmployeeManagement. Failed rows collect in dtResult,
' which LinkError_LinkClicked passes to the error form; Load must run before any import, since it
' defines dtResult's columns.
Imports FentaTec
Imports System.IO

Public Class frmImportEmployeesOfficial
    Private msgstr As String = ""
    ''' <summary>
    ''' Holds one row per failed sheet row (id, name, SL, status text) for the error dialog; it is
    ''' cleared at the start of every import run.
    ''' </summary>
    Dim dtResult As New DataTable


    ''' <summary>
    ''' Fills the company combo with the companies returned for LoggedInUserId, and gives dtResult
    ''' the four-column shape that the import's Rows.Add calls fill by position.
    ''' </summary>
    Private Sub ImportEmployeesOfficial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim m As New FentaTec.Masters
        Dim ds As New DataSet
        m.GetCompanies(ds, LoggedInUserId)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0)
        ' Index 0 is selected only when at least one company row was loaded.
        If cmbCompany.Items.Count > 0 Then
            cmbCompany.SelectedIndex = 0
        End If


        'ShiftResult
        dtResult = New DataTable
        ' Columns are added in the order EmployeeId, EmployeeName, SLNumber, Status, which is the
        ' argument order used by both Rows.Add calls in the import.
        dtResult.Columns.Add("EmployeeId", GetType(Integer))
        dtResult.Columns.Add("EmployeeName", GetType(String))
        dtResult.Columns.Add("SLNumber", GetType(Integer))
        dtResult.Columns.Add("Status", GetType(String))

    End Sub

    ''' <summary>
    ''' The dialog has no filter, so any file path can be chosen; the format is only checked when
    ''' the import opens the sheet.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim ofdBrowse As New OpenFileDialog
        Dim dilog_result As DialogResult = ofdBrowse.ShowDialog()
        If dilog_result = Windows.Forms.DialogResult.OK Then
            txtFile.Text = ofdBrowse.FileName
        End If

    End Sub

    ''' <summary>
    ''' Opens the sample sheet from the application folder with whatever program the shell
    ''' associates with .xls files.
    ''' </summary>
    Private Sub lblSampleFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSampleFormat.LinkClicked
        System.Diagnostics.Process.Start(System.AppDomain.CurrentDomain.BaseDirectory + "\EmployeeOffical.xls")

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Checks that a company and a file are given before importing; the dialog closes with OK only
    ''' when the import returns 0.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        msgstr = ""
        ' Text is empty when no company row was loaded, so SelectedValue would have nothing to
        ' pass to the import.
        If cmbCompany.Text = "" Then
            MessageBox.Show("Please select company", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtFile.Text = "" Then
            MessageBox.Show("Please select a .xls type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else

            ' The import returns 1 on each of its exits, so the form stays open afterwards and the
            ' error link stays reachable.
            If ImportEmployee_LumenWorks() = 0 Then

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Joins the column names with commas and compares the result with the fixed list of 20
    ''' expected headers; Message is written only on a mismatch, so the caller must clear it first.
    ''' </summary>
    Sub CheckHeader(ByVal Str() As String, ByRef Message As String)

        Dim strOk As String = "SL,EmployeeId,EmployeeName,EmployeeSex,BloodGroup,Department,EmployeeStatus,Designation,DefaultShift,EmploymentType,AttendanceRule,DOJ,DOC,DOR,OfficialEmailId,CardFacilityCode,CardNumber,AccessPassword,OptionalHolidayGroup1,OptionalHolidayGroup2"
        Dim i As Integer = 0
        Dim isheader As String = ""
        While i < Str.Length
            isheader = isheader + Str(i).ToString + ","
            i = i + 1
        End While

        ' Drops the trailing comma, so {"SL","EmployeeId"} becomes "SL,EmployeeId"; with an empty
        ' array LastIndexOf gives -1 and Remove throws, which the caller's outer Catch reports as
        ' a format error.
        Dim strThis As String = isheader.Remove(isheader.LastIndexOf(","))

        ' The comparison is exact and ordinal, so a header that differs only in case or column
        ' order is rejected.
        If strOk.Equals(strThis) Then
        Else
            Message = "File Header does not match.Please check the File Format."
        End If


    End Sub

    ''' <summary>
    ''' Runs one import pass over the chosen sheet. Lookup tables are loaded once up front, each
    ''' non-blank row becomes a new Employee saved through ImportEmployee, and the lookup tables are
    ''' reloaded whenever a row added a new department, designation or employment type.
    ''' </summary>
    Private Function ImportEmployee_LumenWorks() As Integer
        LinkError.Visible = False
        dtResult.Rows.Clear()

        Dim flgDepartment As Boolean
        Dim flgDesignation As Boolean
        Dim flgEmploymentType As Boolean

        Dim ds As System.Data.DataSet

        Dim empmgmt As New FentaTec.EmployeeManagement
        Dim m As New FentaTec.Masters

        Dim ds_Department As New DataSet
        ' Departments are read only for the selected company, so a department name is matched and
        ' created per company; the other lookups are not filtered by company.
        m.GetDepartments(cmbCompany.SelectedValue, "", ds_Department)

        Dim ds_Designation As New DataSet
        m.GetDesignations(ds_Designation)

        Dim ds_EmploymentType As New DataSet
        m.GetEmploymentTypes(ds_EmploymentType)


        'New objects

        Dim ds_Shift As New DataSet
        m.GetShifts(ds_Shift, False)

        Dim ds_Holidaygroup As New DataSet
        m.GetHolidayGroups(ds_Holidaygroup, False)

        Dim ds_AttendanceRule As New DataSet
        m.GetAttendanceRules(ds_AttendanceRule)


        ' These flags mark that a row created a new master entry, so its lookup table must be
        ' reread before the next row.
        flgDepartment = False
        flgDesignation = False
        flgEmploymentType = False

        ds = New DataSet
        Dim oEmployee As New FentaTec.Employee
        Dim EmployeeID As Integer = 0
        Dim Total As Integer


        Dim EmpString() As String
        Dim txt As String
        Try


            txt = txtFile.Text
            ' The whole file is read once here; if the file cannot be read, for example because
            ' another program holds it open, the user is told to close it and the import stops.
            EmpString = System.IO.File.ReadAllLines(txt)
            Total = EmpString.Length - 1

        Catch ex As Exception
            MessageBox.Show("Please close an open file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1

        End Try


        Dim dr As DataRow
        Dim dt As DataTable
        Dim Message As String
        Try
            'Open connection to the Excel file and import the data


            Dim connection As String
            Dim str As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
            If str.IndexOf("64") > 0 Then
                connection = "Microsoft.Jet.OLEDB.4.0"
            Else
                connection = "Microsoft.Jet.OLEDB.4.0"
            End If


            ' IMEX=1 makes the Jet Excel driver read mixed-type columns as text. The first sheet
            ' row supplies the column names that CheckHeader compares.
            Dim connectionstring As New System.Data.OleDb.OleDbConnection("provider=" & connection & ";Data Source='" & txtFile.Text & "';Extended Properties='Excel 8.0;IMEX=1;';")
            ' The workbook must contain a sheet named EmployeeOffical; otherwise Fill throws and
            ' the outer Catch shows the file-format message.
            Dim adp As New System.Data.OleDb.OleDbDataAdapter("select * from [EmployeeOffical$]", connectionstring)
            adp.TableMappings.Add("Table", "Net-informations.com")
            dt = New DataTable()
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            adp.Fill(dt)
            connectionstring.Close()

            ' Column names are copied in sheet order, because CheckHeader compares them
            ' positionally against its list.
            Dim str1(dt.Columns.Count - 1) As String
            Dim j As Integer = 0

            For Each dc As DataColumn In dt.Columns

                str1(j) = dc.ColumnName
                j = j + 1

            Next

            ' Cleared first because CheckHeader leaves Message untouched when the header matches.
            Message = ""
            CheckHeader(str1, Message)

            If Message <> "" Then

                MessageBox.Show(Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1

            End If

            Dim x As Integer = 0
            Dim RowNumber As Integer = 0
            Dim AlreadyExists As Integer = 0
            Dim Other As Integer = 0

            Dim dbop As New DatabaseOp

            Dim mess As String

            mess = ""
            While x < dt.Rows.Count
                Dim flg As Boolean = False

                dr = dt.Rows(x)

                ' A row counts as blank when columns 1 to 19 are all null; column 0 (SL) is
                ' ignored, so a row holding only an SL is skipped silently. The header check
                ' guarantees 20 columns, so these indexes exist.
                If dr.IsNull(1) And dr.IsNull(2) And dr.IsNull(3) And dr.IsNull(4) And dr.IsNull(5) And dr.IsNull(6) And dr.IsNull(7) And dr.IsNull(8) And dr.IsNull(9) And _
                   dr.IsNull(10) And dr.IsNull(11) And dr.IsNull(12) And dr.IsNull(13) And dr.IsNull(14) And dr.IsNull(15) And dr.IsNull(16) And dr.IsNull(17) And dr.IsNull(18) And dr.IsNull(19) Then

                Else


                    ' RowNumber is the 1-based index of the last non-blank row; the total shown
                    ' counts the rows saved.
                    RowNumber = x + 1
                    flg = True

                    oEmployee = New Employee

                    Dim SLNumber As Integer = 0
                    Try
                        ' SLNumber is reset to 0 for each row, so an SL that is empty,
                        ' non-numeric or above 32767 is recorded as 0.
                        SLNumber = Convert.ChangeType(dt.Rows(x).Item("SL"), TypeCode.Int16)
                    Catch ex As Exception

                    End Try

                    Try
                        ' A value that fails to convert leaves EmployeeId as the new Employee sets
                        ' it, which then decides the blank-id branch below.
                        oEmployee.EmployeeId = Convert.ChangeType(dt.Rows(x).Item("EmployeeId"), TypeCode.String)
                        ' Every text field gets the same cleanup: trim, remove apostrophes,
                        ' replace '#' with the literal "@123456". For example " AB#1 " becomes
                        ' "AB@1234561".
                        oEmployee.EmployeeId = oEmployee.EmployeeId.Trim.Replace("'", "").Replace("#", "@123456").Trim
                    Catch ex As Exception
                    End Try

                    ' Rows without an id after cleanup are not saved; they are reported with the
                    ' status "EmployeeId not found".
                    If oEmployee.EmployeeId <> "" Then

                        Try

                            Try

                                ' CType throws on a null cell, so an empty EmployeeName cell
                                ' leaves the property as the new Employee sets it; the other
                                ' CType-based fields behave the same.
                                oEmployee.EmployeeName = CType(dt.Rows(x).Item("EmployeeName"), String)
                                oEmployee.EmployeeName = oEmployee.EmployeeName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.EmployeeSex = CType(dt.Rows(x).Item("EmployeeSex"), String)
                                oEmployee.EmployeeSex = oEmployee.EmployeeSex.Trim.Replace("'", "").Replace("#", "@123456")
                                ' Only the first letter is kept and upper-cased, so "female" gives
                                ' "F" and "x" gives "M". An empty string makes Substring throw,
                                ' leaving the empty value already assigned.
                                oEmployee.EmployeeSex = oEmployee.EmployeeSex.Substring(0, 1).ToUpper()
                                If Not (oEmployee.EmployeeSex = "M" Or oEmployee.EmployeeSex = "F") Then
                                    oEmployee.EmployeeSex = "M"
                                End If

                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.BloodGroup = CType(dt.Rows(x).Item("BloodGroup"), String)
                                oEmployee.BloodGroup = oEmployee.BloodGroup.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try


                            Dim DepartmentName As String = ""
                            Try

                                DepartmentName = CType(dt.Rows(x).Item("Department"), String)

                                DepartmentName = DepartmentName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.EmployeeStatus = CType(dt.Rows(x).Item("EmployeeStatus"), String)
                                oEmployee.EmployeeStatus = oEmployee.EmployeeStatus.Trim.Replace("'", "").Replace("#", "@123456")
                                ' The match is case-sensitive: "Active" and "InActive" are kept,
                                ' while "active" or "Inactive" become an empty status.
                                If Not (oEmployee.EmployeeStatus = "Active" Or oEmployee.EmployeeStatus = "InActive") Then
                                    oEmployee.EmployeeStatus = ""
                                End If

                            Catch ex As Exception

                            End Try

                            Dim DesignationName As String = ""
                            Try

                                DesignationName = CType(dt.Rows(x).Item("Designation"), String)

                                DesignationName = DesignationName.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Dim ShiftDesc As String = ""
                            Try

                                ShiftDesc = CType(dt.Rows(x).Item("DefaultShift"), String)

                                ShiftDesc = ShiftDesc.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Dim EmploymentTypeDesc As String = ""
                            Try

                                EmploymentTypeDesc = CType(dt.Rows(x).Item("EmploymentType"), String)

                                EmploymentTypeDesc = EmploymentTypeDesc.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Dim AttendanceRuleDesc As String = ""
                            Try

                                AttendanceRuleDesc = CType(dt.Rows(x).Item("AttendanceRule"), String)

                                AttendanceRuleDesc = AttendanceRuleDesc.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            ' Each date keeps its default when the cell is not a date. Passing the
                            ' value through a "yyyy-MM-dd" string drops any time part, so a cell
                            ' with an afternoon time becomes midnight of that day.
                            Dim APX As Date = CDate("1900-01-01")
                            Try
                                ' The column is looked up as "DOj"; DataRow name lookup falls back
                                ' to a case-insensitive match, so this finds the DOJ column.
                                Dim DOJ As DateTime = dt.Rows(x).Item("DOj")
                                APX = DOJ.ToString("yyyy-MM-dd")
                            Catch ex As Exception

                            End Try
                            oEmployee.DOJ = APX

                            Dim CX As Date = CDate("1900-01-01")
                            Try
                                Dim DOC As DateTime = dt.Rows(x).Item("DOC")
                                CX = DOC.ToString("yyyy-MM-dd")
                            Catch ex As Exception

                            End Try
                            oEmployee.DOC = CX

                            ' The leaving date defaults to a far-future value rather than the
                            ' early default used for DOJ and DOC.
                            Dim XRS As Date = CDate("3000-01-01")
                            Try
                                Dim DOR As DateTime = dt.Rows(x).Item("DOR")
                                XRS = DOR.ToString("yyyy-MM-dd")
                            Catch ex As Exception

                            End Try
                            oEmployee.DOR = XRS


                            Try

                                oEmployee.EMail = CType(dt.Rows(x).Item("OfficialEmailId"), String)
                                oEmployee.EMail = oEmployee.EMail.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try


                            Try
                                ' ToString turns a null cell into an empty string instead of
                                ' throwing, unlike the CType reads of the other fields.
                                oEmployee.FacilityCode = dt.Rows(x).Item("CardFacilityCode").ToString
                                oEmployee.FacilityCode = oEmployee.FacilityCode.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.CardNumber = CType(dt.Rows(x).Item("CardNumber"), String)
                                oEmployee.CardNumber = oEmployee.CardNumber.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.Password = CType(dt.Rows(x).Item("AccessPassword"), String)
                                oEmployee.Password = oEmployee.Password.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Try
                                ' The self-service login and password are both set to the cleaned
                                ' EmployeeId.
                                oEmployee.ESSLogin = oEmployee.EmployeeId
                                oEmployee.ESSLogin = oEmployee.EmployeeId
                            Catch ex As Exception

                            End Try

                            Try

                                oEmployee.ESSPassword = oEmployee.EmployeeId
                                oEmployee.ESSPassword = oEmployee.EmployeeId
                            Catch ex As Exception

                            End Try


                            Dim OptionalHoliday1 As String = ""
                            Try

                                OptionalHoliday1 = CType(dt.Rows(x).Item("OptionalHolidayGroup1"), String)

                                OptionalHoliday1 = OptionalHoliday1.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Dim OptionalHoliday2 As String = ""
                            Try

                                OptionalHoliday2 = CType(dt.Rows(x).Item("OptionalHolidayGroup2"), String)

                                OptionalHoliday2 = OptionalHoliday2.Trim.Replace("'", "").Replace("#", "@123456")
                            Catch ex As Exception

                            End Try

                            Dim result As Integer = 0


                            'Get the Department Id from the ds if Department matches, if not add with Id

                            If DepartmentName <> "" Then


                                ' Names are placed inside single quotes in the Select filter; the
                                ' apostrophe removal above keeps a name such as O'Neil from
                                ' breaking the filter expression.
                                Dim dr_department() As DataRow = ds_Department.Tables(0).Select("DepartmentName = '" & DepartmentName & "'")
                                If dr_department.Length > 0 Then
                                    oEmployee.DepartmentId = dr_department(0).Item("DepartmentId")

                                Else

                                    'Add the Department
                                    m.AddEditDepartment(cmbCompany.SelectedValue, DepartmentName, 0, DepartmentName, "", oEmployee.DepartmentId, result)
                                    ' Set so the department table is reread after this row is
                                    ' saved; a later row with the same name then finds it instead
                                    ' of creating it again.
                                    flgDepartment = True
                                End If

                            End If

                            'Get the Designation Id from the ds if Designation matches, if not add with Id
                            If DesignationName <> "" Then

                                Dim dr_Designation() As DataRow = ds_Designation.Tables(0).Select("Designation = '" & DesignationName & "'")
                                If dr_Designation.Length > 0 Then
                                    oEmployee.DesignationId = dr_Designation(0).Item("DesignationId")

                                Else
                                    'Add the Designation
                                    m.AddEditDesignation(DesignationName, 0, "", oEmployee.DesignationId, result)
                                    flgDesignation = True

                                End If


                            End If

                            'Get the EmploymentType Id from the ds if EmploymentType matches, if not add with Id
                            If EmploymentTypeDesc <> "" Then

                                Dim dr_EmplymentType() As DataRow = ds_EmploymentType.Tables(0).Select("EmploymentType = '" & EmploymentTypeDesc & "'")
                                If dr_EmplymentType.Length > 0 Then
                                    oEmployee.EmploymentTypeId = dr_EmplymentType(0).Item("EmploymentTypeId")

                                Else
                                    'Add the EmployementType
                                    m.AddEditEmploymentType(EmploymentTypeDesc, "", oEmployee.EmploymentTypeId, result)
                                    flgEmploymentType = True
                                End If


                            End If

                            'Get Shift, Attendance rule, holiday group for this employee

                            If ShiftDesc <> "" Then
                                ' Shifts, attendance rules and holiday groups are never created
                                ' here: an unknown name sets the id to 0, while an empty cell
                                ' leaves the id as the new Employee sets it.
                                Dim dr_Shift() As DataRow = ds_Shift.Tables(0).Select("Shift = '" & ShiftDesc & "'")
                                If dr_Shift.Length > 0 Then
                                    oEmployee.ShiftId = dr_Shift(0).Item("ShiftId")

                                Else
                                    oEmployee.ShiftId = 0
                                End If

                            End If
                            If AttendanceRuleDesc <> "" Then
                                Dim dr_ArId() As DataRow = ds_AttendanceRule.Tables(0).Select("AttendanceRule = '" & AttendanceRuleDesc & "'")
                                If dr_ArId.Length > 0 Then
                                    oEmployee.AttendanceRuleId = dr_ArId(0).Item("AttendanceRuleId")

                                Else
                                    oEmployee.AttendanceRuleId = 0
                                End If
                            End If


                            If OptionalHoliday1 <> "" Then

                                Dim dr_OH1() As DataRow = ds_Holidaygroup.Tables(0).Select("HolidayGroupName = '" & OptionalHoliday1 & "'")
                                If dr_OH1.Length > 0 Then
                                    oEmployee.HolidayGroupId1 = dr_OH1(0).Item("HolidayGroupId")

                                Else
                                    oEmployee.HolidayGroupId1 = 0
                                End If

                            End If

                            If OptionalHoliday2 <> "" Then

                                Dim dr_OH2() As DataRow = ds_Holidaygroup.Tables(0).Select("HolidayGroupName = '" & OptionalHoliday2 & "'")
                                If dr_OH2.Length > 0 Then
                                    oEmployee.HolidayGroupId2 = dr_OH2(0).Item("HolidayGroupId")

                                Else
                                    oEmployee.HolidayGroupId2 = 0
                                End If

                            End If
                            ' result is also written by the AddEdit calls above, so it is reset to
                            ' make the counts reflect only the ImportEmployee outcome.
                            result = 0
                            ' Result 1 is an insert and result 2 an update; both count as imported.
                            empmgmt.ImportEmployee(oEmployee, cmbCompany.SelectedValue, result, LoggedInUserId, "", "", "", False)

                            ' Only results 1 and 2 are counted in the final total; any other
                            ' result is neither counted nor recorded as an error.
                            If result = 1 Then
                                AlreadyExists = AlreadyExists + 1
                            End If

                            If result = 2 Then
                                Other = Other + 1
                            End If


                            ' The reloads run only after a successful ImportEmployee. If that call
                            ' throws, the flag stays set and the reload happens after the next row
                            ' that saves.
                            If flgDepartment = True Then
                                'this is to reload
                                m.GetDepartments(cmbCompany.SelectedValue, "", ds_Department)
                                flgDepartment = False
                            End If
                            If flgDesignation = True Then

                                'this is to reload
                                m.GetDesignations(ds_Designation)
                                flgDesignation = False
                            End If
                            If flgEmploymentType = True Then

                                'this is to reload
                                m.GetEmploymentTypes(ds_EmploymentType)
                                flgEmploymentType = False
                            End If



                        Catch ex As Exception
                            ' The row is reported with the 0-based loop index x, while RowNumber
                            ' is 1-based. Status holds the full exception text, and mess is only
                            ' checked for being non-empty.
                            mess = mess + "Row Number: " + x.ToString + vbCrLf
                            dtResult.Rows.Add(oEmployee.EmployeeId, oEmployee.EmployeeName, SLNumber, ex.ToString)

                        End Try

                    Else
                        ' Only non-blank rows with no usable id reach this point; EmployeeName
                        ' here is whatever the new Employee holds, since the name is read only
                        ' after the id check.
                        If flg = True Then 'For Avoiding Empty Rows

                            mess = mess + "Row Number: " + x.ToString + vbCrLf
                            dtResult.Rows.Add(0, oEmployee.EmployeeName, SLNumber, "EmployeeId not found")

                        End If
                    End If

                End If
                x = x + 1


            End While

            ' The total counted is the number of saved rows, not the number of sheet rows. The
            ' error link is shown only when at least one row failed.
            If mess = "" Then
                MessageBox.Show("Total " + (AlreadyExists + Other).ToString + " Employee official details imported.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            Else
                LinkError.Visible = True
                MessageBox.Show("Total " + (AlreadyExists + Other).ToString + " Employee official details imported.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If

        Catch ex As Exception

            ' Reached when the sheet cannot be opened or filled, or when the header cannot be
            ' joined, for example because the named sheet is missing or the file is not an Excel
            ' workbook.
            MessageBox.Show("Please check file format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1

        End Try

    End Function


    ''' <summary>
    ''' Opens the error form only when the latest run recorded failures; LinkError is hidden at the
    ''' start of each import and shown only after one with failed rows.
    ''' </summary>
    Private Sub LinkError_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkError.LinkClicked
        ' dtResult is handed over as is, with rows from the latest import run in this dialog.
        If dtResult.Rows.Count > 0 Then
            Dim frmResult As New frmDisplayImportError
            frmResult.dtError = dtResult
            frmResult.ShowDialog()

        End If


    End Sub

End Class
