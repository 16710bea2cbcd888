Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EmployeeDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeDetailsRow)
        
        Private columnEmployeeId As Global.System.Data.DataColumn
        
        Private columnEmployeeName As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnDepartmentName As Global.System.Data.DataColumn
        
        Private columnDesignationName As Global.System.Data.DataColumn
        
        Private columnEmploymentType As Global.System.Data.DataColumn
        
        Private columnEmployeeStatus As Global.System.Data.DataColumn
        
        Private columnEmployeeImage As Global.System.Data.DataColumn
        
        Private columnAttendanceRule As Global.System.Data.DataColumn
        
        Private columnShift As Global.System.Data.DataColumn
        
        Private columnHolidayGroup As Global.System.Data.DataColumn
        
        Private columnDOJ As Global.System.Data.DataColumn
        
        Private columnDOC As Global.System.Data.DataColumn
        
        Private columnDOR As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        Private columnBloodGroup As Global.System.Data.DataColumn
        
        Private columnEmployeeSex As Global.System.Data.DataColumn
        
        Private columnEMail As Global.System.Data.DataColumn
        
        Private columnPersonalEMail As Global.System.Data.DataColumn
        
        Private columnContactNumber As Global.System.Data.DataColumn
        
        Private columnAlternateContactNumber As Global.System.Data.DataColumn
        
        Private columnEmergencyContact As Global.System.Data.DataColumn
        
        Private columnSpouseName As Global.System.Data.DataColumn
        
        Private columnFatherName As Global.System.Data.DataColumn
        
        Private columnMotherName As Global.System.Data.DataColumn
        
        Private columnNumberOfMaleChildren As Global.System.Data.DataColumn
        
        Private columnNumberOfFemaleChildren As Global.System.Data.DataColumn
        
        Private columnPermanentAddress As Global.System.Data.DataColumn
        
        Private columnPresentAddress As Global.System.Data.DataColumn
        
        Private columnNationalID As Global.System.Data.DataColumn
        
        Private columnIncomeTax As Global.System.Data.DataColumn
        
        Private columnPassportDetails As Global.System.Data.DataColumn
        
        Private columnBankAccount As Global.System.Data.DataColumn
        
        Private columnDrivingLicense As Global.System.Data.DataColumn
        
        Private columnHealthInsurance As Global.System.Data.DataColumn
        
        Private columnModeOfTransport As Global.System.Data.DataColumn
        
        Private columnFoodPreference As Global.System.Data.DataColumn
        
        Private columnHobbies As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DepartmentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DesignationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmploymentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttendanceRuleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendanceRule
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HolidayGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHolidayGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BloodGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloodGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeSexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeSex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PersonalEMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonalEMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ContactNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlternateContactNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlternateContactNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergencyContactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergencyContact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpouseName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FatherNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFatherName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MotherNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMotherName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOfMaleChildrenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfMaleChildren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOfFemaleChildrenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfFemaleChildren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PermanentAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresentAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresentAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NationalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNationalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncomeTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PassportDetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassportDetails
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BankAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DrivingLicenseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDrivingLicense
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HealthInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHealthInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModeOfTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FoodPreferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFoodPreference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HobbiesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHobbies
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeDetailsRow
            Get
                Return CType(Me.Rows(index),EmployeeDetailsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EmployeeDetailsRowChanging As EmployeeDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EmployeeDetailsRowChanged As EmployeeDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EmployeeDetailsRowDeleting As EmployeeDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EmployeeDetailsRowDeleted As EmployeeDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEmployeeDetailsRow(ByVal row As EmployeeDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEmployeeDetailsRow(ByVal EmployeeId As String, ByVal EmployeeName As String, ByVal CompanyName As String, ByVal DepartmentName As String, ByVal DesignationName As String, ByVal EmploymentType As String, ByVal EmployeeStatus As String, ByVal EmployeeImage As String, ByVal AttendanceRule As String, ByVal Shift As String, ByVal HolidayGroup As String, ByVal DOJ As String, ByVal DOC As String, ByVal DOR As String, ByVal DOB As String, ByVal BloodGroup As String, ByVal EmployeeSex As String, ByVal EMail As String, ByVal PersonalEMail As String, ByVal ContactNumber As String, ByVal AlternateContactNumber As String, ByVal EmergencyContact As String, ByVal SpouseName As String, ByVal FatherName As String, ByVal MotherName As String, ByVal NumberOfMaleChildren As String, ByVal NumberOfFemaleChildren As String, ByVal PermanentAddress As String, ByVal PresentAddress As String, ByVal NationalID As String, ByVal IncomeTax As String, ByVal PassportDetails As String, ByVal BankAccount As String, ByVal DrivingLicense As String, ByVal HealthInsurance As String, ByVal ModeOfTransport As String, ByVal FoodPreference As String, ByVal Hobbies As String) As EmployeeDetailsRow
            Dim rowEmployeeDetailsRow As EmployeeDetailsRow = CType(Me.NewRow,EmployeeDetailsRow)
            Dim columnValuesArray() As Object = New Object() {EmployeeId, EmployeeName, CompanyName, DepartmentName, DesignationName, EmploymentType, EmployeeStatus, EmployeeImage, AttendanceRule, Shift, HolidayGroup, DOJ, DOC, DOR, DOB, BloodGroup, EmployeeSex, EMail, PersonalEMail, ContactNumber, AlternateContactNumber, EmergencyContact, SpouseName, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, PermanentAddress, PresentAddress, NationalID, IncomeTax, PassportDetails, BankAccount, DrivingLicense, HealthInsurance, ModeOfTransport, FoodPreference, Hobbies}
            rowEmployeeDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEmployeeDetailsRow)
            Return rowEmployeeDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeDetailsDataTable = CType(MyBase.Clone,EmployeeDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEmployeeId = MyBase.Columns("EmployeeId")
            Me.columnEmployeeName = MyBase.Columns("EmployeeName")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnDepartmentName = MyBase.Columns("DepartmentName")
            Me.columnDesignationName = MyBase.Columns("DesignationName")
            Me.columnEmploymentType = MyBase.Columns("EmploymentType")
            Me.columnEmployeeStatus = MyBase.Columns("EmployeeStatus")
            Me.columnEmployeeImage = MyBase.Columns("EmployeeImage")
            Me.columnAttendanceRule = MyBase.Columns("AttendanceRule")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnHolidayGroup = MyBase.Columns("HolidayGroup")
            Me.columnDOJ = MyBase.Columns("DOJ")
            Me.columnDOC = MyBase.Columns("DOC")
            Me.columnDOR = MyBase.Columns("DOR")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnBloodGroup = MyBase.Columns("BloodGroup")
            Me.columnEmployeeSex = MyBase.Columns("EmployeeSex")
            Me.columnEMail = MyBase.Columns("EMail")
            Me.columnPersonalEMail = MyBase.Columns("PersonalEMail")
            Me.columnContactNumber = MyBase.Columns("ContactNumber")
            Me.columnAlternateContactNumber = MyBase.Columns("AlternateContactNumber")
            Me.columnEmergencyContact = MyBase.Columns("EmergencyContact")
            Me.columnSpouseName = MyBase.Columns("SpouseName")
            Me.columnFatherName = MyBase.Columns("FatherName")
            Me.columnMotherName = MyBase.Columns("MotherName")
            Me.columnNumberOfMaleChildren = MyBase.Columns("NumberOfMaleChildren")
            Me.columnNumberOfFemaleChildren = MyBase.Columns("NumberOfFemaleChildren")
            Me.columnPermanentAddress = MyBase.Columns("PermanentAddress")
            Me.columnPresentAddress = MyBase.Columns("PresentAddress")
            Me.columnNationalID = MyBase.Columns("NationalID")
            Me.columnIncomeTax = MyBase.Columns("IncomeTax")
            Me.columnPassportDetails = MyBase.Columns("PassportDetails")
            Me.columnBankAccount = MyBase.Columns("BankAccount")
            Me.columnDrivingLicense = MyBase.Columns("DrivingLicense")
            Me.columnHealthInsurance = MyBase.Columns("HealthInsurance")
            Me.columnModeOfTransport = MyBase.Columns("ModeOfTransport")
            Me.columnFoodPreference = MyBase.Columns("FoodPreference")
            Me.columnHobbies = MyBase.Columns("Hobbies")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmployeeDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Hobbies() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeDetails.HobbiesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hobbies' in table 'EmployeeDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeDetails.HobbiesColumn) = value
            End Set
        End Property
    End Class
End Class
