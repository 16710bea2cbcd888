''' <summary>
''' Collects a leave type's name, code, description, carry-forward and yearly limits and paid flag,
''' and saves them through FentaTec.Masters.AddEditLeaveType. The caller sets LeaveTypeId before the
''' form loads: zero gives the add caption, any other value the edit caption, and the same id is
''' passed to the save call. After the call, a bErr of 1 is reported as a duplicate name and the
''' form stays open. Otherwise the form closes with DialogResult OK, while Cancel closes it with
''' DialogResult Cancel.
''' </summary>
Public Class FrmAddEditLeaveType
    Public LeaveTypeId As Integer

    Private Sub FrmAddEditLeaveType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LeaveTypeId = 0 Then
            Me.Text = "Add Leave Type"
        Else
            Me.Text = "Edit Leave Type"
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Only the check trims; the text itself is saved untrimmed, so leading or trailing spaces
        ' are kept.
        If TxtBxType.Text.Trim = "" Then
            MessageBox.Show("LeaveType Name cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtLeaveTypeCode.Text.Trim = "" Then
            MessageBox.Show("LeaveType Code cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            Dim cf As Double
            Dim yl As Double

            Dim bErr As Integer, bPaidLeave As Integer
            Dim cMaster As New FentaTec.Masters
            ' bErr starts at 0, so unless the save call changes it the save is treated as
            ' successful.
            bErr = 0

            If Me.ChBxPL.Checked Then
                bPaidLeave = 1
            Else
                bPaidLeave = 0
            End If

            yl = 0.0
            cf = 0.0
            Try
                ' A blank entry leaves cf at 0.0; any other entry that does not convert is
                ' reported and the save does not go ahead.
                cf = CType(TxtBxCFLimit.Text, Double)
            Catch ex As Exception
                If TxtBxCFLimit.Text.Trim <> "" Then
                    MessageBox.Show("Carry Forward Limit must be a number", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End Try
            Try
                ' A blank yearly limit is likewise saved as 0.0; an unparsable one is reported.
                yl = CType(TxtBxYearLimit.Text, Double)
            Catch ex As Exception
                If TxtBxYearLimit.Text.Trim <> "" Then
                    MessageBox.Show("Yearly Limit must be a number", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End Try

            ' Apostrophes are removed and each # becomes @123456 in all three text fields, so
            ' "Sick's #1" is sent as "Sicks @1234561".
            cMaster.AddEditLeaveType(Me.TxtBxType.Text.Replace("'", "").Replace("#", "@123456"), txtLeaveTypeCode.Text.Replace("'", "").Replace("#", "@123456"), Me.TxtBxDesp.Text.Replace("'", "").Replace("#", "@123456"), cf, yl, bPaidLeave, Me.LeaveTypeId, bErr)

            ' Any value other than 1 counts as success.
            If bErr = 1 Then

                MessageBox.Show("Duplicate LeaveType Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
