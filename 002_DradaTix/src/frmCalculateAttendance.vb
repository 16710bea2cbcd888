Imports FentaTec

Public Class frmCalculateAttendance

    Public SystemUserId As Integer
    Private _IsCalculating As Boolean
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DoEvents in the loop below lets this button be clicked again mid-run, so a second click
        ' returns here instead of starting a nested calculation.
        If _IsCalculating Then Exit Sub
        Dim _Ds As New DataSet
        Dim _CompanyId As Integer = cmbCompanies.SelectedValue
        Dim _FromDate, _ToDate, _TempDate As Date
        Dim _Departments As String
        Dim _EmployeeIdExact, _EmployeeNameExact As Integer
        Dim LoopVariable As Integer
        Dim _AtteMan As New AttendanceManagement
        Dim oMasters As New Masters
        Dim _TotalRows As Integer
        Dim _IsFreezed As Integer
        Dim _StartTime As Date
        Dim _CurrentTime As Date
        Dim _Seconds As String

        _FromDate = DTFromDate.Value
        _ToDate = DTToDate.Value
        _Departments = ""

        ' Swaps the two dates when they are entered in reverse, so the rest of the method can
        ' assume the from date is not after the to date.
        If _FromDate > _ToDate Then _TempDate = _FromDate : _FromDate = _ToDate : _ToDate = _TempDate

        ' Checks the freeze flag on the from date and then on the same day of each later month,
        ' then on the to date itself. For example, the 15th of one month to the 10th two months
        ' later checks both 15ths and then the 10th.
        _TempDate = _FromDate
        While _TempDate < _ToDate
            oMasters.CheckIsFreezed(_TempDate.ToString("yyyy-MM-dd"), _IsFreezed)
            If _IsFreezed = 1 Then
                MessageBox.Show("Can't calculate as attendance is freezed for the day " & _TempDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            _TempDate = _TempDate.AddMonths(1)
        End While
        oMasters.CheckIsFreezed(_ToDate.ToString("yyyy-MM-dd"), _IsFreezed)
        If _IsFreezed = 1 Then
            MessageBox.Show("Can't calculate as attendance is freezed for the day " & _ToDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        LoopVariable = 0

        ' The department filter is built only when some, but not all, departments are selected;
        ' with all or none selected, the empty string is passed and no filter is applied.
        If lstDepartments.SelectedItems.Count <> lstDepartments.Items.Count And lstDepartments.SelectedItems.Count <> 0 Then
            If lstDepartments.SelectedItems.Count > 25 Then
                MessageBox.Show("Maximum 25 departments can be selected", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Builds a bracketed list from the first column of each selected row; the trailing
                ' 0 closes the last comma, so ids 3 and 7 give "(3,7,0)".
                _Departments = "("
                LoopVariable = 0

                While LoopVariable < lstDepartments.SelectedItems.Count
                    _Departments = _Departments & lstDepartments.SelectedItems(LoopVariable)(0) & ","
                    LoopVariable += 1
                End While
                _Departments = _Departments & "0)"
            End If
        End If

        _Ds = New DataSet
        _AtteMan = New AttendanceManagement
        _EmployeeIdExact = 0
        _EmployeeNameExact = 0
        If chkEmployeeIdExact.Checked Then _EmployeeIdExact = 1
        If chkEmployeeNameExact.Checked Then _EmployeeNameExact = 1
        ' Apostrophes are stripped and # is replaced by a token before the text filters are
        ' passed; each exact-match flag is 1 when its box is ticked and 0 otherwise.
        _AtteMan.LoadAttendanceDataSet(_CompanyId, _Departments, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), _EmployeeIdExact, txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), _EmployeeNameExact, _Ds, _FromDate, _ToDate)
        'Load Attendane Dataset
        LoopVariable = 0
        _TotalRows = _Ds.Tables("Employees").Rows.Count
        _StartTime = Now
        _CurrentTime = Now

        ' The flag is set just before the Try so that the Finally always clears it, even when a
        ' calculation throws.
        _IsCalculating = True
        Try
        While LoopVariable < _TotalRows
            Dim _Fdate, _Tdate As Date
            _Fdate = _FromDate
            _Tdate = _ToDate
            ' Narrows the range to the part the employee was employed: it starts at DOJ when DOJ
            ' is later than the from date, and ends at DOR when DOR is earlier than the to date.
            If CType(_Ds.Tables("Employees").Rows(LoopVariable).Item("DOJ"), Date) > _FromDate Then _Fdate = CType(_Ds.Tables("Employees").Rows(LoopVariable).Item("DOJ"), Date)
            If CType(_Ds.Tables("Employees").Rows(LoopVariable).Item("DOR"), Date) < _ToDate Then _Tdate = CType(_Ds.Tables("Employees").Rows(LoopVariable).Item("DOR"), Date)

            ' The values 1900-01-01 and 3000-01-01 reset that end of the range to the user's
            ' range.
            If _Tdate = "1900-01-01" Or _Tdate = "3000-01-01" Then _Tdate = _ToDate
            If _Fdate = "1900-01-01" Or _Fdate = "3000-01-01" Then _Fdate = _FromDate
            ' Employees whose clipped range does not overlap the requested range are skipped, but
            ' they still count toward the progress figures and the final total.
            If _Fdate <= _ToDate And _Tdate >= _FromDate Then
                _AtteMan.CalculateEmployeeAttendance(CType(_Ds.Tables("Employees").Rows(LoopVariable).Item("Id"), Integer), _Ds, _Fdate, _Tdate, chkOverwrite.Checked, True)
            End If

            LoopVariable += 1
            ' CInt rounds half to even, so after 3 of 8 employees 37.5 shows as 38%.
            Label7.Text = "Percentage Completed: " & CInt(LoopVariable / _TotalRows * 100) & "%"
            Label8.Text = "Employee Count: " & LoopVariable
            _CurrentTime = Now
            Label3.Text = DateDiff(DateInterval.Second, _StartTime, _CurrentTime) & " Seconds"
            ' Lets the labels repaint and keeps the form responsive during the long loop.
            Application.DoEvents()
        End While
        Finally
            _IsCalculating = False
        End Try

        ' Adding 1 means the message never reports zero seconds; only a result of exactly 1 gets
        ' the singular word.
        _Seconds = DateDiff(DateInterval.Second, _StartTime, _CurrentTime) + 1
        If _Seconds <> "1" Then
            _Seconds = _Seconds & " Seconds."
        Else
            _Seconds = _Seconds & " Second."
        End If
        MessageBox.Show("Completed attendance calculation for " & _TotalRows & " employee records in " & _Seconds, "Status")

    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmCalculateAttendance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim _Ds As DataSet
        Dim oMasters As New Masters
        Label7.Text = ""
        ' Label8 starts at 0 so the count label is not blank before the first run.
        Label8.Text = 0
        _Ds = New DataSet
        ' Only the companies returned for SystemUserId are offered, so that field must be set
        ' before the form loads.
        oMasters.GetCompanies(_Ds, SystemUserId)
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        cmbCompanies.DataSource = _Ds.Tables(0)
        ' Selecting the first company raises SelectedIndexChanged, which loads its departments.
        If cmbCompanies.Items.Count > 0 Then cmbCompanies.SelectedIndex = 0
        ' The date picker starts on the first day of the current month.
        DTFromDate.Value = Now.ToString("yyyy-MM-01")
        DTToDate.Value = Now
    End Sub

    Private Sub cmbCompanies_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        Dim _Ds As DataSet
        Dim oMasters As New Masters
        _Ds = New DataSet
        oMasters.GetDepartments(CInt(cmbCompanies.SelectedValue), "", _Ds)
        lstDepartments.DataSource = _Ds.Tables(0)
        lstDepartments.ValueMember = "DepartmentId"
        lstDepartments.DisplayMember = "DepartmentName"

        ' Selects every department after each reload, so by default no department filter is sent.
        lnkSelectAll_LinkClicked(sender, Nothing)
    End Sub
    Private Sub lnkSelectAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        Dim i As Integer = 0
        While i < lstDepartments.Items.Count
            lstDepartments.SelectedItems.Add(lstDepartments.Items(i))
            i = i + 1
        End While
    End Sub
    ''' <summary>
    ''' Removes each item from the selection one at a time, leaving none selected, which the OK
    ''' handler also treats as no filter.
    ''' </summary>
    Private Sub lnkDeselectAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDeselectAll.LinkClicked
        Dim i As Integer = 0
        While i < lstDepartments.Items.Count
            lstDepartments.SelectedItems.Remove(lstDepartments.Items(i))
            i = i + 1
        End While
    End Sub
End Class
