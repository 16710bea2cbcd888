' Imports a leave-balance CSV file and adds each employee's per-leave-type values to their leave
' limit for ImportLeaveYear. The import handler loads the leave types into objLeaveTypeListView,
' and both CheckHeader and the row parser read that view, so it must be filled before either runs.
' CheckHeader validates the first line and returns the list of column names. Each later line goes
' to GetEmployeeLeaveBalancevalueFromCSVFile, which matches cells to leave types by column
' position and writes the new limit. ImportLeaveYear must be set by the caller before Import is
' clicked.
Imports System.IO
Imports FentaTec

Public Class frmImportLeaveBalance
    Public ImportLeaveYear As Integer
    Dim ErrorCode As Int32 = 0
    Dim msgstr As String = ""
    Dim objLeaveTypeListView As System.Data.DataView
    Dim objMasters As New Masters()
    Dim objEmployeeManagement As New EmployeeManagement()
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        OFD.Filter = "(*.csv|*.csv"
        If OFD.ShowDialog = DialogResult.OK Then
            If (OFD.FileName <> "") Then
                txt_Path.Text = OFD.FileName
            End If
        End If
    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .csv type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim objLeaveTypeDataSet As New System.Data.DataSet()
            objMasters.GetLeaveTypes(objLeaveTypeDataSet)
            '-------------------------Leave Type------------------------------------------
            objLeaveTypeListView = New System.Data.DataView()
            ' The first table's default view supplies LeaveTypeCode, LeaveTypeId and the default
            ' YearlyLimit for every leave type during this import.
            objLeaveTypeListView = objLeaveTypeDataSet.Tables(0).DefaultView
            '-----------------------------------------------------------------------------
            Dim Str(), Col() As String
            Dim row As String
            Dim Rowcount As Integer
            Dim EmpData As New System.Data.DataSet()
            Dim objEmployee As New FentaTec.Employee()
            Dim count As Integer = 0
            Dim filePath2 As String = txt_Path.Text
            ' The whole file is read at once, and its first line (count = 0) is treated as the
            ' header.
            Col = System.IO.File.ReadAllLines(filePath2)
            Rowcount = Col.Length - 1
            Dim strError As String = ""
            Dim lastRowError As String = ""
            Dim HeadStr As String() = Nothing
            For Each row In Col
                objEmployee = New FentaTec.Employee()
                ' The split is on every comma with no quote handling; quote characters are only
                ' stripped from values later.
                Str = row.Split(",")
                If count = 0 Then
                    strError = ""
                    CheckHeader(Str, HeadStr, strError)
                    If strError <> "" Then
                        MessageBox.Show(strError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Else
                    strError = ""
                    If Trim(row) <> "" Then
                        ' Lines that are blank or have an empty first cell are skipped without any
                        ' error.
                        If Str(0) <> "" Then
                            GetEmployeeLeaveBalancevalueFromCSVFile(Str, HeadStr, objEmployee, strError)
                            ' Row errors are shown but the loop goes on. strError is cleared for
                            ' each row, so a failed row is kept in lastRowError for the final message.
                            If strError <> "" Then
                                lastRowError = strError
                                MessageBox.Show(strError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                End If
                count = count + 1
            Next
            ' Success is reported, and the form closed, only when no row set an error; otherwise
            ' the last row error is repeated.
            If lastRowError = "" Then
                MessageBox.Show("Leave balance Imported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show(lastRowError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Public Sub GetEmployeeLeaveBalancevalueFromCSVFile(ByVal Str() As String, ByVal header() As String, ByRef objemployee As FentaTec.Employee, ByRef strError As String)

        ' Column 0 is always the employee id, so cells are scanned from column 1 and paired with
        ' header(i) by position.
        objemployee.EmployeeId = Str.GetValue(0).ToString.Replace("""", "")
        For i As Integer = 1 To Str.Length
            If Str.Length > i Then
                ' The loop runs to Count inclusive, but the guard below drops the out-of-range
                ' last pass; the same applies to i above.
                For j As Integer = 0 To objLeaveTypeListView.Count
                    If objLeaveTypeListView.Count > j Then
                        If header.GetValue(i) = objLeaveTypeListView.Item(j).Item("LeaveTypeCode") Then
                            ' Blank or zero cells cause no lookup or update for that leave type.
                            If Str.GetValue(i).ToString.Replace("""", "") <> "" AndAlso Str.GetValue(i).ToString.Replace("""", "") <> 0 Then
                                Dim objemployeeDs As New DataSet()
                                objEmployeeManagement.GetEmployee(objemployee.EmployeeId, objemployeeDs, ErrorCode)
                                ' A failed lookup stops the rest of this row, so leave types in
                                ' later columns are not updated.
                                If ErrorCode <> 0 Then
                                    strError = "Employee " & objemployee.EmployeeId & " was not found."
                                    Return
                                End If
                                If objemployee.EmployeeId <> 0 Then
                                    objemployee.Id = objemployeeDs.Tables(0).Rows(0).Item("Id").ToString
                                    ' -1 marks "no employee-specific limit returned", and the
                                    ' leave type's default is used instead. For example, with
                                    ' default 12 and a CSV value of 3, the stored limit becomes
                                    ' 15.
                                    Dim YearlyLimit As Double = -1
                                    objEmployeeManagement.GetEmployeeLeaveLimitByLeaveTypeID(objemployee.Id, CInt(objLeaveTypeListView.Item(j).Item("LeaveTypeId")), ImportLeaveYear, strError, YearlyLimit)
                                    If YearlyLimit = -1 Then
                                        YearlyLimit = CDbl(objLeaveTypeListView.Item(j).Item("YearlyLimit"))
                                    End If
                                    YearlyLimit = YearlyLimit + CDbl(Str.GetValue(i).ToString.Replace("""", ""))

                                    Dim objEmployeeList As New ArrayList()
                                    objEmployeeList.Add(objemployee.Id)
                                    Dim objLeaveTypeIdList As New ArrayList()
                                    objLeaveTypeIdList.Add(objLeaveTypeListView.Item(j).Item("LeaveTypeId"))
                                    ' One employee and one leave type are wrapped in lists to
                                    ' write this single limit for ImportLeaveYear.
                                    objEmployeeManagement.UpdateActualLeavesByEmployeeIdAndYear(objEmployeeList, objLeaveTypeIdList, ImportLeaveYear, YearlyLimit, ErrorCode)
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the header from recognised names: EmployeeId (required first), EmployeeName,
    ''' CompanyName, DepartmentName and any LeaveTypeCode. ColumnCount starts at the number of
    ''' columns and drops once per match, so any unrecognised column leaves it above zero. For
    ''' example, "EmployeeId,EmployeeName,CL,SL" with leave types CL and SL goes from 4 to 0 and
    ''' yields {EmployeeId, EmployeeName, CL, SL}.
    ''' </summary>
    Public Sub CheckHeader(ByVal Str() As String, ByRef HeaderList() As String, ByRef strError As String)
        Dim i As Integer = 0
        Dim row As String
        Dim ColumnCount As Integer = Str.Length
        i = 0
        Dim HeadStr As String = ""
        While Str.Length > i
            If i = 0 Then
                If Str(i).ToString = "EmployeeId" Then
                    HeadStr = HeadStr & Str(i).ToString() & ","
                    ColumnCount = ColumnCount - 1
                Else
                    strError = "File Header does not Valid."
                    Return
                End If
            End If
            If Str(i).ToString = "EmployeeName" Then
                ColumnCount = ColumnCount - 1
                HeadStr = HeadStr & Str(i).ToString() & ","
            End If
            If Str(i).ToString = "CompanyName" Then
                HeadStr = HeadStr & Str(i).ToString() & ","
                ColumnCount = ColumnCount - 1
            End If
            If Str(i).ToString = "DepartmentName" Then
                HeadStr = HeadStr & Str(i).ToString() & ","
                ColumnCount = ColumnCount - 1
            End If
            For k As Integer = 0 To objLeaveTypeListView.Count
                If objLeaveTypeListView.Count > k Then
                    ' A column that matches more than one name is decremented more than once,
                    ' which also makes ColumnCount nonzero and the header invalid.
                    If Str(i).ToString = objLeaveTypeListView.Item(k).Item("LeaveTypeCode") Then
                        HeadStr = HeadStr & Str(i).ToString() & ","
                        ColumnCount = ColumnCount - 1
                    End If
                End If
            Next
            i = i + 1
        End While
        ' Removes the trailing comma. HeadStr is never empty here because a first column other
        ' than EmployeeId has already returned.
        HeadStr = HeadStr.Remove(HeadStr.LastIndexOf(","))
        HeaderList = HeadStr.Split(",")
        If ColumnCount <> 0 Then
            strError = "File Header does not Valid."
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lnklbl_FileFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        ' Opens the sample format file kept beside the executable with the shell's default program
        ' for .csv files.
        Dim Path As String = My.Application.Info.DirectoryPath
        Path &= "\ImportLeaveBalanceFormat.csv"
        System.Diagnostics.Process.Start(Path)
    End Sub
End Class
