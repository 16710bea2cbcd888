''' <summary>
''' Lists the functions stored on a device in a grid and lets the user add, edit or delete them.
''' fetchData runs on Load and again after each successful change. It connects with IpAddress and
''' CommunicationPassword, refills m_FunList, and rebuilds the grid by reflection over the
''' properties of GalneNiaFunction. Each row keeps its position in m_FunList in a hidden column,
''' which the edit and delete handlers use to find the matching entry.
''' </summary>
Public Class DeviceFunctions

    ''' <summary>
    ''' Name and header of the hidden column that stores each row's position in m_FunList as text.
    ''' </summary>
    Private m_index As String = "__index"
    Private Sub DeviceFunctions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fetchData()
    End Sub

    Private m_devIP As String = ""
    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(value As String)
            m_devIP = value
        End Set
    End Property

    Private m_comPwd As String = "000000"
    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(value As String)
            m_comPwd = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the functions from the latest fetch; grid rows point into it by position.
    ''' </summary>
    Private m_FunList As List(Of GalneNia.GalneNiaFunction) = New List(Of GalneNia.GalneNiaFunction)()
    Private Sub fetchData()

        Dim cmd = New DeviceOp
        Dim strMessage As String = ""

        ' Connect to device
        If cmd.ConnectToDevice(m_devIP, 8000, strMessage, 15000) Then

            cmd.SetCommunicationPassword(m_comPwd)
            Dim fields As System.Reflection.PropertyInfo()

            m_FunList.Clear()

            Dim eClass = cmd.GetDeviceFunctionList(m_FunList)

            If eClass.errType = GalneNia.GalneNiaErrorClass.ErrorType.SUCCESS Then

                ' Grid columns come from the public properties of GalneNiaFunction, and each
                ' property name is used as its header.
                fields = GetType(GalneNia.GalneNiaFunction).GetProperties()

                ' Columns are rebuilt on every fetch, so repeated calls after add, edit or delete
                ' do not duplicate them.
                DataGridView1.Columns.Clear()
                For c As Integer = 0 To fields.Length - 1
                    DataGridView1.Columns.Add(fields(c).Name, fields(c).Name)
                Next
                DataGridView1.Columns.Add(m_index, m_index)
                DataGridView1.Columns(m_index).Visible = False

                For r As Integer = 0 To m_FunList.Count - 1
                    ' VB array bounds are upper bounds, so this array has fields.Length + 1 slots.
                    ' With 3 properties, row(0) to row(2) take the property values and row(3)
                    ' takes r.
                    Dim row(fields.Length) As Object
                    Dim c As Integer
                    For c = 0 To fields.Length - 1
                        row(c) = m_FunList(r).GetType().GetProperty(fields(c).Name).GetValue(m_FunList(r), Nothing)
                    Next
                    ' After the loop, c equals fields.Length, the last slot, which matches the
                    ' hidden column added last.
                    row(c) = r.ToString()
                    DataGridView1.Rows.Add(row)
                Next
            Else
                MessageBox.Show(eClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmd.DisconnectFromDevice()
                Close()
            End If

            cmd.DisconnectFromDevice()
        Else
            MessageBox.Show(strMessage, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub AddFunctionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFunctionToolStripMenuItem.Click

        ' The dialog is disposed as soon as its result is read, and only an OK result triggers a
        ' refetch.
        Dim dlg = New AddEditFunction
        dlg.IpAddress = m_devIP
        dlg.CommunicationPassword = m_comPwd

        Dim res = dlg.ShowDialog
        dlg.Dispose()
        If res = Windows.Forms.DialogResult.OK Then
            fetchData()
        End If
    End Sub

    Private Sub EditFunctionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditFunctionToolStripMenuItem.Click

        If DataGridView1.SelectedRows.Count > 0 Then
            ' The hidden index is used instead of the row's visible position, so the lookup
            ' reaches the right entry in m_FunList whatever order the rows are shown in.
            Dim index As Integer = Convert.ToInt32(DataGridView1.SelectedRows(0).Cells(m_index).Value.ToString())
            Dim funInfo As GalneNia.GalneNiaFunction = m_FunList(index)

            Dim dlg = New AddEditFunction
            dlg.IpAddress = m_devIP
            dlg.CommunicationPassword = m_comPwd
            dlg.FunctionInfo = funInfo

            Dim res = dlg.ShowDialog
            dlg.Dispose()
            If res = Windows.Forms.DialogResult.OK Then
                fetchData()
            End If
        End If

    End Sub

    Private Sub DeleteFunctionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFunctionToolStripMenuItem.Click

        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        Else
            Dim index As Integer = Convert.ToInt32(DataGridView1.SelectedRows(0).Cells(m_index).Value.ToString())

            Dim cmd = New DeviceOp
            Dim strMessage As String = ""
            ' Connect to device
            If cmd.ConnectToDevice(m_devIP, 8000, strMessage, 15000) Then

                cmd.SetCommunicationPassword(m_comPwd)

                ' Deletion is keyed on the FunctionId of the selected entry; on success fetchData
                ' runs before the message, so the grid already reflects the removal when the user
                ' sees it.
                Dim eClass = cmd.DeleteDeviceFunction(m_FunList(index).FunctionId)
                If eClass.errType = GalneNia.GalneNiaErrorClass.ErrorType.SUCCESS Then
                    fetchData()
                    MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Error -: " & eClass.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                cmd.DisconnectFromDevice()
            Else
                MessageBox.Show(strMessage, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
End Class
