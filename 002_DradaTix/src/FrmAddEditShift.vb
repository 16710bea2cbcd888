' Runs a dialog that adds or edits one shift record. The caller sets ShiftId before showing the
' form, and Load uses it to choose between add and edit mode. Save checks the name, the code and
' the time ordering. It then turns the checkboxes into 0/1 flags and passes everything to
' Masters.AddEditShift, reading ReturnVal afterwards to detect a duplicate. The checkbox handlers
' keep the pickers and break groups enabled in line with the flexible-shift and break choices. The
' caller learns the outcome from DialogResult, which is OK after a successful save and Cancel
' otherwise.
Imports System.Data.SqlClient
Imports FentaTec

Public Class FrmAddEditShift

    ''' <summary>
    ''' Set by the caller before the form loads. Zero selects add mode, and the value is passed
    ''' unchanged to AddEditShift as the shift's id.
    ''' </summary>
    Public ShiftId As Integer

#Region "Event Procedures"

    Private Sub FrmAddEditShift_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A ShiftId of 0 means add mode. In add mode the break pickers start at midnight. Only
        ' the time of day of each picker is compared and saved.
        If ShiftId = 0 Then
            Me.Text = "Add Shift"
            TimePickerBR1ST.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR1ET.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR2ST.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR2ET.Value = CDate("1900-01-01 00:00:00 AM")
        Else
            Me.Text = "Edit Shift"

        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Dim pObjMasters As Masters
        Dim ReturnVal As Integer, Breakid1 As Integer, Breakid2 As Integer
        Dim NightShiftId As Integer, FlexShiftId As Integer

        ' Trim makes a name of only spaces count as blank, so the dialog stays open.
        If TxtBxShift.Text.Trim = "" Then
            MessageBox.Show("Shift Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtCode.Text.Trim = "" Then
            MessageBox.Show("Shift Code Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Not chkNightShift.Checked Then
            ' Compares the full Value, date part included, while the containment checks further
            ' down use TimeOfDay only. For example, 22:00 to 06:00 is rejected here unless night
            ' shift is ticked.
            If TimePickerST.Value > TimePickerET.Value Then
                MessageBox.Show("End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If Not chkNightShift.Checked Then
            If chkBreak1.Checked Then
                ' Unticked breaks are not validated, and the check uses a strict greater-than, so
                ' a zero-length break with equal start and end passes.
                If TimePickerBR1ST.Value > TimePickerBR1ET.Value Then
                    MessageBox.Show("Break1 End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        End If

        If Not chkNightShift.Checked Then
            If chkBreak2.Checked Then
                If TimePickerBR2ST.Value > TimePickerBR2ET.Value Then
                    MessageBox.Show("Break2 End Time shall be greater than Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        End If

        ' Flexible and night shifts skip the check that breaks lie inside the shift. A night shift
        ' can cross midnight, which would make these time-of-day comparisons fail.
        If Not chkFlexShift.Checked Then
            If Not chkNightShift.Checked Then

                If chkBreak1.Checked Then
                    ' For a shift from 09:00 to 17:00, a break starting at 08:30 fails this test.
                    ' A break from 12:00 to 12:30 passes both tests, and a break exactly at 09:00
                    ' passes because the comparison is strict.
                    If TimePickerST.Value.TimeOfDay > TimePickerBR1ST.Value.TimeOfDay Then
                        MessageBox.Show("Break1 start Time shall be greater than shift Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If TimePickerET.Value.TimeOfDay < TimePickerBR1ET.Value.TimeOfDay Then
                        MessageBox.Show("Break1 end Time shall be lesser than shift end Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                If chkBreak2.Checked Then
                    If TimePickerST.Value.TimeOfDay > TimePickerBR2ST.Value.TimeOfDay Then
                        MessageBox.Show("Break2 start Time shall be greater than shift Start Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If TimePickerET.Value.TimeOfDay < TimePickerBR2ET.Value.TimeOfDay Then
                        MessageBox.Show("Break2 end Time shall be lesser than shift end Time.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            End If
        End If

        pObjMasters = New Masters

        ' Starting at 0 means any result other than 1 is treated as success below.
        ReturnVal = 0
        Breakid1 = 0
        ' Each checkbox becomes an integer flag, 1 when ticked and 0 when not, for AddEditShift.
        If chkBreak1.Checked Then
            Breakid1 = 1
        End If

        Breakid2 = 0
        If chkBreak2.Checked Then
            Breakid2 = 1
        End If

        If chkNightShift.Checked Then
            NightShiftId = 1
        Else
            NightShiftId = 0
        End If

        FlexShiftId = 0

        If chkFlexShift.Checked Then
            FlexShiftId = 1
        End If

        ' Name and code get the same edits, with single quotes removed and # replaced. Each time
        ' is rebuilt from the picker's displayed Text joined to the fixed date 1900-01-01, so
        ' CDate must be able to parse that Text format. Break times are sent even when their break
        ' flag is 0.
        pObjMasters.AddEditShift(TxtBxShift.Text.Replace("'", "").Replace("#", "@123456"), txtCode.Text.Replace("'", "").Replace("#", "@123456"), NightShiftId, _
                            (CDate("1900-01-01" & " " & TimePickerST.Text)), (CDate("1900-01-01" & " " & TimePickerET.Text)), ShiftId, _
                            FlexShiftId, Breakid1, (CDate("1900-01-01" & " " & TimePickerBR1ST.Text)), (CDate("1900-01-01" & " " & TimePickerBR1ET.Text)), Breakid2, _
                            (CDate("1900-01-01" & " " & TimePickerBR2ST.Text)), (CDate("1900-01-01" & " " & TimePickerBR2ET.Text)), ReturnVal)

        ' A duplicate keeps the dialog open so the user can change the name or code and save
        ' again.
        If ReturnVal = 1 Then

            MessageBox.Show("Duplicate Shift Name or Code.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click

        ' Cancel tells the caller that nothing was saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkBreak1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBreak1.CheckedChanged

        ' The break's time pickers can be edited only while its checkbox is ticked. The
        ' flexible-shift handler also drives this by unticking the box.
        If chkBreak1.Checked Then
            grpBreak1.Enabled = True
        Else
            grpBreak1.Enabled = False

        End If
    End Sub

    Private Sub chkBreak2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBreak2.CheckedChanged

        If chkBreak2.Checked Then
            grpBreak2.Enabled = True
        Else
            grpBreak2.Enabled = False

        End If
    End Sub

#End Region

    Private Sub chkFlexShift_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFlexShift.CheckedChanged

        ' A flexible shift covers the whole day from 00:00:00 to 23:59:59 and has no breaks or
        ' night flag. Unticking chkBreak1 and chkBreak2 here also fires their handlers, which
        ' disable the break groups.
        If chkFlexShift.Checked Then
            chkNightShift.Checked = False
            chkNightShift.Enabled = False
            chkBreak1.Checked = False
            chkBreak1.Enabled = False
            chkBreak2.Checked = False
            chkBreak2.Enabled = False
            TimePickerST.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerST.Enabled = False

            TimePickerET.Value = CDate("1900-01-01 11:59:59 PM")
            TimePickerET.Enabled = False

            grpBreak1.Enabled = False
            grpBreak2.Enabled = False
            TimePickerBR1ST.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR1ET.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR2ST.Value = CDate("1900-01-01 00:00:00 AM")
            TimePickerBR2ET.Value = CDate("1900-01-01 00:00:00 AM")
        Else
            ' Turning flexible off unlocks the controls but leaves the whole-day times and
            ' midnight break times in place. The break groups follow the checkboxes, which are
            ' unticked at this point.
            chkNightShift.Enabled = True
            chkBreak1.Enabled = True
            chkBreak2.Enabled = True
            grpBreak1.Enabled = chkBreak1.Checked
            grpBreak2.Enabled = chkBreak2.Checked
            TimePickerST.Enabled = True
            TimePickerET.Enabled = True

        End If
    End Sub

    Private Sub chkNightShift_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNightShift.CheckedChanged

    End Sub
End Class
