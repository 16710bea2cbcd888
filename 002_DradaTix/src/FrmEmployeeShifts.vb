Imports FentaTec
Public Class FrmEmployeeShifts
    ''' <summary>
    ''' Paging state shared by the buttons, DoPaging and LoadGrid. PageNumber is 1-based. PageSize
    ''' is read again from txtPageSize on each load. TotalRecords is passed to GetEmployeeShifts on
    ''' each load. TotalPages is worked out from those two in DoPaging.
    ''' </summary>
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    Dim TotalRecords As Integer
    Dim PageSize As Integer

    Private Sub FrmEmployeeShifts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized

        ' The combos must be filled before the first load, because LoadGrid reads the month and
        ' year from them.
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' Starting at one page and one record lets DoPaging's clamp keep PageNumber at 1 on the
        ' first load, before any real total is known.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        ' The first load goes through btnFirst_Click and DoPaging, so the grid, the page label and
        ' the paging buttons all start on page 1.
        btnFirst_Click(sender, e)
        CheckPermission()
    End Sub

    Private Sub CheckPermission()
        ' MainAdmin skips the check. Any other user needs chkShiftScheduling, or the whole menu is
        ' disabled.
        If LoggedInUserPermissions = "MainAdmin" Then Exit Sub
        If LoggedInUserPermissions.Contains("chkShiftScheduling") = False Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new company or department in the tree goes back to page 1, because the old page number
        ' may be past the end of the new list.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()
        Dim i As Integer
        cmbMonth.Items.Clear()
        i = 0
        While i < 12
            ' Months 1 to 9 are zero-padded, because AssignShift builds the date text from them.
            If i < 9 Then
                ' & binds looser than +, so this is "0" & (i + 1). i = 0 gives "01" and i = 8
                ' gives "09". From i = 9 the plain "10" to "12" follow.
                cmbMonth.Items.Add("0" & i + 1)
            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If
            i = i + 1
        End While
        ' The current month is written in the same two-digit form, so the text matches one of the
        ' items.
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
        End If

        ' Adds forty years, from twenty before the current year to nineteen after it.
        i = -20
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i = i + 1
        End While
        cmbYear.Text = Now.Year
    End Sub

    Public Sub LoadGrid()
        Dim objEmp As New EmployeeManagement
        Dim ds As New DataSet
        ' 100 is the fallback. A non-numeric page size fails the conversion, and the catch puts
        ' 100 back in the box. A page size of 0 is replaced by 100 as well.
        PageSize = 100
        Try
            PageSize = txtPageSize.Text
            If PageSize = 0 Then PageSize = 100 : txtPageSize.Text = 100
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try

        ' Builds the first day of the chosen month at midnight from the selected year and month
        ' items. Each day column's weekday is counted from this date.
        Dim startDate As Date = cmbYear.SelectedItem & "-" & cmbMonth.SelectedItem & "-01 00:00:00"
        ' In both filter boxes, apostrophes are stripped and each "#" becomes the same marker
        ' text. "All" and the two zeros are passed on every load from this form.
        objEmp.GetEmployeeShifts(ds, startDate, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, 0, 0, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), "All", PageSize, PageNumber, TotalRecords, LoggedInUserId)
        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        Dim i As Integer
        For i = 0 To DataGridView1.ColumnCount - 1
            ' The first three columns are fixed at 85 pixels. From column 3 on, each column holds
            ' one day.
            If i > 2 Then
                ' Column i is day i - 2 of the month; Saturdays are aqua and Sundays yellow, as on
                ' the Edit Employee Shift Schedule tab. Each day is as wide as its shift codes.
                DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                ' Column 3 is startDate itself, so column 10 is AddDays(7). Its header shows day 8
                ' with its weekday abbreviation on the line below.
                Dim TempDay As DateTime = startDate.AddDays(i - 3)
                If TempDay.DayOfWeek = DayOfWeek.Saturday Then
                    DataGridView1.Columns(i).DefaultCellStyle.BackColor = Color.Aqua
                End If
                If TempDay.DayOfWeek = DayOfWeek.Sunday Then
                    DataGridView1.Columns(i).DefaultCellStyle.BackColor = Color.Yellow
                End If
                DataGridView1.Columns(i).HeaderText = (i - 2) & vbCrLf & TempDay.ToString("ddd")
            Else
                DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                DataGridView1.Columns(i).Width = 85
            End If
        Next
        ' Id is hidden, but AssignShift reads it from each selected row.
        DataGridView1.Columns("Id").Visible = False
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"
        ' This width of 150 replaces the 85 set for that column in the loop above.
        DataGridView1.Columns("EmployeeName").Width = 150
    End Sub

    ''' <summary>
    ''' Clearing passes ShiftId 0, so this one call both assigns and clears the selected day
    ''' cells.
    ''' </summary>
    Public Sub AssignShift(ShiftId As Integer)
        Dim days As New ArrayList
        ' Walks every selected cell in any row, so one call can cover several employees and
        ' several days at once.
        For j As Integer = 0 To DataGridView1.SelectedCells.Count - 1
            ' The first three columns are not days. Column 3 is day 1.
            If DataGridView1.SelectedCells(j).ColumnIndex > 2 Then
                Dim day As String
                ' The day is the column index minus 2, zero-padded below 10. Column 5 gives day 3,
                ' written "-03", and column 14 gives day 12, written "-12".
                If (DataGridView1.SelectedCells(j).ColumnIndex - 2) < 10 Then
                    day = cmbYear.Text & "-" & cmbMonth.Text & "-0" & DataGridView1.SelectedCells(j).ColumnIndex - 2
                Else
                    day = cmbYear.Text & "-" & cmbMonth.Text & "-" & DataGridView1.SelectedCells(j).ColumnIndex - 2
                End If
                ' Each entry is the row Id, an apostrophe, then the date.
                days.Add(DataGridView1.Rows(DataGridView1.SelectedCells(j).RowIndex).Cells("Id").Value & "'" & day)
            End If
        Next
        Dim objEmp As New EmployeeManagement
        ' The list may be empty when only non-day cells were selected. It is passed on all the
        ' same.
        objEmp.UpdateEmployeeShift(ShiftId, days, LoggedInUserId)
    End Sub

    Private Sub AssignShiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AssignShiftToolStripMenuItem.Click
        Dim frm As New frmAssignShift
        frm.StartPosition = FormStartPosition.CenterParent
        ' Nothing is saved unless the shift dialog returns OK. The grid then reloads to show the
        ' new shift codes.
        If frm.ShowDialog() = DialogResult.OK Then
            AssignShift(frm.ShiftId)
            LoadGrid()
        End If
    End Sub

    Private Sub ClearDaysToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearDaysToolStripMenuItem.Click
        ' Only an explicit No stops the clearing.
        If MessageBox.Show("Are you sure you want to Clear days?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        AssignShift(0)
        LoadGrid()
    End Sub

    Private Sub ExportShiftsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportShiftsToolStripMenuItem.Click
        Dim frm As New frmExportEmployeesShift
        ' Export receives the month and year shown in the combos, plus the company and department
        ' picked in the tree.
        frm.intMonth = CInt(cmbMonth.Text)
        frm.intYear = CInt(cmbYear.Text)
        frm.CompanyId = CompanyTree1.CompanyId
        frm.DepartmentId = CompanyTree1.DepartmentId
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog()
    End Sub

    Private Sub ImportShiftsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportShiftsToolStripMenuItem.Click
        Dim frm As New frmImportEmployeesShift
        frm.intMonth = CInt(cmbMonth.Text)
        frm.intYear = CInt(cmbYear.Text)
        frm.StartPosition = FormStartPosition.CenterScreen
        ' The grid reloads when the import dialog closes, whatever result it returned.
        frm.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilter.Click
        ' Filtering and a new page size both restart at page 1, because the old page may no longer
        ' exist.
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnPageSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        ' Prev and Next only step the number. DoPaging brings it back into the range 1 to
        ' TotalPages.
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnlast.Click
        ' Last uses the TotalPages worked out on the previous load.
        PageNumber = TotalPages
        DoPaging()
    End Sub

    Public Sub DoPaging()
        ' PageNumber is clamped against the previous load's TotalPages before loading. TotalPages
        ' is then recomputed after the load from the new TotalRecords.
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid()
        ' Assigning the quotient to an Integer rounds it, and the next line adds a page when
        ' rounding went down. 250 records at 100 per page gives 2.5, rounded to 2, and since 250 >
        ' 200 it becomes 3. 260 records gives 2.6, rounded to 3, and no page is added.
        TotalPages = TotalRecords / PageSize
        If TotalRecords > (TotalPages) * PageSize Then TotalPages = TotalPages + 1
        Dim firstRecord As Integer
        ' Works out the first record shown. Page 3 at 100 per page starts at 201, and with no
        ' records the value is capped at 0.
        firstRecord = ((PageSize) * (PageNumber - 1)) + 1
        If firstRecord > TotalRecords Then
            firstRecord = TotalRecords
        End If

        ' The last record shown is the first plus the rows shown minus one, so page 3 with 50 rows
        ' reads 201 to 250. Max keeps that end from falling below the first on an empty page.
        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord, firstRecord - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        ' The first page disables First and Prev, and the last page disables Next and Last. With a
        ' single page, all four are disabled.
        If PageNumber = 1 Then btnFirst.Enabled = False : btnPrev.Enabled = False
        If PageNumber = TotalPages Then btnNext.Enabled = False : btnlast.Enabled = False
    End Sub

End Class
