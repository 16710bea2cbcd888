' Shows one shift roster's assignments as a month calendar in a 6-by-7 grid and lets the user
' assign shifts, delete shifts or mark weekly offs on the selected days. LoadMonth first calls
' PopulateDataGrid, which reloads the roster's shift rows from objMasters into ArrDatelist, so
' every redraw reflects stored data. A cell holds the two-digit day, or "day-shiftcode" when a
' shift is assigned. The menu handlers use that hyphen to tell assigned days apart, and they
' rebuild full dates by prefixing the picker's year and month. ShiftRosterId and ShiftRosterName
' must be set before the form loads, and each menu action redraws the grid after it succeeds.
Imports FentaTec
Public Class frmShiftRosterSchedule
    Public ShiftRosterId As Integer
    Public ShiftRosterName As String
    Dim objDataView As DataView
    Dim ds As DataSet
    Dim daysCount As Integer
    Dim tmpdate As String
    ''' <summary>
    ''' Holds one CustomObjects entry (date as a yyyy-MM-dd string plus shift code) per stored shift
    ''' of this roster; PopulateDataGrid rebuilds it on every call.
    ''' </summary>
    Public ArrDatelist As New ArrayList()
    Public str As String
    ''' <summary>
    ''' Comma-terminated list of selected dates that the create-shift menu hands to frmAssignShift.
    ''' </summary>
    Public TotalDateStr As String = ""
    Dim objMasters As New FentaTec.Masters

    Private Sub frmShiftRosterSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_ShiftCalendarShortName.Text = ShiftRosterName
        Me.WindowState = FormWindowState.Normal
        ' The grid needs rows before Rows(0) can be deselected below.
        dg_Schedular.RowCount = 6
        dg_Schedular.Rows(0).Cells(0).Selected = False
        LoadMonth(dtp_Month)
    End Sub
    Sub LoadMonth(MonthDate As DateTimePicker)
        PopulateDataGrid()
        Dim x As Integer, str As String, WeekCount As Integer, ColumnCount As Integer
        Dim CurrentDate As DateTime, CurrentDay As Integer, DaysCount As Integer
        CurrentDate = MonthDate.Value
        CurrentDay = CurrentDate.Day
        DaysCount = DateTime.DaysInMonth(CurrentDate.Year, CurrentDate.Month)
        dg_Schedular.RowCount = 6
        dg_Schedular.ColumnCount = 7
        ' Builds the first day of the shown month; its DayOfWeek (Sunday = 0) gives the starting
        ' column, so a month that begins on a Wednesday starts in column 3 of row 0.
        str = CurrentDate.Year.ToString() + "-" + CurrentDate.Month.ToString() + "-01"
        Dim datet As DateTime = CDate(str)
        WeekCount = 0
        ColumnCount = (datet.DayOfWeek)
        x = 0
        ' The outer loop advances one week row per pass; the inner loop fills columns until
        ' Saturday or the last day of the month.
        While x < DaysCount
            While ColumnCount < dg_Schedular.Columns.Count And x < DaysCount
                Dim p As Integer = 0
                Dim shiftName As String
                If ArrDatelist.Count > 0 Then

                    ' Each entry that does not match writes the plain day, but a match exits the
                    ' scan, so a date with a stored shift always ends up showing its "dd-code"
                    ' label.
                    While p < ArrDatelist.Count
                        If datet = DirectCast(ArrDatelist(p), FentaTec.CustomObjects).ShiftRosterShiftDate Then
                            shiftName = DirectCast(ArrDatelist(p), FentaTec.CustomObjects).ShiftRosterShiftName
                            dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Value = datet.ToString("dd") + "-" + shiftName
                            dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.BackColor = Color.LightGray
                            Exit While

                        Else
                            dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Value = datet.ToString("dd")
                            dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.BackColor = Color.FromName("WhiteSmoke")
                            dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

                        End If

                        p += 1

                    End While
                Else
                    dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Value = datet.ToString("dd")
                    dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.BackColor = Color.FromName("WhiteSmoke")
                End If
                '*******************Back Color For the Current DATE*********************
                If datet = Now.ToString("yyyy-MM-dd") Then
                    dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.BackColor = Color.FromName("InactiveCaptionText")
                    dg_Schedular.Rows(WeekCount).Cells(ColumnCount).Style.ForeColor = Color.Black
                End If
                '************************************Backcolor End*********************************
                datet = DateAdd(DateInterval.Day, 1, datet)
                ColumnCount = ColumnCount + 1
                x = x + 1
            End While
            ColumnCount = 0
            WeekCount = WeekCount + 1
        End While
        ' Drops unused rows. A 28-day month starting on Sunday fills exactly 4 rows, so RowCount
        ' becomes 4. A 31-day month starting on Saturday needs 1 + 28 + 2 days and keeps all 6
        ' rows.
        If WeekCount < 6 Then
            dg_Schedular.RowCount = WeekCount
        End If

    End Sub
    Sub PopulateDataGrid()
        Dim TotalCount As Integer = 0
        objDataView = New DataView
        ds = New DataSet
        objMasters.GetShiftRostershifts(Integer.Parse(Me.ShiftRosterId.ToString()), ds, TotalCount)
        Dim x As Integer = 0
        Dim strfilter As String
        ' Narrows the returned table again to this roster's rows before building the list.
        strfilter = "ShiftRosterId=" & Me.ShiftRosterId.ToString()
        Dim filterdView As DataView = New DataView(ds.Tables(0))
        filterdView.RowFilter = strfilter
        ' Cleared first so that repeated loads do not accumulate duplicate entries.
        ArrDatelist.Clear()
        If filterdView.Count > 0 Then
            While x < filterdView.Count
                Dim obj As New CustomObjects()
                ' Stored as a date-only string so that it compares equal to LoadMonth's midnight
                ' datet values.
                obj.ShiftRosterShiftDate = CDate((filterdView(x)("Shiftdate"))).ToString("yyyy-MM-dd")
                obj.ShiftRosterShiftName = filterdView(x)("ShiftCode")
                ArrDatelist.Add(obj)
                x += 1
            End While

        End If
    End Sub


    Private Sub dtp_Month_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_Month.ValueChanged
        ' LoadMonth resets RowCount to 6 afterwards, so the cleared rows are rebuilt for the new
        ' month.
        If dg_Schedular.Rows.Count > 0 Then
            dg_Schedular.Rows.Clear()
        End If
        LoadMonth(dtp_Month)
        dg_Schedular.Rows(0).Cells(0).Selected = False
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only moves the picker back a month; its ValueChanged handler does the redraw.
        dtp_Month.Value = DateAdd(DateInterval.Month, -1, dtp_Month.Value)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dtp_Month.Value = DateAdd(DateInterval.Month, +1, dtp_Month.Value)
    End Sub


    Private Sub CreateShiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateShiftToolStripMenuItem.Click
        Dim frmobj As New frmAssignShift()
        Dim i As Integer = 0
        Dim ShiftId As String = ""
        Dim dt As String = ""
        Dim ConcatDate As String = ""
        ConcatDate = dtp_Month.Value.ToString("yyyy-MM")
        TotalDateStr = ""
        ' Skips empty padding cells. A "07-G" cell contributes "07" and a plain "07" is used as
        ' is; each becomes "<yyyy-MM>-07," from the picker's month, so every entry ends with a
        ' comma.
        While i < dg_Schedular.SelectedCells.Count
            If dg_Schedular.SelectedCells(i).Value <> Nothing Then
                If (dg_Schedular.SelectedCells(i).Value.ToString().Split("-").Length = 2) Then
                    TotalDateStr = TotalDateStr + ConcatDate + "-" + dg_Schedular.SelectedCells(i).Value.Split("-")(0) + ","

                Else
                    TotalDateStr = TotalDateStr + ConcatDate + "-" + dg_Schedular.SelectedCells(i).Value + ","
                End If

            End If

            i += 1
        End While

        frmobj.TotalDatelist = Me.TotalDateStr
        frmobj.AssignShiftRosterId = Me.ShiftRosterId
        frmobj.ShowDialog()

        ' Redraws after the modal dialog closes so that any new assignments appear.
        LoadMonth(dtp_Month)

    End Sub
    Private Sub DeleteShiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteShiftToolStripMenuItem.Click
        Dim i As Integer = 0
        Dim ConcatDate As String = ""
        Dim day As Integer = 0
        Dim newDate As String = ""
        ConcatDate = dtp_Month.Value.ToString("yyyy-MM")
        day = 0
        newDate = ""
        Dim DeleteShiftDates As String = ""
        Dim Day_ As String
        While i < dg_Schedular.SelectedCells.Count
            If dg_Schedular.SelectedCells(i).Value <> Nothing Then
                Day_ = dg_Schedular.SelectedCells(i).Value
                ' Only days that already show a shift code are collected; plain days are ignored
                ' here.
                If Day_.Split("-").Length = 2 Then
                    newDate = Day_.Split("-")(0)
                    DeleteShiftDates = DeleteShiftDates + ConcatDate + "-" + newDate + ","
                End If

            End If
            i += 1
        End While
        ' VB treats a Nothing string as equal to "", so this fires when none of the selected days
        ' has a shift.
        If DeleteShiftDates = Nothing Then
            MessageBox.Show("There is no shift for deleting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete ShiftCalendar Shift", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim ErrorValue As Integer = 0
            ' A non-zero ErrorValue returned by the call signals that the delete failed.
            objMasters.DeleteShiftRosterShiftsByShiftId(ShiftRosterId, DeleteShiftDates, ErrorValue)
            If ErrorValue <> 0 Then
                MessageBox.Show("Error while deleting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                MessageBox.Show(" Shift Calendar Shift Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                dg_Schedular.Refresh()
                LoadMonth(dtp_Month)
            End If

        End If

    End Sub
    Private Sub WeeklyOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeeklyOffToolStripMenuItem.Click
        Dim i As Integer = 0
        Dim ConcatDate As String = ""
        Dim day As Integer = 0
        Dim newDate As String = ""
        ConcatDate = dtp_Month.Value.ToString("yyyy-MM")
        day = 0
        newDate = ""
        Dim DeleteShiftDates As String = ""
        Dim Day_ As String
        ' Unlike delete, every non-empty selected day is collected here, whether or not it already
        ' has a shift.
        While i < dg_Schedular.SelectedCells.Count
            If dg_Schedular.SelectedCells(i).Value <> Nothing Then
                Day_ = dg_Schedular.SelectedCells(i).Value
                If Day_.Split("-").Length = 2 Then
                    newDate = Day_.Split("-")(0)
                    DeleteShiftDates = DeleteShiftDates + ConcatDate + "-" + newDate + ","
                Else
                    DeleteShiftDates = DeleteShiftDates + ConcatDate + "-" + Day_ + ","
                End If
            End If
            i += 1
        End While
        If DeleteShiftDates = Nothing Then
            MessageBox.Show("There is no shift for deleting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim WOId As Integer = 0
        Dim ErrorValue As Integer = 0
        ' Fills WOId with the shift id used for weekly offs, which is then assigned to all
        ' collected dates.
        objMasters.GetWOShiftId(WOId)

        objMasters.AddEditShiftRosterShifts(WOId, ShiftRosterId, "", DeleteShiftDates, ErrorValue)
        If ErrorValue <> 0 Then
            MessageBox.Show("Error while assigning WO", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            MessageBox.Show("Weekly Off Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            LoadMonth(dtp_Month)
            PopulateDataGrid()

        End If
    End Sub



    ''' <summary>
    ''' Enables the menu as soon as one selected cell holds a day. It stays disabled when nothing is
    ''' selected or when only the blank padding cells outside the month are selected.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim i As Integer = 0
        If dg_Schedular.SelectedCells.Count > 0 Then
            While (dg_Schedular.SelectedCells.Count <> i)

                If dg_Schedular.SelectedCells(i).Value = Nothing Then
                    Me.ContextMenuStrip1.Enabled = False
                    i = i + 1
                Else
                    Me.ContextMenuStrip1.Enabled = True
                    Exit While
                End If
            End While
        Else
            Me.ContextMenuStrip1.Enabled = False
        End If
    End Sub


End Class
