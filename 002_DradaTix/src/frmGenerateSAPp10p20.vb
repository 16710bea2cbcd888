' Exports device log rows between two chosen dates into one text file per day, inside a P10_P20
' subfolder of a folder the user picks. The OK handler checks the folder and the date range,
' fetches the logs, walks them day by day and writes one fixed-width line per log. Browse fills
' the folder path, and Cancel closes the dialog.
Imports System.IO
Imports FentaTec

Public Class frmGenerateSAPp10p20
    Dim m_folderName As String = "P10_P20"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtPath.Text = "" Then
            MessageBox.Show("Please select folder", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim fromDate, toDate, date1 As DateTime
        ' The dates span whole days: From starts at 00:00:00.000 and To ends at 23:59:59.999, so
        ' both end dates are included.
        fromDate = New DateTime(DTFromDate.Value.Year, DTFromDate.Value.Month, DTFromDate.Value.Day, 0, 0, 0, 0)
        toDate = New DateTime(DTToDate.Value.Year, DTToDate.Value.Month, DTToDate.Value.Day, 23, 59, 59, 999)
        If fromDate > toDate Then
            MessageBox.Show("From date cannot be greater than To date.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim mainPath As String = Path.Combine(txtPath.Text, m_folderName)
        If Not My.Computer.FileSystem.DirectoryExists(mainPath) Then
            My.Computer.FileSystem.CreateDirectory(mainPath)
        End If

        Dim dm As New DeviceManagement()
        Dim ds As New DataSet()
        ' The day grouping below only works if the rows arrive in ascending LogDate order.
        dm.GetDeviceLogList(ds, fromDate, toDate, 0, "", False, "", False, 0, "LogDate", True)
        Dim rowCnt As Integer = ds.Tables(0).Rows.Count
        Dim index As Integer = 0
        Dim logstr, deviceNam As String
        Dim userId As String
        Dim logDate, downloadDate As DateTime
        Dim stateDict As Dictionary(Of String, Boolean)
        date1 = fromDate
        ' Each pass writes one day's file. A day with no logs before the last row still gets an
        ' empty file. Once the rows run out, no files are written for any later days.
        While date1 < toDate AndAlso index < rowCnt
            logstr = ""
            stateDict = New Dictionary(Of String, Boolean)
            logDate = DateTime.Parse(ds.Tables(0).Rows(index).Item("LogDate").ToString())
            While logDate.Day = date1.Day AndAlso logDate.Month = date1.Month AndAlso logDate.Year = date1.Year
                userId = ds.Tables(0).Rows(index).Item("UserId").ToString()
                deviceNam = ds.Tables(0).Rows(index).Item("DeviceName").ToString()
                downloadDate = DateTime.Parse(ds.Tables(0).Rows(index).Item("DownloadDate").ToString())

                ' Each user's first log of the day stores False and gives P10. Each later log
                ' flips the flag, so the user's logs alternate P10, P20, P10 and so on.
                If Not stateDict.ContainsKey(userId) Then
                    stateDict.Add(userId, False)
                Else
                    stateDict(userId) = Not stateDict(userId)
                End If

                If stateDict(userId) Then
                    logstr = logstr + "P20"
                Else
                    logstr = logstr + "P10"
                End If

                ' The line holds a 3-character code, a 4-character device field, two 14-digit
                ' timestamps and the user ID. The device name is left-padded with zeros and cut to
                ' its first 4 characters, so "7" becomes "0007" and "ABCDE" becomes "ABCD". The
                ' user ID is padded to 16 characters but never cut.
                logstr = logstr + deviceNam.PadLeft(4, "0"c).Substring(0, 4) + logDate.ToString("yyyyMMddHHmmss") + downloadDate.ToString("yyyyMMddHHmmss") + userId.PadLeft(16, "0"c) + Environment.NewLine

                index = index + 1
                ' This stops before reading a row past the end of the table.
                If index >= rowCnt Then
                    Exit While
                End If
                logDate = DateTime.Parse(ds.Tables(0).Rows(index).Item("LogDate").ToString())
            End While

            ' An existing file for the same date is overwritten.
            File.WriteAllText(Path.Combine(mainPath, date1.ToString("dd-MM-yyyy") + ".txt"), logstr)
            date1 = date1.AddDays(1)
        End While

        MessageBox.Show("Exported.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        Dim fileDlg As FolderBrowserDialog
        fileDlg = New FolderBrowserDialog
        Dim result As DialogResult
        result = fileDlg.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            txtPath.Text = fileDlg.SelectedPath
        End If
    End Sub
End Class
