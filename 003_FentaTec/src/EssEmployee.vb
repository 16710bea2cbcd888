' Holds one employee's record in memory as a plain data object, with no logic beyond storing and
' returning values. Every public property reads and writes its own private field, and the field
' initializers set the defaults a new instance starts with. The values fall into groups: identity
' and device credentials, organisational ids, personal details, self-service login, display text,
' a leave request, and single-day time entries. No method depends on another, so properties can be
' set in any order. The fields are instance state with no locking, so one instance shared across
' threads or requests has no synchronisation.
Imports System.Web
Imports System.Data.SqlClient

Public Class EssEmployee

#Region "Fields"
    ''' <summary>
    ''' Integer fields cannot be Nothing, so a new instance reports 0 here until Id is set; the
    ''' setter takes any value, including negatives.
    ''' </summary>
    Private m_Id As Integer = 0
    ''' <summary>
    ''' String fields start as the empty string rather than Nothing, so a fresh instance's getters
    ''' return "". A setter given Nothing stores it, and the getter then returns Nothing, so callers
    ''' cannot assume a non-null string.
    ''' </summary>
    Private m_EmployeeId As String = ""
    Private m_EmployeeName As String = ""
    Private m_FacilityCode As String = ""
    Private m_CardNumber As String = ""
    ''' <summary>
    ''' Password and the other credential strings are kept exactly as the setter receives them;
    ''' nothing here hashes, trims or checks them.
    ''' </summary>
    Private m_Password As String = ""
    Private m_NumberOfFingerprint As Integer = 0
    Private m_AuthenticationMode As String = ""
    ''' <summary>
    ''' Unlike the other plain string fields, this one starts non-empty: a new instance already
    ''' reports EmployeeStatus as "Active" unless a caller overwrites it.
    ''' </summary>
    Private m_EmployeeStatus As String = "Active"
    ''' <summary>
    ''' These two back read-only properties with no setter, so code outside the class can only read
    ''' them; they report "" and 0 unless something inside the class assigns them.
    ''' </summary>
    Private m_EmployeeIdstr As String = ""
    Private m_EmployeeIdint As Integer = 0
    ''' <summary>
    ''' The byte-array fields start as Nothing, not as empty arrays, so readers must test for
    ''' Nothing before taking Length or indexing.
    ''' </summary>
    Private m_Fingerprint As Byte() = Nothing
    Private m_EmployeeImage As Byte() = Nothing
    ''' <summary>
    ''' The organisational ids default to 0 and are stored without any check that they refer to an
    ''' existing department, rule, shift, group, designation or type.
    ''' </summary>
    Private m_DepartmentId As Integer = 0
    Private m_AttendanceRuleId As Integer = 0
    Private m_ShiftId As Integer = 0
    Private m_HolidayGroupId As Integer = 0
    Private m_DesignationId As Integer = 0
    Private m_EmploymentTypeId As Integer = 0
    ''' <summary>
    ''' Dates are held as text, not DateTime, with placeholder defaults: 1900-01-01 for joining, DOC
    ''' and birth, and 3000-01-01 for DOR. While every value keeps the zero-padded year-month-day
    ''' shape, ordinal string comparison gives date order, e.g. "2023-05-01" sorts before
    ''' "3000-01-01". A value in another format breaks that ordering.
    ''' </summary>
    Private m_DOJ As String = "1900-01-01"
    Private m_DOC As String = "1900-01-01"
    Private m_DOR As String = "3000-01-01"
    Private m_DOB As String = "1900-01-01"
    ''' <summary>
    ''' RecordStatus starts at 1, not 0, so a new instance carries that value from construction.
    ''' </summary>
    Private m_RecordStatus As Integer = 1
    Private m_BloodGroup As String = ""
    Private m_SpouseName As String = ""
    Private m_HealthInsurance As String = ""
    Private m_DrivingLicense As String = ""
    Private m_FatherName As String = ""
    Private m_MotherName As String = ""
    ''' <summary>
    ''' The child counts start at -1 rather than 0, so an untouched instance differs from one where
    ''' zero was set explicitly; any reader summing or displaying these must deal with the negative
    ''' start value.
    ''' </summary>
    Private m_NumberOfMaleChildren As Integer = -1
    Private m_NumberOfFemaleChildren As Integer = -1
    Private m_EmergencyContact As String = ""
    Private m_ContactNumber As String = ""
    Private m_AlternateContactNumber As String = ""
    Private m_EMail As String = ""
    Private m_PersonalEMail As String = ""
    Private m_PermanentAddress As String = ""
    Private m_PresentAddress As String = ""
    Private m_NationalID As String = ""
    Private m_EmployeeSex As String = ""
    Private m_BankAccount As String = ""
    Private m_IncomeTax As String = ""
    Private m_PassportDetails As String = ""
    Private m_ModeOfTransport As String = ""
    Private m_FoodPreference As String = ""
    Private m_Hobbies As String = ""
    ''' <summary>
    ''' The self-service login, password and role are separate fields from CardNumber and Password
    ''' above, so setting one pair leaves the other pair unchanged.
    ''' </summary>
    Private m_ESSLogin As String = ""
    Private m_ESSPassword As String = ""
    Private m_ESSRole As String = ""
    ''' <summary>
    ''' Gender has its own field, separate from m_EmployeeSex, so a value set through one property
    ''' is not visible through the other.
    ''' </summary>
    Private m_Gender As String = ""
    ''' <summary>
    ''' The field name is spelled differently from the EmploymentType property that exposes it;
    ''' search for this spelling when tracing where the value is stored.
    ''' </summary>
    Private m_EmployeementType As String = ""
    ''' <summary>
    ''' DepartmentName and Designation hold text beside the integer DepartmentId and DesignationId;
    ''' nothing keeps the text and the id in step.
    ''' </summary>
    Private m_DepartmentName As String = ""
    Private m_Designation As String = ""
    ''' <summary>
    ''' ContactNo, AltCNumber, OffEmail and PerEmail each have their own field, apart from
    ''' ContactNumber, AlternateContactNumber, EMail and PersonalEMail, so both copies must be
    ''' written if both are read.
    ''' </summary>
    Private m_ContactNo As String = ""
    Private m_AltCNumber As String = ""
    Private m_OffEmail As String = ""
    Private m_PerEmail As String = ""
    ''' <summary>
    ''' Every leave-related value, ids and dates included, is a string with an empty default, so no
    ''' numeric or date validation happens when it is assigned.
    ''' </summary>
    Private m_EmployeeLeaveId As String = ""
    Private m_Duration As String = ""
    Private m_LeaveTypeId As String = ""
    Private m_Status As String = ""
    ''' <summary>
    ''' Totaldays is stored as given and is never derived from FromDate and ToDate, so a caller that
    ''' changes the range must update it too.
    ''' </summary>
    Private m_Totaldays As String = ""
    Private m_FromDate As String = ""
    Private m_ToDate As String = ""
    Private m_Remarks As String = ""
    Private m_Reason As String = ""
    Private m_Leavevalue As String = ""
    ''' <summary>
    ''' The entry id, in-time and out-time are strings with empty defaults; only AttendanceDate
    ''' among these is a typed value.
    ''' </summary>
    Private m_EmployeeODEntryId As String = ""
    Private m_Intime As String = ""
    Private m_OutTime As String = ""
    ''' <summary>
    ''' Without an initializer this DateTime field holds DateTime.MinValue (0001-01-01 00:00:00) on
    ''' a new instance, unlike the text dates above that default to 1900-01-01.
    ''' </summary>
    Private m_AttendanceDate As DateTime

#End Region

#Region "Properties"
    Public Property Id() As Integer
        Get
            ' Returns whatever was last assigned, or 0 on a new instance; no range is enforced.
            Return m_Id
        End Get
        Set(ByVal Value As Integer)
            m_Id = Value
        End Set
    End Property
    Public Property EmployeeId() As String
        Get
            Return m_EmployeeId
        End Get
        Set(ByVal Value As String)
            m_EmployeeId = Value
        End Set
    End Property
    Public Property EmployeeName() As String
        Get
            Return m_EmployeeName
        End Get
        Set(ByVal Value As String)
            m_EmployeeName = Value
        End Set
    End Property
    Public Property FacilityCode() As String
        Get
            Return m_FacilityCode
        End Get
        Set(ByVal Value As String)
            m_FacilityCode = Value
        End Set
    End Property
    Public Property CardNumber() As String
        Get
            Return m_CardNumber
        End Get
        Set(ByVal Value As String)
            m_CardNumber = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property
    Public Property NumberOfFingerprint() As Integer
        Get
            Return m_NumberOfFingerprint
        End Get
        Set(ByVal Value As Integer)
            m_NumberOfFingerprint = Value
        End Set
    End Property
    Public Property AuthenticationMode() As String
        Get
            Return m_AuthenticationMode
        End Get
        Set(ByVal Value As String)
            m_AuthenticationMode = Value
        End Set
    End Property
    Public Property EmployeeStatus() As String
        Get
            Return m_EmployeeStatus
        End Get
        Set(ByVal Value As String)
            ' Any string is accepted, and the setter does not restrict it to a set of values, so
            ' "active" and "Active" are stored as different values.
            m_EmployeeStatus = Value
        End Set
    End Property
    Public ReadOnly Property EmployeeIdstr() As String
        Get
            ' Returns the field's current value; with no setter, this property reports "" for any
            ' instance the class itself has not changed.
            Return m_EmployeeIdstr
        End Get
    End Property
    Public ReadOnly Property EmployeeIdint() As Integer
        Get
            Return m_EmployeeIdint
        End Get
    End Property

    ' <summary>
    '  Property for Fingerprint assign.
    ' </summary>
    Public Property Fingerprint() As Byte()
        Get
            ' The getter hands back the stored array itself, not a copy, so a caller that edits
            ' its elements changes this object's fingerprint data too.
            Return m_Fingerprint
        End Get
        Set(ByVal Value As Byte())
            ' Stores the caller's array reference; later changes the caller makes to that same
            ' array show up here, and Nothing clears the value.
            m_Fingerprint = Value
        End Set
    End Property

    ' <summary>
    '  Property for EmployeeImage assign.
    ' </summary>
    Public Property EmployeeImage() As Byte()
        Get
            ' Like Fingerprint, this returns the stored array reference, so edits through the
            ' result change the stored image bytes.
            Return m_EmployeeImage
        End Get
        Set(ByVal Value As Byte())
            ' Keeps the reference passed in rather than copying the bytes, so the caller and this
            ' object share one array.
            m_EmployeeImage = Value
        End Set
    End Property

    ' <summary>
    '  Property for DepartmentId assign.
    ' </summary>
    Public Property DepartmentId() As Integer
        Get
            Return m_DepartmentId
        End Get
        Set(ByVal Value As Integer)
            m_DepartmentId = Value
        End Set
    End Property

    ' <summary>
    '  Property for AttendanceRuleId assign.
    ' </summary>
    Public Property AttendanceRuleId() As Integer
        Get
            Return m_AttendanceRuleId
        End Get
        Set(ByVal Value As Integer)
            m_AttendanceRuleId = Value
        End Set
    End Property

    ' <summary>
    '  Property for ShiftId assign.
    ' </summary>
    Public Property ShiftId() As Integer
        Get
            Return m_ShiftId
        End Get
        Set(ByVal Value As Integer)
            m_ShiftId = Value
        End Set
    End Property

    ' <summary>
    '  Property for HolidayGroupId assign.
    ' </summary>
    Public Property HolidayGroupId() As Integer
        Get
            Return m_HolidayGroupId
        End Get
        Set(ByVal Value As Integer)
            m_HolidayGroupId = Value
        End Set
    End Property

    ' <summary>
    '  Property for DesignationId assign.
    ' </summary>
    Public Property DesignationId() As Integer
        Get
            Return m_DesignationId
        End Get
        Set(ByVal Value As Integer)
            m_DesignationId = Value
        End Set
    End Property

    ' <summary>
    '  Property for EmploymentTypeId assign.
    ' </summary>
    Public Property EmploymentTypeId() As Integer
        Get
            Return m_EmploymentTypeId
        End Get
        Set(ByVal Value As Integer)
            m_EmploymentTypeId = Value
        End Set
    End Property

    '<summary>
    '  Property for DOJ assign.
    '</summary>
    Public Property DOJ() As String
        Get
            Return m_DOJ
        End Get
        Set(ByVal Value As String)
            ' The setter stores the text unchanged, so a value such as "01/02/2020" is accepted
            ' and sits beside the year-month-day defaults.
            m_DOJ = Value
        End Set
    End Property

    ' <summary>
    '  Property for DOC assign.
    ' </summary>
    Public Property DOC() As String
        Get
            Return m_DOC
        End Get
        Set(ByVal Value As String)
            m_DOC = Value
        End Set
    End Property

    ' <summary>
    '  Property for DOR assign.
    ' </summary>
    Public Property DOR() As String
        Get
            Return m_DOR
        End Get
        Set(ByVal Value As String)
            ' Until set, DOR returns 3000-01-01, a date far later than any real one, so a check
            ' for "date not yet reached" against it passes.
            m_DOR = Value
        End Set
    End Property

    '<summary>
    '  Property for DOB assign.
    '</summary>
    Public Property DOB() As String
        Get
            Return m_DOB
        End Get
        Set(ByVal Value As String)
            m_DOB = Value
        End Set
    End Property

    ' <summary>
    '  Property for RecordStatus assign.
    ' </summary>
    Public Property RecordStatus() As Integer
        Get
            Return m_RecordStatus
        End Get
        Set(ByVal Value As Integer)
            m_RecordStatus = Value
        End Set
    End Property

    ' <summary>
    '  Property for BloodGroup assign.
    ' </summary>
    Public Property BloodGroup() As String
        Get
            Return m_BloodGroup
        End Get
        Set(ByVal Value As String)
            m_BloodGroup = Value
        End Set
    End Property

    ' <summary>
    '  Property for SpouseName assign.
    ' </summary>
    Public Property SpouseName() As String
        Get
            Return m_SpouseName
        End Get
        Set(ByVal Value As String)
            m_SpouseName = Value
        End Set
    End Property

    ' <summary>
    '  Property for HealthInsurance assign.
    ' </summary>
    Public Property HealthInsurance() As String
        Get
            Return m_HealthInsurance
        End Get
        Set(ByVal Value As String)
            m_HealthInsurance = Value
        End Set
    End Property

    ' <summary>
    '  Property for DrivingLicense assign.
    ' </summary>
    Public Property DrivingLicense() As String
        Get
            Return m_DrivingLicense
        End Get
        Set(ByVal Value As String)
            m_DrivingLicense = Value
        End Set
    End Property

    ' <summary>
    '  Property for FatherName assign.
    ' </summary>
    Public Property FatherName() As String
        Get
            Return m_FatherName
        End Get
        Set(ByVal Value As String)
            m_FatherName = Value
        End Set
    End Property

    ' <summary>
    '  Property for MotherName assign.
    ' </summary>
    Public Property MotherName() As String
        Get
            Return m_MotherName
        End Get
        Set(ByVal Value As String)
            m_MotherName = Value
        End Set
    End Property

    ' <summary>
    '  Property for NumberOfMaleChildren assign.
    ' </summary>
    Public Property NumberOfMaleChildren() As Integer
        Get
            Return m_NumberOfMaleChildren
        End Get
        Set(ByVal Value As Integer)
            ' A negative count is accepted unchanged, matching the -1 default; the setter does no
            ' range check.
            m_NumberOfMaleChildren = Value
        End Set
    End Property

    ' <summary>
    '  Property for NumberOfFemaleChildren assign.
    ' </summary>
    Public Property NumberOfFemaleChildren() As Integer
        Get
            Return m_NumberOfFemaleChildren
        End Get
        Set(ByVal Value As Integer)
            ' Set independently of NumberOfMaleChildren; no combined total is stored or computed.
            m_NumberOfFemaleChildren = Value
        End Set
    End Property

    ' <summary>
    '  Property for EmergencyContact assign.
    ' </summary>
    Public Property EmergencyContact() As String
        Get
            Return m_EmergencyContact
        End Get
        Set(ByVal Value As String)
            m_EmergencyContact = Value
        End Set
    End Property

    ' <summary>
    '  Property for ContactNumber assign.
    ' </summary>
    Public Property ContactNumber() As String
        Get
            Return m_ContactNumber
        End Get
        Set(ByVal Value As String)
            m_ContactNumber = Value
        End Set
    End Property

    ' <summary>
    '  Property for AlternateContactNumber assign.
    ' </summary>
    Public Property AlternateContactNumber() As String
        Get
            Return m_AlternateContactNumber
        End Get
        Set(ByVal Value As String)
            m_AlternateContactNumber = Value
        End Set
    End Property

    ' <summary>
    '  Property for EMail assign.
    ' </summary>
    Public Property EMail() As String
        Get
            Return m_EMail
        End Get
        Set(ByVal Value As String)
            m_EMail = Value
        End Set
    End Property

    ' <summary>
    '  Property for PersonalEMail assign.
    ' </summary>
    Public Property PersonalEMail() As String
        Get
            Return m_PersonalEMail
        End Get
        Set(ByVal Value As String)
            m_PersonalEMail = Value
        End Set
    End Property

    ' <summary>
    '  Property for PermanentAddress assign.
    ' </summary>
    Public Property PermanentAddress() As String
        Get
            Return m_PermanentAddress
        End Get
        Set(ByVal Value As String)
            m_PermanentAddress = Value
        End Set
    End Property

    ' <summary>
    '  Property for PresentAddress assign.
    ' </summary>
    Public Property PresentAddress() As String
        Get
            Return m_PresentAddress
        End Get
        Set(ByVal Value As String)
            m_PresentAddress = Value
        End Set
    End Property

    ' <summary>
    '  Property for NationalID assign.
    ' </summary>
    Public Property NationalID() As String
        Get
            Return m_NationalID
        End Get
        Set(ByVal Value As String)
            m_NationalID = Value
        End Set
    End Property

    ' <summary>
    '  Property for EmployeeSex assign.
    ' </summary>
    Public Property EmployeeSex() As String
        Get
            Return m_EmployeeSex
        End Get
        Set(ByVal Value As String)
            m_EmployeeSex = Value
        End Set
    End Property

    ' <summary>
    '  Property for BankAccount assign.
    ' </summary>
    Public Property BankAccount() As String
        Get
            Return m_BankAccount
        End Get
        Set(ByVal Value As String)
            m_BankAccount = Value
        End Set
    End Property

    ' <summary>
    '  Property for IncomeTax assign.
    ' </summary>
    Public Property IncomeTax() As String
        Get
            Return m_IncomeTax
        End Get
        Set(ByVal Value As String)
            m_IncomeTax = Value
        End Set
    End Property

    ' <summary>
    '  Property for PassportDetails assign.
    ' </summary>
    Public Property PassportDetails() As String
        Get
            Return m_PassportDetails
        End Get
        Set(ByVal Value As String)
            m_PassportDetails = Value
        End Set
    End Property

    ' <summary>
    '  Property for ModeOfTransport assign.
    ' </summary>
    Public Property ModeOfTransport() As String
        Get
            Return m_ModeOfTransport
        End Get
        Set(ByVal Value As String)
            m_ModeOfTransport = Value
        End Set
    End Property

    ' <summary>
    '  Property for FoodPreference assign.
    ' </summary>
    Public Property FoodPreference() As String
        Get
            Return m_FoodPreference
        End Get
        Set(ByVal Value As String)
            m_FoodPreference = Value
        End Set
    End Property

    ' <summary>
    '  Property for Hobbies assign.
    ' </summary>
    Public Property Hobbies() As String
        Get
            Return m_Hobbies
        End Get
        Set(ByVal Value As String)
            m_Hobbies = Value
        End Set
    End Property


    Public Property ESSLogin() As String
        Get
            Return m_ESSLogin
        End Get
        Set(ByVal Value As String)
            m_ESSLogin = Value
        End Set
    End Property
    Public Property ESSPassword() As String
        Get
            Return m_ESSPassword
        End Get
        Set(ByVal Value As String)
            m_ESSPassword = Value
        End Set
    End Property

    Public Property ESSRole() As String
        Get
            Return m_ESSRole
        End Get
        Set(ByVal Value As String)
            m_ESSRole = Value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return m_Gender
        End Get
        Set(ByVal Value As String)
            m_Gender = Value
        End Set
    End Property

    Public Property EmploymentType() As String
        Get
            ' Reads the differently spelled field m_EmployeementType; the property name and field
            ' name do not match.
            Return m_EmployeementType
        End Get
        Set(ByVal Value As String)
            m_EmployeementType = Value
        End Set
    End Property

    Public Property DepartmentName() As String
        Get
            Return m_DepartmentName
        End Get
        Set(ByVal Value As String)
            ' Assigning a name here leaves DepartmentId unchanged, so the two can describe
            ' different departments.
            m_DepartmentName = Value
        End Set
    End Property
    Public Property Designation() As String
        Get
            Return m_Designation
        End Get
        Set(ByVal Value As String)
            m_Designation = Value
        End Set
    End Property
    Public Property ContactNo() As String
        Get
            Return m_ContactNo
        End Get
        Set(ByVal Value As String)
            ' Writes only m_ContactNo; ContactNumber keeps its own value.
            m_ContactNo = Value
        End Set
    End Property
    Public Property AltCNumber() As String
        Get
            Return m_AltCNumber
        End Get
        Set(ByVal Value As String)
            m_AltCNumber = Value
        End Set
    End Property
    Public Property OffEmail() As String
        Get
            Return m_OffEmail
        End Get
        Set(ByVal Value As String)
            m_OffEmail = Value
        End Set
    End Property
    Public Property PerEmail() As String
        Get
            Return m_PerEmail
        End Get
        Set(ByVal Value As String)
            m_PerEmail = Value
        End Set
    End Property
    Public Property EmployeeLeaveId() As String
        Get
            Return m_EmployeeLeaveId
        End Get
        Set(ByVal Value As String)
            ' Held as a string even though the other record ids in this class are integers, so
            ' conversion is up to the caller.
            m_EmployeeLeaveId = Value
        End Set
    End Property
    Public Property Duration() As String
        Get
            Return m_Duration
        End Get
        Set(ByVal Value As String)
            m_Duration = Value
        End Set
    End Property

    Public Property LeaveTypeId() As String
        Get
            Return m_LeaveTypeId
        End Get
        Set(ByVal Value As String)
            m_LeaveTypeId = Value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return m_Status
        End Get
        Set(ByVal Value As String)
            m_Status = Value
        End Set
    End Property

    Public Property Totaldays() As String
        Get
            Return m_Totaldays
        End Get
        Set(ByVal Value As String)
            ' Stored as text with no arithmetic; an empty string means the value has not been set.
            m_Totaldays = Value
        End Set
    End Property
    Public Property FromDate() As String
        Get
            Return m_FromDate
        End Get
        Set(ByVal Value As String)
            ' FromDate and ToDate are not checked against each other, so a ToDate earlier than
            ' FromDate is stored as given.
            m_FromDate = Value
        End Set
    End Property

    Public Property ToDate() As String
        Get
            Return m_ToDate
        End Get
        Set(ByVal Value As String)
            m_ToDate = Value
        End Set
    End Property
    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property
    Public Property Reason() As String
        Get
            Return m_Reason
        End Get
        Set(ByVal Value As String)
            m_Reason = Value
        End Set
    End Property
    Public Property Leavevalue() As String
        Get
            Return m_Leavevalue
        End Get
        Set(ByVal Value As String)
            m_Leavevalue = Value
        End Set
    End Property
    '''''''''''''''''''''''''''''' Forget the punchs
    Public Property EmployeeODEntryId() As String
        Get
            ' Returns "" until set; like EmployeeLeaveId, this id is kept as a string.
            Return m_EmployeeODEntryId
        End Get
        Set(ByVal Value As String)
            m_EmployeeODEntryId = Value
        End Set
    End Property
    Public Property Intime() As String
        Get
            ' In-time and out-time are text, so no ordering between them is enforced and any
            ' format is kept as given.
            Return m_Intime
        End Get
        Set(ByVal Value As String)
            m_Intime = Value
        End Set
    End Property
    Public Property OutTime() As String
        Get
            Return m_OutTime
        End Get
        Set(ByVal Value As String)
            m_OutTime = Value
        End Set
    End Property

    Public Property AttendanceDate() As DateTime
        Get
            Return m_AttendanceDate
        End Get
        Set(ByVal Value As DateTime)
            ' DateTime is a value type, so the setter stores a copy of the value, including its
            ' Kind, and later changes to the caller's variable do not affect it.
            m_AttendanceDate = Value
        End Set
    End Property

#End Region


End Class
