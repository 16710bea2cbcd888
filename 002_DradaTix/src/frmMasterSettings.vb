''' <summary>
''' Edits one shift and attendance-rule record. On load, LoadDetails copies the first row from
''' Masters.GetMasterSettings into the controls and the four public strings, and LoadComboBox then
''' fills the combo boxes from those strings. Saving validates the times and the numeric fields,
''' packs the weekly settings into ";"-separated strings and passes everything to
''' UpdateMasterSettings. The check box handlers enable, disable or reset the dependent controls, so
''' the order in which check states are set matters. The form closes with DialogResult OK after a
''' successful save and Cancel otherwise.
''' </summary>
Public Class frmMasterSettings
    ''' <summary>
    ''' Used only by LoadDetails; the save handler creates its own Masters instance.
    ''' </summary>
    Private objMasters As New FentaTec.Masters

    ''' <summary>
    ''' LoadDetails fills these from the database row and LoadComboBox reads them back into the
    ''' controls. The save handler rebuilds the three weekly strings. It sends
    ''' cmbAttendanceFormula.Text rather than AttendanceFormula.
    ''' </summary>
    Public WeeklyOff1, WeeklyOff2, WeeklyHalfDay, AttendanceFormula As String

    ''' <summary>
    ''' Checks run in a fixed order. The first failure switches to the tab holding the bad field,
    ''' shows a message and returns without saving, so at most one error is reported per click.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TxtBxShift.Text.Trim = "" Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show("Shift Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtCode.Text.Trim = "" Then
            TabControl1.SelectedIndex = 0
            MessageBox.Show("Shift Code Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A night shift skips every time-order check below, so its end time may fall before its
        ' start time.
        If chkNightShift.Checked = False Then
            ' Only a strictly later start is rejected. For example, a 09:00 start with a 09:00 end
            ' passes.
            If TimePickerST.Value > TimePickerET.Value Then
                TabControl1.SelectedIndex = 0
                MessageBox.Show("End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If chkBreak1.Checked = True Then
                If TimePickerBR1ST.Value > TimePickerBR1ET.Value Then
                    TabControl1.SelectedIndex = 0
                    MessageBox.Show("Break1 End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            If chkBreak2.Checked = True Then
                If TimePickerBR2ST.Value > TimePickerBR2ET.Value Then
                    TabControl1.SelectedIndex = 0
                    MessageBox.Show("Break2 End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' Break containment is skipped for flex shifts. For example, with a 09:00–18:00 shift,
            ' a break from 08:30 to 09:00 fails the first test because 09:00 > 08:30.
            If chkFlexShift.Checked = False Then
                If chkBreak1.Checked = True Then
                    If TimePickerST.Value > TimePickerBR1ST.Value Then
                        TabControl1.SelectedIndex = 0
                        MessageBox.Show("Break1 start Time shall be greater than shift Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If TimePickerET.Value < TimePickerBR1ET.Value Then
                        TabControl1.SelectedIndex = 0
                        MessageBox.Show("Break1 end Time shall be lesser than shift end Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                If chkBreak2.Checked = True Then
                    If TimePickerST.Value > TimePickerBR2ST.Value Then
                        TabControl1.SelectedIndex = 0
                        MessageBox.Show("Break2 start Time shall be greater than shift Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If TimePickerET.Value < TimePickerBR2ET.Value Then
                        TabControl1.SelectedIndex = 0
                        MessageBox.Show("Break2 end Time shall be lesser than shift end Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            End If
        End If


        ' RetVal starts at 0, goes to UpdateMasterSettings and is read after the call. A value of
        ' 1 is reported as a duplicate rule name, and any other value counts as success.
        Dim RetVal As Integer
        Dim obj As New FentaTec.Masters
        RetVal = 0
        ' Each check state is turned into 1 or 0. LoadDetails reads the stored flags back by
        ' testing for "0", so any non-zero value shows as checked.
        Dim IsBreak1 As Integer = 0
        If chkBreak1.Checked = True Then
            IsBreak1 = 1
        End If
        Dim IsBreak2 As Integer = 0
        If chkBreak2.Checked = True Then
            IsBreak2 = 1
        End If

        Dim IsNightShift As Integer
        If chkNightShift.Checked = True Then
            IsNightShift = 1
        Else
            IsNightShift = 0
        End If

        Dim IsFlexShift As Integer = 0
        If chkFlexShift.Checked = True Then
            IsFlexShift = 1
        End If

        Dim LateComingGraceTime As Integer = 0
        Dim EarlyGoingGraceTime As Integer = 0
        Dim HalfDayDuration As Integer = 0
        Dim FullDayDuration As Integer = 0

        Dim DeductBreakHrs As Integer = 0
        If chkDeductBreakHrs.Checked = True Then
            DeductBreakHrs = 1
        End If

        ' The text converts to Integer implicitly. Blank text raises an error that is swallowed,
        ' so the value stays 0 and is saved as 0; other text that does not convert stops the save.
        Try
            LateComingGraceTime = txtLateGraceTime.Text.Replace("'", "").Replace("#", "@123456")
        Catch ex As Exception
            If txtLateGraceTime.Text.Trim <> "" Then
                TabControl1.SelectedIndex = 1
                MessageBox.Show("Late Coming Grace Time shall be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End Try

        Try
            EarlyGoingGraceTime = txtEarlyGoingGraceTime.Text.Replace("'", "").Replace("#", "@123456")
        Catch ex As Exception
            If txtEarlyGoingGraceTime.Text.Trim <> "" Then
                TabControl1.SelectedIndex = 1
                MessageBox.Show("Early Going Grace Time shall be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End Try

        Try
            HalfDayDuration = txtHalfDayMins.Text.Replace("'", "").Replace("#", "@123456")
        Catch ex As Exception
            If txtHalfDayMins.Text.Trim <> "" Then
                TabControl1.SelectedIndex = 1
                MessageBox.Show("Half day absent duration shall be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End Try

        Try
            FullDayDuration = txtAbsentMinutes.Text.Replace("'", "").Replace("#", "@123456")
        Catch ex As Exception
            If txtAbsentMinutes.Text.Trim <> "" Then
                TabControl1.SelectedIndex = 1
                MessageBox.Show("Fullday absent duration shall be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End Try

        ' Runs only after all four numbers are parsed, so a blank field takes part here as 0.
        If FullDayDuration > HalfDayDuration Then
            TabControl1.SelectedIndex = 1
            MessageBox.Show("Fullday absent duration shall be greater than Half day absent duration.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Each string holds a day name followed by five True/False week flags, each ending in ";".
        ' For example, "Sunday;True;False;False;False;False;" splits into seven parts with an
        ' empty last part, and LoadComboBox reads parts 0 to 5.
        WeeklyOff1 = cmbWeeklyOff1.Text + ";" + CStr(chkW1W1.Checked) + ";" + CStr(chkW1W2.Checked) + ";" + CStr(chkW1W3.Checked) + ";" + CStr(chkW1W4.Checked) + ";" + CStr(chkW1W5.Checked) + ";"
        WeeklyOff2 = cmbWeeklyOff2.Text + ";" + CStr(chkW2W1.Checked) + ";" + CStr(chkW2W2.Checked) + ";" + CStr(chkW2W3.Checked) + ";" + CStr(chkW2W4.Checked) + ";" + CStr(chkW2W5.Checked) + ";"
        WeeklyHalfDay = cmbWeeklyHalfDay.Text + ";" + CStr(chkW3W1.Checked) + ";" + CStr(chkW3W2.Checked) + ";" + CStr(chkW3W3.Checked) + ";" + CStr(chkW3W4.Checked) + ";" + CStr(chkW3W5.Checked) + ";"

        ' The shift name and code have apostrophes removed and "#" substituted before being sent.
        ' Each time is rebuilt as CDate("1900-01-01 " & picker.Text), so only the time shown in
        ' the picker is kept, on that fixed date, and the picker's Text must hold a time that
        ' CDate can parse after the date.
        obj.UpdateMasterSettings(TxtBxShift.Text.Replace("'", "").Replace("#", "@123456"), txtCode.Text.Replace("'", "").Replace("#", "@123456"), IsNightShift, CDate("1900-01-01 " & TimePickerST.Text), CDate("1900-01-01 " & TimePickerET.Text), IsFlexShift, IsBreak1, CDate("1900-01-01 " & TimePickerBR1ST.Text), CDate("1900-01-01 " & TimePickerBR1ET.Text), IsBreak2, CDate("1900-01-01 " & TimePickerBR2ST.Text), CDate("1900-01-01 " & TimePickerBR2ET.Text), LateComingGraceTime, EarlyGoingGraceTime, cmbAttendanceFormula.Text, WeeklyOff1, WeeklyOff2, WeeklyHalfDay, FullDayDuration, HalfDayDuration, DeductBreakHrs, RetVal)
        If RetVal = 1 Then
            MessageBox.Show("Duplicate Attendance Rule Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' DialogResult OK tells the caller the record was saved, unlike the Cancel result set by
        ' BtnCancel_Click.
        MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' LoadDetails must run first because it fills the public strings that LoadComboBox reads.
    ''' Setting the formula text in LoadComboBox can raise
    ''' cmbAttendanceFormula_SelectedIndexChanged. That handler may overwrite duration or grace
    ''' values that were just loaded, for example forcing both durations to "0" for Single Punch.
    ''' </summary>
    Private Sub frmMasterSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDetails()
        LoadComboBox()
    End Sub

    ''' <summary>
    ''' Clears every list before adding items, so calling it again does not duplicate entries. When
    ''' no formula was loaded, "First and Last Punch" is selected.
    ''' </summary>
    Public Sub LoadComboBox()
        cmbAttendanceFormula.Items.Clear()
        cmbWeeklyOff1.Items.Clear()
        cmbWeeklyOff2.Items.Clear()
        cmbWeeklyHalfDay.Items.Clear()

        cmbAttendanceFormula.Items.Add("Single Punch")
        cmbAttendanceFormula.Items.Add("First and Last Punch")
        cmbAttendanceFormula.Items.Add("All Punches")
        cmbAttendanceFormula.Items.Add("Flex Punch")
        If AttendanceFormula <> "" Then
            cmbAttendanceFormula.Text = AttendanceFormula
        Else
            cmbAttendanceFormula.Text = "First and Last Punch"
        End If

        cmbWeeklyOff1.Items.Add("None")
        cmbWeeklyOff2.Items.Add("None")
        cmbWeeklyHalfDay.Items.Add("None")

        cmbWeeklyOff1.Items.Add("Sunday")
        cmbWeeklyOff2.Items.Add("Sunday")
        cmbWeeklyHalfDay.Items.Add("Sunday")

        cmbWeeklyOff1.Items.Add("Monday")
        cmbWeeklyOff2.Items.Add("Monday")
        cmbWeeklyHalfDay.Items.Add("Monday")

        cmbWeeklyOff1.Items.Add("Tuesday")
        cmbWeeklyOff2.Items.Add("Tuesday")
        cmbWeeklyHalfDay.Items.Add("Tuesday")

        cmbWeeklyOff1.Items.Add("Wednesday")
        cmbWeeklyOff2.Items.Add("Wednesday")
        cmbWeeklyHalfDay.Items.Add("Wednesday")

        cmbWeeklyOff1.Items.Add("Thursday")
        cmbWeeklyOff2.Items.Add("Thursday")
        cmbWeeklyHalfDay.Items.Add("Thursday")

        cmbWeeklyOff1.Items.Add("Friday")
        cmbWeeklyOff2.Items.Add("Friday")
        cmbWeeklyHalfDay.Items.Add("Friday")

        cmbWeeklyOff1.Items.Add("Saturday")
        cmbWeeklyOff2.Items.Add("Saturday")
        cmbWeeklyHalfDay.Items.Add("Saturday")

        ' Each stored string must split into at least six parts, as the save handler writes them.
        ' A shorter string throws an index exception. Parts 1 to 5 are "True"/"False" text
        ' converted implicitly to Boolean for the week check boxes.
        If WeeklyOff1 <> "" Then
            cmbWeeklyOff1.Text = WeeklyOff1.Split(";")(0)
            chkW1W1.Checked = WeeklyOff1.Split(";")(1)
            chkW1W2.Checked = WeeklyOff1.Split(";")(2)
            chkW1W3.Checked = WeeklyOff1.Split(";")(3)
            chkW1W4.Checked = WeeklyOff1.Split(";")(4)
            chkW1W5.Checked = WeeklyOff1.Split(";")(5)
        End If
        If WeeklyOff2 <> "" Then
            cmbWeeklyOff2.Text = WeeklyOff2.Split(";")(0)
            chkW2W1.Checked = WeeklyOff2.Split(";")(1)
            chkW2W2.Checked = WeeklyOff2.Split(";")(2)
            chkW2W3.Checked = WeeklyOff2.Split(";")(3)
            chkW2W4.Checked = WeeklyOff2.Split(";")(4)
            chkW2W5.Checked = WeeklyOff2.Split(";")(5)
        End If
        If WeeklyHalfDay <> "" Then
            cmbWeeklyHalfDay.Text = WeeklyHalfDay.Split(";")(0)
            chkW3W1.Checked = WeeklyHalfDay.Split(";")(1)
            chkW3W2.Checked = WeeklyHalfDay.Split(";")(2)
            chkW3W3.Checked = WeeklyHalfDay.Split(";")(3)
            chkW3W4.Checked = WeeklyHalfDay.Split(";")(4)
            chkW3W5.Checked = WeeklyHalfDay.Split(";")(5)
        End If
    End Sub

    ''' <summary>
    ''' Only Tables(0).Rows(0) is read. With no rows, the controls keep their designer values and
    ''' the public strings stay empty, so LoadComboBox falls back to its defaults. Flag columns are
    ''' compared with "0" through ToString, so a DBNull (empty string) counts as set.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objDataSet As New DataSet
        objMasters.GetMasterSettings(objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            TxtBxShift.Text = objDataSet.Tables(0).Rows(0)("ShiftName").ToString
            txtCode.Text = objDataSet.Tables(0).Rows(0)("ShiftCode").ToString


            If objDataSet.Tables(0).Rows(0)("IsNightShift").ToString = "0" Then
                chkNightShift.Checked = False
            Else
                chkNightShift.Checked = True
            End If
            ' The column text is converted implicitly to Date when assigned to the picker.
            TimePickerST.Value = objDataSet.Tables(0).Rows(0)("BeginTime").ToString
            TimePickerET.Value = objDataSet.Tables(0).Rows(0)("EndTime").ToString
            ' A disabled break gets both pickers reset to midnight on 1900-01-01, so stale break
            ' times are not shown or saved.
            If objDataSet.Tables(0).Rows(0)("IsBreak1").ToString = "0" Then
                chkBreak1.Checked = False
                grpBreak1.Enabled = False
                TimePickerBR1ST.Value = "1900-01-01 00:00:00 AM"
                TimePickerBR1ET.Value = "1900-01-01 00:00:00 AM"
            Else
                grpBreak1.Enabled = True
                chkBreak1.Checked = True
                TimePickerBR1ST.Value = objDataSet.Tables(0).Rows(0)("Break1BeginTime").ToString
                TimePickerBR1ET.Value = objDataSet.Tables(0).Rows(0)("Break1EndTime").ToString
            End If
            If objDataSet.Tables(0).Rows(0)("IsBreak2").ToString = "0" Then
                chkBreak2.Checked = False
                grpBreak2.Enabled = False
                TimePickerBR2ST.Value = "1900-01-01 00:00:00 AM"
                TimePickerBR2ET.Value = "1900-01-01 00:00:00 AM"
            Else
                grpBreak2.Enabled = True
                chkBreak2.Checked = True
                TimePickerBR2ST.Value = objDataSet.Tables(0).Rows(0)("Break2BeginTime").ToString
                TimePickerBR2ET.Value = objDataSet.Tables(0).Rows(0)("Break2EndTime").ToString
            End If
            ' If this changes the check state to checked, chkFlexShift_CheckedChanged runs. It
            ' unchecks night shift and both breaks and resets every picker, which replaces the
            ' times loaded above.
            If objDataSet.Tables(0).Rows(0)("IsFlexShift").ToString = "0" Then
                chkFlexShift.Checked = False
            Else
                chkFlexShift.Checked = True
            End If

            ' These are stored in fields rather than controls because the combo boxes are filled
            ' later by LoadComboBox.
            WeeklyOff1 = objDataSet.Tables(0).Rows(0)("WeeklyOff1").ToString
            WeeklyOff2 = objDataSet.Tables(0).Rows(0)("WeeklyOff2").ToString
            WeeklyHalfDay = objDataSet.Tables(0).Rows(0)("WeeklyHalfDay").ToString
            AttendanceFormula = objDataSet.Tables(0).Rows(0)("AttendanceFormula").ToString
            ' The grace and duration values go into text boxes as stored. The save handler parses
            ' them again and rejects non-numeric text.
            txtEarlyGoingGraceTime.Text = objDataSet.Tables(0).Rows(0)("EarlyGoingGraceTime").ToString
            txtHalfDayMins.Text = objDataSet.Tables(0).Rows(0)("HalfDayDuration").ToString
            txtLateGraceTime.Text = objDataSet.Tables(0).Rows(0)("LateComingGraceTime").ToString
            txtAbsentMinutes.Text = objDataSet.Tables(0).Rows(0)("FullDayDuration").ToString
            If objDataSet.Tables(0).Rows(0)("DeductBreakHrs").ToString = "0" Then
                chkDeductBreakHrs.Checked = False
            Else
                chkDeductBreakHrs.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' All five controls are enabled first, so switching between formulas never leaves a control
    ''' disabled from an earlier choice. Single Punch disables early-going grace and forces both
    ''' absent durations to "0". Flex Punch forces both grace times to "3600" and clears and
    ''' disables break deduction. The save handler reads Text whether or not a box is enabled, so
    ''' these forced values are what get saved.
    ''' </summary>
    Private Sub cmbAttendanceFormula_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAttendanceFormula.SelectedIndexChanged
        txtLateGraceTime.Enabled = True
        txtEarlyGoingGraceTime.Enabled = True
        chkDeductBreakHrs.Enabled = True
        txtHalfDayMins.Enabled = True
        txtAbsentMinutes.Enabled = True
        If cmbAttendanceFormula.SelectedItem = "Single Punch" Then
            txtEarlyGoingGraceTime.Enabled = False
            txtHalfDayMins.Text = "0"
            txtHalfDayMins.Enabled = False
            txtAbsentMinutes.Text = "0"
            txtAbsentMinutes.Enabled = False
        ElseIf cmbAttendanceFormula.SelectedItem = "Flex Punch" Then
            txtLateGraceTime.Enabled = False
            txtEarlyGoingGraceTime.Enabled = False
            txtLateGraceTime.Text = "3600"
            txtEarlyGoingGraceTime.Text = "3600"
            chkDeductBreakHrs.Checked = False
            chkDeductBreakHrs.Enabled = False
        Else
            ' These lines repeat the enable steps at the top of the handler, so other formulas
            ' leave every control enabled.
            txtEarlyGoingGraceTime.Enabled = True
            txtHalfDayMins.Enabled = True
            txtAbsentMinutes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checking flex pins the shift to 00:00:00–23:59:59 on 1900-01-01, clears night shift and both
    ''' breaks, and zeroes the break pickers. Unchecking only re-enables the controls. It does not
    ''' restore earlier times or re-check the breaks, so the user must re-enter them.
    ''' </summary>
    Private Sub chkFlexShift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlexShift.CheckedChanged
        If chkFlexShift.Checked = True Then
            chkNightShift.Checked = False
            chkNightShift.Enabled = False
            chkBreak1.Checked = False
            chkBreak1.Enabled = False
            chkBreak2.Checked = False
            chkBreak2.Enabled = False
            TimePickerST.Value = "1900-01-01 00:00:00 AM"
            TimePickerST.Enabled = False
            TimePickerET.Value = "1900-01-01 11:59:59 PM"
            TimePickerET.Enabled = False
            grpBreak1.Enabled = False
            grpBreak2.Enabled = False
            TimePickerBR1ST.Value = "1900-01-01 00:00:00 AM"
            TimePickerBR1ET.Value = "1900-01-01 00:00:00 AM"
            TimePickerBR2ST.Value = "1900-01-01 00:00:00 AM"
            TimePickerBR2ET.Value = "1900-01-01 00:00:00 AM"
        Else
            chkNightShift.Enabled = True
            chkBreak1.Enabled = True
            chkBreak2.Enabled = True
            grpBreak1.Enabled = True
            grpBreak2.Enabled = True
            TimePickerST.Enabled = True
            TimePickerET.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the Break1 time group enabled only while its check box is ticked. LoadDetails and the
    ''' flex handler also set this group directly.
    ''' </summary>
    Private Sub chkBreak1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBreak1.CheckedChanged
        If chkBreak1.Checked = True Then
            grpBreak1.Enabled = True
        Else
            grpBreak1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as chkBreak1_CheckedChanged, applied to the Break2 check box and its time group.
    ''' </summary>
    Private Sub chkBreak2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBreak2.CheckedChanged
        If chkBreak2.Checked = True Then
            grpBreak2.Enabled = True
        Else
            grpBreak2.Enabled = False
        End If
    End Sub
End Class
