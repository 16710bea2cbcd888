Imports GalneNia
Imports System.IO
Imports System.Text
Imports FentaTec
Imports System.Reflection

''' <summary>
''' Reads a terminal's USB transaction file (the same XML records as the users file, one field per
''' GalneNiaTransaction property) and stores the punches in DeviceLogs for the chosen device.
''' </summary>
Public Class frmImportTransactionsFromUSB
    ''' <summary>
    ''' Holds the transactions parsed by the last successful load, and btnDownload_Click converts
    ''' exactly these. Before any successful load it is empty, so a download converts nothing and
    ''' reports 0 transactions.
    ''' </summary>
    Dim m_TransList As New List(Of GalneNiaTransaction)
    Dim objDeviceManagement As New DeviceManagement

    Private Sub frmImportTransactionsFromUSB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        objDeviceManagement.GetDeviceList(ds, 0, "", "", "", "", "", "")
        cmbDevice.DisplayMember = "DeviceName"
        cmbDevice.ValueMember = "DeviceId"
        ' The combo is bound to the first table of the device list. Its DeviceId column becomes
        ' SelectedValue, which btnDownload_Click stores on every log.
        cmbDevice.DataSource = ds.Tables(0)
        LblStatus.Text = ""
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim openFile As New OpenFileDialog()
        If openFile.ShowDialog() = DialogResult.OK Then
            txtFile.Text = openFile.FileName
        End If
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        ' An empty path returns silently, without a message.
        If System.String.IsNullOrEmpty(txtFile.Text) Then
            Return
        End If
        If Not File.Exists(txtFile.Text) Then
            MessageBox.Show("File not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim xmlParser As New XmlParser
        Dim fieldList As New List(Of String)
        Dim valueList As New List(Of String)
        ' The file bytes are decoded as ASCII, so any byte above 127 becomes '?' before parsing.
        Dim errorCode As Integer = xmlParser.ParseXml(fieldList, valueList, Encoding.ASCII.GetString(File.ReadAllBytes(txtFile.Text)), 1)
        Dim listCount As Integer = fieldList.Count

        ' On a parse error or an empty field list, m_TransList and the grid keep their earlier
        ' contents.
        If errorCode = 0 And listCount > 0 Then
            Dim firstEle As String = fieldList(0)
            Dim lastEle As String = fieldList(listCount - 1)
            Dim fetchedTrans As GalneNiaTransaction = Nothing
            m_TransList = New List(Of GalneNiaTransaction)

            ' Records are cut by field name as in frmImportUsersFromUSB: a field equal to the first
            ' one starts a transaction and a field equal to the last one adds it to the list.
            For i As Integer = 0 To listCount - 1
                ' A field whose name equals the file's first field name starts a new transaction.
                ' Because fieldList(0) always matches, fetchedTrans exists before the first
                ' property is set.
                If firstEle = fieldList(i) Then
                    fetchedTrans = New GalneNiaTransaction
                End If
                ' GetProperty returns Nothing for a field name with no matching property. The
                ' SetValue below then throws, the empty Catch swallows it, and the field is
                ' skipped. A value that Convert.ChangeType cannot convert is skipped the same way,
                ' leaving that property at its default.
                Dim propInfo As PropertyInfo = fetchedTrans.GetType().GetProperty(fieldList(i))
                Try
                    propInfo.SetValue(fetchedTrans, Convert.ChangeType(valueList(i), propInfo.PropertyType), Nothing)
                Catch ex As Exception

                End Try
                ' A record is added only when its last-named field appears. A trailing record cut
                ' off before that field is dropped.
                If lastEle = fieldList(i) Then
                    m_TransList.Add(fetchedTrans)
                End If
            Next
            DataGridView1.DataSource = m_TransList
        Else
            MessageBox.Show("Unable to process the file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If cmbDevice.SelectedValue Is Nothing Then
            MessageBox.Show("Please select a device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim devLogList As New List(Of DeviceLog)
        For Each trans As GalneNiaTransaction In m_TransList
            Dim objlog As New DeviceLog
            objlog.UserId = trans.UserId
            ' TDate is parsed with the current culture. An unparsable value throws out of the
            ' handler before AddDeviceLogs, so none of the file's punches are stored.
            objlog.LogDate = DateTime.Parse(trans.TDate)
            objlog.DownloadDate = DateTime.Now
            objlog.FunctionCode = trans.FunCode
            ' Every log gets the device chosen in the combo, whatever the file contains.
            objlog.DeviceId = CInt(cmbDevice.SelectedValue)
            objlog.IsManual = False
            ' IsAttendance is False only when the column text is exactly "0". For example, "1",
            ' "True" or DBNull (which gives "") all yield True.
            objlog.IsAttendance = (CType(cmbDevice.SelectedItem, DataRowView).Item("IsAttendance").ToString <> "0")
            objlog.AuthMode = trans.Value
            devLogList.Add(objlog)
        Next
        objDeviceManagement.AddDeviceLogs(devLogList)
        ' The count is the number of logs built and passed to AddDeviceLogs.
        LblStatus.Text = devLogList.Count & " transactions downloaded."
    End Sub
End Class
