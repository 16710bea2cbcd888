' Lets a user view, filter, save and clear the transaction logs of one device chosen by DeviceId.
' Load reads the device's address and communication password from the database into fields. Fetch
' connects through DeviceOp, pulls logs in repeated date-bounded batches into fetchedDataTable and
' binds it to the grid. Search filters that same table by user id, and Download saves the grid
' rows through DeviceManagement and records the newest log date. DeviceId must be set before the
' form loads, because Load uses it to look up the device.
Imports GalneNia
Imports FentaTec

Public Class Device_Logs
    Private m_index As String = "__index"
    Private m_devIP As String = ""
    ''' <summary>
    ''' Kept as the password when the device lookup returns no row.
    ''' </summary>
    Private m_comPwd As String = "000000"
    Private m_devId As Integer = 0
    ''' <summary>
    ''' Reused as a buffer: cleared and refilled by each batch request in fetchData.
    ''' </summary>
    Private m_LogList As New List(Of GalneNia.GalneNiaTransaction)

    Private objDeviceManagement As New DeviceManagement
    ''' <summary>
    ''' Filled once in Load; btnDownload_Click reads its first row directly, so that row must exist
    ''' before downloading.
    ''' </summary>
    Private devDs As DataSet = New DataSet
    ''' <summary>
    ''' Shared by fetchData and btnSearch_Click, and has no columns until a fetch succeeds.
    ''' </summary>
    Private fetchedDataTable As DataTable = New DataTable()

    Private Sub Device_Logs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTPickerTo.Value = DateTime.Now
        DTPickerFrom.Value = DateTime.Now.AddMonths(-1)
        pnlWaitMessage.Visible = False

        objDeviceManagement.GetDeviceDetails(Me.m_devId, devDs)
        ' With no matching row, m_devIP stays empty and m_comPwd keeps its default.
        If devDs.Tables(0).Rows.Count() > 0 Then
            m_devIP = devDs.Tables(0).Rows(0).Item("IPAddress").ToString()
            m_comPwd = devDs.Tables(0).Rows(0).Item("CommPassword").ToString()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnFetch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFetch.Click
        ' Compares full date-times, so the same day with a later "from" time is rejected even
        ' though both are widened to whole days below.
        If Me.DTPickerFrom.Value >= Me.DTPickerTo.Value Then
            MessageBox.Show("From date must be less than to date.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim FromDateTime As DateTime
        Dim ToDateTime As DateTime

        pnlWaitMessage.Visible = True
        ' Lets the wait panel paint before the fetch blocks the UI thread.
        Application.DoEvents()

        btnDownload.Enabled = False

        ' Widens the range to whole days, e.g. From 5 Mar 14:30 and To 6 Mar 09:00 become 5 Mar
        ' 00:00:00 to 6 Mar 23:59:59.
        FromDateTime = New DateTime(Me.DTPickerFrom.Value.Year, Me.DTPickerFrom.Value.Month, Me.DTPickerFrom.Value.Day, 0, 0, 0, 0)
        ToDateTime = New DateTime(Me.DTPickerTo.Value.Year, Me.DTPickerTo.Value.Month, Me.DTPickerTo.Value.Day, 23, 59, 59, 59)


        fetchData(FromDateTime, ToDateTime)

        pnlWaitMessage.Visible = False
        btnDownload.Enabled = True

    End Sub

    Property DeviceId() As Integer
        Get
            Return m_devId
        End Get
        Set(ByVal Value As Integer)
            m_devId = Value
        End Set
    End Property

    Private Sub displayData(ByRef list As List(Of GalneNia.GalneNiaTransaction))
        Dim i As Integer = 0
        Dim properties As System.Reflection.PropertyInfo() = list.Item(0).GetType().GetProperties()
        fetchedDataTable = New DataTable()

        For i = 0 To properties.Length - 1
            fetchedDataTable.Columns.Add(properties(i).Name)
        Next

        Dim row As DataRow
        For i = 0 To list.Count - 1
            row = fetchedDataTable.NewRow()
            For j As Integer = 0 To properties.Length - 1
                row(j) = list.Item(i).GetType().GetProperty(properties(j).Name).GetValue(list.Item(i), Nothing)
            Next

            fetchedDataTable.Rows.Add(row)
        Next


        Me.DataGridView1.DataSource = fetchedDataTable

        Me.DataGridView1.Sort(Me.DataGridView1.Columns("TDate"), ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Downloads logs in batches, moving fromDate forward to the latest log date seen so each
    ''' request starts where the last one ended. The loop ends when a log past toDate appears, or on
    ''' any error. The device is disconnected afterwards only when the connection succeeded.
    ''' </summary>
    Private Sub fetchData(ByVal fromDate As DateTime, ByVal toDate As DateTime)
        Dim objDeviceOP As New DeviceOp
        Dim errorMsg As String = ""
        If objDeviceOP.ConnectToDevice(m_devIP, 8000, errorMsg, 15000) Then
            objDeviceOP.SetCommunicationPassword(m_comPwd)

            m_LogList.Clear()
            Dim Cnt As Integer = 0
            ' The count request acts as a gate: batch downloading starts only if it reports
            ' success.
            Dim errObj As GalneNiaErrorClass = objDeviceOP.GetTransactionCount(Cnt, fromDate, toDate)
            If errObj.errType = GalneNiaErrorClass.ErrorType.OP_SUCCESS Then
                Dim i, j As Integer
                Dim properties As System.Reflection.PropertyInfo()

                Dim objLog As New GalneNiaTransaction
                ' Columns come from the transaction type's public properties, in reflection order,
                ' so row values below are set by the same index.
                properties = objLog.GetType().GetProperties()
                fetchedDataTable = New DataTable()

                For i = 0 To properties.Length - 1
                    fetchedDataTable.Columns.Add(properties(i).Name)
                Next

                ' Binding the empty table first makes the TDate, UserId and FunCode columns exist
                ' for sorting and renaming, and rows appear in the grid as batches are added.
                Me.DataGridView1.DataSource = fetchedDataTable
                Me.DataGridView1.Sort(Me.DataGridView1.Columns("TDate"), ComponentModel.ListSortDirection.Descending)
                Me.DataGridView1.Columns("TDate").HeaderText = "Log Date"
                Me.DataGridView1.Columns("UserId").HeaderText = "User Id"
                Me.DataGridView1.Columns("FunCode").HeaderText = "Code"

                Me.LblStatus.Text = "Row count = 0"
                Me.lblPercentage.Text = ""
                Dim row As DataRow
                ' Ends once fromDate reaches toDate, either by advancing through log dates or by
                ' the jump to toDate below.
                While fromDate < toDate
                    m_LogList.Clear()
                    errObj = objDeviceOP.GetTransactionLogs(fromDate, toDate, m_LogList)
                    If errObj.errType = GalneNiaErrorClass.ErrorType.OP_SUCCESS Then

                        For i = 0 To m_LogList.Count - 1
                            row = fetchedDataTable.NewRow()
                            For j = 0 To properties.Length - 1
                                row(j) = m_LogList.Item(i).GetType().GetProperty(properties(j).Name).GetValue(m_LogList.Item(i), Nothing)
                            Next

                            ' A log newer than the range is not added. Setting fromDate to toDate
                            ' ends the outer loop after this batch.
                            If Date.Parse(m_LogList.Item(i).TDate) > toDate Then
                                fromDate = toDate
                                Exit For
                            End If

                            fetchedDataTable.Rows.Add(row)

                            ' Only later dates advance fromDate, so the next request starts at the
                            ' newest log added so far.
                            If Date.Parse(m_LogList.Item(i).TDate) > fromDate Then
                                fromDate = Date.Parse(m_LogList.Item(i).TDate)
                            End If
                        Next
                        Me.LblStatus.Text = "Row count = " & fetchedDataTable.Rows.Count.ToString()
                        ' Lets the row count label repaint between batches.
                        Application.DoEvents()
                    Else
                        ' "No data" after rows were already collected counts as normal completion.
                        ' On an empty table, or for any other error, the message is shown.
                        If errObj.errType = GalneNiaErrorClass.ErrorType.NO_DATA_AVAIALBLE And fetchedDataTable.Rows.Count > 0 Then
                            Exit While
                        End If
                        MessageBox.Show(errObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit While
                    End If
                End While

            Else
                MessageBox.Show(errObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            objDeviceOP.DisconnectFromDevice()
        Else
            MessageBox.Show(errorMsg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub clearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        ' The password dialog is given the current user's id before it is shown; clearing
        ' continues only on OK.
        My.Forms.frmPasswordAuthentication.LoggedInUserId = MainModule.LoggedInUserId

        If My.Forms.frmPasswordAuthentication.ShowDialog() <> Windows.Forms.DialogResult.OK Then

            Exit Sub
        End If

        Dim objDeviceOP As New DeviceOp
        Dim errorMsg As String = ""
        Dim currStatus As Boolean = False
        If objDeviceOP.ConnectToDevice(m_devIP, 8000, errorMsg, 15000) Then
            objDeviceOP.SetCommunicationPassword(m_comPwd)
            Dim errObj As GalneNiaErrorClass
            Dim usr As New GalneNiaUser
            ' Clears the transaction logs on the device itself, not the rows in the grid or
            ' database.
            errObj = objDeviceOP.ClearTransactionLogs()
            If errObj.errType = GalneNiaErrorClass.ErrorType.OP_SUCCESS Then
                MessageBox.Show("Logs cleared Successfully.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(errObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            objDeviceOP.DisconnectFromDevice()
        Else
            MessageBox.Show(errorMsg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.Click
        Dim toDwnld As Integer = 0
        Dim processed As Integer = 0
        Dim IsAttendance As Integer = 0

        ' A missing or non-numeric IsAttendance value leaves 0, so logs are saved as
        ' non-attendance.
        Int32.TryParse(devDs.Tables(0).Rows(0).Item("IsAttendance").ToString(), IsAttendance)
        Dim objEmployeeManagement As New EmployeeManagement
        Dim timestamp As DateTime
        Try
            ' Starts from the stored timestamp, or 1 Jan 1900 if it cannot be parsed, so any log
            ' date will exceed it.
            timestamp = DateTime.Parse(devDs.Tables(0).Rows(0).Item("TransactionTimestamp").ToString())
        Catch ex As Exception
            timestamp = New DateTime(1900, 1, 1, 0, 0, 0, 0)
        End Try

        lblWaitMessage.Text = "Downloading to Database"
        pnlWaitMessage.Visible = True

        ' Walks the grid from its last row upward. With the grid sorted by TDate descending, this
        ' saves the oldest logs first.
        toDwnld = DataGridView1.Rows.Count() - 1
        processed = 0

        While toDwnld > -1
            Dim i As Integer = 0

            ' Shown before each batch, so the first batch shows 0 %. With 1203 rows, the second
            ' shows 500*100/1203, which rounds to 42 %.
            lblPercentage.Text = "(" & CInt((processed * 100) / DataGridView1.Rows.Count()) & " %)"
            Application.DoEvents()
            Dim devLogList As New List(Of DeviceLog)
            Dim usrList As List(Of Employee) = New List(Of Employee)

            ' Batches hold at most 500 rows. For example, 1203 rows give batches of 500, 500 and
            ' 203, each saved by one AddDeviceLogs call.
            While i < 500 And toDwnld > -1
                Dim objlog As DeviceLog = New DeviceLog

                objlog.UserId = DataGridView1.Rows(toDwnld).Cells("UserId").Value.ToString()
                objlog.LogDate = DateTime.Parse(DataGridView1.Rows(toDwnld).Cells("TDate").Value.ToString())
                objlog.DownloadDate = DateTime.Now
                objlog.FunctionCode = DataGridView1.Rows(toDwnld).Cells("FunCode").Value.ToString()
                objlog.DeviceId = m_devId
                objlog.IsManual = False
                objlog.IsAttendance = (IsAttendance <> 0)
                objlog.AuthMode = DataGridView1.Rows(toDwnld).Cells("Value").Value.ToString()

                devLogList.Add(objlog)
                ' Tracks the newest log date across all batches for the timestamp saved after the
                ' loop.
                If DateTime.Parse(DataGridView1.Rows(toDwnld).Cells("TDate").Value.ToString()) > timestamp Then
                    timestamp = DateTime.Parse(DataGridView1.Rows(toDwnld).Cells("TDate").Value.ToString())
                End If

                processed += 1
                i += 1
                toDwnld -= 1
            End While

            objDeviceManagement.AddDeviceLogs(devLogList)
        End While

        ' Saved once after every batch is added, so an exception in a batch leaves the stored
        ' timestamp unchanged.
        objDeviceManagement.SetTransactionTimeStamp(m_devId, timestamp)
        pnlWaitMessage.Visible = False
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        ' Nothing to filter until fetchData has built the table's columns.
        If fetchedDataTable.Columns.Count() = 0 Then
            Exit Sub
        End If

        Dim dtView As DataView = New DataView(fetchedDataTable)

        If Not String.IsNullOrEmpty(Me.txtBxUserId.Text) Then
            Dim filterText As New System.Text.StringBuilder()
            ' Escapes the text for a RowFilter LIKE pattern: [, ], * and % are wrapped in brackets
            ' to match literally, and a quote is doubled. For example, a%b becomes a[%]b inside
            ' '%a[%]b%'.
            For Each ch As Char In Me.txtBxUserId.Text
                If ch = "["c OrElse ch = "]"c OrElse ch = "*"c OrElse ch = "%"c Then
                    filterText.Append("[").Append(ch).Append("]")
                ElseIf ch = "'"c Then
                    filterText.Append("''")
                Else
                    filterText.Append(ch)
                End If
            Next
            dtView.RowFilter = "UserId Like '%" & filterText.ToString() & "%' "
        End If

        ' Re-applies the newest-first order, since the view replaces the grid's earlier sorted
        ' binding.
        dtView.Sort = "TDate Desc"

        DataGridView1.DataSource = dtView

        Me.LblStatus.Text = "Row count = " & DataGridView1.Rows.Count.ToString()
    End Sub

End Class
