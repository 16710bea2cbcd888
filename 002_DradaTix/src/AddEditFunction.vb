''' <summary>
''' A dialog that adds a function record to a device or edits an existing one, opening a separate
''' device connection for each operation. Before showing it, the caller sets IpAddress and
''' CommunicationPassword, and sets FunctionInfo when editing. On load the form reads the device's
''' group list into the combo box, and switches to edit mode when FunctionInfo has a non-empty Code.
''' OK opens a new connection, sends the entered values through an add or an edit call chosen by
''' that mode, and reports the outcome through DialogResult.
''' </summary>
Public Class AddEditFunction
    ''' <summary>
    ''' The default instance has no Code, so the form opens in add mode unless the caller replaces
    ''' it.
    ''' </summary>
    Private m_FunInfo As GalneNia.GalneNiaFunction = New GalneNia.GalneNiaFunction

    ''' <summary>
    ''' Set only during Load, and read by OK to choose EditDeviceFunction or AddDeviceFunction.
    ''' </summary>
    Private isEdit As Boolean = False
    Dim m_devIP As String = ""
    ''' <summary>
    ''' Load already uses this value, so the caller must set CommunicationPassword before the form
    ''' loads.
    ''' </summary>
    Dim m_comPwd As String = "000000"
    ''' <summary>
    ''' Cleared before each fill so groups are not listed twice, then bound directly as the combo
    ''' box's data source.
    ''' </summary>
    Dim m_GroupList As New List(Of GalneNia.GalneNiaGroup)

    Private Sub AddEditFunction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearUi()
        ' Groups must be bound before setDetails runs, or the group selection in setDetails finds
        ' no matching entry.
        LoadGroups()
        ' Only Code decides the mode: a FunctionInfo with an empty Code still opens as an add.
        If String.IsNullOrEmpty(Me.m_FunInfo.Code) = False Then
            isEdit = True

            ' The id is locked when editing so the edit call targets the same record that was
            ' loaded.
            Me.TxtBxFunId.Enabled = False
            Me.Text = "Edit Function"

            setDetails()
        Else
            isEdit = False
            Me.Text = "Add Function"
            Me.TxtBxFunId.Enabled = True
        End If

    End Sub
    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property
    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property
    Public Property FunctionInfo() As GalneNia.GalneNiaFunction
        Get
            Return m_FunInfo
        End Get
        Set(ByVal value As GalneNia.GalneNiaFunction)
            m_FunInfo = value
        End Set
    End Property
    
    Private Sub ClearUi()
        Me.TxtBxFunId.Text = ""
        Me.TxtBxCode.Text = ""
        Me.TxtBxDesp.Text = ""

    End Sub
    Private Sub setDetails()
        Me.TxtBxFunId.Text = Me.m_FunInfo.FunctionId
        Me.TxtBxCode.Text = Me.m_FunInfo.Code
        Me.TxtBxDesp.Text = Me.m_FunInfo.Description
        Me.ChBxDft.Checked = Me.m_FunInfo.IsDefault
        ' Selects the bound entry whose GroupId equals GId.
        Me.cmbGId.SelectedValue = Me.m_FunInfo.GId

    End Sub
    Private Sub LoadGroups()
        Dim dev As New DeviceOp()
        Dim err As String = ""
        If dev.ConnectToDevice(m_devIP, 8000, err, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            m_GroupList.Clear()
            Dim res As GalneNia.GalneNiaErrorClass = dev.GetDeviceGroupList(m_GroupList)
            If res.errType = GalneNia.GalneNiaErrorClass.ErrorType.DEV_ERR_SUC Then
                Me.cmbGId.DataSource = m_GroupList
                ' The combo box shows each group's Code, while SelectedValue returns its GroupId,
                ' which OK copies into GId.
                Me.cmbGId.DisplayMember = "Code"
                Me.cmbGId.ValueMember = "GroupId"

            Else
                MessageBox.Show(res.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The form closes when the groups cannot be read or the device cannot be reached.
                Me.Close()
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim dev As New DeviceOp()
        Dim err As String = ""
        If dev.ConnectToDevice(m_devIP, 8000, err, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            Dim res As GalneNia.GalneNiaErrorClass
            Dim id As Integer = 0
            ' The id must parse as an integer, so "12a" is rejected. The connection is already
            ' open, so it is closed before leaving.
            If Not Integer.TryParse(Me.TxtBxFunId.Text, id) Then
                MessageBox.Show("Function Id must be integer.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dev.DisconnectFromDevice()
                Exit Sub
            End If
            Dim fun As GalneNia.GalneNiaFunction = New GalneNia.GalneNiaFunction
            ' Single quotes are removed from each text field, so "O'Neil" becomes "ONeil". The id
            ' text has already parsed as an integer, so it contains no quotes.
            fun.FunctionId = Me.TxtBxFunId.Text.Replace("'", "")
            fun.Code = Me.TxtBxCode.Text.Replace("'", "")
            fun.Description = Me.TxtBxDesp.Text.Replace("'", "")
            ' A checked box becomes 1 and an unchecked box becomes 0.
            fun.IsDefault = Convert.ToInt32(Me.ChBxDft.Checked)
            fun.GId = Me.cmbGId.SelectedValue
            res = New GalneNia.GalneNiaErrorClass
            If isEdit = True Then
                res = dev.EditDeviceFunction(fun)
            Else
                res = dev.AddDeviceFunction(fun)
            End If
            If res.errType = GalneNia.GalneNiaErrorClass.ErrorType.DEV_ERR_SUC Then
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' OK is returned only when the device reports success, so the caller can tell
                ' success from failure.
                Me.DialogResult = DialogResult.OK

            Else
                MessageBox.Show("Error -: " & res.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = DialogResult.Cancel

            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = DialogResult.Cancel
        End If
        ' The form closes in every outcome, including failed connections and device errors.
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
