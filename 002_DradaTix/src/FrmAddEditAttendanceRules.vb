''' <summary>
''' A dialog for adding or editing one attendance rule. The caller fills the public fields first; an
''' id of 0 means a new rule, and the three weekly strings use the semicolon format that
''' LoadComboBox reads and BtnSave_Click writes. On load, the dialog fills the pick lists and
''' restores earlier choices. Choosing a formula enables or locks the minute fields that go with it.
''' Save checks the numbers, rebuilds the weekly strings, calls Masters.AddEditAttendanceRule, and
''' closes with OK unless the name is reported as a duplicate.
''' </summary>
Public Class FrmAddEditAttendanceRules
    Public AttendanceRuleId As Integer
    Public WeeklyOff1 As String
    Public WeeklyOff2 As String
    Public WeeklyHalfDay As String
    Public AttendanceFormula As String

    ''' <summary>
    ''' The title depends only on whether the caller set a non-zero AttendanceRuleId, so the id must
    ''' be assigned before the form is shown.
    ''' </summary>
    Private Sub FrmAddEditAttendanceRules_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If AttendanceRuleId = 0 Then
            Me.Text = "Add Attendance Rule"
        Else
            Me.Text = "Edit Attendance Rule"
        End If
        Call LoadComboBox()
    End Sub
    ''' <summary>
    ''' The lists are cleared first so that loading again does not add the items twice; the formula
    ''' is set before the weekly combos are filled.
    ''' </summary>
    Sub LoadComboBox()
        cmbAttendanceFormula.Items.Clear()
        cmbWeeklyOff1.Items.Clear()
        cmbWeeklyOff2.Items.Clear()
        cmbWeeklyHalfDay.Items.Clear()

        cmbAttendanceFormula.Items.Add("Single Punch")
        cmbAttendanceFormula.Items.Add("First and Last Punch")
        cmbAttendanceFormula.Items.Add("All Punches")
        cmbAttendanceFormula.Items.Add("Flex Punch")

        ' Setting Text to a listed item selects it, which raises SelectedIndexChanged, so the
        ' field locking below is also applied on load.
        If AttendanceFormula <> "" Then
            cmbAttendanceFormula.Text = AttendanceFormula
        Else
            cmbAttendanceFormula.Text = "First and Last Punch"
        End If


        ' "None" is added first so that it sits at index 0 of each weekly combo.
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

        ' A stored value such as "Sunday;True;False;True;False;False;" splits into the day at
        ' index 0 and five flags at indexes 1 to 5; each "True" or "False" text is converted when
        ' assigned to Checked, and the empty part after the trailing semicolon is ignored.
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


    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        If TxtBxName.Text.Trim = "" Then
            MessageBox.Show("Attendance Rule Name cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim objFenrenorlib As New FentaTec.Masters
        Dim ReturnValue As Integer = 0
        Dim LateGraceTime As Integer = 0
        Dim EarlyGoingGraceTime As Integer = 0
        Dim HalfDayMinutes As Integer = 0
        Dim AbsentMinutes As Integer = 0
        Dim DeductBreakHrs As Integer = 0

        ' The checkbox is sent to the library as an integer flag: 1 when ticked, otherwise 0.
        If chkDeductBreakHrs.Checked = True Then
            DeductBreakHrs = 1
        End If

        ' Blank text leaves the value at 0; any other text that does not convert is rejected.
        Try
            ' CInt converts through a number, so text such as "12.6" is rounded to 13 rather than
            ' rejected.
            LateGraceTime = CInt(txtLateGraceTime.Text.Replace("'", "").Replace("#", "@123456"))
        Catch ex As Exception
            If txtLateGraceTime.Text.Trim <> "" Then
                MessageBox.Show("Late grace time must be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End Try
        Try
            EarlyGoingGraceTime = CInt(txtEarlyGoingGraceTime.Text.Replace("'", "").Replace("#", "@123456"))
        Catch ex As Exception
            If txtEarlyGoingGraceTime.Text.Trim <> "" Then
                MessageBox.Show("Early going grace time must be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End Try
        Try
            HalfDayMinutes = CInt(txtHalfDayMins.Text.Replace("'", "").Replace("#", "@123456"))
        Catch ex As Exception
            If txtHalfDayMins.Text.Trim <> "" Then
                MessageBox.Show("Half day minutes must be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End Try
        Try
            AbsentMinutes = CInt(txtAbsentMinutes.Text.Replace("'", "").Replace("#", "@123456"))
        Catch ex As Exception
            If txtAbsentMinutes.Text.Trim <> "" Then
                MessageBox.Show("Absent minutes must be a whole number.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End Try

        ' With absent 300 and half day 240 the save is refused, while absent 240 and half day 300
        ' passes; Single Punch forces both to 0, which passes.
        If AbsentMinutes > HalfDayMinutes Then
            MessageBox.Show("Fullday absent duration shall be greater than Half day absent duration.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Each string is the combo text followed by five True/False flags, each ended by a
        ' semicolon, which is the shape LoadComboBox splits when the form is opened again.
        WeeklyOff1 = cmbWeeklyOff1.Text & ";" & chkW1W1.Checked & ";" & chkW1W2.Checked & ";" & chkW1W3.Checked & ";" & chkW1W4.Checked & ";" & chkW1W5.Checked & ";"
        WeeklyOff2 = cmbWeeklyOff2.Text & ";" & chkW2W1.Checked & ";" & chkW2W2.Checked & ";" & chkW2W3.Checked & ";" & chkW2W4.Checked & ";" & chkW2W5.Checked & ";"
        WeeklyHalfDay = cmbWeeklyHalfDay.Text & ";" & chkW3W1.Checked & ";" & chkW3W2.Checked & ";" & chkW3W3.Checked & ";" & chkW3W4.Checked & ";" & chkW3W5.Checked & ";"

        ' ReturnValue is read after the call, and 1 is treated as a clash with an existing rule
        ' name; AttendanceRuleId decides which rule is affected.
        objFenrenorlib.AddEditAttendanceRule(TxtBxName.Text.Replace("'", "").Replace("#", "@123456"), LateGraceTime, EarlyGoingGraceTime, cmbAttendanceFormula.Text, WeeklyOff1, WeeklyOff2, WeeklyHalfDay, AbsentMinutes, HalfDayMinutes, AttendanceRuleId, DeductBreakHrs, ReturnValue)
        If ReturnValue = 1 Then
            MessageBox.Show("Duplicate Attendance Rule Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancel closes without saving, so the caller's fields keep the values it passed in.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every control is first set back to enabled, so switching between formulas never leaves a
    ''' control locked by the previous choice.
    ''' </summary>
    Private Sub cmbAttendanceFormula_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAttendanceFormula.SelectedIndexChanged
        txtLateGraceTime.Enabled = True
        txtEarlyGoingGraceTime.Enabled = True
        chkDeductBreakHrs.Enabled = True
        If cmbAttendanceFormula.SelectedItem = "Single Punch" Then
            txtEarlyGoingGraceTime.Enabled = False
            ' Single Punch stores zero half-day and absent minutes and keeps the user from
            ' changing them.
            txtHalfDayMins.Text = "0"
            txtHalfDayMins.Enabled = False
            txtAbsentMinutes.Text = "0"
            txtAbsentMinutes.Enabled = False
        ElseIf cmbAttendanceFormula.SelectedItem = "Flex Punch" Then
            txtLateGraceTime.Enabled = False
            txtEarlyGoingGraceTime.Enabled = False
            ' Flex Punch writes 3600 into both grace fields and locks them, so Save always sends
            ' 3600 for this formula; break deduction is also cleared and disabled.
            txtLateGraceTime.Text = "3600"
            txtEarlyGoingGraceTime.Text = "3600"
            chkDeductBreakHrs.Checked = False
            chkDeductBreakHrs.Enabled = False
            txtHalfDayMins.Enabled = True
            txtAbsentMinutes.Enabled = True
        Else
            txtEarlyGoingGraceTime.Enabled = True
            txtHalfDayMins.Enabled = True
            txtAbsentMinutes.Enabled = True
        End If
    End Sub
End Class
