''' <summary>
''' Builds a payroll DataSet and turns an employee's pay structure into payslip component rows.
''' LoadPayrollDataSet must run first: it fills the employee and component tables and adds four
''' empty named tables. GenereratePaySlip then removes those four tables and refills them from the
''' database for one employee and month. Each method opens its own DatabaseOp connection with the
''' same lock password, reads results from objDM.objDataSet and copies them into the shared DataSet.
''' </summary>
Public Class PayrollManagement
    ''' <summary>
    ''' Lock password passed to DatabaseOp.OpenConnection by both methods.
    ''' </summary>
    Private SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"

    Public Sub LoadPayrollDataSet(ByVal CompanyId As Integer, ByVal EmployeeId As String, ByVal EmployeeIdExact As Integer, ByVal EmployeeName As String, ByVal EmployeeNameExact As Integer, ByRef PayrollDataset As DataSet)
        ' The caller's DataSet is replaced rather than added to, since the parameter is ByRef.
        PayrollDataset = New DataSet
        Dim objDM As DatabaseOp, strSQL As String
        objDM = New DatabaseOp
        objDM.OpenConnection(SDKLockPassword)
        ' Every search keeps only rows with nonzero RecordStatus and Active employees, and each
        ' filter below is appended with AND. A CompanyId of 0 or an empty text filter adds
        ' nothing.
        strSQL = " where RecordStatus  <> 0 and EmployeeStatus = 'Active'  "
        If CompanyId <> 0 Then
            strSQL = strSQL & " and CompanyId=" & CompanyId & " "
        End If
        If EmployeeId <> "" Then
            ' A flag of 1 means exact match, and any other value gives a substring LIKE, so "12"
            ' matches "A123". Single quotes are doubled to stay inside the SQL literal.
            If EmployeeIdExact = 1 Then
                strSQL = strSQL & " and EmployeeId = '" & Replace(EmployeeId, "'", "''") & "' "
            Else
                strSQL = strSQL & " and EmployeeId like '%" & Replace(EmployeeId, "'", "''") & "%' "
            End If
        End If
        If EmployeeName <> "" Then
            If EmployeeNameExact = 1 Then
                strSQL = strSQL & " and EmployeeName = '" & Replace(EmployeeName, "'", "''") & "' "
            Else
                strSQL = strSQL & " and EmployeeName like '%" & Replace(EmployeeName, "'", "''") & "%' "
            End If
        End If
        objDM.ExecuteQuery("Select Id from Employees Inner Join Departments on Employees.DepartmentId = Departments.DepartmentId  " & strSQL, Nothing, True)
        ' ToTable copies the result under a new name, because a DataTable belongs to one DataSet
        ' and objDataSet.Tables(0) is read again for the next query.
        PayrollDataset.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("Employees"))

        objDM.ExecuteQuery("select * from PayrollComponents", Nothing, True)
        PayrollDataset.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("PayRollComponents"))

        ' These are empty placeholders, so that GenereratePaySlip can remove these four tables
        ' before reloading them.
        PayrollDataset.Tables.Add("EmployeePayStructures")
        PayrollDataset.Tables.Add("EmployeePayStructureComponents")
        PayrollDataset.Tables.Add("EmployeePayslips")
        PayrollDataset.Tables.Add("EmployeePayslipComponents")
        objDM.CloseConnection()
    End Sub

    Public Sub GenereratePaySlip(ByVal Month As Integer, ByVal Year As Integer, ByVal EmployeeId As Integer, ByVal Overwritepayslip As Integer, ByVal PayrollDataSet As DataSet)
        Dim objDM As DatabaseOp

        ' Remove raises an error if a table is missing, so LoadPayrollDataSet must have run on
        ' this DataSet first.
        PayrollDataSet.Tables.Remove("EmployeePayStructures")
        PayrollDataSet.Tables.Remove("EmployeePayStructureComponents")
        PayrollDataSet.Tables.Remove("EmployeePayslips")
        PayrollDataSet.Tables.Remove("EmployeePayslipComponents")
        ' The day is today's day of month, clamped to the target month's length. If this runs on
        ' the 31st for a 30-day month, the date becomes the 30th.
        Dim PayrollMonth As Date = New Date(Year, Month, Math.Min(Now().Day, Date.DaysInMonth(Year, Month)))

        Dim PayStructureId As Integer
        Dim PayslipId As Integer
        Dim payrollComponentId As Integer
        Dim i As Integer
        Dim PayStructureComponents As DataView
        Dim PayslipComponents As DataView
        Dim PayStructureAmount As Double
        objDM = New DatabaseOp
        objDM.OpenConnection(SDKLockPassword)

        ' Picks the most recent pay structure whose ApplicableDate is on or before PayrollMonth,
        ' using Access-style # date literals.
        objDM.ExecuteQuery("select * from (Select Top 1 * from EmployeePayStructures where EmployeeId =" & EmployeeId & " and ApplicableDate <=#" & PayrollMonth.ToString("yyyy-MM-dd") & "# Order By ApplicableDate Desc) a Order By ApplicableDate Asc", Nothing, True)
        PayrollDataSet.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("EmployeePayStructures"))
        ' This stays -1 when no structure applies, so the component query below returns nothing
        ' and every amount stays 0.
        PayStructureId = -1
        If PayrollDataSet.Tables("EmployeePayStructures").Rows.Count > 0 Then
            PayStructureId = CInt(PayrollDataSet.Tables("EmployeePayStructures").Rows(0)("EmployeePayStructureId"))
        End If

        objDM.ExecuteQuery("Select * from EmployeePayStructureComponents where EmployeePayStructureId = " & PayStructureId, Nothing, True)
        PayrollDataSet.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("EmployeePayStructureComponents"))

        objDM.ExecuteQuery("select * from EmployeePayslips where EmployeeId = " & EmployeeId & " and PayMonth = " & Month & " and PayYear = " & Year, Nothing, True)
        PayrollDataSet.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("EmployeePayslips"))
        PayslipId = -1
        If PayrollDataSet.Tables("EmployeePayslips").Rows.Count > 0 Then
            PayslipId = CInt(PayrollDataSet.Tables("EmployeePayslips").Rows(0)("EmployeePayslipId"))
        End If
        ' If there is no payslip for this month, an UnApproved one is inserted and its id is read
        ' back as the highest EmployeePayslipId.
        If PayslipId = -1 Then
            objDM.ExecuteQuery("Insert into EmployeePayslips (EmployeeId, PayMonth, PayYear, ApprovedBy, ApprovedDate, ApprovalStatus, Remarks) values (" & EmployeeId & ", " & Month & "," & Year & ", '', '1900-01-01','UnApproved','')", Nothing, True)
            objDM.ExecuteQuery("Select Top 1 EmployeePayslipId from EmployeePayslips order by EmployeePayslipId desc", Nothing, True)
            PayslipId = CInt(objDM.objDataSet.Tables(0).Rows(0).Item(0))
        End If

        objDM.ExecuteQuery("select * from EmployeePayslipComponents where EmployeePayslipId=" & PayslipId, Nothing, True)
        PayrollDataSet.Tables.Add(objDM.objDataSet.Tables(0).DefaultView.ToTable("EmployeePayslipComponents"))

        ' Only the per-component writes run inside the transaction; the payslip insert above does
        ' not.
        objDM.BeginTransaction()
        For i = 0 To PayrollDataSet.Tables("payrollComponents").Rows.Count - 1
            payrollComponentId = CInt(PayrollDataSet.Tables("payrollComponents").Rows(i)("PayrollComponentId"))

            ' Filters the freshly loaded tables down to this component's existing payslip line and
            ' its pay structure line.
            PayslipComponents = New DataView(PayrollDataSet.Tables("EmployeePayslipComponents"), " EmployeePayslipId = " & PayslipId & " and PayrollComponentId = " & payrollComponentId & " ", "", DataViewRowState.CurrentRows)

            PayStructureComponents = New DataView(PayrollDataSet.Tables("EmployeePayStructureComponents"), " EmployeePayStructureId = " & PayStructureId & " and PayrollComponentId = " & payrollComponentId & " ", "", DataViewRowState.CurrentRows)

            PayStructureAmount = 0
            If PayStructureComponents.Count > 0 Then
                PayStructureAmount = CDbl(PayStructureComponents(0)("Amount"))
            End If
            ' New lines are inserted only for nonzero amounts. Existing lines change only when
            ' Overwritepayslip is 1: they are deleted for a 0 amount and updated otherwise. For
            ' any other flag value they are left untouched.
            If PayslipComponents.Count = 0 Then
                If PayStructureAmount <> 0 Then
                    objDM.ExecuteQuery("Insert into EmployeePayslipComponents (EmployeePaySlipId, PayrollComponentId, Amount) values (" & PayslipId & ", " & payrollComponentId & ", '" & PayStructureAmount & "')", Nothing, True)
                End If
            Else
                If Overwritepayslip = 1 Then
                    If PayStructureAmount = 0 Then
                        objDM.ExecuteQuery("delete from EmployeePayslipComponents  where EmployeePaySlipId=" & PayslipId & " and PayrollComponentId=" & payrollComponentId, Nothing, True)
                    Else
                        objDM.ExecuteQuery("Update EmployeePayslipComponents set  Amount ='" & PayStructureAmount & "' where EmployeePaySlipId=" & PayslipId & " and PayrollComponentId=" & payrollComponentId, Nothing, True)
                    End If
                End If
            End If
        Next
        objDM.EndTransaction()
        objDM.CloseConnection()
    End Sub

End Class
