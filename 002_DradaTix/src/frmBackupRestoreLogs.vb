' Copies device log rows between two stores over the date range picked on the form, all on the UI
' thread. The Start handler reads the backup radio button to choose a direction. It either reads
' GetDeviceLogs and writes to AddDeviceLogsToBackupLogs, or reads GetBackupLogs and writes to
' AddBackupLogsToDeviceLogs. Each fetched row is rebuilt as a DeviceLog and passed on together
' with the clear checkbox state. The radio handler keeps the checkbox caption in step with the
' chosen direction.
Imports FentaTec
Public Class frmBackupRestoreLogs

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmBackupRestoreLogs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The wait panel stays hidden until Start is pressed.
        pnlWaitMessage.Visible = False
        tr_DateTimePickerFrom.Value = Now.AddYears(-1)
        tr_DateTimePickerTo.Value = Now.AddYears(-1)
    End Sub
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        pnlWaitMessage.Visible = True
        ' Disabling pnlMain stops its controls from reacting while DoEvents pumps messages inside
        ' the loop, so a second Start cannot begin mid-run.
        pnlMain.Enabled = False
        If (rdbBackup.Checked = True) Then
            lblWaitMessage.Text = "Back up Logs"
        Else
            lblWaitMessage.Text = "Restore up Logs"
        End If
        Dim objDeviceManagement As New DeviceManagement
        If (rdbBackup.Checked = True) Then
            Dim dsTemp As New DataSet
            ' The code below reads Tables(0), so this call must leave at least one table. With
            ' zero rows the loop is skipped, logsCount is never used as a divisor, and the message
            ' reports 0.
            objDeviceManagement.GetDeviceLogs(tr_DateTimePickerFrom.Value, tr_DateTimePickerTo.Value, dsTemp)
            Dim logsCount As Integer = dsTemp.Tables(0).Rows.Count
            For index1 = 0 To dsTemp.Tables(0).Rows.Count - 1
                Dim obj As New DeviceLog
                ' Every column is assigned through ToString, and the column "AuthenticationMode"
                ' maps to AuthMode.
                obj.UserId = dsTemp.Tables(0).Rows(index1).Item("UserId").ToString
                obj.LogDate = dsTemp.Tables(0).Rows(index1).Item("LogDate").ToString
                obj.DownloadDate = dsTemp.Tables(0).Rows(index1).Item("DownloadDate").ToString
                obj.FunctionCode = dsTemp.Tables(0).Rows(index1).Item("FunctionCode").ToString
                obj.DeviceId = dsTemp.Tables(0).Rows(index1).Item("DeviceId").ToString
                obj.IsManual = dsTemp.Tables(0).Rows(index1).Item("IsManual").ToString
                obj.IsAttendance = dsTemp.Tables(0).Rows(index1).Item("IsAttendance").ToString
                obj.AuthMode = dsTemp.Tables(0).Rows(index1).Item("AuthenticationMode").ToString
                obj.Direction = dsTemp.Tables(0).Rows(index1).Item("Direction").ToString
                ' chkClear.Checked is passed unchanged for every row, and only DeviceManagement
                ' decides what it does.
                objDeviceManagement.AddDeviceLogsToBackupLogs(obj, chkClear.Checked)

                Threading.Thread.Sleep(50)
                ' With 3 rows, the first pass gives 1/3*100 = 33.3, shown as 33. The second gives
                ' 66.7, which CInt rounds to 67, and the last gives 100.
                lblPercentage.Text = "( " & CInt(((index1 + 1) / logsCount) * 100) & "% )"

                ' DoEvents lets the label repaint between rows, and the 50 ms sleep adds about 5
                ' seconds per 100 rows.
                System.Windows.Forms.Application.DoEvents()
            Next
            MessageBox.Show("Back up Logs sucess (Logs count: " & logsCount & ")")
        Else
            Dim dsTemp As New DataSet
            ' This uses the same row-to-DeviceLog mapping as the backup branch, with source and
            ' target swapped.
            objDeviceManagement.GetBackupLogs(tr_DateTimePickerFrom.Value, tr_DateTimePickerTo.Value, dsTemp)
            Dim logsCount As Integer = dsTemp.Tables(0).Rows.Count
            For index1 = 0 To dsTemp.Tables(0).Rows.Count - 1
                Dim obj As New DeviceLog
                obj.UserId = dsTemp.Tables(0).Rows(index1).Item("UserId").ToString
                obj.LogDate = dsTemp.Tables(0).Rows(index1).Item("LogDate").ToString
                obj.DownloadDate = dsTemp.Tables(0).Rows(index1).Item("DownloadDate").ToString
                obj.FunctionCode = dsTemp.Tables(0).Rows(index1).Item("FunctionCode").ToString
                obj.DeviceId = dsTemp.Tables(0).Rows(index1).Item("DeviceId").ToString
                obj.IsManual = dsTemp.Tables(0).Rows(index1).Item("IsManual").ToString
                obj.IsAttendance = dsTemp.Tables(0).Rows(index1).Item("IsAttendance").ToString
                obj.AuthMode = dsTemp.Tables(0).Rows(index1).Item("AuthenticationMode").ToString
                obj.Direction = dsTemp.Tables(0).Rows(index1).Item("Direction").ToString
                objDeviceManagement.AddBackupLogsToDeviceLogs(obj, chkClear.Checked)

                Threading.Thread.Sleep(50)
                lblPercentage.Text = "( " & CInt(((index1 + 1) / logsCount) * 100) & "% )"

                System.Windows.Forms.Application.DoEvents()
            Next
            MessageBox.Show("Restore Logs sucess (Logs count: " & logsCount & ")")
        End If

        ' Both branches reach this point, which re-enables the form after the summary box is
        ' closed.
        pnlWaitMessage.Visible = False
        pnlMain.Enabled = True
    End Sub
    Private Sub rdbBackup_CheckedChanged(sender As Object, e As EventArgs) Handles rdbBackup.CheckedChanged
        ' Only the caption changes here, and the checkbox value is left as the user set it.
        If (rdbBackup.Checked = True) Then
            chkClear.Text = "Clear logs after Backup"
        Else
            chkClear.Text = "Clear logs from Restore"
        End If
    End Sub
End Class
