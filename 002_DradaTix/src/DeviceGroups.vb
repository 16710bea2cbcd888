' Loads the device's group list and shows it in a grid, then lets the user add, edit or delete
' groups or change a group's time zones. Every device call connects with the stored address and
' communication password, so both properties must be set before the form loads. Each action that
' succeeds reloads the whole list through fetchData, which rebuilds both the grid and m_GroupList.
' A hidden column stores each row's position in m_GroupList, and the handlers use it to find the
' selected group.
Imports GalneNia.GalneNiaErrorClass

Public Class DeviceGroups

    ''' <summary>
    ''' Name of the hidden grid column that holds each row's position in m_GroupList. The edit,
    ''' delete and time zone handlers read this value back.
    ''' </summary>
    Dim m_index As String = "__index"
    Dim m_devIP As String = ""
    Dim m_comPwd As String = "000000"
    ''' <summary>
    ''' Holds the groups from the most recent fetch. The hidden column values index into this list,
    ''' so the list and the grid must always be rebuilt together.
    ''' </summary>
    Dim m_GroupList As New List(Of GalneNia.GalneNiaGroup)

    ''' <summary>
    ''' The device is queried as soon as the form loads, so the caller must assign IpAddress and
    ''' CommunicationPassword before showing it.
    ''' </summary>
    Private Sub DeviceGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fetchData()
    End Sub

#Region "Properties"
    Public Property IpAddress As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property

    Public Property CommunicationPassword As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property
#End Region

    Private Sub fetchData()
        Dim dev As New DeviceOp
        Dim err As String = ""

        If (dev.ConnectToDevice(m_devIP, 8000, err, 15000)) Then
            dev.SetCommunicationPassword(m_comPwd)
            ' Clearing the list first means a refresh replaces the groups instead of appending
            ' duplicates.
            m_GroupList.Clear()
            Dim errClass As GalneNia.GalneNiaErrorClass = dev.GetDeviceGroupList(m_GroupList)
            If (errClass.errType = ErrorType.SUCCESS) Then
                Dim i As Int32, j As Int32
                ' Grid columns are built by reflection from the public properties of
                ' GalneNiaGroup. A property added to that type therefore gets its own column with
                ' no change here.
                Dim myProperties() As System.Reflection.PropertyInfo = GetType(GalneNia.GalneNiaGroup).GetProperties
                DataGridView1.Columns.Clear()
                For i = 0 To myProperties.Length - 1
                    DataGridView1.Columns.Add(myProperties(i).Name, myProperties(i).Name)
                Next
                DataGridView1.Columns.Add(m_index, m_index)
                DataGridView1.Columns(m_index).Visible = False
                For i = 0 To m_GroupList.Count - 1
                    ' A VB array bound of myProperties.Length gives Length+1 slots: one per
                    ' property plus a trailing index slot. For example, with 4 properties, slots
                    ' 0–3 take property values and slot 4 takes the index.
                    Dim row(myProperties.Length) As Object
                    For j = 0 To myProperties.Length - 1
                        row(j) = m_GroupList(i).GetType.GetProperty(myProperties(j).Name).GetValue(m_GroupList(i), Nothing)
                    Next
                    ' After the inner loop, j equals myProperties.Length, which is the last slot
                    ' and matches the hidden column added last.
                    row(j) = i.ToString
                    DataGridView1.Rows.Add(row)
                Next
            Else
                MessageBox.Show(errClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dev.DisconnectFromDevice()
                Me.Close()
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddGroupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddGroupToolStripMenuItem.Click
        Dim addEdtGrp As New AddEditGroup
        addEdtGrp.IpAddress = m_devIP
        addEdtGrp.CommunicationPassword = m_comPwd
        ' Modal dialogs are not disposed when they close, so each one is disposed right after
        ' ShowDialog returns. The list is refetched only on OK.
        Dim res As DialogResult = addEdtGrp.ShowDialog
        addEdtGrp.Dispose()
        If (res = Windows.Forms.DialogResult.OK) Then
            fetchData()
        End If
    End Sub

    Private Sub EditGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditGroupToolStripMenuItem.Click
        If (DataGridView1.SelectedRows.Count > 0) Then
            Dim addEditGrp As New AddEditGroup
            addEditGrp.IpAddress = m_devIP
            addEditGrp.CommunicationPassword = m_comPwd
            ' The group is chosen by the hidden column's value, not by the row's position in the
            ' grid. The same list object is then handed to the dialog.
            Dim index As Int32 = Convert.ToInt32(DataGridView1.SelectedRows(0).Cells(m_index).Value.ToString())
            Dim grp As GalneNia.GalneNiaGroup = m_GroupList(index)
            addEditGrp.Group = grp
            Dim res As DialogResult = addEditGrp.ShowDialog
            addEditGrp.Dispose()
            If (res = Windows.Forms.DialogResult.OK) Then
                fetchData()
            End If
        End If
    End Sub

    Private Sub DeleteGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteGroupToolStripMenuItem.Click
        If (DataGridView1.SelectedRows.Count = 0) Then
            Return
        End If
        ' Only the first selected row is acted on.
        Dim index As Int32 = Convert.ToInt32(DataGridView1.SelectedRows(0).Cells(m_index).Value.ToString())
        Dim dev As New DeviceOp
        Dim err As String = ""
        If (dev.ConnectToDevice(m_devIP, 8000, err, 15000)) Then
            dev.SetCommunicationPassword(m_comPwd)
            ' The device deletes by the group's own GroupId, which is looked up through the hidden
            ' list position.
            Dim g As GalneNia.GalneNiaErrorClass = dev.DeleteDeviceGroup(m_GroupList(index).GroupId)
            If (g.errType = ErrorType.SUCCESS) Then
                ' The list is refetched before the message, so the grid already reflects the
                ' deletion when the user sees it.
                fetchData()
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else : MessageBox.Show("Error -: " & g.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub UpdateTimeZoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimeZoneToolStripMenuItem.Click
        If (DataGridView1.SelectedRows.Count > 0) Then
            Dim editTzList As New EditGroupTimezones
            ' grId is the list position from the hidden column, not the device's group id. The
            ' real id is grp.GroupId, which is passed to the dialog below.
            Dim grId As Int32 = Convert.ToInt32(DataGridView1.SelectedRows(0).Cells(m_index).Value.ToString())
            Dim grp As GalneNia.GalneNiaGroup = m_GroupList(grId)
            editTzList.IpAddress = m_devIP
            editTzList.CommunicationPassword = m_comPwd
            editTzList.GroupId = grp.GroupId
            editTzList.GroupCode = grp.Code
            Dim res As DialogResult = editTzList.ShowDialog
            editTzList.Dispose()
            If (res = Windows.Forms.DialogResult.OK) Then
                fetchData()
            End If
        End If
    End Sub
End Class
