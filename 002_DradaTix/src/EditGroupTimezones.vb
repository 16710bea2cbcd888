''' <summary>
''' A dialog that reads a group's weekly time zones from a device, shows them in a grid with one
''' column per weekday, lets the user set or clear times in selected cells, and writes the grid back
''' to the device. The caller sets IpAddress, CommunicationPassword, GroupId and GroupCode before
''' showing it, because Load reads them. m_GroupTimezonesList carries data both ways: loadTimezones
''' fills the grid from it, and saveTimezones rebuilds it from the grid. It does this by matching
''' each row header to a property name through reflection. OK closes the dialog only when the save
''' reports success.
''' </summary>
Public Class EditGroupTimezones

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' saveTimezones returns 0 only when the device accepted the update, so on any failure the
        ' dialog stays open for another try or Cancel.
        If saveTimezones() = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private m_devIP As String = ""
    Public Property IpAddress As String
        Get
            Return m_devIP
        End Get
        Set(value As String)
            m_devIP = value
        End Set
    End Property

    Private m_comPwd As String = "000000"
    Public Property CommunicationPassword As String
        Get
            Return m_comPwd
        End Get
        Set(value As String)
            m_comPwd = value
        End Set
    End Property

    Private m_groupId As Integer = 0
    Public Property GroupId As Integer
        Get
            Return m_groupId
        End Get
        Set(value As Integer)
            m_groupId = value
        End Set
    End Property

    Private m_groupCode As String = ""
    Public Property GroupCode As String
        Get
            Return m_groupCode
        End Get
        Set(value As String)
            m_groupCode = value
        End Set
    End Property
    Private Sub EditGroupTimezones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A non-zero result means the connection failed (1) or the fetch failed (2).
        If loadTimezones() <> 0 Then
            Me.Close()
        End If
        txtGroupId.Text = m_groupId
        txtGroupCode.Text = m_groupCode
    End Sub

    ''' <summary>
    ''' Ordered as the device returns it on load, and as Mon to Sun columns on save.
    ''' </summary>
    Private m_GroupTimezonesList As New List(Of GalneNia.GalneNiaGroupTimezones) ' this acts as a source
    Public Function loadTimezones() As Integer
        Dim rbDevice = New DeviceOp()
        Dim devConStr As String = ""
        Dim res As Integer = 0
        ' On failure devConStr holds the text shown in the connection error box.
        If rbDevice.ConnectToDevice(m_devIP, 8000, devConStr, 15000) Then
            rbDevice.SetCommunicationPassword(m_comPwd)
            Dim error_c = New GalneNia.GalneNiaErrorClass
            error_c = rbDevice.GetGroupTimezones(m_groupId, m_GroupTimezonesList)
            If error_c.errType = GalneNia.GalneNiaErrorClass.ErrorType.COMMON_SUCCESS Then
                displayTimeZones(m_GroupTimezonesList)
            Else
                res = 2
                MessageBox.Show(error_c.msg, "Fetch Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Reached after both a successful and a failed fetch, so the connection is released
            ' either way.
            rbDevice.DisconnectFromDevice()
        Else
            MessageBox.Show(devConStr, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Marks the result as Cancel so a caller waiting on ShowDialog does not take the
            ' failed load as OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            res = 1
        End If
        Return res
    End Function

    ''' <summary>
    ''' Builds one column per weekday and one row per property of GalneNiaGroupTimezones, in the
    ''' order reflection returns them.
    ''' </summary>
    Public Sub displayTimeZones(ByVal timeZoneList As List(Of GalneNia.GalneNiaGroupTimezones))
        ' display timezone items
        DGVTimezones.Columns.Clear()
        DGVTimezones.Columns.Add("1", "Mon")
        DGVTimezones.Columns.Add("2", "Tue")
        DGVTimezones.Columns.Add("3", "Wed")
        DGVTimezones.Columns.Add("4", "Thu")
        DGVTimezones.Columns.Add("5", "Fri")
        DGVTimezones.Columns.Add("6", "Sat")
        DGVTimezones.Columns.Add("7", "Sun")
        Dim rIndex As Integer
        Dim temp As New GalneNia.GalneNiaGroupTimezones
        Dim t_props() As Reflection.PropertyInfo = temp.GetType.GetProperties()
        ' Row i is headed by property i's name, and saveTimezones uses these headers to find the
        ' properties again.
        DGVTimezones.Rows.Add(t_props.Length)
        For rIndex = 0 To t_props.Length - 1
            DGVTimezones.Rows(rIndex).HeaderCell.Value = t_props(rIndex).Name
        Next
        Dim cIndex As Integer
        cIndex = 0
        While cIndex < DGVTimezones.Columns.Count AndAlso cIndex < timeZoneList.Count
            rIndex = 0
            ' Each item's values go into the column whose name is its Day as text, so an item with
            ' Day = 3 fills column "3" (Wed). The loop stops after seven items or at the end of
            ' the list, whichever comes first.
            t_props = timeZoneList(cIndex).GetType.GetProperties()
            For rIndex = 0 To t_props.Length - 1
                DGVTimezones.Rows(rIndex).Cells(timeZoneList(cIndex).Day.ToString).Value = t_props(rIndex).GetValue(timeZoneList(cIndex), Nothing)
            Next
            cIndex += 1
        End While

        ' accomodate impl. errors
        DGVTimezones.Rows(0).Visible = False ' Day property
        ' The hidden rows are still read by saveTimezones, so each rebuilt item keeps its Day and
        ' GroupId values.
        DGVTimezones.Rows(1).Visible = False ' GroupId property
        DGVTimezones.RowHeadersWidth = 90
    End Sub

    Public Function saveTimezones() As Integer
        Dim rbDevice = New DeviceOp()
        Dim rIndex, cIndex As Integer
        Dim devConStr As String = ""
        Dim res As Integer = 0
        ' Cleared so the list sent to the device holds exactly one item per grid column.
        m_GroupTimezonesList.Clear()
        For cIndex = 0 To DGVTimezones.Columns.Count - 1
            Dim List_Temp = New GalneNia.GalneNiaGroupTimezones

            For rIndex = 0 To DGVTimezones.Rows.Count - 1
                ' The header text must match a property name exactly, or no property is found for
                ' that row.
                Dim t_prop As Reflection.PropertyInfo = List_Temp.GetType.GetProperty(DGVTimezones.Rows(rIndex).HeaderCell.Value.ToString)
                Try
                    ' ChangeType turns the cell text into the property's type, so "3" becomes 3
                    ' for an Integer property. If the cell is empty or its text will not convert,
                    ' that property keeps the value a new instance has.
                    t_prop.SetValue(List_Temp, Convert.ChangeType(DGVTimezones.Rows(rIndex).Cells(cIndex).Value.ToString, t_prop.PropertyType), Nothing)
                Catch ex As Exception

                End Try
            Next
            m_GroupTimezonesList.Add(List_Temp)
        Next
        If rbDevice.ConnectToDevice(m_devIP, 8000, devConStr, 15000) Then
            rbDevice.SetCommunicationPassword(m_comPwd)
            ' All seven day items go to the device in one call.
            Dim error_c = rbDevice.UpdateGroupTimezones(m_GroupTimezonesList)
            If error_c.errType = GalneNia.GalneNiaErrorClass.ErrorType.COMMON_SUCCESS Then
                MessageBox.Show("Time zones update successfully", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                res = 1
                MessageBox.Show(error_c.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            rbDevice.DisconnectFromDevice()
        Else
            MessageBox.Show(devConStr, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            res = 1
        End If
        Return res
    End Function

    Private Sub AssignTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignTimeToolStripMenuItem.Click
        ' With no cells selected, the time dialog is not opened.
        If DGVTimezones.SelectedCells.Count > 0 Then
            Dim timefrm As New frmAssignTime
            If timefrm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                For Each cmpCell As DataGridViewCell In DGVTimezones.SelectedCells
                    ' Written in 24-hour form, so 2:05 PM becomes "14:05".
                    cmpCell.Value = timefrm.selectedTime.ToString("HH:mm")
                Next
            End If
        End If
    End Sub

    Private Sub ClearTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTimeToolStripMenuItem.Click
        If DGVTimezones.SelectedCells.Count > 0 Then
            For Each cmpCell As DataGridViewCell In DGVTimezones.SelectedCells
                ' "00:00" is what the grid and the device get as a cleared time.
                cmpCell.Value = "00:00"
            Next
        End If
    End Sub
End Class
