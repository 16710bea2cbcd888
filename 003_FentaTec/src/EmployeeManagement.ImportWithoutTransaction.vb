Option Strict Off
Imports System
Imports System.Data.SqlClient
Imports System.Management


Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Imports each employee in turn over one shared connection, with no surrounding transaction,
    ''' so rows already written stay written if a later one fails. returnValueList gets one entry
    ''' per employee: 2 for updated, 1 for inserted, 0 when the insert threw. The three db*List
    ''' outputs get entries only for employees found and updated, so their positions need not match
    ''' employeeInfoList. With isUpdateRequired False, found employees take the insert branch.
    ''' </summary>
    Public Sub ImportEmployees_WithoutDBTransaction(ByVal employeeInfoList As List(Of Employee), ByVal CompanyId As Integer, ByVal LoggedInUserId As Integer, Optional ByRef dbEmployeeNameList As List(Of String) = Nothing, Optional ByRef dbFacilityCodeList As List(Of String) = Nothing, Optional ByRef dbCardNumberList As List(Of String) = Nothing, Optional ByRef returnValueList As List(Of Integer) = Nothing, Optional ByVal isUpdateRequired As Boolean = True)

        Dim dbObj As New DatabaseOp
        ' Opened once for the whole list and closed only after the loop. An empty list opens and
        ' closes it without a query.
        dbObj.OpenConnection(SDKLockPassword)

        For i = 0 To employeeInfoList.Count - 1
            ' Reset for each employee, so a failed insert leaves 0 rather than the previous
            ' employee's key.
            Dim Id As Integer = 0
            Dim employeeInfo As Employee = employeeInfoList.Item(i)
            ' 0 is what gets recorded when the insert branch throws, unlike the -1 used by
            ' ImportEmployee.
            Dim returnValue As Integer = 0
            ' EmployeeId is bound as a parameter through ImportParameters, so a quote in the code
            ' needs no doubling.
            dbObj.ExecuteQuery(" select * from Employees where EmployeeId =?", ImportParameters(employeeInfo.EmployeeId), True)

            ' Both conditions must hold. A found employee with isUpdateRequired False reaches the
            ' insert branch and its 'Unknown' fallbacks.
            If dbObj.objDataSet.Tables(0).Rows.Count > 0 AndAlso isUpdateRequired Then 'if employee already found then update
                Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("Id").ToString, Id)

                ' Each output list is filled only when the caller passed one. Values are added
                ' raw, before any "#" substitution.
                If dbEmployeeNameList IsNot Nothing Then
                    dbEmployeeNameList.Add(dbObj.objDataSet.Tables(0).Rows(0).Item("EmployeeName").ToString)
                End If

                ' Same blank-means-keep rule as ImportEmployee, but with no device override: a
                ' non-empty imported name always replaces the stored one. The "@123456" marker put
                ' in here is turned back into "#" by ImportParameters, so a stored "#" survives
                ' the round trip.
                If employeeInfo.EmployeeName = "" Then employeeInfo.EmployeeName = dbObj.objDataSet.Tables(0).Rows(0).Item("EmployeeName").ToString.Replace("#", "@123456")
                If employeeInfo.EmployeeStatus = "" Then employeeInfo.EmployeeStatus = dbObj.objDataSet.Tables(0).Rows(0).Item("EmployeeStatus").ToString.Replace("#", "@123456")
                ' 0 means unset, and a NULL stored value parses to 0. Holiday group ids are
                ' neither filled here nor written by the update or insert below.
                If employeeInfo.DepartmentId = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("DepartmentId").ToString, employeeInfo.DepartmentId)
                If employeeInfo.DesignationId = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("DesignationId").ToString, employeeInfo.DesignationId)
                If employeeInfo.EmploymentTypeId = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId").ToString, employeeInfo.EmploymentTypeId)
                If employeeInfo.ShiftId = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("ShiftId").ToString, employeeInfo.ShiftId)
                If employeeInfo.AttendanceRuleId = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("AttendanceRuleId").ToString, employeeInfo.AttendanceRuleId)

                ' Same sentinels as ImportEmployee, but ToString gets no explicit culture, so the
                ' current culture's formatting settings apply.
                If employeeInfo.DOJ = "1900-01-01" AndAlso IsDBNull(dbObj.objDataSet.Tables(0).Rows(0).Item("DOJ")) = False Then employeeInfo.DOJ = CDate(dbObj.objDataSet.Tables(0).Rows(0).Item("DOJ")).ToString("yyyy-MM-dd HH:mm:ss")
                If employeeInfo.DOC = "1900-01-01" AndAlso IsDBNull(dbObj.objDataSet.Tables(0).Rows(0).Item("DOC")) = False Then employeeInfo.DOC = CDate(dbObj.objDataSet.Tables(0).Rows(0).Item("DOC")).ToString("yyyy-MM-dd HH:mm:ss")
                If employeeInfo.DOR = "3000-01-01" AndAlso IsDBNull(dbObj.objDataSet.Tables(0).Rows(0).Item("DOR")) = False Then employeeInfo.DOR = CDate(dbObj.objDataSet.Tables(0).Rows(0).Item("DOR")).ToString("yyyy-MM-dd HH:mm:ss")
                If employeeInfo.DOB = "1900-01-01" AndAlso IsDBNull(dbObj.objDataSet.Tables(0).Rows(0).Item("DOB")) = False Then employeeInfo.DOB = CDate(dbObj.objDataSet.Tables(0).Rows(0).Item("DOB")).ToString("yyyy-MM-dd HH:mm:ss")

                If dbFacilityCodeList IsNot Nothing Then
                    dbFacilityCodeList.Add(dbObj.objDataSet.Tables(0).Rows(0).Item("FacilityCode").ToString)
                End If
                If employeeInfo.FacilityCode = "" Then employeeInfo.FacilityCode = dbObj.objDataSet.Tables(0).Rows(0).Item("FacilityCode").ToString.Replace("#", "@123456")

                If dbCardNumberList IsNot Nothing Then
                    dbCardNumberList.Add(dbObj.objDataSet.Tables(0).Rows(0).Item("CardNumber").ToString)
                End If
                If employeeInfo.CardNumber = "" Then employeeInfo.CardNumber = dbObj.objDataSet.Tables(0).Rows(0).Item("CardNumber").ToString.Replace("#", "@123456")
                If employeeInfo.Password = "" Then employeeInfo.Password = dbObj.objDataSet.Tables(0).Rows(0).Item("Password").ToString.Replace("#", "@123456")
                If employeeInfo.AuthenticationMode = "" Then employeeInfo.AuthenticationMode = dbObj.objDataSet.Tables(0).Rows(0).Item("AuthenticationMode").ToString.Replace("#", "@123456")
                ' RecordStatus follows the 0-means-unset rule, so an explicit 0 cannot replace a
                ' stored status.
                If employeeInfo.RecordStatus = 0 Then Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("RecordStatus").ToString, employeeInfo.RecordStatus)
                If employeeInfo.BloodGroup = "" Then employeeInfo.BloodGroup = dbObj.objDataSet.Tables(0).Rows(0).Item("BloodGroup").ToString.Replace("#", "@123456")
                If employeeInfo.SpouseName = "" Then employeeInfo.SpouseName = dbObj.objDataSet.Tables(0).Rows(0).Item("SpouseName").ToString.Replace("#", "@123456")
                If employeeInfo.HealthInsurance = "" Then employeeInfo.HealthInsurance = dbObj.objDataSet.Tables(0).Rows(0).Item("HealthInsurance").ToString.Replace("#", "@123456")
                If employeeInfo.DrivingLicense = "" Then employeeInfo.DrivingLicense = dbObj.objDataSet.Tables(0).Rows(0).Item("DrivingLicense").ToString.Replace("#", "@123456")
                If employeeInfo.FatherName = "" Then employeeInfo.FatherName = dbObj.objDataSet.Tables(0).Rows(0).Item("FatherName").ToString.Replace("#", "@123456")
                If employeeInfo.MotherName = "" Then employeeInfo.MotherName = dbObj.objDataSet.Tables(0).Rows(0).Item("MotherName").ToString.Replace("#", "@123456")
                ' Option Strict Off lets the stored value's string form convert implicitly to the
                ' integer field. A NULL column gives "", which fails that conversion with an
                ' exception this method does not catch.
                If employeeInfo.NumberOfMaleChildren < 0 Then employeeInfo.NumberOfMaleChildren = dbObj.objDataSet.Tables(0).Rows(0).Item("NumberOfMaleChildren").ToString
                If employeeInfo.NumberOfFemaleChildren < 0 Then employeeInfo.NumberOfFemaleChildren = dbObj.objDataSet.Tables(0).Rows(0).Item("NumberOfFemaleChildren").ToString
                If employeeInfo.EmployeeSex = "" Then employeeInfo.EmployeeSex = dbObj.objDataSet.Tables(0).Rows(0).Item("EmployeeSex").ToString.Replace("#", "@123456")
                If employeeInfo.ContactNumber = "" Then employeeInfo.ContactNumber = dbObj.objDataSet.Tables(0).Rows(0).Item("ContactNumber").ToString.Replace("#", "@123456")
                If employeeInfo.AlternateContactNumber = "" Then employeeInfo.AlternateContactNumber = dbObj.objDataSet.Tables(0).Rows(0).Item("AlternateContactNumber").ToString.Replace("#", "@123456")
                If employeeInfo.EMail = "" Then employeeInfo.EMail = dbObj.objDataSet.Tables(0).Rows(0).Item("EMail").ToString.Replace("#", "@123456")
                If employeeInfo.PersonalEMail = "" Then employeeInfo.PersonalEMail = dbObj.objDataSet.Tables(0).Rows(0).Item("PersonalEMail").ToString.Replace("#", "@123456")
                If employeeInfo.PermanentAddress = "" Then employeeInfo.PermanentAddress = dbObj.objDataSet.Tables(0).Rows(0).Item("PermanentAddress").ToString.Replace("#", "@123456")
                If employeeInfo.PresentAddress = "" Then employeeInfo.PresentAddress = dbObj.objDataSet.Tables(0).Rows(0).Item("PresentAddress").ToString.Replace("#", "@123456")
                If employeeInfo.NationalID = "" Then employeeInfo.NationalID = dbObj.objDataSet.Tables(0).Rows(0).Item("NationalID").ToString.Replace("#", "@123456")
                If employeeInfo.EmergencyContact = "" Then employeeInfo.EmergencyContact = dbObj.objDataSet.Tables(0).Rows(0).Item("EmergencyContact").ToString.Replace("#", "@123456")
                If employeeInfo.BankAccount = "" Then employeeInfo.BankAccount = dbObj.objDataSet.Tables(0).Rows(0).Item("BankAccount").ToString.Replace("#", "@123456")
                If employeeInfo.IncomeTax = "" Then employeeInfo.IncomeTax = dbObj.objDataSet.Tables(0).Rows(0).Item("IncomeTax").ToString.Replace("#", "@123456")
                If employeeInfo.PassportDetails = "" Then employeeInfo.PassportDetails = dbObj.objDataSet.Tables(0).Rows(0).Item("PassportDetails").ToString.Replace("#", "@123456")
                If employeeInfo.ModeOfTransport = "" Then employeeInfo.ModeOfTransport = dbObj.objDataSet.Tables(0).Rows(0).Item("ModeOfTransport").ToString.Replace("#", "@123456")
                If employeeInfo.FoodPreference = "" Then employeeInfo.FoodPreference = dbObj.objDataSet.Tables(0).Rows(0).Item("FoodPreference").ToString.Replace("#", "@123456")
                If employeeInfo.Hobbies = "" Then employeeInfo.Hobbies = dbObj.objDataSet.Tables(0).Rows(0).Item("Hobbies").ToString.Replace("#", "@123456")

                ' Text fields are bound to the ? markers in order, while numeric fields are
                ' concatenated in. The 33 values passed to ImportParameters line up with the 33
                ' markers. A new text column needs its marker and its value added at matching
                ' positions.
                dbObj.ExecuteQuery("Update Employees set EmployeeId = ?,EmployeeName = ?,EmployeeStatus = ?,EmployeeIdstr = ?,EmployeeIdint = " + CStr(employeeInfo.EmployeeIdint) + ",DepartmentId = " + CStr(employeeInfo.DepartmentId) + ",DesignationId = " + CStr(employeeInfo.DesignationId) + ", EmploymentTypeId = " + CStr(employeeInfo.EmploymentTypeId) + ",ShiftId = " + CStr(employeeInfo.ShiftId) + ",AttendanceRuleId = " + CStr(employeeInfo.AttendanceRuleId) + ",DOJ = ?,DOC = ?,DOR = ?,DOB = ?,FacilityCode = ?,CardNumber = ?,[Password] = ?,AuthenticationMode = ?,RecordStatus = " + CStr(employeeInfo.RecordStatus) + ",BloodGroup = ?,SpouseName = ?,HealthInsurance = ?,DrivingLicense = ?, FatherName = ?,MotherName = ?,NumberOfMaleChildren = " + employeeInfo.NumberOfMaleChildren.ToString + ",NumberOfFemaleChildren = " + employeeInfo.NumberOfFemaleChildren.ToString + ",EmployeeSex = ?,ContactNumber = ?,AlternateContactNumber = ?,EMail = ?,PersonalEMail = ?,PermanentAddress = ?,PresentAddress = ?,NationalID = ?,EmergencyContact = ?,BankAccount = ?,IncomeTax = ?,PassportDetails = ?,ModeOfTransport = ?,FoodPreference = ?,Hobbies = ? where Id = " + Id.ToString, ImportParameters(employeeInfo.EmployeeId, employeeInfo.EmployeeName, employeeInfo.EmployeeStatus, employeeInfo.EmployeeIdstr, employeeInfo.DOJ, employeeInfo.DOC, employeeInfo.DOR, employeeInfo.DOB, employeeInfo.FacilityCode, employeeInfo.CardNumber, employeeInfo.Password, employeeInfo.AuthenticationMode, employeeInfo.BloodGroup, employeeInfo.SpouseName, employeeInfo.HealthInsurance, employeeInfo.DrivingLicense, employeeInfo.FatherName, employeeInfo.MotherName, employeeInfo.EmployeeSex, employeeInfo.ContactNumber, employeeInfo.AlternateContactNumber, employeeInfo.EMail, employeeInfo.PersonalEMail, employeeInfo.PermanentAddress, employeeInfo.PresentAddress, employeeInfo.NationalID, employeeInfo.EmergencyContact, employeeInfo.BankAccount, employeeInfo.IncomeTax, employeeInfo.PassportDetails, employeeInfo.ModeOfTransport, employeeInfo.FoodPreference, employeeInfo.Hobbies), True)

                ' Written inline rather than through AddEmployeeAuditLog, stamped with local time
                ' to the minute.
                dbObj.ExecuteQuery("Insert into EmployeeAuditLogs (EmployeeId,AuditLogDate,AuditLog,LoggedInUserId ) values (" + Id.ToString + ",'" + Now.ToString("yyyy-MM-dd HH:mm") + "','Employee details imported'," + CStr(LoggedInUserId) + ") ", Nothing, True)
                returnValue = 2 ' updated
            Else
                ' CompanyId is the ByVal parameter, and a resolved value persists for the rest of
                ' the loop. After the first employee needing it, later ones reuse the 'Unknown'
                ' company without querying again.
                If CompanyId = 0 Then
                    dbObj.ExecuteQuery("select CompanyId from Companies where CompanyName='" & "Unknown" & "'", Nothing, True)

                    If dbObj.objDataSet.Tables(0).Rows.Count <> 0 Then
                        ' Option Strict Off converts the returned object to Integer implicitly.
                        ' The same applies to the department, designation and type ids below.
                        CompanyId = dbObj.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        dbObj.ExecuteQuery("Insert into Companies (CompanyName, Description) values('" & "Unknown" & "','" & "Unknown" & "')", Nothing, True)
                        ' As in ImportEmployee, the created company's id is taken as the highest
                        ' CompanyId.
                        dbObj.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc", Nothing, True)
                        CompanyId = dbObj.objDataSet.Tables(0).Rows(0).Item("CompanyId")
                    End If
                End If

                ' The fallback department is scoped to the resolved company. Designations and
                ' employment types below are looked up by name only.
                If employeeInfo.DepartmentId = 0 Then
                    dbObj.ExecuteQuery("select DepartmentId from Departments where DepartmentName='" & "Unknown" & "' and CompanyId = " & CompanyId, Nothing, True)

                    If dbObj.objDataSet.Tables(0).Rows.Count <> 0 Then
                        employeeInfo.DepartmentId = dbObj.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        dbObj.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('" & "Unknown" & "',0,'" & "Unknown" & "','" & "Unknown" & "'," & CompanyId & ")", Nothing, True)
                        dbObj.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc", Nothing, True)
                        employeeInfo.DepartmentId = dbObj.objDataSet.Tables(0).Rows(0).Item("DepartmentId")
                    End If
                End If

                If employeeInfo.DesignationId = 0 Then
                    dbObj.ExecuteQuery("select DesignationId from Designations where Designation='" & "Unknown" & "'", Nothing, True)

                    If dbObj.objDataSet.Tables(0).Rows.Count <> 0 Then
                        employeeInfo.DesignationId = dbObj.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        dbObj.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('" & "Unknown" & "','','0')", Nothing, True)
                        dbObj.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc", Nothing, True)
                        employeeInfo.DesignationId = dbObj.objDataSet.Tables(0).Rows(0).Item("DesignationId")
                    End If
                End If

                If employeeInfo.EmploymentTypeId = 0 Then
                    dbObj.ExecuteQuery("select EmploymentTypeId from EmploymentTypes where EmploymentType='" & "Unknown" & "'", Nothing, True)

                    If dbObj.objDataSet.Tables(0).Rows.Count <> 0 Then
                        employeeInfo.EmploymentTypeId = dbObj.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        dbObj.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('" & "Unknown" & "','')", Nothing, True)
                        dbObj.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc", Nothing, True)
                        employeeInfo.EmploymentTypeId = dbObj.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId")
                    End If
                End If

                ' A new row has no stored count, so a negative "unset" count becomes 0.
                If employeeInfo.NumberOfMaleChildren < 0 Then employeeInfo.NumberOfMaleChildren = 0
                If employeeInfo.NumberOfFemaleChildren < 0 Then employeeInfo.NumberOfFemaleChildren = 0

                ' Exceptions from the insert, the re-read and the audit log are dropped.
                ' returnValue then stays 0 and Id stays 0.
                Try
                    ' 36 values against 36 markers: the update's 33, then ESSLogin, ESSPassword
                    ' and ESSRole last. NumberOfFingerprint and the counts are inline. FaceCount
                    ' is not set here.
                    dbObj.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId,  DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, SpouseName, HealthInsurance, DrivingLicense, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, ContactNumber, AlternateContactNumber, EMail, PersonalEMail, PermanentAddress, PresentAddress, NationalID, EmergencyContact, BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole) values(?,?,?,?," + CStr(employeeInfo.EmployeeIdint) + "," + CStr(employeeInfo.DepartmentId) + ", " + CStr(employeeInfo.DesignationId) + ", " + CStr(employeeInfo.EmploymentTypeId) + ", " + CStr(employeeInfo.ShiftId) + ", " + CStr(employeeInfo.AttendanceRuleId) + ",  ?,?,?,?,?,?,?,?," + CStr(employeeInfo.NumberOfFingerprint) + "," + CStr(employeeInfo.RecordStatus) + ",?,?,?,?,?,?, " + CStr(employeeInfo.NumberOfMaleChildren) + ", " + CStr(employeeInfo.NumberOfFemaleChildren) + " ,?,?, ?,?, ? ,?,?,?,?,?,?, ?,?,?,?,?,?,? )", ImportParameters(employeeInfo.EmployeeId, employeeInfo.EmployeeName, employeeInfo.EmployeeStatus, employeeInfo.EmployeeIdstr, employeeInfo.DOJ, employeeInfo.DOC, employeeInfo.DOR, employeeInfo.DOB, employeeInfo.FacilityCode, employeeInfo.CardNumber, employeeInfo.Password, employeeInfo.AuthenticationMode, employeeInfo.BloodGroup, employeeInfo.SpouseName, employeeInfo.HealthInsurance, employeeInfo.DrivingLicense, employeeInfo.FatherName, employeeInfo.MotherName, employeeInfo.EmployeeSex, employeeInfo.ContactNumber, employeeInfo.AlternateContactNumber, employeeInfo.EMail, employeeInfo.PersonalEMail, employeeInfo.PermanentAddress, employeeInfo.PresentAddress, employeeInfo.NationalID, employeeInfo.EmergencyContact, employeeInfo.BankAccount, employeeInfo.IncomeTax, employeeInfo.PassportDetails, employeeInfo.ModeOfTransport, employeeInfo.FoodPreference, employeeInfo.Hobbies, employeeInfo.ESSLogin, employeeInfo.ESSPassword, employeeInfo.ESSRole), True)

                    '<---------- Get EmployeeId ------------>
                    dbObj.ExecuteQuery(" select * from Employees where EmployeeId =?", ImportParameters(employeeInfo.EmployeeId), True)
                    ' The assigned Id is needed for the audit log and for the fingerprint and
                    ' picture updates below.
                    Int32.TryParse(dbObj.objDataSet.Tables(0).Rows(0).Item("Id").ToString, Id)

                    dbObj.ExecuteQuery("Insert into EmployeeAuditLogs (EmployeeId,AuditLogDate,AuditLog,LoggedInUserId ) values (" + Id.ToString + ",'" + Now.ToString("yyyy-MM-dd HH:mm") + "','Employee details imported'," + CStr(LoggedInUserId) + ") ", Nothing, True)
                    ' 1 marks an insert, 2 an update.
                    returnValue = 1 ' added
                Catch ex As Exception
                End Try
            End If

            ' Added for every employee whatever the branch, so this is the output list that stays
            ' aligned with the input.
            If returnValueList IsNot Nothing Then returnValueList.Add(returnValue)

            ' Runs on both branches, after the result is recorded, on the same connection. If the
            ' insert failed, Id is 0 and the update targets Id 0.
            If employeeInfo.Fingerprint IsNot Nothing Then
                ' Built by hand because the fingerprint goes as a byte array, which
                ' ImportParameters cannot produce. The markers are filled in list order: bytes,
                ' count, then Id.
                Dim queryParameterList As New ArrayList
                Dim queryParameter As QueryParameter
                queryParameter = New QueryParameter
                queryParameter.ParameterType = "ByteArray"
                queryParameter.m_Bytes = employeeInfo.Fingerprint
                queryParameter.ParameterName = "Fingerprint"
                queryParameterList.Add(queryParameter)

                queryParameter = New QueryParameter
                queryParameter.ParameterType = "String"
                ' Option Strict Off converts the integer count, and the Id below, to strings for
                ' m_str.
                queryParameter.m_str = employeeInfo.NumberOfFingerprint
                queryParameter.ParameterName = "NumberOfFingerprint"
                queryParameterList.Add(queryParameter)

                queryParameter = New QueryParameter
                queryParameter.ParameterType = "String"
                queryParameter.m_str = Id
                queryParameter.ParameterName = "Id"
                queryParameterList.Add(queryParameter)

                dbObj.ExecuteQuery("update Employees set Fingerprint=?, NumberOfFingerprint=? where Id=?", queryParameterList, True)
            End If

            ' The picture is written separately from the fingerprint and only when present. This
            ' method does not handle face data.
            If employeeInfo.EmployeeImage IsNot Nothing Then
                Dim queryParameterList As New ArrayList
                Dim queryParameter As QueryParameter
                queryParameter = New QueryParameter
                queryParameter.ParameterType = "ByteArray"
                queryParameter.m_Bytes = employeeInfo.EmployeeImage
                queryParameter.ParameterName = "EmployeeImage"
                queryParameterList.Add(queryParameter)

                queryParameter = New QueryParameter
                queryParameter.ParameterType = "String"
                queryParameter.m_str = Id
                queryParameter.ParameterName = "Id"
                queryParameterList.Add(queryParameter)

                dbObj.ExecuteQuery("update Employees set EmployeeImage=? where Id=?", queryParameterList, True)
            End If
        Next

        ' Reached only when the loop completes.
        dbObj.CloseConnection()
    End Sub

    ''' <summary>
    ''' One String parameter per value, in order, for the ? markers. @123456 is turned back into #,
    ''' as DatabaseOp does for text written into the query itself.
    ''' </summary>
    Private Shared Function ImportParameters(ByVal ParamArray Values() As String) As ArrayList
        ' Each value becomes one String parameter. Their order in the array is the only thing
        ' tying a value to its ? marker.
        Dim parameterList As New ArrayList
        For Each value As String In Values
            Dim queryParameter As New QueryParameter
            queryParameter.ParameterType = "String"
            ' "" & value turns Nothing into "". For example, "Unit@123456A" becomes "Unit#A",
            ' while text without the marker passes unchanged.
            queryParameter.m_str = ("" & value).Replace("@123456", "#")
            ' Names run p0, p1, p2 and so on, taken from the list's count before each add.
            queryParameter.ParameterName = "p" & parameterList.Count
            parameterList.Add(queryParameter)
        Next
        Return parameterList
    End Function

End Class
