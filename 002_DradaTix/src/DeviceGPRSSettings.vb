' A form that, on load, opens a short-lived DeviceOp connection to the IP in IpAddress and reads
' its network settings as a check, then connects the shared GalneNiaTcpClient to the same address
' on port 8000 with the communication password. The two buttons then read or write GPRS settings
' through that client connection. Read results go to the text boxes and, by reflection, to a
' one-row grid. Every step is logged to the status box, including messages the client pushes back
' through the punch delegate.
Imports GalneNia.GalneNiaErrorClass
Imports System.Reflection

Public Class DeviceGPRSSettings

    ''' <summary>
    ''' Shared by both button handlers, which call it without reconnecting, so they depend on the
    ''' ConnectToHost call made during Load.
    ''' </summary>
    Private Client As New GalneNia.GalneNiaTcpClient

    ''' <summary>
    ''' Read once in fetchData during Load, so it must be set before the form is shown.
    ''' </summary>
    Private m_devIP As String = ""
    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(ByVal Value As String)
            m_devIP = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent to both DeviceOp and Client; stays "000000" unless the caller sets
    ''' CommunicationPassword before the form loads.
    ''' </summary>
    Private m_comPwd As String = "000000"
    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal Value As String)
            m_comPwd = Value
        End Set
    End Property

    Private Sub DeviceGPRSSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The delegate is attached before fetchData connects the client, so messages arriving
        ' right after connecting already reach PunchTriggerMethod.
        Client.objPunchDelegate = New GalneNia.GalneNiaTcpClient.PunchDelegate(AddressOf PunchTriggerMethod)
        fetchData()
    End Sub

    Public Sub PunchTriggerMethod(ByVal sender As Object, ByVal message As String)
        printMessage("server Message: UserId -: " & message)
    End Sub

    Private Sub fetchData()
        Dim device As New DeviceOp
        Dim errStr As String = ""
        ' On failure ConnectToDevice fills errStr, which is shown before the form closes.
        If device.ConnectToDevice(m_devIP, 8000, errStr, 15000) Then
            device.SetCommunicationPassword(m_comPwd)
            Dim errCls As GalneNia.GalneNiaErrorClass

            Dim networkSettings As New GalneNia.GalneNiaNetworkSettings
            ' The settings read here are never shown; only a successful result allows the
            ' persistent client connection to be opened.
            errCls = device.GetNetworkSettings(networkSettings)
            If errCls.errType = GalneNia.GalneNiaErrorClass.ErrorType.OPERATION_OK Then
                Client.SetCommunicationPassword(m_comPwd)
                errCls = Client.ConnectToHost(m_devIP, 8000)
                checkError(errCls)
            Else
                MessageBox.Show(errCls.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                device.DisconnectFromDevice()
                Me.Close()
            End If
            ' The DeviceOp link is only needed for the check above; Client holds its own separate
            ' connection.
            device.DisconnectFromDevice()
        Else
            MessageBox.Show(errStr, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub gprs_ButtonGetGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gprs_ButtonGetGPRS.Click
        Dim errCls As GalneNia.GalneNiaErrorClass

        ' A one-item list is built only because loadTable takes a list.
        Dim data As New List(Of GalneNia.GalneNiaGPRSSettings)
        Dim settings As New GalneNia.GalneNiaGPRSSettings
        printTime("GetGPRSSettings Start")
        errCls = Client.getGPRSSettings(settings)
        printTime("GetGPRSSettings Receive")

        If errCls.errType = GalneNia.GalneNiaErrorClass.ErrorType.OPERATION_OK Then
            data.Add(settings)
            loadTable(Of GalneNia.GalneNiaGPRSSettings)(data)
            loadGPRSSettings(settings)
            data.Clear()
        End If

        printTime("GetGPRSSettings End")
        ' The result is reported whether or not the read succeeded, so success also raises a
        ' "Done" box.
        checkError(errCls)
        printMessage("")
    End Sub

    Private Sub gprs_ButtonSetGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gprs_ButtonSetGPRS.Click
        Dim errCls As GalneNia.GalneNiaErrorClass

        Dim settings As New GalneNia.GalneNiaGPRSSettings
        ' APN name and access number are required; user name and password may be left empty.
        If gprs_TextBoxAPNname.TextLength > 0 AndAlso gprs_TextBoxAccessNo.TextLength > 0 Then
            settings.GprsAPNname = gprs_TextBoxAPNname.Text
            settings.GprsAccessNo = gprs_TextBoxAccessNo.Text
            settings.GprsUsername = gprs_TextBoxUserName.Text
            settings.GprsPasswd = gprs_TextBoxPass.Text

            printTime("SetGPRSSettings Start")
            errCls = Client.setGPRSSettings(settings)
            printTime("SetGPRSSettings End")
            checkError(errCls)
            printMessage("")
        Else
            MessageBox.Show("Enter APNname and AccessNo.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub loadGPRSSettings(ByVal settings As GalneNia.GalneNiaGPRSSettings)
        gprs_TextBoxAPNname.Text = settings.GprsAPNname
        gprs_TextBoxAccessNo.Text = settings.GprsAccessNo
        gprs_TextBoxUserName.Text = settings.GprsUsername
        gprs_TextBoxPass.Text = settings.GprsPasswd
    End Sub

    ''' <summary>
    ''' On success, err.msg is shown but not logged. A connection error logs and shows fixed text.
    ''' Any other type logs and shows err.msg.
    ''' </summary>
    Private Sub checkError(ByVal err As GalneNia.GalneNiaErrorClass)
        Select Case err.errType
            Case GalneNia.GalneNiaErrorClass.ErrorType.OPERATION_OK
                Dim msg As String = err.msg
                MessageBox.Show(msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case GalneNia.GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
                printMessage("Error : Connection error.")
                MessageBox.Show("Connection Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case Else
                printMessage("Error : " & err.msg)
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    ''' <summary>
    ''' Builds one column per public property of the first item's runtime type. The list must not be
    ''' empty, because list(0) is read unconditionally.
    ''' </summary>
    Private Sub loadTable(Of T)(ByRef list As List(Of T))
        Dim props() As PropertyInfo = list(0).GetType.GetProperties
        DataGridView.Columns.Clear()
        For j As Integer = 0 To props.Length - 1
            DataGridView.Columns.Add(props(j).Name, props(j).Name)
        Next
        For i As Integer = 0 To list.Count - 1
            Dim values(props.Length) As Object
            For k As Integer = 0 To props.Length - 1
                ' Each value is looked up by property name on the item's own type, so items only
                ' need to share the first item's property names.
                values(k) = list(i).GetType.GetProperty(props(k).Name).GetValue(list(i), Nothing)
            Next
            DataGridView.Rows.Add(values)
        Next
        printMessage("Row count = " & DataGridView.Rows.Count.ToString)
    End Sub

    Private Sub printTime(ByVal str As String)
        ' Appends a line such as "GetGPRSSettings Start -: 14:05:09", giving the label and the
        ' time to the second.
        RichTextBoxStatus.AppendText(str & " -: " & DateAndTime.Now.ToString("HH:mm:ss") + Environment.NewLine)
    End Sub

    Private Sub printMessage(ByVal message As String)
        ' A call from another thread is passed to the UI thread before the append.
        ' printTime does not do this.
        If RichTextBoxStatus.InvokeRequired Then
            RichTextBoxStatus.BeginInvoke(New Action(Of String)(AddressOf printMessage), message)
            Return
        End If
        RichTextBoxStatus.AppendText(message + Environment.NewLine)
    End Sub
End Class
