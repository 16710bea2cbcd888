Imports System.Globalization

Partial Public Class EmployeeManagement

#Region "Methods"

    ''' <summary>
    ''' This functions imports an employee. 
    ''' If Id exists then updates all fields of the employee. Else All files will be inserted in table employee
    ''' ReturnCode = 2 implies update successful.Else if insert successful, returncode = 1. Returns -1 otherwise
    ''' </summary>
    ''' <param name="employeeInfo">Stores employee details based on fields of database table Employees.Some are mandatory</param>
    ''' <param name="ReturnCode">Returns whether insert/update operation is successful or not</param>
    Public Sub ImportEmployee(ByVal employeeInfo As Employee, ByVal CompanyId As Integer, ByRef returnCode As Integer, ByVal LoggedInUserId As Integer, Optional ByRef dbEmployeeName As String = "", Optional ByRef dbFacilityCode As String = "", Optional ByRef dbCardNumber As String = "", Optional ByVal Fromdevice As Boolean = False)
        ' Starts as failure, so -1 is returned unless the update sets 2 or the insert sets 1. That
        ' covers an empty EmployeeId and any exception thrown inside the insert block, which the
        ' Catch below swallows.
        returnCode = -1
        ' VB treats a Nothing string as equal to "", so a missing or empty EmployeeId skips all
        ' database work and the fingerprint, face and picture calls. The ByRef outputs then keep
        ' whatever the caller passed in.
        If (employeeInfo.EmployeeId <> "") Then
            ' One connection serves the lookup and then the update or the insert. It is closed
            ' before the EditEmployeeFp, EditEmployeeFace and EditEmployeePic calls near the end.
            Dim dbo As New DatabaseOp
            dbo.OpenConnection(SDKLockPassword)
            ' Holds the table key of the matched or newly inserted row. It stays 0 when no row is
            ' found and the insert fails.
            Dim EmployeeId As Integer = 0
            ' Matches on the EmployeeId text code, not on the Id key. Only the first returned row
            ' is read, so every fallback below uses Rows(0).
            dbo.ExecuteQuery(" select * from Employees where EmployeeId ='" & ImportSqlText(employeeInfo.EmployeeId) & "'", Nothing, True)
            If (dbo.objDataSet.Tables(0).Rows.Count > 0) Then
                ' Id is the key used in the update's WHERE clause, the audit log and the three
                ' Edit* calls. If the stored value does not parse, TryParse leaves 0.
                Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("Id").ToString, EmployeeId)
                ' The stored name is handed back raw, before any "#" substitution, so the caller
                ' can compare it with what it sent. The facility code and card number are returned
                ' the same way further down.
                dbEmployeeName = dbo.objDataSet.Tables(0).Rows(0)("EmployeeName").ToString
                If (employeeInfo.EmployeeName = "") Then
                    ' A blank field is filled from the stored row, so an import only replaces the
                    ' fields it carries. Each "#" in a stored value becomes the marker "@123456".
                    ' In the other import path, ImportParameters turns that marker back into "#".
                    employeeInfo.EmployeeName = dbo.objDataSet.Tables(0).Rows(0)("EmployeeName").ToString.Replace("#", "@123456")
                Else
                    ' For a device import, a non-empty stored name wins over the incoming one. For
                    ' example, stored "Ann Lee" plus device "ANN" keeps "Ann Lee". A blank stored
                    ' name lets the device name through.
                    If (Fromdevice = True And dbEmployeeName <> "") Then
                        employeeInfo.EmployeeName = dbEmployeeName
                    End If
                End If
                ' The status follows the same rule: blank means keep the stored status.
                If (employeeInfo.EmployeeStatus = "") Then
                    employeeInfo.EmployeeStatus = dbo.objDataSet.Tables(0).Rows(0)("EmployeeStatus").ToString.Replace("#", "@123456")
                End If

                ' For the lookup ids, 0 means "not supplied". A NULL stored value gives "" from
                ' ToString, so TryParse fails, writes 0, and 0 is written back by the update.
                If (employeeInfo.DepartmentId = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("DepartmentId").ToString, employeeInfo.DepartmentId)
                End If
                If (employeeInfo.DesignationId = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("DesignationId").ToString, employeeInfo.DesignationId)
                End If
                If (employeeInfo.EmploymentTypeId = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("EmploymentTypeId").ToString, employeeInfo.EmploymentTypeId)
                End If
                If (employeeInfo.ShiftId = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("ShiftId").ToString, employeeInfo.ShiftId)
                End If
                If (employeeInfo.AttendanceRuleId = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("AttendanceRuleId").ToString, employeeInfo.AttendanceRuleId)
                End If
                ' The holiday group fields read the OptionalHolidayGroupId1 and
                ' OptionalHolidayGroupId2 columns. Unlike the other ids, the update writes them
                ' back as quoted literals.
                If (employeeInfo.HolidayGroupId1 = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("OptionalHolidayGroupId1").ToString, employeeInfo.HolidayGroupId1)
                End If
                If (employeeInfo.HolidayGroupId2 = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("OptionalHolidayGroupId2").ToString, employeeInfo.HolidayGroupId2)
                End If
                ' Dates travel as strings with sentinels: "1900-01-01" for DOJ, DOC and DOB, and
                ' "3000-01-01" for DOR. Only that exact text counts as unset, so "1900-01-01
                ' 00:00:00" is kept as given. A NULL stored date leaves the sentinel in place, and
                ' the sentinel is then written.
                If (employeeInfo.DOJ = "1900-01-01" AndAlso Not IsDBNull(dbo.objDataSet.Tables(0).Rows(0)("DOJ"))) Then
                    ' The invariant culture fixes the output to yyyy-MM-dd HH:mm:ss with "-" and
                    ' ":" regardless of the thread culture. This keeps the literal in a form the
                    ' update can read back.
                    employeeInfo.DOJ = CDate(dbo.objDataSet.Tables(0).Rows(0)("DOJ")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                If (employeeInfo.DOC = "1900-01-01" AndAlso Not IsDBNull(dbo.objDataSet.Tables(0).Rows(0)("DOC"))) Then
                    employeeInfo.DOC = CDate(dbo.objDataSet.Tables(0).Rows(0)("DOC")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                If (employeeInfo.DOR = "3000-01-01" AndAlso Not IsDBNull(dbo.objDataSet.Tables(0).Rows(0)("DOR"))) Then
                    employeeInfo.DOR = CDate(dbo.objDataSet.Tables(0).Rows(0)("DOR")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                If (employeeInfo.DOB = "1900-01-01" AndAlso Not IsDBNull(dbo.objDataSet.Tables(0).Rows(0)("DOB"))) Then
                    employeeInfo.DOB = CDate(dbo.objDataSet.Tables(0).Rows(0)("DOB")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                ' Captured before the blank check, so the caller receives the old stored code even
                ' when a new one replaces it.
                dbFacilityCode = dbo.objDataSet.Tables(0).Rows(0)("FacilityCode").ToString
                If (employeeInfo.FacilityCode = "") Then
                    employeeInfo.FacilityCode = dbo.objDataSet.Tables(0).Rows(0)("FacilityCode").ToString.Replace("#", "@123456")
                End If
                ' The stored card number is returned raw for the caller, as with the name and
                ' facility code.
                dbCardNumber = dbo.objDataSet.Tables(0).Rows(0)("CardNumber").ToString
                If (employeeInfo.CardNumber = "") Then
                    employeeInfo.CardNumber = dbo.objDataSet.Tables(0).Rows(0)("CardNumber").ToString.Replace("#", "@123456")
                End If
                ' The stored password is carried over like any other text field when the import
                ' leaves it blank.
                If (employeeInfo.Password = "") Then
                    employeeInfo.Password = dbo.objDataSet.Tables(0).Rows(0)("Password").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.AuthenticationMode = "") Then
                    employeeInfo.AuthenticationMode = dbo.objDataSet.Tables(0).Rows(0)("AuthenticationMode").ToString.Replace("#", "@123456")
                End If
                ' RecordStatus uses the same 0-means-unset rule as the lookup ids. An explicit 0
                ' therefore cannot replace a non-zero stored status.
                If (employeeInfo.RecordStatus = 0) Then
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("RecordStatus").ToString, employeeInfo.RecordStatus)
                End If
                If (employeeInfo.BloodGroup = "") Then
                    employeeInfo.BloodGroup = dbo.objDataSet.Tables(0).Rows(0)("BloodGroup").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.SpouseName = "") Then
                    employeeInfo.SpouseName = dbo.objDataSet.Tables(0).Rows(0)("SpouseName").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.HealthInsurance = "") Then
                    employeeInfo.HealthInsurance = dbo.objDataSet.Tables(0).Rows(0)("HealthInsurance").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.DrivingLicense = "") Then
                    employeeInfo.DrivingLicense = dbo.objDataSet.Tables(0).Rows(0)("DrivingLicense").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.FatherName = "") Then
                    employeeInfo.FatherName = dbo.objDataSet.Tables(0).Rows(0)("FatherName").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.MotherName = "") Then
                    employeeInfo.MotherName = dbo.objDataSet.Tables(0).Rows(0)("MotherName").ToString.Replace("#", "@123456")
                End If
                ' Child counts use a negative value as "unset" because 0 is a real count. The
                ' stored value goes through CInt on its string form. A NULL column gives "", which
                ' CInt rejects with an exception that leaves this method.
                If (employeeInfo.NumberOfMaleChildren < 0) Then
                    employeeInfo.NumberOfMaleChildren = CInt(dbo.objDataSet.Tables(0).Rows(0)("NumberOfMaleChildren").ToString)
                End If
                If (employeeInfo.NumberOfFemaleChildren < 0) Then
                    employeeInfo.NumberOfFemaleChildren = CInt(dbo.objDataSet.Tables(0).Rows(0)("NumberOfFemaleChildren").ToString)
                End If
                If (employeeInfo.EmployeeSex = "") Then
                    employeeInfo.EmployeeSex = dbo.objDataSet.Tables(0).Rows(0)("EmployeeSex").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.ContactNumber = "") Then
                    employeeInfo.ContactNumber = dbo.objDataSet.Tables(0).Rows(0)("ContactNumber").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.AlternateContactNumber = "") Then
                    employeeInfo.AlternateContactNumber = dbo.objDataSet.Tables(0).Rows(0)("AlternateContactNumber").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.EMail = "") Then
                    employeeInfo.EMail = dbo.objDataSet.Tables(0).Rows(0)("EMail").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.PersonalEMail = "") Then
                    employeeInfo.PersonalEMail = dbo.objDataSet.Tables(0).Rows(0)("PersonalEMail").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.PermanentAddress = "") Then
                    employeeInfo.PermanentAddress = dbo.objDataSet.Tables(0).Rows(0)("PermanentAddress").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.PresentAddress = "") Then
                    employeeInfo.PresentAddress = dbo.objDataSet.Tables(0).Rows(0)("PresentAddress").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.NationalID = "") Then
                    employeeInfo.NationalID = dbo.objDataSet.Tables(0).Rows(0)("NationalID").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.EmergencyContact = "") Then
                    employeeInfo.EmergencyContact = dbo.objDataSet.Tables(0).Rows(0)("EmergencyContact").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.BankAccount = "") Then
                    employeeInfo.BankAccount = dbo.objDataSet.Tables(0).Rows(0)("BankAccount").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.IncomeTax = "") Then
                    employeeInfo.IncomeTax = dbo.objDataSet.Tables(0).Rows(0)("IncomeTax").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.PassportDetails = "") Then
                    employeeInfo.PassportDetails = dbo.objDataSet.Tables(0).Rows(0)("PassportDetails").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.ModeOfTransport = "") Then
                    employeeInfo.ModeOfTransport = dbo.objDataSet.Tables(0).Rows(0)("ModeOfTransport").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.FoodPreference = "") Then
                    employeeInfo.FoodPreference = dbo.objDataSet.Tables(0).Rows(0)("FoodPreference").ToString.Replace("#", "@123456")
                End If
                If (employeeInfo.Hobbies = "") Then
                    employeeInfo.Hobbies = dbo.objDataSet.Tables(0).Rows(0)("Hobbies").ToString.Replace("#", "@123456")
                End If
                ' Writes every listed column back to the row with this Id, including EmployeeId
                ' itself. Text goes through ImportSqlText so embedded quotes stay inside their
                ' literals; numbers are concatenated as they are. NumberOfFingerprint, FaceCount
                ' and the ESS columns are not part of this statement.
                dbo.ExecuteQuery("Update Employees set EmployeeId = '" & ImportSqlText(employeeInfo.EmployeeId) & "',EmployeeName = '" & ImportSqlText(employeeInfo.EmployeeName) & "',EmployeeStatus = '" & ImportSqlText(employeeInfo.EmployeeStatus) & "',EmployeeIdstr = '" & ImportSqlText(employeeInfo.EmployeeIdstr) & "',EmployeeIdint = " & employeeInfo.EmployeeIdint & ",DepartmentId = " & employeeInfo.DepartmentId & ",DesignationId = " & employeeInfo.DesignationId & ", EmploymentTypeId = " & employeeInfo.EmploymentTypeId & ",ShiftId = " & employeeInfo.ShiftId & ",AttendanceRuleId = " & employeeInfo.AttendanceRuleId & ",OptionalHolidayGroupId1='" & employeeInfo.HolidayGroupId1 & "',OptionalHolidayGroupId2='" & employeeInfo.HolidayGroupId2 & "', DOJ = '" & ImportSqlText(employeeInfo.DOJ) & "',DOC = '" & ImportSqlText(employeeInfo.DOC) & "',DOR = '" & ImportSqlText(employeeInfo.DOR) & "',DOB = '" & ImportSqlText(employeeInfo.DOB) & "',FacilityCode = '" & ImportSqlText(employeeInfo.FacilityCode) & "',CardNumber = '" & ImportSqlText(employeeInfo.CardNumber) & "',[Password] = '" & ImportSqlText(employeeInfo.Password) & "',AuthenticationMode = '" & ImportSqlText(employeeInfo.AuthenticationMode) & "',RecordStatus = " & employeeInfo.RecordStatus & ",BloodGroup = '" & ImportSqlText(employeeInfo.BloodGroup) & "',SpouseName = '" & ImportSqlText(employeeInfo.SpouseName) & "',HealthInsurance = '" & ImportSqlText(employeeInfo.HealthInsurance) & "',DrivingLicense = '" & ImportSqlText(employeeInfo.DrivingLicense) & "', FatherName = '" & ImportSqlText(employeeInfo.FatherName) & "',MotherName = '" & ImportSqlText(employeeInfo.MotherName) & "',NumberOfMaleChildren = " & employeeInfo.NumberOfMaleChildren.ToString & ",NumberOfFemaleChildren = " & employeeInfo.NumberOfFemaleChildren.ToString & ",EmployeeSex = '" & ImportSqlText(employeeInfo.EmployeeSex) & "',ContactNumber = '" & ImportSqlText(employeeInfo.ContactNumber) & "',AlternateContactNumber = '" & ImportSqlText(employeeInfo.AlternateContactNumber) & "',EMail = '" & ImportSqlText(employeeInfo.EMail) & "',PersonalEMail = '" & ImportSqlText(employeeInfo.PersonalEMail) & "',PermanentAddress = '" & ImportSqlText(employeeInfo.PermanentAddress) & "',PresentAddress = '" & ImportSqlText(employeeInfo.PresentAddress) & "',NationalID = '" & ImportSqlText(employeeInfo.NationalID) & "',EmergencyContact = '" & ImportSqlText(employeeInfo.EmergencyContact) & "',BankAccount = '" & ImportSqlText(employeeInfo.BankAccount) & "',IncomeTax = '" & ImportSqlText(employeeInfo.IncomeTax) & "',PassportDetails = '" & ImportSqlText(employeeInfo.PassportDetails) & "',ModeOfTransport = '" & ImportSqlText(employeeInfo.ModeOfTransport) & "',FoodPreference = '" & ImportSqlText(employeeInfo.FoodPreference) & "',Hobbies = '" & ImportSqlText(employeeInfo.Hobbies) & "' where Id = " & EmployeeId.ToString, Nothing, True)
                ' The update path has no Try. An exception from the update or the log propagates
                ' to the caller with returnCode still -1 and the connection not yet closed.
                AddEmployeeAuditLog(EmployeeId, "Employee details imported", LoggedInUserId)
                ' 2 marks an update. The insert branch sets 1.
                returnCode = 2
            Else
                ' A CompanyId of 0 resolves to the company named 'Unknown', which is created if
                ' absent. CompanyId is ByVal, so only the local copy changes; it is used here only
                ' to scope the fallback department.
                If (CompanyId = 0) Then
                    ' Only the first matching company is used when several share the name.
                    dbo.ExecuteQuery("select CompanyId from Companies where CompanyName='Unknown'", Nothing, True)
                    If Not (dbo.objDataSet.Tables(0).Rows.Count = 0) Then
                        CompanyId = CInt(dbo.objDataSet.Tables(0).Rows(0)(0))
                    Else
                        dbo.ExecuteQuery("Insert into Companies (CompanyName, Description) values('Unknown','Unknown')", Nothing, True)
                        ' The new company's id is taken as the highest CompanyId in the table. The
                        ' department, designation and employment type fallbacks below use the same
                        ' pattern.
                        dbo.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc", Nothing, True)
                        CompanyId = CInt(dbo.objDataSet.Tables(0).Rows(0)("CompanyId"))
                    End If
                End If
                If (employeeInfo.DepartmentId = 0) Then
                    ' Unlike designations and employment types, the 'Unknown' department is looked
                    ' up per company, so each company gets its own fallback department.
                    dbo.ExecuteQuery("select DepartmentId from Departments where DepartmentName='Unknown' and CompanyId = " & CompanyId, Nothing, True)
                    If Not (dbo.objDataSet.Tables(0).Rows.Count = 0) Then
                        employeeInfo.DepartmentId = CInt(dbo.objDataSet.Tables(0).Rows(0)(0))
                    Else
                        ' A created fallback department has grade 0 and code 'Unknown', and
                        ' belongs to the resolved company.
                        dbo.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('Unknown',0,'Unknown','Unknown'," & CompanyId & ")", Nothing, True)
                        dbo.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc", Nothing, True)
                        employeeInfo.DepartmentId = CInt(dbo.objDataSet.Tables(0).Rows(0)("DepartmentId"))
                    End If
                End If
                ' ShiftId and AttendanceRuleId get no fallback. A 0 in either is inserted as 0.
                If (employeeInfo.DesignationId = 0) Then
                    dbo.ExecuteQuery("select DesignationId from Designations where Designation='Unknown'", Nothing, True)
                    If Not (dbo.objDataSet.Tables(0).Rows.Count = 0) Then
                        employeeInfo.DesignationId = CInt(dbo.objDataSet.Tables(0).Rows(0)(0))
                    Else
                        ' Grade is inserted as the text '0' here, while the department's grade
                        ' above is a bare number.
                        dbo.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('Unknown','','0')", Nothing, True)
                        dbo.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc", Nothing, True)
                        employeeInfo.DesignationId = CInt(dbo.objDataSet.Tables(0).Rows(0)("DesignationId"))
                    End If
                End If
                If (employeeInfo.EmploymentTypeId = 0) Then
                    dbo.ExecuteQuery("select EmploymentTypeId from EmploymentTypes where EmploymentType='Unknown'", Nothing, True)
                    If Not (dbo.objDataSet.Tables(0).Rows.Count = 0) Then
                        employeeInfo.EmploymentTypeId = CInt(dbo.objDataSet.Tables(0).Rows(0)(0))
                    Else
                        dbo.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('Unknown','')", Nothing, True)
                        dbo.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc", Nothing, True)
                        employeeInfo.EmploymentTypeId = CInt(dbo.objDataSet.Tables(0).Rows(0)("EmploymentTypeId"))
                    End If
                End If
                ' A new row has no stored count to fall back on, so a negative "unset" count
                ' becomes 0.
                If (employeeInfo.NumberOfMaleChildren < 0) Then
                    employeeInfo.NumberOfMaleChildren = 0
                End If
                If (employeeInfo.NumberOfFemaleChildren < 0) Then
                    employeeInfo.NumberOfFemaleChildren = 0
                End If
                ' Any exception from the insert, the re-read or the audit log is caught and
                ' dropped. returnCode then stays -1 and EmployeeId stays 0.
                Try
                    ' Besides the update's columns, this also sets NumberOfFingerprint, ESSLogin,
                    ' ESSPassword, ESSRole and FaceCount. Count columns come from the Employee
                    ' object unchanged.
                    dbo.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId, OptionalHolidayGroupId1,OptionalHolidayGroupId2, DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, SpouseName, HealthInsurance, DrivingLicense, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, ContactNumber, AlternateContactNumber, EMail, PersonalEMail, PermanentAddress, PresentAddress, NationalID, EmergencyContact, BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole,FaceCount) values('" & ImportSqlText(employeeInfo.EmployeeId) & "','" & ImportSqlText(employeeInfo.EmployeeName) & "','" & ImportSqlText(employeeInfo.EmployeeStatus) & "','" & ImportSqlText(employeeInfo.EmployeeIdstr) & "'," & CStr(employeeInfo.EmployeeIdint) & "," & CStr(employeeInfo.DepartmentId) & ", " & CStr(employeeInfo.DesignationId) & ", " & employeeInfo.EmploymentTypeId & ", " & employeeInfo.ShiftId & ", " & employeeInfo.AttendanceRuleId & ",  '" & employeeInfo.HolidayGroupId1 & "','" & employeeInfo.HolidayGroupId2 & "','" & ImportSqlText(employeeInfo.DOJ) & "','" & ImportSqlText(employeeInfo.DOC) & "','" & ImportSqlText(employeeInfo.DOR) & "','" & ImportSqlText(employeeInfo.DOB) & "','" & ImportSqlText(employeeInfo.FacilityCode) & "','" & ImportSqlText(employeeInfo.CardNumber) & "','" & ImportSqlText(employeeInfo.Password) & "','" & ImportSqlText(employeeInfo.AuthenticationMode) & "'," & CStr(employeeInfo.NumberOfFingerprint) & "," & CStr(employeeInfo.RecordStatus) & ",'" & ImportSqlText(employeeInfo.BloodGroup) & "','" & ImportSqlText(employeeInfo.SpouseName) & "','" & ImportSqlText(employeeInfo.HealthInsurance) & "','" & ImportSqlText(employeeInfo.DrivingLicense) & "','" & ImportSqlText(employeeInfo.FatherName) & "','" & ImportSqlText(employeeInfo.MotherName) & "', " & CStr(employeeInfo.NumberOfMaleChildren) & ", " & CStr(employeeInfo.NumberOfFemaleChildren) & " ,'" & ImportSqlText(employeeInfo.EmployeeSex) & "','" & ImportSqlText(employeeInfo.ContactNumber) & "', '" & ImportSqlText(employeeInfo.AlternateContactNumber) & "','" & ImportSqlText(employeeInfo.EMail) & "', '" & ImportSqlText(employeeInfo.PersonalEMail) & "' ,'" & ImportSqlText(employeeInfo.PermanentAddress) & "','" & ImportSqlText(employeeInfo.PresentAddress) & "','" & ImportSqlText(employeeInfo.NationalID) & "','" & ImportSqlText(employeeInfo.EmergencyContact) & "','" & ImportSqlText(employeeInfo.BankAccount) & "','" & ImportSqlText(employeeInfo.IncomeTax) & "', '" & ImportSqlText(employeeInfo.PassportDetails) & "','" & ImportSqlText(employeeInfo.ModeOfTransport) & "','" & ImportSqlText(employeeInfo.FoodPreference) & "','" & ImportSqlText(employeeInfo.Hobbies) & "','" & ImportSqlText(employeeInfo.ESSLogin) & "','" & ImportSqlText(employeeInfo.ESSPassword) & "','" & ImportSqlText(employeeInfo.ESSRole) & "'," & CStr(employeeInfo.FaceCount) & " )", Nothing, True)
                    ' Re-reads by EmployeeId to learn the Id the database assigned, which the
                    ' audit log and the Edit* calls need.
                    dbo.ExecuteQuery(" select * from Employees where EmployeeId ='" & ImportSqlText(employeeInfo.EmployeeId) & "'", Nothing, True)
                    Integer.TryParse(dbo.objDataSet.Tables(0).Rows(0)("Id").ToString, EmployeeId)
                    ' Logged only once the row and its Id exist, so a failed insert leaves no
                    ' audit entry.
                    AddEmployeeAuditLog(EmployeeId, "Employee details imported", LoggedInUserId)
                    ' 1 marks an insert.
                    returnCode = 1
                Catch ex As Exception
                End Try
            End If
            ' Closed before the Edit* calls, which receive only the Id. After a failed insert that
            ' Id is still 0.
            dbo.CloseConnection()
            ' Runs on both paths and only when the data is present, so a Nothing fingerprint, face
            ' or picture leaves the stored one as it is.
            If Not employeeInfo.Fingerprint Is Nothing Then
                EditEmployeeFp(EmployeeId, employeeInfo.Fingerprint, employeeInfo.NumberOfFingerprint)
            End If
            If Not employeeInfo.Face Is Nothing Then
                EditEmployeeFace(EmployeeId, employeeInfo.Face, employeeInfo.FaceCount)
            End If
            If Not employeeInfo.EmployeeImage Is Nothing Then
                EditEmployeePic(EmployeeId, employeeInfo.EmployeeImage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can be placed inside a SQL string literal.
    ''' </summary>
    Private Shared Function ImportSqlText(ByVal value As String) As String
        ' Nothing becomes "", so callers can concatenate the result without their own check.
        If value Is Nothing Then
            Return ""
        End If
        ' For example, "it's" becomes "it''s", which SQL reads as a single quote inside the
        ' literal.
        Return value.Replace("'", "''")
    End Function

#End Region

End Class
