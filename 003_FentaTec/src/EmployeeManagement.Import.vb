Imports System.Data.SqlClient
Imports System.Globalization


Partial Public Class EmployeeManagement

#Region "Import Employee From Excel"
    ''' <summary>
    ''' Imports a list of employees into the Employees table: it inserts those whose EmployeeId is
    ''' not yet stored and, when isUpdateRequired is True, updates those that are. It first makes
    ''' sure an 'Unknown' company, department, designation and employment type exist, creating each
    ''' one on demand, so new rows with a zero id can point at them. On update, any input field left
    ''' empty, zero, negative or at its placeholder date is filled from the stored row before the
    ''' whole row is rewritten, so blanks in the import keep the stored data. Fingerprint, face and
    ''' photo bytes are then written by separate parameterized updates keyed by the row's Id. One
    ''' connection serves every query, and the optional ByRef lists carry stored values and a
    ''' per-employee outcome back to the caller.
    ''' </summary>
    Public Sub ImportEmployees(ByVal employeeInfoList As List(Of Employee), ByVal CompanyId As Integer, ByVal LoggedInUserId As Integer, Optional ByRef dbEmployeeNameList As List(Of String) = Nothing, Optional ByRef dbFacilityCodeList As List(Of String) = Nothing, Optional ByRef dbCardNumberList As List(Of String) = Nothing, Optional ByRef returnValueList As List(Of Integer) = Nothing, Optional ByVal isUpdateRequired As Boolean = True, Optional ByVal FromDevice As Boolean = False)
        Dim oDatabaseOp As New DatabaseOp
        ' The single connection opened here is used by every query below, including the
        ' per-employee lookups and byte updates, and is closed only after the loop ends.
        oDatabaseOp.OpenConnection(SDKLockPassword)
        Dim UnknownComp As Integer = 0
        Dim UnknownDept As Integer = 0
        Dim UnknownDesign As Integer = 0
        Dim UnknowEmpType As Integer = 0
        ' A CompanyId of 0 means the caller gave no company, so the 'Unknown' company is looked up
        ' or created and used in its place. Any other value is kept as given and only scopes the
        ' 'Unknown' department lookup below.
        If CompanyId = 0 Then
            oDatabaseOp.ExecuteQuery("select CompanyId from Companies where CompanyName='Unknown'", Nothing, True)
            If oDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
                UnknownComp = CInt(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0))
            Else
                ' After inserting, the new key is read back as the highest CompanyId. The same
                ' insert-then-select-highest pattern is used for the department, designation and
                ' employment type below.
                oDatabaseOp.ExecuteQuery("Insert into Companies (CompanyName, Description) values('Unknown','Unknown')", Nothing, True)
                oDatabaseOp.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc", Nothing, True)
                UnknownComp = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CompanyId")
            End If
            CompanyId = UnknownComp
        Else
            UnknownComp = CompanyId
        End If
        ' The 'Unknown' department is looked up within the chosen company, so each company gets
        ' its own. Designations and employment types are looked up without a company filter and
        ' are shared across companies.
        oDatabaseOp.ExecuteQuery("select DepartmentId from Departments where DepartmentName='Unknown' and CompanyId = " & CompanyId, Nothing, True)
        If oDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
            UnknownDept = CInt(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0))
        Else
            ' The new department row gets grade 0 and code 'Unknown' along with the name, tied to
            ' the CompanyId resolved above.
            oDatabaseOp.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('Unknown',0,'Unknown','Unknown'," & CompanyId & ")", Nothing, True)
            oDatabaseOp.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc", Nothing, True)
            UnknownDept = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DepartmentId")
        End If
        oDatabaseOp.ExecuteQuery("select DesignationId from Designations where Designation='Unknown'", Nothing, True)
        If oDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
            UnknownDesign = CInt(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0))
        Else
            oDatabaseOp.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('Unknown','','0')", Nothing, True)
            oDatabaseOp.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc", Nothing, True)
            UnknownDesign = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DesignationId")
        End If
        oDatabaseOp.ExecuteQuery("select EmploymentTypeId from EmploymentTypes where EmploymentType='Unknown'", Nothing, True)
        If oDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
            UnknowEmpType = CInt(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0))
        Else
            oDatabaseOp.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('Unknown','')", Nothing, True)
            oDatabaseOp.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc", Nothing, True)
            UnknowEmpType = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId")
        End If
        ' Each input entry is handled on its own: one lookup by EmployeeId decides whether it is
        ' an update (addUpdateFlag 2), an insert (1) or neither (0).
        For i As Integer = 0 To employeeInfoList.Count - 1
            ' dbId carries the Employees.Id of the current row. The fingerprint, face and image
            ' updates at the end of the loop use it as their key.
            Dim dbId As Integer = 0
            Dim employeeInfo As Employee = employeeInfoList(i)
            Dim addUpdateFlag As Integer = 0
            ' Only the first matching row is used below. SqlText doubles quotes so the EmployeeId
            ' fits inside the quoted literal.
            oDatabaseOp.ExecuteQuery(" select * from Employees where EmployeeId ='" & SqlText(employeeInfo.EmployeeId) & "'", Nothing, True)
            If oDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                ' When the row exists but isUpdateRequired is False, nothing is written, the flag
                ' stays 0 and none of the db lists gets an entry for this employee.
                If isUpdateRequired = True Then
                    ' The stored Id is the key for the full-row update below. If the value does
                    ' not parse, dbId stays 0.
                    Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString(), dbId)
                    Dim dbEmployeeName As String = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeName").ToString()
                    ' The db lists get one entry per updated employee only. Inserted and skipped
                    ' employees add nothing, so these lists are not index-aligned with
                    ' employeeInfoList, while returnValueList is.
                    If Not dbEmployeeNameList Is Nothing Then
                        dbEmployeeNameList.Add(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeName").ToString())
                    End If
                    ' An empty name takes the stored name. Input from a device does not override a
                    ' stored non-empty name: for example, input 'A' with FromDevice True and
                    ' stored 'B' keeps 'B'. Input 'A' with FromDevice False writes 'A'.
                    If employeeInfo.EmployeeName = "" Then
                        employeeInfo.EmployeeName = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeName").ToString().Replace("#", "@123456")
                    ElseIf FromDevice And dbEmployeeName <> "" Then
                        employeeInfo.EmployeeName = dbEmployeeName
                    End If
                    If employeeInfo.EmployeeStatus = "" Then
                        employeeInfo.EmployeeStatus = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeStatus").ToString().Replace("#", "@123456")
                    End If
                    ' For the id fields, 0 means "not given", so the stored id is parsed into the
                    ' field. If the stored value does not parse, TryParse leaves the field at 0.
                    If employeeInfo.DepartmentId = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DepartmentId").ToString(), employeeInfo.DepartmentId)
                    End If
                    If employeeInfo.DesignationId = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DesignationId").ToString(), employeeInfo.DesignationId)
                    End If
                    If employeeInfo.EmploymentTypeId = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId").ToString(), employeeInfo.EmploymentTypeId)
                    End If
                    If employeeInfo.ShiftId = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ShiftId").ToString(), employeeInfo.ShiftId)
                    End If
                    If employeeInfo.AttendanceRuleId = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("AttendanceRuleId").ToString(), employeeInfo.AttendanceRuleId)
                    End If
                    ' The date fields use placeholder strings to mean "not given": '1900-01-01'
                    ' for DOJ, DOC and DOB, and '3000-01-01' for DOR. A stored non-null date
                    ' replaces the placeholder in invariant 'yyyy-MM-dd HH:mm:ss' form, so a
                    ' stored join date of March 15, 2020 becomes '2020-03-15 00:00:00'. A null
                    ' stored date leaves the placeholder to be written back.
                    If employeeInfo.DOJ = "1900-01-01" AndAlso Not IsDBNull(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOJ")) Then employeeInfo.DOJ = CDate(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOJ")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    If employeeInfo.DOC = "1900-01-01" AndAlso Not IsDBNull(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOC")) Then employeeInfo.DOC = CDate(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOC")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    If employeeInfo.DOR = "3000-01-01" AndAlso Not IsDBNull(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOR")) Then employeeInfo.DOR = CDate(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOR")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    If employeeInfo.DOB = "1900-01-01" AndAlso Not IsDBNull(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOB")) Then employeeInfo.DOB = CDate(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DOB")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    ' The stored facility code is reported to the caller before any fallback, so
                    ' the caller can compare it with what the import sends.
                    If Not dbFacilityCodeList Is Nothing Then
                        dbFacilityCodeList.Add(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("FacilityCode").ToString())
                    End If
                    If employeeInfo.FacilityCode = "" Then
                        employeeInfo.FacilityCode = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("FacilityCode").ToString().Replace("#", "@123456")
                    End If
                    If Not dbCardNumberList Is Nothing Then
                        dbCardNumberList.Add(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CardNumber").ToString())
                    End If
                    ' For the text fields from here on, an empty input string means "keep what is
                    ' stored". Any non-empty input value overwrites the stored one.
                    If employeeInfo.CardNumber = "" Then
                        employeeInfo.CardNumber = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CardNumber").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.Password = "" Then
                        employeeInfo.Password = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Password").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.AuthenticationMode = "" Then
                        employeeInfo.AuthenticationMode = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("AuthenticationMode").ToString().Replace("#", "@123456")
                    End If
                    ' RecordStatus 0 is treated as "not given" and takes the stored status, so
                    ' this path cannot change a stored non-zero status to 0.
                    If employeeInfo.RecordStatus = 0 Then
                        Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("RecordStatus").ToString(), employeeInfo.RecordStatus)
                    End If
                    If employeeInfo.BloodGroup = "" Then
                        employeeInfo.BloodGroup = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("BloodGroup").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.SpouseName = "" Then
                        employeeInfo.SpouseName = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("SpouseName").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.HealthInsurance = "" Then
                        employeeInfo.HealthInsurance = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("HealthInsurance").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.DrivingLicense = "" Then
                        employeeInfo.DrivingLicense = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DrivingLicense").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.FatherName = "" Then
                        employeeInfo.FatherName = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("FatherName").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.MotherName = "" Then
                        employeeInfo.MotherName = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("MotherName").ToString().Replace("#", "@123456")
                    End If
                    ' A negative child count means "not given" and takes the stored count. The
                    ' stored text is converted to the property's type on assignment. On the insert
                    ' path, a negative count becomes 0 instead.
                    If employeeInfo.NumberOfMaleChildren < 0 Then
                        employeeInfo.NumberOfMaleChildren = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("NumberOfMaleChildren").ToString()
                    End If
                    If employeeInfo.NumberOfFemaleChildren < 0 Then
                        employeeInfo.NumberOfFemaleChildren = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("NumberOfFemaleChildren").ToString()
                    End If
                    If employeeInfo.EmployeeSex = "" Then
                        employeeInfo.EmployeeSex = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmployeeSex").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.ContactNumber = "" Then
                        employeeInfo.ContactNumber = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ContactNumber").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.AlternateContactNumber = "" Then
                        employeeInfo.AlternateContactNumber = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("AlternateContactNumber").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.EMail = "" Then
                        employeeInfo.EMail = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EMail").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.PersonalEMail = "" Then
                        employeeInfo.PersonalEMail = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("PersonalEMail").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.PermanentAddress = "" Then
                        employeeInfo.PermanentAddress = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("PermanentAddress").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.PresentAddress = "" Then
                        employeeInfo.PresentAddress = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("PresentAddress").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.NationalID = "" Then
                        employeeInfo.NationalID = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("NationalID").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.EmergencyContact = "" Then
                        employeeInfo.EmergencyContact = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmergencyContact").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.BankAccount = "" Then
                        employeeInfo.BankAccount = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("BankAccount").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.IncomeTax = "" Then
                        employeeInfo.IncomeTax = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("IncomeTax").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.PassportDetails = "" Then
                        employeeInfo.PassportDetails = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("PassportDetails").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.ModeOfTransport = "" Then
                        employeeInfo.ModeOfTransport = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("ModeOfTransport").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.FoodPreference = "" Then
                        employeeInfo.FoodPreference = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("FoodPreference").ToString().Replace("#", "@123456")
                    End If
                    If employeeInfo.Hobbies = "" Then
                        employeeInfo.Hobbies = oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Hobbies").ToString().Replace("#", "@123456")
                    End If
                    ' Every listed column is rewritten from employeeInfo, using the values already
                    ' merged above. EmployeeIdstr and EmployeeIdint have no fallback and are
                    ' written as given. NumberOfFingerprint, FaceCount and the ESS columns are not
                    ' part of this statement.
                    oDatabaseOp.ExecuteQuery("Update Employees set EmployeeId = '" & SqlText(employeeInfo.EmployeeId) & "',EmployeeName = '" & SqlText(employeeInfo.EmployeeName) & "',EmployeeStatus = '" & SqlText(employeeInfo.EmployeeStatus) & "',EmployeeIdstr = '" & SqlText(employeeInfo.EmployeeIdstr) & "',EmployeeIdint = " & employeeInfo.EmployeeIdint & ",DepartmentId = " & employeeInfo.DepartmentId & ",DesignationId = " & employeeInfo.DesignationId & ", EmploymentTypeId = " & employeeInfo.EmploymentTypeId & ",ShiftId = " & employeeInfo.ShiftId & ",AttendanceRuleId = " & employeeInfo.AttendanceRuleId & ",DOJ = '" & SqlText(employeeInfo.DOJ) & "',DOC = '" & SqlText(employeeInfo.DOC) & "',DOR = '" & SqlText(employeeInfo.DOR) & "',DOB = '" & SqlText(employeeInfo.DOB) & "',FacilityCode = '" & SqlText(employeeInfo.FacilityCode) & "',CardNumber = '" & SqlText(employeeInfo.CardNumber) & "',[Password] = '" & SqlText(employeeInfo.Password) & "',AuthenticationMode = '" & SqlText(employeeInfo.AuthenticationMode) & "',RecordStatus = " & employeeInfo.RecordStatus & ",BloodGroup = '" & SqlText(employeeInfo.BloodGroup) & "',SpouseName = '" & SqlText(employeeInfo.SpouseName) & "',HealthInsurance = '" & SqlText(employeeInfo.HealthInsurance) & "',DrivingLicense = '" & SqlText(employeeInfo.DrivingLicense) & "', FatherName = '" & SqlText(employeeInfo.FatherName) & "',MotherName = '" & SqlText(employeeInfo.MotherName) & "',NumberOfMaleChildren = " & employeeInfo.NumberOfMaleChildren.ToString() & ",NumberOfFemaleChildren = " & employeeInfo.NumberOfFemaleChildren.ToString() & ",EmployeeSex = '" & SqlText(employeeInfo.EmployeeSex) & "',ContactNumber = '" & SqlText(employeeInfo.ContactNumber) & "',AlternateContactNumber = '" & SqlText(employeeInfo.AlternateContactNumber) & "',EMail = '" & SqlText(employeeInfo.EMail) & "',PersonalEMail = '" & SqlText(employeeInfo.PersonalEMail) & "',PermanentAddress = '" & SqlText(employeeInfo.PermanentAddress) & "',PresentAddress = '" & SqlText(employeeInfo.PresentAddress) & "',NationalID = '" & SqlText(employeeInfo.NationalID) & "',EmergencyContact = '" & SqlText(employeeInfo.EmergencyContact) & "',BankAccount = '" & SqlText(employeeInfo.BankAccount) & "',IncomeTax = '" & SqlText(employeeInfo.IncomeTax) & "',PassportDetails = '" & SqlText(employeeInfo.PassportDetails) & "',ModeOfTransport = '" & SqlText(employeeInfo.ModeOfTransport) & "',FoodPreference = '" & SqlText(employeeInfo.FoodPreference) & "',Hobbies = '" & SqlText(employeeInfo.Hobbies) & "' where Id = " & dbId.ToString(), Nothing, True)
                    addUpdateFlag = 2
                End If
            Else
                ' For a new employee, missing ids are filled with the 'Unknown' records resolved
                ' before the loop.
                If CompanyId = 0 Then
                    CompanyId = UnknownComp
                End If
                ' Zero department, designation and employment type ids point at the 'Unknown'
                ' rows. ShiftId and AttendanceRuleId are inserted as given, with no substitute.
                If employeeInfo.DepartmentId = 0 Then
                    employeeInfo.DepartmentId = UnknownDept
                End If
                If employeeInfo.DesignationId = 0 Then
                    employeeInfo.DesignationId = UnknownDesign
                End If
                If employeeInfo.EmploymentTypeId = 0 Then
                    employeeInfo.EmploymentTypeId = UnknowEmpType
                End If
                ' Negative child counts are clamped to 0 so the insert stores a non-negative
                ' number.
                If employeeInfo.NumberOfMaleChildren < 0 Then
                    employeeInfo.NumberOfMaleChildren = 0
                End If
                If employeeInfo.NumberOfFemaleChildren < 0 Then
                    employeeInfo.NumberOfFemaleChildren = 0
                End If
                Try
                    ' Unlike the update, the insert also sets NumberOfFingerprint, FaceCount and
                    ' the three ESS fields from the input.
                    oDatabaseOp.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId,  DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, SpouseName, HealthInsurance, DrivingLicense, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, ContactNumber, AlternateContactNumber, EMail, PersonalEMail, PermanentAddress, PresentAddress, NationalID, EmergencyContact, BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole,FaceCount) values('" & SqlText(employeeInfo.EmployeeId) & "','" & SqlText(employeeInfo.EmployeeName) & "','" & SqlText(employeeInfo.EmployeeStatus) & "','" & SqlText(employeeInfo.EmployeeIdstr) & "'," & employeeInfo.EmployeeIdint & "," & employeeInfo.DepartmentId & ", " & employeeInfo.DesignationId & ", " & employeeInfo.EmploymentTypeId & ", " & employeeInfo.ShiftId & ", " & employeeInfo.AttendanceRuleId & ",  '" & SqlText(employeeInfo.DOJ) & "','" & SqlText(employeeInfo.DOC) & "','" & SqlText(employeeInfo.DOR) & "','" & SqlText(employeeInfo.DOB) & "','" & SqlText(employeeInfo.FacilityCode) & "','" & SqlText(employeeInfo.CardNumber) & "','" & SqlText(employeeInfo.Password) & "','" & SqlText(employeeInfo.AuthenticationMode) & "'," & employeeInfo.NumberOfFingerprint & "," & employeeInfo.RecordStatus & ",'" & SqlText(employeeInfo.BloodGroup) & "','" & SqlText(employeeInfo.SpouseName) & "','" & SqlText(employeeInfo.HealthInsurance) & "','" & SqlText(employeeInfo.DrivingLicense) & "','" & SqlText(employeeInfo.FatherName) & "','" & SqlText(employeeInfo.MotherName) & "', " & employeeInfo.NumberOfMaleChildren & ", " & employeeInfo.NumberOfFemaleChildren & " ,'" & SqlText(employeeInfo.EmployeeSex) & "','" & SqlText(employeeInfo.ContactNumber) & "', '" & SqlText(employeeInfo.AlternateContactNumber) & "','" & SqlText(employeeInfo.EMail) & "', '" & SqlText(employeeInfo.PersonalEMail) & "' ,'" & SqlText(employeeInfo.PermanentAddress) & "','" & SqlText(employeeInfo.PresentAddress) & "','" & SqlText(employeeInfo.NationalID) & "','" & SqlText(employeeInfo.EmergencyContact) & "','" & SqlText(employeeInfo.BankAccount) & "','" & SqlText(employeeInfo.IncomeTax) & "', '" & SqlText(employeeInfo.PassportDetails) & "','" & SqlText(employeeInfo.ModeOfTransport) & "','" & SqlText(employeeInfo.FoodPreference) & "','" & SqlText(employeeInfo.Hobbies) & "','" & SqlText(employeeInfo.ESSLogin) & "','" & SqlText(employeeInfo.ESSPassword) & "','" & SqlText(employeeInfo.ESSRole) & "'," & employeeInfo.FaceCount & " )", Nothing, True)
                    ' The row just inserted is read back by EmployeeId to learn its generated Id,
                    ' which the byte updates below need.
                    oDatabaseOp.ExecuteQuery(" select * from Employees where EmployeeId ='" & SqlText(employeeInfo.EmployeeId) & "'", Nothing, True)
                    Integer.TryParse(oDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString(), dbId)
                    ' The flag is set only after both the insert and the read-back succeed. If
                    ' either throws, the exception is caught, the flag stays 0 and dbId keeps its
                    ' last value.
                    addUpdateFlag = 1
                Catch ex As Exception

                End Try
            End If
            ' returnValueList gets exactly one entry per input employee, in input order: 1
            ' inserted, 2 updated, 0 neither. For example, input [new, existing] with updates
            ' allowed gives [1, 2].
            If Not returnValueList Is Nothing Then
                returnValueList.Add(addUpdateFlag)
            End If
            ' Fingerprint bytes go through a parameterized query, not string concatenation,
            ' because binary data cannot be embedded in the SQL text. The parameters are added in
            ' the same order as the ? markers: bytes, count, then Id.
            If Not employeeInfo.Fingerprint Is Nothing Then
                Dim oArrayList As New ArrayList
                Dim oQueryParameter As New QueryParameter
                oQueryParameter.ParameterType = "ByteArray"
                oQueryParameter.m_Bytes = employeeInfo.Fingerprint
                oQueryParameter.ParameterName = "Fingerprint"
                oArrayList.Add(oQueryParameter)
                oQueryParameter = New QueryParameter
                oQueryParameter.ParameterType = "String"
                ' The count is sent as a string parameter, converted from the input's
                ' NumberOfFingerprint, so a device import updates the template and its count
                ' together.
                oQueryParameter.m_str = CStr(employeeInfo.NumberOfFingerprint)
                oQueryParameter.ParameterName = "NumberOfFingerprint"
                oArrayList.Add(oQueryParameter)
                oQueryParameter = New QueryParameter
                oQueryParameter.ParameterType = "String"
                oQueryParameter.m_str = CStr(dbId)
                oQueryParameter.ParameterName = "Id"
                oArrayList.Add(oQueryParameter)
                oDatabaseOp.ExecuteQuery("update Employees set Fingerprint=?, NumberOfFingerprint=? where Id=?", oArrayList, True)
            End If
            ' Face data and FaceCount are written together by Id, following the same
            ' ordered-parameter pattern as the fingerprint update.
            If Not employeeInfo.Face Is Nothing Then
                Dim oArrayList As New ArrayList
                Dim oQueryParameter As New QueryParameter
                oQueryParameter.ParameterType = "ByteArray"
                oQueryParameter.m_Bytes = employeeInfo.Face
                oQueryParameter.ParameterName = "Face"
                oArrayList.Add(oQueryParameter)
                oQueryParameter = New QueryParameter
                oQueryParameter.ParameterType = "String"
                oQueryParameter.m_str = CStr(employeeInfo.FaceCount)
                oQueryParameter.ParameterName = "FaceCount"
                oArrayList.Add(oQueryParameter)
                oQueryParameter = New QueryParameter
                oQueryParameter.ParameterType = "String"
                oQueryParameter.m_str = CStr(dbId)
                oQueryParameter.ParameterName = "Id"
                oArrayList.Add(oQueryParameter)
                oDatabaseOp.ExecuteQuery("update Employees set Face=?,FaceCount=? where Id=?", oArrayList, True)
            End If
            ' The photo is written only when the input carries one, so an import without an image
            ' leaves any stored image untouched.
            If Not employeeInfo.EmployeeImage Is Nothing Then
                Dim oArrayList As New ArrayList
                Dim oQueryParameter As New QueryParameter
                oQueryParameter.ParameterType = "ByteArray"
                oQueryParameter.m_Bytes = employeeInfo.EmployeeImage
                oQueryParameter.ParameterName = "EmployeeImage"
                oArrayList.Add(oQueryParameter)
                oQueryParameter = New QueryParameter
                oQueryParameter.ParameterType = "String"
                oQueryParameter.m_str = CStr(dbId)
                oQueryParameter.ParameterName = "Id"
                oArrayList.Add(oQueryParameter)
                oDatabaseOp.ExecuteQuery("update Employees set EmployeeImage=? where Id=?", oArrayList, True)
            End If
        Next
        ' The shared connection is closed once, after the last employee.
        oDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal: "it's" becomes
    ''' "it''s". Nothing is returned unchanged, and the result is only meant for quoted literals,
    ''' not numeric positions.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
#End Region
End Class
