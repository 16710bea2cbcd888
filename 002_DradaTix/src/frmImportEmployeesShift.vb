' Imports a month of employee shift codes from the "EmployeeShift" sheet of an Excel workbook, for
' the month and year the caller puts in intMonth and intYear before the form loads.
' OK_Button_Click checks that a file was chosen and runs ImportEmployee_LumenWorks. That function
' reads the sheet through the Jet OLE DB provider and checks its first row with CheckHeader. For
' each data row it then resolves the employee code and each day's shift code, and saves the valid
' shifts in one call per employee. Rejected rows collect in dtResult, which Load gives its columns
' and LinkError opens in frmDisplayImportError.
Imports FentaTec
Public Class frmImportEmployeesShift
    Dim msgstr As String = ""
    ''' <summary>
    ''' Shared between the import, which fills it, and LinkError_LinkClicked, which hands it to the
    ''' error form; the import clears it first, so it only ever holds the latest run's errors.
    ''' </summary>
    Dim dtResult As DataTable = New DataTable
    ''' <summary>
    ''' Set by the caller before the form is shown; Load copies them into the labels, and the import
    ''' builds its dates from the label text rather than from these fields.
    ''' </summary>
    Public intMonth As Integer
    Public intYear As Integer

    Private Sub frmImportEmployeesShift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMonth.Text = intMonth
        lblYear.Text = intYear

        'Code For Showing The error Grid
        dtResult = New DataTable()
        ' Column order matters because every Rows.Add call in the import passes its values by
        ' position: employee code, row number, date, shift code, status text.
        dtResult.Columns.Add("EmployeeId", GetType(String))
        dtResult.Columns.Add("RowNumber", GetType(Integer))
        dtResult.Columns.Add("ShiftDate", GetType(String))
        dtResult.Columns.Add("ShiftCode", GetType(String))
        dtResult.Columns.Add("Status", GetType(String))
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim objDialog As New OpenFileDialog
        Dim dRes As DialogResult = objDialog.ShowDialog()
        If dRes = Windows.Forms.DialogResult.OK Then
            txtFile.Text = objDialog.FileName
        End If
    End Sub

    Private Sub lblSampleFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSampleFormat.LinkClicked
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "\EmployeeShift.xls")
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        msgstr = ""
        ' Only an empty path is rejected here; a wrong or unreadable file is caught inside the
        ' import.
        If txtFile.Text = "" Then
            MessageBox.Show("Please select a .xls type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim status As Integer = ImportEmployee_LumenWorks()
            If status = 0 Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Sub CheckHeader(ByVal Str() As String, ByRef Message As String)
        ' A valid header row is exactly 32 cells: "EmployeeId" followed by the day numbers 1 to
        ' 31, in that order.
        Dim verifyHeader As String = "EmployeeId,1,2,3,4,5,6,7,8,9,10,11,12,13,14,15,16,17,18,19,20,21,22,23,24,25,26,27,28,29,30,31"
        Dim i As Integer = 0
        Dim headerStr As String = ""
        ' Joins the cells with a comma after each one, and the Remove below drops the last comma,
        ' so cells EmployeeId, 1, …, 31 produce exactly verifyHeader.
        While i < Str.Length
            headerStr = headerStr + Str(i).ToString + ","
            i = i + 1
        End While
        Dim impHeader As String
        impHeader = headerStr.Remove(headerStr.LastIndexOf(","))
        ' A match leaves Message untouched, so the caller's empty string means the header passed;
        ' the comparison is exact and case-sensitive.
        If verifyHeader.Equals(impHeader) Then
        Else
            Message = "File Header does not match.Please check the File Format."
        End If
    End Sub

    Private Function ImportEmployee_LumenWorks() As Integer
        LinkError.Visible = False
        dtResult.Rows.Clear()
        Dim EmpMgmt As EmployeeManagement = New EmployeeManagement()
        Dim Masters As Masters = New Masters()
        Dim blnIsMsg As Boolean = False
        Dim blnIsError As Boolean = False
        Dim blnIsCheckErr As Boolean = False
        Dim ds As DataSet = New DataSet
        Dim objEmp As Employee = New Employee
        Dim i As Integer = 0
        Dim strFilename As String
        Dim Lines() As String
        Dim Count As Integer
        Try
            strFilename = txtFile.Text
            ' Reading the whole file first acts as an access check: if it cannot be read, for
            ' example while another program holds it open, the user is asked to close it and the
            ' import stops.
            Lines = System.IO.File.ReadAllLines(strFilename)
            Count = Lines.Length - 1
        Catch ex As Exception
            MessageBox.Show("Please close an open file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1
        End Try
        Dim dr As DataRow
        'Passes the filename to Jet.
        Dim ConStr As String

        '***********************************Code to verify excel header*************************************************************************************************
        Dim strMessage As String
        Dim con As OleDb.OleDbConnection
        Dim Adp As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim swt As Integer


        Try
            Dim str As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
            If str.IndexOf("64") > 0 Then
                ConStr = "Microsoft.Jet.OLEDB.4.0"
            Else
                ConStr = "Microsoft.Jet.OLEDB.4.0"
            End If
            'Make connection
            con = New OleDb.OleDbConnection("provider=" + ConStr + ";Data Source=""" & txtFile.Text & """;Extended Properties='Excel 8.0;HDR=No;IMEX=1;';")
            'Read the contents of an Excel file
            Adp = New OleDb.OleDbDataAdapter("select * from [EmployeeShift$]", con)
            'Fill the DataTable
            Adp.TableMappings.Add("Table", "Net-informations.com")
            dt = New DataTable()
            ' With HDR=No the sheet's header line comes back as data row 0 and the columns get
            ' default names, and IMEX=1 makes Jet read mixed-type columns as text.
            Adp.Fill(dt)
            con.Close()
            ' Holds the header cells from row 0; the row loop later uses them as the day number
            ' for each column index.
            Dim strArray(dt.Columns.Count - 1) As String
            swt = 0
            For Each column As DataColumn In dt.Columns
                Dim strColValue As String = ""
                strColValue = dt.Rows(0)(column.ColumnName).ToString
                strArray(swt) = strColValue
                swt = swt + 1
            Next
            strMessage = ""

            CheckHeader(strArray, strMessage)
            If Not strMessage = "" Then
                MessageBox.Show(strMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If

            Dim cn1 As Integer = 1
            Dim Comp As DatabaseOp = New DatabaseOp
            Dim dbl1 As Integer = 0
            Dim cnt As Integer = 0
            Dim Msg As String = ""
            Dim Success As Integer = 0


            ' Starts at 1 to skip the header row. cn1 is the table row index, while cnt counts
            ' data rows from 0 and cnt + 1 is written as RowNumber, so the first data row (cn1 =
            ' 1) is reported as row 1.
            For cn1 = 1 To (dt.Rows.Count - 1)
                Dim blnSuccess As Boolean = False
                dr = dt.Rows(cn1)
                ' Rows with all 32 cells empty are skipped without an error. The header check
                ' guarantees 32 columns, so index 31 exists here.
                If (dr.IsNull(0) And dr.IsNull(1) And dr.IsNull(2) And dr.IsNull(3) And _
                dr.IsNull(4) And dr.IsNull(5) And dr.IsNull(6) And dr.IsNull(7) _
                And dr.IsNull(8) And dr.IsNull(9) And dr.IsNull(10) And dr.IsNull(11) _
                And dr.IsNull(12) And dr.IsNull(13) And dr.IsNull(14) And dr.IsNull(15) And _
                dr.IsNull(16) And dr.IsNull(17) And dr.IsNull(18) And dr.IsNull(19) And dr.IsNull(20) _
                And dr.IsNull(21) And dr.IsNull(22) And dr.IsNull(23) And _
                dr.IsNull(24) And dr.IsNull(25) And dr.IsNull(26) And dr.IsNull(27) And dr.IsNull(28) _
                And dr.IsNull(29) And dr.IsNull(30) And dr.IsNull(31)) Then
                Else
                    blnSuccess = True
                    Dim objEmployee As Employee = New Employee
                    Dim EmployeeId As Integer = 0
                    Try
                        ' The first cell is taken as the employee code and looked up below; a zero
                        ' id after the lookup is treated as not found.
                        objEmployee.EmployeeId = Convert.ChangeType(dt.Rows(cn1).Item(0), TypeCode.String)
                        ' If the code lookup throws, the row is reported with the error message.
                        Masters.GetEmployeeIdByEmployeeCode(objEmployee.EmployeeId, EmployeeId)
                    Catch ex As Exception
                        blnSuccess = False
                        Msg = Msg & "Row Number: " & cn1.ToString & vbNewLine
                        dtResult.Rows.Add(objEmployee.EmployeeId, cnt + 1, "", "", ex.Message)
                    End Try
                    If Not blnSuccess Then
                        ' The lookup error has already been reported for this row.
                    ElseIf objEmployee.EmployeeId <> "" Then
                        If EmployeeId <> 0 Then
                            objEmployee.Id = EmployeeId
                            Dim arrShiftdates As ArrayList
                            Try
                                ' arrstr(k) is the header text of column k, so it names the day of
                                ' the month; the "EmployeeId" column is passed over.
                                Dim arrstr() As String = strArray
                                Dim k As Integer = 0
                                arrShiftdates = New ArrayList
                                Dim strShfitDeat As String
                                While (k < arrstr.Length)
                                    strShfitDeat = arrstr(k).ToString
                                    If arrstr(k).ToString <> "EmployeeId" Then
                                        Try
                                            Dim dateShiftDateDd As DateTime
                                            Dim intShiftId As Integer = 0
                                            Dim date1 As DateTime
                                            Try
                                                ' The date is built from the label text. A day the
                                                ' month does not have, such as 31 in a 30-day month,
                                                ' makes this conversion throw, and the empty catch
                                                ' below skips that cell without adding an error row.
                                                Dim str1 As String = lblYear.Text & "-" & lblMonth.Text & "-" & strShfitDeat
                                                date1 = str1
                                                ' An empty cell means no shift for that day and is
                                                ' skipped without an error.
                                                If Not String.IsNullOrEmpty(dt.Rows(cn1).Item(k).ToString) Then
                                                    Masters.GetShiftIdByShiftCode(dt.Rows(cn1).Item(k).ToString, intShiftId)
                                                    If intShiftId <> 0 Then
                                                        dateShiftDateDd = New DateTime(CInt(lblYear.Text), CInt(lblMonth.Text), CInt(strShfitDeat), 0, 0, 0, 0)
                                                        ' Each entry is the shift id and the date joined by
                                                        ' an apostrophe, for example shift 7 on day 5 of
                                                        ' March 2024 gives "7'2024-03-05".
                                                        arrShiftdates.Add(intShiftId & "'" & dateShiftDateDd.ToString("yyyy-MM-dd"))
                                                    Else
                                                        ' An unknown shift code adds an error row with its
                                                        ' date and code, but the employee's other shifts are
                                                        ' still collected and saved.
                                                        Msg = Msg & "Row Number: " & cnt.ToString & vbNewLine
                                                        dtResult.Rows.Add(objEmployee.EmployeeId, cnt + 1, date1.ToString("yyyy-MM-dd"), dt.Rows(cn1).Item(k).ToString, "Shiftcode not found")
                                                    End If
                                                End If
                                            Catch EX1 As Exception

                                            End Try
                                        Catch ex As Exception

                                        End Try
                                    End If
                                    k = k + 1
                                End While
                                ' All valid shifts of one employee are saved in a single call. A
                                ' failure here adds an error row and that employee is not counted.
                                EmpMgmt.UpdateEmployeeShiftByEmployeeId(objEmployee.Id, arrShiftdates, LoggedInUserId)
                                ' Success counts the employees whose shifts were saved.
                                Success += 1
                            Catch ex As Exception
                                Msg = Msg & "Row Number: " & cn1.ToString & vbNewLine
                                dtResult.Rows.Add(objEmployee.EmployeeId, cnt + 1, "", "", ex.Message)
                            End Try
                        Else
                            ' The code was present but the lookup returned zero, so the whole row
                            ' is reported and nothing is saved for it.
                            Msg = Msg & "Row Number: " & cn1.ToString & vbNewLine
                            dtResult.Rows.Add(objEmployee.EmployeeId, cnt + 1, "", "", "EmployeeId not found in database")
                        End If
                    Else
                        Msg = Msg & "Row Number: " & cn1.ToString & vbNewLine
                        ' The row had other cells filled but no employee code, so 0 is written in
                        ' the EmployeeId column of the error row.
                        dtResult.Rows.Add(0, cnt + 1, "", "", "EmployeeId not found")
                    End If
                End If
                ' Runs for every row, blank ones included, so RowNumber keeps following the row's
                ' position in the sheet.
                cnt += 1
            Next
            ' Msg gains text exactly when an error row is added, so an empty Msg means there are
            ' no rows to show, and the error link stays hidden.
            If Msg = "" Then
                MessageBox.Show("Total " + Success.ToString() + " Employee shift details imported.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                LinkError.Visible = True
                MessageBox.Show("Total " + Success.ToString() + " Employee shift details imported.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return 1

        Catch ex As Exception
            ' Covers any failure not handled above, such as a workbook without a sheet named
            ' EmployeeShift, fewer than 32 columns, or a mismatched header.
            MessageBox.Show("Please check file format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 1
        End Try
    End Function

    Private Sub LinkError_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkError.LinkClicked
        ' The same dtResult instance is handed to the error form, which is shown modally and
        ' disposed when it closes; with no errors nothing opens.
        If dtResult.Rows.Count > 0 Then
            Dim obj1 As frmDisplayImportError = New frmDisplayImportError
            obj1.dtError = dtResult
            Call obj1.ShowDialog()
            obj1.Dispose()
        End If
    End Sub
End Class
