' A device-picker dialog: on load it clears the filter boxes and fills the grid with every device,
' and the Filter button refills the grid from the boxes' current text. On OK the DeviceId of each
' selected row is added to a list that callers read through SelectedDeviceList, and the dialog
' result reports OK or Cancel. The list is filled only on the OK path, so callers should read it
' after an OK result.
Imports System.Windows.Forms
Public Class frmDeviceSelection
    Private m_SelectedDeviceIdList As List(Of Integer) = New List(Of Integer)
    Private objDeviceManagement As New FentaTec.DeviceManagement
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        markSelectedId()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDeviceSelection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmDeviceSelection_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Earlier picks and filter text are cleared first, so the first load shows the unfiltered
        ' device list.
        m_SelectedDeviceIdList.Clear()
        txtDevName.Text = ""
        txtDevIp.Text = ""
        txtDevSlNo.Text = ""
        txtDevLocation.Text = ""
        loadDeviceList()
    End Sub

    ''' <summary>
    ''' Returns the form's own list object, so changes a caller makes to it show up inside the form.
    ''' </summary>
    Public ReadOnly Property SelectedDeviceList() As List(Of Integer)
        Get
            Return m_SelectedDeviceIdList
        End Get
    End Property

    Private Sub loadDeviceList()
        Dim objDs As New DataSet
        Dim strDevName, strDevIp, strDevLoc, strDevSlNo As String
        ' Each filter value has its apostrophes removed and every # replaced by the literal text
        ' "@123456"; for example, "a'b#" becomes "ab@123456".
        strDevName = txtDevName.Text.Replace("'", "").Replace("#", "@123456")
        strDevIp = txtDevIp.Text.Replace("'", "").Replace("#", "@123456")
        strDevLoc = txtDevLocation.Text.Replace("'", "").Replace("#", "@123456")
        strDevSlNo = txtDevSlNo.Text.Replace("'", "").Replace("#", "@123456")
        ' GetDeviceList fills objDs, and only its first table is bound to the grid.
        objDeviceManagement.GetDeviceList(objDs, 0, "", "", strDevName, strDevIp, strDevSlNo, strDevLoc)
        DataGridView1.DataSource = objDs.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' These names must match the columns of the returned table. DeviceId is hidden but stays
        ' in the row, so markSelectedId can still read it.
        DataGridView1.Columns("DeviceId").Visible = False
        DataGridView1.Columns("CommPassword").Visible = False
        DataGridView1.Columns("NumberOfUsers").Visible = False
        DataGridView1.Columns("NumberOfFingerprints").Visible = False
        DataGridView1.Columns("LastAccessedDate").Visible = False
        DataGridView1.Columns("TransactionTimestamp").Visible = False
        DataGridView1.Columns("Status").Visible = False
        DataGridView1.Columns("DeviceType").Visible = False
        DataGridView1.Columns("IsAttendance").Visible = False
        DataGridView1.Columns("RecordStatus").Visible = False
        DataGridView1.Columns("StatusMessage").Visible = False
        DataGridView1.Columns("PingDelay").Visible = False
        DataGridView1.Columns("UserTimestamp").Visible = False
        DataGridView1.Columns("DeleteTimestamp").Visible = False
        DataGridView1.Columns("LastPingTimestamp").Visible = False
        DataGridView1.Columns("DeviceName").HeaderText = "Device Name"
        DataGridView1.Columns("IPAddress").HeaderText = "IP Address"
        DataGridView1.Columns("SerialNumber").HeaderText = "Serial Number"
        DataGridView1.Columns("Location").HeaderText = "Location"
        DataGridView1.Columns("Direction").HeaderText = "Direction"

    End Sub

    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnFilter.Click
        loadDeviceList()
    End Sub

    Private Sub markSelectedId()
        Dim intDivCnt As Integer
        ' Rows are checked in grid order, so the ids follow display order rather than the order
        ' they were clicked.
        For intDivCnt = 0 To DataGridView1.Rows.Count - 1
            If (DataGridView1.Rows(intDivCnt).Selected) Then
                ' The hidden DeviceId cell value is converted with CInt before it is stored.
                m_SelectedDeviceIdList.Add(CInt(DataGridView1.Rows(intDivCnt).Cells("DeviceId").Value))
            End If
        Next
    End Sub
End Class
