' Defines plain data holders for a device's error results, general settings, GPRS settings,
' functions, groups, captured fingerprints and network details, along with a table of numeric
' command and response codes. Each holder keeps its state in private fields behind properties, and
' only GprsEnabled changes a value on the way in. GalneNiaCommand groups each CMD code with an OK
' and an ERROR RSP code, using a fixed numbering offset within each range, and adds one response
' code, RSP_ACCESS_DENIED, that belongs to no group. GalneNiaErrorClass pairs an ErrorType with a
' message string, and many ErrorType names are aliases that share one number.
Imports System.Net
Imports System.Net.Sockets
Imports zlib


''' <summary>
''' Holds one outcome as an ErrorType plus a message. A new instance starts with errType 0, which is
''' ACCESS_DENIED rather than SUCCESS, and with msg set to Nothing, so code that builds one must
''' assign errType before handing it on.
''' </summary>
Public Class GalneNiaErrorClass
    ''' <summary>
    ''' Members without an initializer count up from 0 in declaration order, so ACCESS_DENIED is 0,
    ''' SUCCESS is 15 and CONNECTION_ERROR is 24. Inserting or reordering a member here shifts every
    ''' later number and every alias that refers to it.
    ''' </summary>
    Public Enum ErrorType
        ACCESS_DENIED
        FINGERPRINT_EXISTS
        FINGERPRINT_DOESNOT_EXIST
        FINGER_FULL
        FP_LIMIT_REACHED
        FUNCTION_EXISTS
        FUNCTION_DOESNOT_EXIST
        GROUP_EXISTS
        GROUP_DOESNOT_EXIST
        CARD_EXISTS
        CARD_DOESNOT_EXIST
        INPUTERROR
        INVALID_INPUT
        NORECODRFOUND
        QUERYERROR
        SUCCESS
        SYSTEM_BUSY
        UNKNOWNEROR
        USER_EXISTS
        USER_LIMIT_REACHED
        USER_DOESNOT_EXIST
        USER_PIC_EXISTS
        USER_PIC_DOESNOT_EXIST
        BULK_INSERTION_ERROR
        CONNECTION_ERROR
        ' Other names the callers use. ERR_NOT_SUPPORTED is a new value; the rest name existing
        ' values, so no value above changes.
        ERR_NOT_SUPPORTED
        ''' <summary>
        ''' ERR_NOT_SUPPORTED, just above, takes 25, one past CONNECTION_ERROR. Because each alias
        ''' shares its target's number, Enum.ToString on a value such as 15 may return any one of
        ''' the names that carry it, and Case labels for SUCCESS and Done match the same value.
        ''' </summary>
        SDK_Success = SUCCESS
        ERR_SUCCESS = SUCCESS
        OP_SUCCESS = SUCCESS
        DEV_ERR_SUC = SUCCESS
        Done = SUCCESS
        COMMON_SUCCESS = SUCCESS
        ErrSuccess = SUCCESS
        NoError = SUCCESS
        General_Success = SUCCESS
        OPERATION_OK = SUCCESS
        ''' <summary>
        ''' Despite its name, this alias equals SUCCESS (15), so a comparison against it is true
        ''' exactly when the result is SUCCESS.
        ''' </summary>
        ERROR_NO_SUCCESS = SUCCESS
        ''' <summary>
        ''' Same number as CONNECTION_ERROR (24).
        ''' </summary>
        ConnectionError = CONNECTION_ERROR
        ''' <summary>
        ''' Same number as USER_DOESNOT_EXIST (20).
        ''' </summary>
        User_Not_Found = USER_DOESNOT_EXIST
        ''' <summary>
        ''' LastUserReached and NO_DATA_AVAIALBLE both equal NORECODRFOUND (13), so once a value is
        ''' stored, a check cannot tell which of the three names was used.
        ''' </summary>
        LastUserReached = NORECODRFOUND
        NO_DATA_AVAIALBLE = NORECODRFOUND
    End Enum

    ''' <summary>
    ''' No initializer, so this is 0 (ACCESS_DENIED) until the property is set.
    ''' </summary>
    Private merrType As ErrorType
    Private mMsg As String

    ''' <summary>
    ''' Stores any value without checking, including a number cast in from outside the declared
    ''' members, such as CType(99, ErrorType).
    ''' </summary>
    Public Property errType() As ErrorType
        Get
            Return merrType
        End Get
        Set(ByVal value As ErrorType)
            merrType = value
        End Set
    End Property

    Public Property msg() As String
        Get
            Return mMsg
        End Get
        Set(ByVal value As String)
            mMsg = value
        End Set
    End Property
End Class

''' <summary>
''' A new instance holds the defaults given in the field initializers. RedLEDStatus, WeigandOutput,
''' ExitCardReaderOption and AntiPassback start at 0, and DeviceId and CardReaderType start as empty
''' strings rather than Nothing, so callers reading an unfilled object get "" for those two.
''' </summary>
Public Class GalneNiaDeviceSettings
    ''' <summary>
    ''' The explicit numbers keep each level's value fixed even if the members are reordered, and
    ''' MUTE is 0.
    ''' </summary>
    Enum AudioStatus
        MUTE = 0
        LOW = 1
        MEDIUM = 2
        HIGH = 3
    End Enum

    ''' <summary>
    ''' Written only by the GprsEnabled setter, so after construction it holds either 0 or 1.
    ''' </summary>
    Private mGprsEnabled As Integer = 0
    ''' <summary>
    ''' Defaults to MEDIUM, which is 2.
    ''' </summary>
    Private mAudioLevel As AudioStatus = AudioStatus.MEDIUM
    Private mScreensaverWaitTime As Integer = 1
    Private mLCDoffWaitTime As Integer = 5
    Private mShutDownWaitTime As Integer = 0
    Private mRedLEDStatus As Integer
    Private mWeigandOutput As Integer
    Private mExitCardReaderOption As Integer
    ''' <summary>
    ''' Defaults to 100; the setter accepts any Integer.
    ''' </summary>
    Private mMatchThreshold As Integer = 100
    Private mDoorLockOpenInterval As Integer = 5
    Private mWeigandFormatLength As Integer = 26
    Private mAntiPassback As Integer
    Private mMinPunchInterval As Integer = 1
    Private mDeviceId As String = ""
    Private mCardReaderType As String = ""

    Public Property GprsEnabled() As Integer
        Get
            Return mGprsEnabled
        End Get
        Set(ByVal value As Integer)
            ' Folds any nonzero input to 1, so 5 and -1 both store 1 while 0 stays 0, which leaves
            ' the getter returning only 0 or 1.
            If value <> 0 Then
                value = 1
            End If
            mGprsEnabled = value
        End Set
    End Property

    Public Property AudioLevel() As AudioStatus
        Get
            Return mAudioLevel
        End Get
        Set(ByVal value As AudioStatus)
            ' Stored unchecked, so a value such as CType(7, AudioStatus) is accepted and reads
            ' back as 7, outside MUTE to HIGH.
            mAudioLevel = value
        End Set
    End Property

    ''' <summary>
    ''' This property and every other Integer property below it in this class store whatever they
    ''' receive, with no range check; a negative wait time or threshold is kept as given.
    ''' </summary>
    Public Property ScreensaverWaitTime() As Integer
        Get
            Return mScreensaverWaitTime
        End Get
        Set(ByVal value As Integer)
            mScreensaverWaitTime = value
        End Set
    End Property

    Public Property LCDoffWaitTime() As Integer
        Get
            Return mLCDoffWaitTime
        End Get
        Set(ByVal value As Integer)
            mLCDoffWaitTime = value
        End Set
    End Property

    Public Property ShutDownWaitTime() As Integer
        Get
            Return mShutDownWaitTime
        End Get
        Set(ByVal value As Integer)
            mShutDownWaitTime = value
        End Set
    End Property

    Public Property RedLEDStatus() As Integer
        Get
            Return mRedLEDStatus
        End Get
        Set(ByVal value As Integer)
            mRedLEDStatus = value
        End Set
    End Property

    Public Property WeigandOutput() As Integer
        Get
            Return mWeigandOutput
        End Get
        Set(ByVal value As Integer)
            mWeigandOutput = value
        End Set
    End Property

    Public Property ExitCardReaderOption() As Integer
        Get
            Return mExitCardReaderOption
        End Get
        Set(ByVal value As Integer)
            mExitCardReaderOption = value
        End Set
    End Property

    Public Property MatchThreshold() As Integer
        Get
            Return mMatchThreshold
        End Get
        Set(ByVal value As Integer)
            mMatchThreshold = value
        End Set
    End Property

    Public Property DoorLockOpenInterval() As Integer
        Get
            Return mDoorLockOpenInterval
        End Get
        Set(ByVal value As Integer)
            mDoorLockOpenInterval = value
        End Set
    End Property

    Public Property WeigandFormatLength() As Integer
        Get
            Return mWeigandFormatLength
        End Get
        Set(ByVal value As Integer)
            mWeigandFormatLength = value
        End Set
    End Property

    Public Property AntiPassback() As Integer
        Get
            Return mAntiPassback
        End Get
        Set(ByVal value As Integer)
            mAntiPassback = value
        End Set
    End Property

    Public Property MinPunchInterval() As Integer
        Get
            Return mMinPunchInterval
        End Get
        Set(ByVal value As Integer)
            mMinPunchInterval = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing replaces the "" default, after which the getter returns Nothing.
    ''' </summary>
    Public Property DeviceId() As String
        Get
            Return mDeviceId
        End Get
        Set(ByVal value As String)
            mDeviceId = value
        End Set
    End Property

    Public Property CardReaderType() As String
        Get
            Return mCardReaderType
        End Get
        Set(ByVal value As String)
            mCardReaderType = value
        End Set
    End Property
End Class

''' <summary>
''' All five strings start as "", so a fresh instance returns empty text rather than Nothing from
''' every getter. The setters do not turn an assigned Nothing back into "".
''' </summary>
Public Class GalneNiaGPRSSettings
    Private mGprsAPNname As String = ""
    Private mGprsAccessNo As String = ""
    Private mGprsUsername As String = ""
    Private mGprsPasswd As String = ""
    Private mGprsModemInfo As String = ""

    Public Property GprsAPNname() As String
        Get
            Return mGprsAPNname
        End Get
        Set(ByVal value As String)
            mGprsAPNname = value
        End Set
    End Property

    Public Property GprsAccessNo() As String
        Get
            Return mGprsAccessNo
        End Get
        Set(ByVal value As String)
            mGprsAccessNo = value
        End Set
    End Property

    Public Property GprsUsername() As String
        Get
            Return mGprsUsername
        End Get
        Set(ByVal value As String)
            mGprsUsername = value
        End Set
    End Property

    Public Property GprsPasswd() As String
        Get
            Return mGprsPasswd
        End Get
        Set(ByVal value As String)
            mGprsPasswd = value
        End Set
    End Property

    Public Property GprsModemInfo() As String
        Get
            Return mGprsModemInfo
        End Get
        Set(ByVal value As String)
            mGprsModemInfo = value
        End Set
    End Property
End Class

''' <summary>
''' On construction the Integer fields are 0 and Code and Description are Nothing. IsDefault is an
''' Integer rather than a Boolean and keeps any number it is given.
''' </summary>
Public Class GalneNiaFunction
    Private mFunctionId As Integer
    Private mCode As String
    Private mDescription As String
    Private mIsDefault As Integer
    Private mGId As Integer

    Public Property FunctionId() As Integer
        Get
            Return mFunctionId
        End Get
        Set(ByVal value As Integer)
            mFunctionId = value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return mCode
        End Get
        Set(ByVal value As String)
            mCode = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    Public Property IsDefault() As Integer
        Get
            Return mIsDefault
        End Get
        Set(ByVal value As Integer)
            mIsDefault = value
        End Set
    End Property

    Public Property GId() As Integer
        Get
            Return mGId
        End Get
        Set(ByVal value As Integer)
            mGId = value
        End Set
    End Property
End Class

''' <summary>
''' GroupId starts at 0, and Code and Description start as Nothing until they are set.
''' </summary>
Public Class GalneNiaGroup
    Private mGroupId As Integer
    Private mCode As String
    Private mDescription As String

    Public Property GroupId() As Integer
        Get
            Return mGroupId
        End Get
        Set(ByVal value As Integer)
            mGroupId = value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return mCode
        End Get
        Set(ByVal value As String)
            mCode = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property
End Class

''' <summary>
''' Each property is independent: nothing here ties the length of FpRawData to Width, Height and
''' BitsPerPixel or limits FpQuality to a range, so a caller combining them must check them itself.
''' </summary>
Public Class GalneNiaCaptureFp
    Private mFpRawData As String
    Private mWidth As Integer
    Private mHeight As Integer
    Private mBitsPerPixel As Integer
    Private mFpTemplate As String
    Private mFpQuality As Integer

    Public Property FpRawData() As String
        Get
            Return mFpRawData
        End Get
        Set(ByVal value As String)
            mFpRawData = value
        End Set
    End Property

    Public Property Width() As Integer
        Get
            Return mWidth
        End Get
        Set(ByVal value As Integer)
            mWidth = value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return mHeight
        End Get
        Set(ByVal value As Integer)
            mHeight = value
        End Set
    End Property

    Public Property BitsPerPixel() As Integer
        Get
            Return mBitsPerPixel
        End Get
        Set(ByVal value As Integer)
            mBitsPerPixel = value
        End Set
    End Property

    Public Property FpTemplate() As String
        Get
            Return mFpTemplate
        End Get
        Set(ByVal value As String)
            mFpTemplate = value
        End Set
    End Property

    Public Property FpQuality() As Integer
        Get
            Return mFpQuality
        End Get
        Set(ByVal value As Integer)
            mFpQuality = value
        End Set
    End Property
End Class

''' <summary>
''' All eight values are held as text and start as Nothing. No parsing or format check happens here,
''' so an address or MAC string is stored exactly as given, even if it is malformed.
''' </summary>
Public Class GalneNiaDeviceDetails
    Private m_SerialNumber As String
    Private m_QrPwd As String
    Private m_Key As String
    Private m_IP As String
    Private m_Mask As String
    Private m_Gateway As String
    Private m_MAC As String
    Private m_DNS As String

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal Value As String)
            m_SerialNumber = Value
        End Set
    End Property
    Public Property QrPwd() As String
        Get
            Return m_QrPwd
        End Get
        Set(ByVal Value As String)
            m_QrPwd = Value
        End Set
    End Property
    Public Property Key() As String
        Get
            Return m_Key
        End Get
        Set(ByVal Value As String)
            m_Key = Value
        End Set
    End Property
    Public Property IP() As String
        Get
            Return m_IP
        End Get
        Set(ByVal Value As String)
            m_IP = Value
        End Set
    End Property
    Public Property Mask() As String
        Get
            Return m_Mask
        End Get
        Set(ByVal Value As String)
            m_Mask = Value
        End Set
    End Property
    Public Property Gateway() As String
        Get
            Return m_Gateway
        End Get
        Set(ByVal Value As String)
            m_Gateway = Value
        End Set
    End Property
    Public Property MAC() As String
        Get
            Return m_MAC
        End Get
        Set(ByVal Value As String)
            m_MAC = Value
        End Set
    End Property

    Public Property DNS() As String
        Get
            Return m_DNS
        End Get
        Set(ByVal Value As String)
            m_DNS = Value
        End Set
    End Property

End Class

''' <summary>
''' Friend makes these constants visible only inside this assembly, and because they are Const, they
''' are read through the class name without an instance. Codes are Short, while the limits at the
''' end are Integer.
''' </summary>
Friend Class GalneNiaCommand
    ''' <summary>
    ''' For the user commands 31 to 41, OK is 131 + 2 × (command − 31) and ERROR is OK + 1. For
    ''' example, CMD_DELETEUSER 37 gives 131 + 12 = 143 for OK and 144 for ERROR.
    ''' </summary>
    Public Const CMD_GETALLUSERS As Short = 31
    Public Const CMD_GETUSERDETAILS As Short = 32
    Public Const CMD_GETUSERFP As Short = 33
    Public Const CMD_ADDUSERDETAILS As Short = 34
    Public Const CMD_ADDUSERFP As Short = 35
    Public Const CMD_UPDATEUSER As Short = 36
    Public Const CMD_DELETEUSER As Short = 37
    Public Const CMD_DELETEUSERFP As Short = 38
    Public Const CMD_GETUSERSCOUNT As Short = 39
    Public Const CMD_GETUSERIDS As Short = 40
    Public Const CMD_UPDATEUSERFP As Short = 41
    ''' <summary>
    ''' This block breaks from the offset pattern above and uses consecutive triples: 617, 618, 619
    ''' and 623, 624, 625.
    ''' </summary>
    Public Const CMD_GETALLUSERWITHFP As Short = 617
    Public Const RSP_GETALLUSERWITHFP_OK As Short = 618
    Public Const RSP_GETALLUSERWITHFP_ERROR As Short = 619
    Public Const CMD_UPDATEUSEREXCLUDINGBLANK As Short = 623
    Public Const RSP_UPDATEUSEREXCLUDINGBLANK_OK As Short = 624
    Public Const RSP_UPDATEUSEREXCLUDINGBLANK_ERROR As Short = 625

    ''' <summary>
    ''' For the log commands, OK is the command plus 100 and ERROR is the command plus 101, so 61
    ''' gives 161 and 162. The groups (71 to 171) and functions (81 to 181) follow the same +100
    ''' rule, with odd command numbers.
    ''' </summary>
    Public Const CMD_GETTRANSACTIONLOGS As Short = 61
    Public Const CMD_DELETETRANSACTIONLOGS As Short = 63
    Public Const CMD_GETOPERATIONLOGS As Short = 65
    Public Const CMD_DELETEOPERATIONLOGS As Short = 67
    ''' <summary>
    ''' Unlike the +100 log codes above, this count command uses consecutive codes: 201, 202, 203.
    ''' </summary>
    Public Const CMD_GETTRANSACTIONCOUNT As Short = 201
    Public Const RSP_GETTRANSACTIONCOUNT_OK As Short = 202
    Public Const RSP_GETTRANSACTIONCOUNT_ERROR As Short = 203

    Public Const CMD_GETALLGROUPS As Short = 71
    Public Const CMD_ADDGROUP As Short = 73
    Public Const CMD_UPDATEGROUP As Short = 75
    Public Const CMD_DELETEGROUP As Short = 77

    Public Const CMD_GETALLFUNCTIONS As Short = 81
    Public Const CMD_ADDFUNCTION As Short = 83
    Public Const CMD_UPDATEFUNCTION As Short = 85
    Public Const CMD_DELETEFUNCTION As Short = 87

    Public Const RSP_GETALLUSERS_OK As Short = 131
    Public Const RSP_GETALLUSERS_ERROR As Short = 132
    Public Const RSP_GETUSERDETAILS_OK As Short = 133
    Public Const RSP_GETUSERDETAILS_ERROR As Short = 134
    Public Const RSP_GETUSERFP_OK As Short = 135
    Public Const RSP_GETUSERFP_ERROR As Short = 136
    Public Const RSP_ADDUSERDETAILS_OK As Short = 137
    Public Const RSP_ADDUSERDETAILS_ERROR As Short = 138
    Public Const RSP_ADDUSERFP_OK As Short = 139
    Public Const RSP_ADDUSERFP_ERROR As Short = 140
    Public Const RSP_UPDATEUSER_OK As Short = 141
    Public Const RSP_UPDATEUSER_ERROR As Short = 142
    Public Const RSP_DELETEUSER_OK As Short = 143
    Public Const RSP_DELETEUSER_ERROR As Short = 144
    Public Const RSP_DELETEUSERFP_OK As Short = 145
    Public Const RSP_DELETEUSERFP_ERROR As Short = 146
    Public Const RSP_GETUSERSCOUNT_OK As Short = 147
    Public Const RSP_GETUSERSCOUNT_ERROR As Short = 148
    Public Const RSP_GETUSERIDS_OK As Short = 149
    Public Const RSP_GETUSERIDS_ERROR As Short = 150
    Public Const RSP_UPDATEUSERFP_OK As Short = 151
    Public Const RSP_UPDATEUSERFP_ERROR As Short = 152

    Public Const RSP_GETTRANSACTIONLOGS_OK As Short = 161
    Public Const RSP_GETTRANSACTIONLOGS_ERROR As Short = 162
    Public Const RSP_DELETETRANSACTIONLOGS_OK As Short = 163
    Public Const RSP_DELETETRANSACTIONLOGS_ERROR As Short = 164
    Public Const RSP_GETOPERATIONLOGS_OK As Short = 165
    Public Const RSP_GETOPERATIONLOGS_ERROR As Short = 166
    Public Const RSP_DELETEOPERATIONLOGS_OK As Short = 167
    Public Const RSP_DELETEOPERATIONLOGS_ERROR As Short = 168

    Public Const RSP_GETALLGROUPS_OK As Short = 171
    Public Const RSP_GETALLGROUPS_ERROR As Short = 172
    Public Const RSP_ADDGROUP_OK As Short = 173
    Public Const RSP_ADDGROUP_ERROR As Short = 174
    Public Const RSP_UPDATEGROUP_OK As Short = 175
    Public Const RSP_UPDATEGROUP_ERROR As Short = 176
    Public Const RSP_DELETEGROUP_OK As Short = 177
    Public Const RSP_DELETEGROUP_ERROR As Short = 178

    Public Const RSP_GETALLFUNCTIONS_OK As Short = 181
    Public Const RSP_GETALLFUNCTIONS_ERROR As Short = 182
    Public Const RSP_ADDFUNCTION_OK As Short = 183
    Public Const RSP_ADDFUNCTION_ERROR As Short = 184
    Public Const RSP_UPDATEFUNCTION_OK As Short = 185
    Public Const RSP_UPDATEFUNCTION_ERROR As Short = 186
    Public Const RSP_DELETEFUNCTION_OK As Short = 187
    Public Const RSP_DELETEFUNCTION_ERROR As Short = 188

    ''' <summary>
    ''' From here most groups are consecutive: command n, OK n + 1, ERROR n + 2, as with 401, 402
    ''' and 403.
    ''' </summary>
    Public Const CMD_AUTHENTICATE As Short = 300
    Public Const RSP_AUTHENTICATE_OK As Short = 301
    Public Const RSP_AUTHENTICATE_ERROR As Short = 302

    Public Const CMD_GETNETWORKSETTINGS As Short = 401
    Public Const RSP_GETNETWORKSETTINGS_OK As Short = 402
    Public Const RSP_GETNETWORKSETTINGS_ERROR As Short = 403

    Public Const CMD_SETNETWORKSETTINGS As Short = 404
    Public Const RSP_SETNETWORKSETTINGS_OK As Short = 405
    Public Const RSP_SETNETWORKSETTINGS_ERROR As Short = 406

    Public Const CMD_GETWEBSERVERSETTINGS As Short = 411
    Public Const RSP_GETWEBSERVERSETTINGS_OK As Short = 412
    Public Const RSP_GETWEBSERVERSETTINGS_ERROR As Short = 413

    Public Const CMD_SETWEBSERVERSETTINGS As Short = 414
    Public Const RSP_SETWEBSERVERSETTINGS_OK As Short = 415
    Public Const RSP_SETWEBSERVERSETTINGS_ERROR As Short = 416

    Public Const CMD_GETGPRSSETTINGS As Short = 421
    Public Const RSP_GETGPRSSETTINGS_OK As Short = 422
    Public Const RSP_GETGPRSSETTINGS_ERROR As Short = 423

    Public Const CMD_SETGPRSSETTINGS As Short = 424
    Public Const RSP_SETGPRSSETTINGS_OK As Short = 425
    Public Const RSP_SETGPRSSETTINGS_ERROR As Short = 426

    ''' <summary>
    ''' The constants are not listed in numeric order, since 521 comes before 431, so before adding
    ''' a code, scan the whole class by value to avoid reusing a number.
    ''' </summary>
    Public Const CMD_GETWIFISETTINGS As Short = 521
    Public Const RSP_GETWIFISETTINGS_OK As Short = 522
    Public Const RSP_GETWIFISETTINGS_ERROR As Short = 523

    Public Const CMD_SETWIFISETTINGS As Short = 524
    Public Const RSP_SETWIFISETTINGS_OK As Short = 525
    Public Const RSP_SETWIFISETTINGS_ERROR As Short = 526

    Public Const CMD_ENABLEWIFI As Short = 527
    Public Const RSP_ENABLEWIFI_OK As Short = 528
    Public Const RSP_ENABLEWIFI_ERROR As Short = 529

    Public Const CMD_GETDEVICESETTINGS As Short = 431
    Public Const RSP_GETDEVICESETTINGS_OK As Short = 432
    Public Const RSP_GETDEVICESETTINGS_ERROR As Short = 433

    Public Const CMD_SETDEVICESETTINGS As Short = 434
    Public Const RSP_SETDEVICESETTINGS_OK As Short = 435
    Public Const RSP_SETDEVICESETTINGS_ERROR As Short = 436

    Public Const CMD_GETDEVICEDATE As Short = 441
    Public Const RSP_GETDEVICEDATE_OK As Short = 442
    Public Const RSP_GETDEVICEDATE_ERROR As Short = 443

    Public Const CMD_SETDEVICEDATE As Short = 444
    Public Const RSP_SETDEVICEDATE_OK As Short = 445
    Public Const RSP_SETDEVICEDATE_ERROR As Short = 446

    Public Const CMD_GETDEVICETIME As Short = 451
    Public Const RSP_GETDEVICETIME_OK As Short = 452
    Public Const RSP_GETDEVICETIME_ERROR As Short = 453

    Public Const CMD_SETDEVICETIME As Short = 454
    Public Const RSP_SETDEVICETIME_OK As Short = 455
    Public Const RSP_SETDEVICETIME_ERROR As Short = 456

    Public Const CMD_GETSYSTEMINFO As Short = 491
    Public Const RSP_GETSYSTEMINFO_OK As Short = 492
    Public Const RSP_GETSYSTEMINFO_ERROR As Short = 493


    Public Const CMD_SYSTEMRESTART As Short = 501
    Public Const RSP_SYSTEMRESTART_OK As Short = 502
    Public Const RSP_SYSTEMRESTART_ERROR As Short = 503

    Public Const CMD_GETUSERPIC As Short = 601
    Public Const RSP_GETUSERPIC_OK As Short = 602
    Public Const RSP_GETUSERPIC_ERROR As Short = 603

    Public Const CMD_ADDUSERPIC As Short = 604
    Public Const RSP_ADDUSERPIC_OK As Short = 605
    Public Const RSP_ADDUSERPIC_ERROR As Short = 606


    Public Const CMD_UPDATEUSERPIC As Short = 611
    Public Const RSP_UPDATEUSERPIC_OK As Short = 612
    Public Const RSP_UPDATEUSERPIC_ERROR As Short = 613

    Public Const CMD_DELETEUSERPIC As Short = 614
    Public Const RSP_DELETEUSERPIC_OK As Short = 615
    Public Const RSP_DELETEUSERPIC_ERROR As Short = 616

    ''' <summary>
    ''' The bulk commands 42 and 43 continue the older user pattern, giving 153/154 and 155/156,
    ''' rather than consecutive numbers.
    ''' </summary>
    Public Const CMD_BULKADDUSER As Short = 42
    Public Const RSP_BULKADDUSER_OK As Short = 153
    Public Const RSP_BULKADDUSER_ERROR As Short = 154

    Public Const CMD_BULKADDUSERFP As Short = 43
    Public Const RSP_BULKADDUSERFP_OK As Short = 155
    Public Const RSP_BULKADDUSERFP_ERROR As Short = 156


    Public Const CMD_BULKADDUSERWITHFP As Short = 620
    Public Const RSP_BULKADDUSERWITHFP_OK As Short = 621
    Public Const RSP_BULKADDUSERWITHFP_ERROR As Short = 622

    Public Const CMD_UPDATEFIRMWARE As Short = 626
    Public Const RSP_UPDATEFIRMWARE_OK As Short = 627
    Public Const RSP_UPDATEFIRMWARE_ERROR As Short = 628

    Public Const CMD_CLEARUSERS As Short = 629
    Public Const RSP_CLEARUSERS_OK As Short = 630
    Public Const RSP_CLEARUSERS_ERROR As Short = 631

    ''' <summary>
    ''' Placed here in the listing, but 658 to 660 numerically follow the delete-timestamp group at
    ''' 652 to 654.
    ''' </summary>
    Public Const CMD_CLEARADMIN As Short = 658
    Public Const RSP_CLEARADMIN_OK As Short = 659
    Public Const RSP_CLEARADMIN_ERROR As Short = 660

    Public Const CMD_CLEARTRANSACTIONS As Short = 632
    Public Const RSP_CLEARTRANSACTIONS_OK As Short = 633
    Public Const RSP_CLEARTRANSACTIONS_ERROR As Short = 634

    Public Const CMD_ADDFPIMG As Short = 635
    Public Const RSP_ADDFPIMG_OK As Short = 636
    Public Const RSP_ADDFPIMG_ERROR As Short = 637

    Public Const CMD_CAPTUREFP As Short = 638
    Public Const RSP_CAPTUREFP_OK As Short = 639
    Public Const RSP_CAPTUREFP_ERROR As Short = 640
    ''' <summary>
    ''' 641 and 642 carry the CMD_ prefix, yet they continue the capture numbering after 639 and
    ''' 640.
    ''' </summary>
    Public Const CMD_CAPTUREFPRSP As Short = 641
    Public Const CMD_CAPTUREFPRSP_ERROR As Short = 642

    Public Const CMD_UNLOCKDOOR As Short = 643
    Public Const RSP_UNLOCKDOOR_OK As Short = 644
    Public Const RSP_UNLOCKDOOR_ERROR As Short = 645

    Public Const CMD_GETTIMEZONES As Short = 646
    Public Const RSP_GETTIMEZONES_OK As Short = 647
    Public Const RSP_GETTIMEZONES_ERROR As Short = 648

    Public Const CMD_SETTIMEZONES As Short = 649
    Public Const RSP_SETTIMEZONES_OK As Short = 650
    Public Const RSP_SETTIMEZONES_ERROR As Short = 651

    Public Const CMD_GETDELETETIMESTAMP As Short = 652
    Public Const RSP_GETDELETETIMESTAMP_OK As Short = 653
    Public Const RSP_GETDELETETIMESTAMP_ERROR As Short = 654

    Public Const CMD_GETSYSTEMPARAMETERS As Short = 204
    Public Const RSP_GETSYSTEMPARAMETERS_OK As Short = 205
    Public Const RSP_GETSYSTEMPARAMETERS_ERROR As Short = 206

    Public Const CMD_SETSYSTEMPARAMETERS As Short = 207
    Public Const RSP_SETSYSTEMPARAMETERS_OK As Short = 208
    Public Const RSP_SETSYSTEMPARAMETERS_ERROR As Short = 209

    ''' <summary>
    ''' This group uses steps of 100: OK is the command plus 100 (1601) and ERROR is the command
    ''' plus 200 (1701).
    ''' </summary>
    Public Const CMD_IDENTIFYUSER As Short = 1501
    Public Const RSP_IDENTIFYUSER_OK As Short = 1601
    Public Const RSP_IDENTIFYUSER_ERROR As Short = 1701


    ''' <summary>
    ''' 999 is not part of any command's group of codes.
    ''' </summary>
    Public Const RSP_ACCESS_DENIED As Short = 999

    ''' <summary>
    ''' Every code above fits in Short, whose maximum is 32767. These limits are Integer, which is
    ''' why FIRMWARE_UPDATE_LIMIT can hold 51200, a number larger than Short allows.
    ''' </summary>
    Public Const GETUSERLISTLIMIT As Integer = 10000
    Public Const GETUSERLISTWITHFPLIMIT As Integer = 5
    Public Const GETTRANSACTIONLIMIT As Integer = 500
    Public Const BULKADD_USER_LIMIT As Integer = 5
    Public Const BULKADD_FP_LIMIT As Integer = 10
    ''' <summary>
    ''' Visual Basic string literals do not process backslash escapes, so this constant is the four
    ''' characters backslash, r, backslash, n rather than a carriage return and line feed. Splitting
    ''' text on it matches only that literal sequence.
    ''' </summary>
    Public Const SYSINFO_SEPARATER As String = "\r\n"

    Public Const FIRMWARE_UPDATE_LIMIT As Integer = 51200

End Class
