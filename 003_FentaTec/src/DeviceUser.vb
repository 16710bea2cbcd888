''' <summary>
''' Holds one user's entry for a device as plain values: a record id, device and group ids, the user
''' id as text, an authentication mode, an access level and an expiry date. Each property only reads
''' or writes its backing field, with no checks or conversions, so the class carries data between
''' other code without enforcing any rule on it.
''' </summary>
Public Class DeviceUser
    Dim m_Id As Integer
    Dim m_DeviceId As Integer
    Dim m_UserId As String
    Dim m_GroupId As Integer
    Dim m_authMode As String
    ''' <summary>
    ''' Until assigned, ExpiryDate reads as the Date default, midnight of 1 January of year 1, and
    ''' the string fields read as Nothing.
    ''' </summary>
    Dim m_expiryDate As Date
    Dim m_AccessLevel As String

    Public Property Id As Integer
        Get
            Return m_Id
        End Get
        Set(value As Integer)
            m_Id = value
        End Set
    End Property

    Public Property DeviceId As Integer
        Get
            Return m_DeviceId
        End Get
        Set(value As Integer)
            m_DeviceId = value
        End Set
    End Property
    Public Property UserId As String
        Get
            Return m_UserId
        End Get
        Set(value As String)
            m_UserId = value
        End Set
    End Property
    Public Property GroupId As Integer
        Get
            Return m_GroupId
        End Get
        Set(value As Integer)
            m_GroupId = value
        End Set
    End Property
    Public Property AuthenticationMode As String
        Get
            Return m_authMode
        End Get
        Set(value As String)
            m_authMode = value
        End Set
    End Property
    Public Property ExpiryDate As Date
        Get
            Return m_expiryDate
        End Get
        Set(value As Date)
            m_expiryDate = value
        End Set
    End Property
    Public Property AccessLevel As String
        Get
            Return m_AccessLevel
        End Get
        Set(value As String)
            m_AccessLevel = value
        End Set
    End Property
End Class
