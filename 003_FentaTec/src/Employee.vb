''' <summary>
''' Holds one employee's record as plain fields: identity and card data, biometric and photo byte
''' arrays, integer ids linking to departments, shifts, rules and holiday groups, dates kept as
''' text, and personal details. Nearly every property just reads or writes its backing field. The
''' exception is EmployeeId, whose setter stores the text and then calls SplitEmployeeId to derive
''' the read-only EmployeeIdstr prefix and EmployeeIdint number. The field initializers give each
''' new instance its starting values, so unset properties read as those values rather than as
''' Nothing.
''' </summary>
Public Class Employee
    ''' <summary>
    ''' Every field here has an initializer, so a freshly constructed Employee reads empty strings
    ''' and zero ids rather than Nothing; only the three byte arrays start as Nothing.
    ''' </summary>
    Dim m_Id As Integer = 0
    Dim m_EmployeeId As String = ""
    Dim m_EmployeeName As String = ""
    Dim m_FacilityCode As String = ""
    Dim m_CardNumber As String = ""
    Dim m_Password As String = ""

    Dim m_NumberOfFingerprint As Integer = 0
    Dim m_FaceCount As Integer = 0
    Dim m_AuthenticationMode As String = ""
    ''' <summary>
    ''' A new record starts with the status "Active"; nothing in this class checks or limits the
    ''' values assigned later.
    ''' </summary>
    Dim m_EmployeeStatus As String = "Active"
    ''' <summary>
    ''' Prefix text and trailing number split from m_EmployeeId. They are written only by the
    ''' EmployeeId setter through SplitEmployeeId and exposed read-only, so they follow the id only
    ''' when it is assigned through that property.
    ''' </summary>
    Dim m_EmployeeIdstr As String = ""
    Dim m_EmployeeIdint As Integer = 0
    ''' <summary>
    ''' Nothing means no data assigned. The properties return and store the array reference itself,
    ''' so changes a caller makes to the array's contents show up in this object.
    ''' </summary>
    Dim m_Fingerprint() As Byte = Nothing
    Dim m_Face() As Byte = Nothing
    Dim m_EmployeeImage() As Byte = Nothing
    Dim m_DepartmentId As Integer = 0
    Dim m_AttendanceRuleId As Integer = 0
    Dim m_ShiftId As Integer = 0
    Dim m_HolidayGroupId1 As Integer = 0
    Dim m_HolidayGroupId2 As Integer = 0
    Dim m_DesignationId As Integer = 0
    Dim m_EmploymentTypeId As Integer = 0
    ''' <summary>
    ''' Dates are held as strings, not Date, so no format or range is checked on assignment; any
    ''' parsing is left to the code that reads them.
    ''' </summary>
    Dim m_DOJ As String = "1900-01-01"
    Dim m_DOC As String = "1900-01-01"
    Dim m_DOR As String = "3000-01-01"
    Dim m_DOB As String = "1900-01-01"
    Dim m_RecordStatus As Integer = 1

    Dim m_BloodGroup As String = ""
    Dim m_SpouseName As String = ""
    Dim m_HealthInsurance As String = ""
    Dim m_DrivingLicense As String = ""
    Dim m_FatherName As String = ""
    Dim m_MotherName As String = ""
    ''' <summary>
    ''' The child counts start at -1 rather than 0, so an unset count stays distinguishable from a
    ''' stated count of zero.
    ''' </summary>
    Dim m_NumberOfMaleChildren As Integer = -1
    Dim m_NumberOfFemaleChildren As Integer = -1
    Dim m_EmergencyContact As String = ""
    Dim m_ContactNumber As String = ""
    Dim m_AlternateContactNumber As String = ""
    Dim m_EMail As String = ""
    Dim m_PersonalEMail As String = ""
    Dim m_PermanentAddress As String = ""
    Dim m_PresentAddress As String = ""
    Dim m_NationalID As String = ""
    Dim m_EmployeeSex As String = ""
    Dim m_BankAccount As String = ""
    Dim m_IncomeTax As String = ""
    Dim m_PassportDetails As String = ""
    Dim m_ModeOfTransport As String = ""
    Dim m_FoodPreference As String = ""
    Dim m_Hobbies As String = ""
    Dim m_ESSLogin As String = ""
    Dim m_ESSPassword As String = ""
    Dim m_ESSRole As String = ""
    Dim m_ShiftRosterId As Integer = 0

    Public Property Id As Integer
        Get
            Return m_Id
        End Get
        Set(value As Integer)
            m_Id = value
        End Set
    End Property
    Public Property EmployeeId As String
        Get
            Return m_EmployeeId
        End Get
        Set(value As String)
            m_EmployeeId = value
            ' The raw id is stored before splitting. A Nothing value therefore is kept, but then
            ' throws from Trim. The prefix and number are cleared first, so a part the new id lacks
            ' reads as empty or zero, and a failing split leaves them cleared or partly filled.
            m_EmployeeIdstr = ""
            m_EmployeeIdint = 0
            ' m_EmployeeId is passed by value, so the trim inside SplitEmployeeId does not change
            ' the stored id: " EMP7 " is kept as given, while the prefix becomes "EMP" and the
            ' number 7.
            SplitEmployeeId(m_EmployeeId, m_EmployeeIdstr, m_EmployeeIdint)
        End Set
    End Property
    Public Property EmployeeName As String
        Get
            Return m_EmployeeName
        End Get
        Set(value As String)
            m_EmployeeName = value
        End Set
    End Property
    Public Property FacilityCode As String
        Get
            Return m_FacilityCode
        End Get
        Set(value As String)
            m_FacilityCode = value
        End Set
    End Property
    Public Property CardNumber As String
        Get
            Return m_CardNumber
        End Get
        Set(value As String)
            m_CardNumber = value
        End Set
    End Property
    Public Property Password As String
        Get
            Return m_Password
        End Get
        Set(value As String)
            m_Password = value
        End Set
    End Property

    Public Property NumberOfFingerprint As Integer
        Get
            Return m_NumberOfFingerprint
        End Get
        Set(value As Integer)
            m_NumberOfFingerprint = value
        End Set
    End Property
    Public Property FaceCount As Integer
        Get
            Return m_FaceCount
        End Get
        Set(value As Integer)
            m_FaceCount = value
        End Set
    End Property
    Public Property AuthenticationMode As String
        Get
            Return m_AuthenticationMode
        End Get
        Set(value As String)
            m_AuthenticationMode = value
        End Set
    End Property
    Public Property EmployeeStatus As String
        Get
            Return m_EmployeeStatus
        End Get
        Set(value As String)
            m_EmployeeStatus = value
        End Set
    End Property
    ''' <summary>
    ''' The id up to and including its last non-digit character; empty when the id is all digits or
    ''' empty.
    ''' </summary>
    Public ReadOnly Property EmployeeIdstr As String
        Get
            Return m_EmployeeIdstr
        End Get
    End Property
    ''' <summary>
    ''' The trailing digits of the id as a number, or 0 when there are none. Leading zeros are lost,
    ''' so "EMP0042" gives 42, and EmployeeIdstr followed by EmployeeIdint does not rebuild the
    ''' original id.
    ''' </summary>
    Public ReadOnly Property EmployeeIdint As Integer
        Get
            Return m_EmployeeIdint
        End Get

    End Property

    Public Property Fingerprint As Byte()
        Get
            Return m_Fingerprint
        End Get
        Set(value As Byte())
            m_Fingerprint = value
        End Set
    End Property
    Public Property Face As Byte()
        Get
            Return m_Face
        End Get
        Set(value As Byte())
            m_Face = value
        End Set
    End Property
    Public Property EmployeeImage As Byte()
        Get
            Return m_EmployeeImage
        End Get
        Set(value As Byte())
            m_EmployeeImage = value
        End Set
    End Property
    Public Property DepartmentId As Integer
        Get
            Return m_DepartmentId
        End Get
        Set(value As Integer)
            m_DepartmentId = value
        End Set
    End Property
    Public Property AttendanceRuleId As Integer
        Get
            Return m_AttendanceRuleId
        End Get
        Set(value As Integer)
            m_AttendanceRuleId = value
        End Set
    End Property
    Public Property ShiftId As Integer
        Get
            Return m_ShiftId
        End Get
        Set(value As Integer)
            m_ShiftId = value
        End Set
    End Property
    Public Property HolidayGroupId1 As Integer
        Get
            Return m_HolidayGroupId1
        End Get
        Set(value As Integer)
            m_HolidayGroupId1 = value
        End Set
    End Property
    Public Property HolidayGroupId2 As Integer
        Get
            Return m_HolidayGroupId2
        End Get
        Set(value As Integer)
            m_HolidayGroupId2 = value
        End Set
    End Property
    Public Property DesignationId As Integer
        Get
            Return m_DesignationId
        End Get
        Set(value As Integer)
            m_DesignationId = value
        End Set
    End Property
    Public Property EmploymentTypeId As Integer
        Get
            Return m_EmploymentTypeId
        End Get
        Set(value As Integer)
            m_EmploymentTypeId = value
        End Set
    End Property
    Public Property DOJ As String
        Get
            Return m_DOJ
        End Get
        Set(value As String)
            m_DOJ = value
        End Set
    End Property
    Public Property DOC As String
        Get
            Return m_DOC
        End Get
        Set(value As String)
            m_DOC = value
        End Set
    End Property
    Public Property DOR As String
        Get
            Return m_DOR
        End Get
        Set(value As String)
            m_DOR = value
        End Set
    End Property
    Public Property DOB As String
        Get
            Return m_DOB
        End Get
        Set(value As String)
            m_DOB = value
        End Set
    End Property
    Public Property RecordStatus As Integer
        Get
            Return m_RecordStatus
        End Get
        Set(value As Integer)
            m_RecordStatus = value
        End Set
    End Property
    Public Property BloodGroup As String
        Get
            Return m_BloodGroup
        End Get
        Set(value As String)
            m_BloodGroup = value
        End Set
    End Property
    Public Property SpouseName As String
        Get
            Return m_SpouseName
        End Get
        Set(value As String)
            m_SpouseName = value
        End Set
    End Property
    Public Property HealthInsurance As String
        Get
            Return m_HealthInsurance
        End Get
        Set(value As String)
            m_HealthInsurance = value
        End Set
    End Property
    Public Property DrivingLicense As String
        Get
            Return m_DrivingLicense
        End Get
        Set(value As String)
            m_DrivingLicense = value
        End Set
    End Property
    Public Property FatherName As String
        Get
            Return m_FatherName
        End Get
        Set(value As String)
            m_FatherName = value
        End Set
    End Property
    Public Property MotherName As String
        Get
            Return m_MotherName
        End Get
        Set(value As String)
            m_MotherName = value
        End Set
    End Property
    Public Property NumberOfMaleChildren As Integer
        Get
            Return m_NumberOfMaleChildren
        End Get
        Set(value As Integer)
            m_NumberOfMaleChildren = value
        End Set
    End Property
    Public Property NumberOfFemaleChildren As Integer
        Get
            Return m_NumberOfFemaleChildren
        End Get
        Set(value As Integer)
            m_NumberOfFemaleChildren = value
        End Set
    End Property
    Public Property EmergencyContact As String
        Get
            Return m_EmergencyContact
        End Get
        Set(value As String)
            m_EmergencyContact = value
        End Set
    End Property
    Public Property ContactNumber As String
        Get
            Return m_ContactNumber
        End Get
        Set(value As String)
            m_ContactNumber = value
        End Set
    End Property
    Public Property AlternateContactNumber As String
        Get
            Return m_AlternateContactNumber
        End Get
        Set(value As String)
            m_AlternateContactNumber = value
        End Set
    End Property
    Public Property EMail As String
        Get
            Return m_EMail
        End Get
        Set(value As String)
            m_EMail = value
        End Set
    End Property
    Public Property PersonalEMail As String
        Get
            Return m_PersonalEMail
        End Get
        Set(value As String)
            m_PersonalEMail = value
        End Set
    End Property
    Public Property PermanentAddress As String
        Get
            Return m_PermanentAddress
        End Get
        Set(value As String)
            m_PermanentAddress = value
        End Set
    End Property
    Public Property PresentAddress As String
        Get
            Return m_PresentAddress
        End Get
        Set(value As String)
            m_PresentAddress = value
        End Set
    End Property
    Public Property NationalID As String
        Get
            Return m_NationalID
        End Get
        Set(value As String)
            m_NationalID = value
        End Set
    End Property
    Public Property EmployeeSex As String
        Get
            Return m_EmployeeSex
        End Get
        Set(value As String)
            m_EmployeeSex = value
        End Set
    End Property
    Public Property BankAccount As String
        Get
            Return m_BankAccount
        End Get
        Set(value As String)
            m_BankAccount = value
        End Set
    End Property
    Public Property IncomeTax As String
        Get
            Return m_IncomeTax
        End Get
        Set(value As String)
            m_IncomeTax = value
        End Set
    End Property
    Public Property PassportDetails As String
        Get
            Return m_PassportDetails
        End Get
        Set(value As String)
            m_PassportDetails = value
        End Set
    End Property
    Public Property ModeOfTransport As String
        Get
            Return m_ModeOfTransport
        End Get
        Set(value As String)
            m_ModeOfTransport = value
        End Set
    End Property
    Public Property FoodPreference As String
        Get
            Return m_FoodPreference
        End Get
        Set(value As String)
            m_FoodPreference = value
        End Set
    End Property
    Public Property Hobbies As String
        Get
            Return m_Hobbies
        End Get
        Set(value As String)
            m_Hobbies = value
        End Set
    End Property
    Public Property ESSLogin As String
        Get
            Return m_ESSLogin
        End Get
        Set(value As String)
            m_ESSLogin = value
        End Set
    End Property
    Public Property ESSPassword As String
        Get
            Return m_ESSPassword
        End Get
        Set(value As String)
            m_ESSPassword = value
        End Set
    End Property
    Public Property ESSRole As String
        Get
            Return m_ESSRole
        End Get
        Set(value As String)
            m_ESSRole = value
        End Set
    End Property
    Public Property ShiftRosterId As Integer
        Get
            Return m_ShiftRosterId
        End Get
        Set(value As Integer)
            m_ShiftRosterId = value
        End Set
    End Property


    ''' <summary>
    ''' Splits input into a text prefix and a trailing run of digits by scanning from the last
    ''' character backwards. Each character is converted with CInt. A digit is prepended to result,
    ''' and the first character that fails to convert ends the scan and becomes the last character
    ''' of the prefix. An output is written only when its part exists, so callers must preset both
    ''' outputs, as the EmployeeId setter does.
    ''' </summary>
    Public Sub SplitEmployeeId(ByVal input As String, ByRef OutputString As String, ByRef OutputInteger As Integer)
        Dim i As Integer
        Dim temp As Integer
        ' Trim throws when input is Nothing. Leading and trailing spaces are dropped before the
        ' scan, so they never count toward the prefix or the digits.
        input = input.Trim()
        Dim result As String = ""
        i = input.Length
        ' Trace for "EMP0042": i=7 gives "2", i=6 gives "42", i=5 gives "042" and i=4 gives
        ' "0042". At i=3 "P" fails, the prefix becomes "EMP" and the loop ends. For "123" no
        ' character fails, so OutputString is left untouched. An empty string skips the loop and
        ' writes neither output.
        While i > 0
            Try
                temp = CInt(Mid(input, i, 1))
                result = temp & result
            Catch ex As Exception
                OutputString = Mid(input, 1, i)
                i = 0
            End Try
            i = i - 1
        End While
        ' With no trailing digits, as in "A1B", which fails at once and makes the whole id the
        ' prefix, OutputInteger keeps the caller's value.
        If result <> "" Then
            ' The digit string is converted to Integer implicitly. A run above 2,147,483,647, such
            ' as eleven digits, throws an overflow error out of this sub, after any prefix has
            ' already been written.
            OutputInteger = result
        End If
    End Sub
End Class
