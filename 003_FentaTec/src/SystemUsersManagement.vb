Imports System.IO
Imports System.Management
Imports System.Net.NetworkInformation

''' <summary>
''' Keeps application logins, roles and the trial/licence state in the database and in licence files
''' next to the executable. Login first runs the three schema routines, so any missing settings
''' table, upgrade columns or document tables are created before the user query runs. Every data
''' method opens its own DatabaseOp with the lock password, runs SQL built by string concatenation,
''' closes the connection, and hands back the operation's DataSet by reference. Licence handling
''' works in two stages. A machine number is derived from the OS serial (or a network MAC) and
''' cached in a .lic file named after it. GetLicenseKeyDetails combines that number with the saved
''' licence file and the MasterSettings install date to fill a CustomObjects instance and decide
''' whether the licence is valid.
''' </summary>
Public Class SystemUsersManagement

    ''' <summary>
    ''' Passed to every OpenConnection call in this class, so all methods open the database the same
    ''' way.
    ''' </summary>
    Dim SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"

    ''' <summary>
    ''' Shared across instances: holds the decrypted licence text after GetLicenseKeyDetails runs,
    ''' or an empty string when no licence file was read.
    ''' </summary>
    Public Shared LicenseKey As String
    ''' <summary>
    ''' Base user query joined to the user's role; it ends in a space because GetSystemUsersList and
    ''' GetSystemUserDetails append their "where" clause directly after it.
    ''' </summary>
    Dim vwUsers = "SELECT SystemUsers.*, Roles.RoleName, Roles.Permissions FROM SystemUsers INNER JOIN Roles ON SystemUsers.RoleId = Roles.RoleId "
    Dim vwRoles = "Select * from Roles"

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien; integer arguments elsewhere are concatenated without it.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' A login succeeds when varDataSet's first table holds a row: the active user with that name
    ''' whose stored password matches the encrypted input, or, for a blank input, whose stored
    ''' password is null or empty.
    ''' </summary>
    Public Sub Login(ByVal UserName As String, ByVal Password As String, ByRef varDataSet As DataSet)
        ' These schema routines run on every login and swallow their own errors, so an
        ' already-upgraded database passes through them without changes.
        CheckForMasterSettingsTable()
        UPdateVersion10to11()
        UPdateDatabase()
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        ' A blank password first fetches the active user by name alone; the check below then
        ' decides whether a password-less login is allowed.
        If Password = "" Then
            objDatabase.ExecuteQuery(vwUsers & " where UserName = '" & SqlText(UserName) & "' and RecordStatus =1 ", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then
                If Not IsDBNull(objDatabase.objDataSet.Tables(0).Rows(0)("Password")) Then
                    ' The stored password is non-empty, so a blank attempt must fail: clearing the
                    ' rows makes the caller see no match.
                    If objDatabase.objDataSet.Tables(0).Rows(0)("Password") <> "" Then
                        objDatabase.objDataSet.Tables(0).Rows.Clear()
                    End If
                End If
            End If
        Else
            ' The input is encrypted with the same key ChangePassword uses, so the comparison
            ' happens on the encrypted text in the database.
            objDatabase.ExecuteQuery(vwUsers & " where UserName = '" & SqlText(UserName) & "' and [Password]='" & Encryption64.Encrypt(Password, "<PASSWORD_KEY>") & "' and RecordStatus =1 ", Nothing, True)
        End If
        objDatabase.CloseConnection()
        ' The DataSet is handed out after the connection is closed, so callers only read rows
        ' already loaded.
        varDataSet = objDatabase.objDataSet
    End Sub
    ''' <summary>
    ''' Uses a failing select as the test for a missing MasterSettings table; only then does it
    ''' create the table and insert the single default row that the upgrade and licence code read
    ''' from row 0.
    ''' </summary>
    Public Sub CheckForMasterSettingsTable()
        Dim qStr As String
        Dim dateStr As String
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Try

            ' If this select succeeds the table exists and nothing else is done, even when it has
            ' no rows.
            objDatabase.ExecuteQuery(" select * from MasterSettings", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then

            End If

        Catch ex As Exception
            ' Errors during creation or insert are swallowed, so a failed setup leaves no table
            ' and the next call tries again.
            Try

                qStr = ""

                ' Only the SQL Server and Access dialects are handled; for any other connection
                ' type no table is created and the insert below is still attempted.
                Select Case DatabaseOp.ConnectionType
                    Case "MS SQL Server"
                        qStr = "CREATE TABLE MasterSettings (MasterDetailsId int IDENTITY(1,1) NOT NULL, Version nvarchar(255),InstallDate datetime NULL, ShiftCode nvarchar(50) NOT NULL,ShiftName nvarchar(250) NOT NULL,BeginTime datetime NOT NULL,EndTime datetime NOT NULL,IsNightShift int NULL, IsBreak1 int NULL, Break1BeginTime datetime NOT NULL,Break1EndTime datetime NOT NULL,IsBreak2 int NULL, Break2BeginTime datetime NOT NULL,Break2EndTime datetime NOT NULL,IsFlexShift int NULL, LateComingGraceTime int NULL, EarlyGoingGraceTime int NULL, AttendanceFormula nvarchar(50) NOT NULL,WeeklyOff1 nvarchar(250) NOT NULL,WeeklyOff2 nvarchar(250) NOT NULL,WeeklyHalfDay nvarchar(250) NOT NULL,FullDayDuration int NULL, HalfDayDuration int NULL, DeductBreakHrs int NULL, CONSTRAINT [PK_MasterSettings_1] PRIMARY KEY CLUSTERED ([MasterDetailsId] ASC)WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]) ON [PRIMARY] "
                        objDatabase.ExecuteQuery(qStr, Nothing, True)


                    Case "MS Access"
                        qStr = "CREATE TABLE MasterSettings (MasterDetailsId AUTOINCREMENT Not Null, Version Text(255),InstallDate Datetime, ShiftCode Text(50) Not Null,ShiftName Text(250) Not Null,BeginTime Datetime, EndTime Datetime, IsNightShift Number, IsBreak1 Number, Break1BeginTime Datetime, Break1EndTime Datetime, IsBreak2 Number, Break2BeginTime Datetime, Break2EndTime Datetime, IsFlexShift Number, LateComingGraceTime Number, EarlyGoingGraceTime Number, AttendanceFormula Text(50) Not Null,WeeklyOff1 Text(250) Not Null,WeeklyOff2 Text(250) Not Null,WeeklyHalfDay Text(250) Not Null,FullDayDuration Number, HalfDayDuration Number, DeductBreakHrs Number, Constraint MasterSettings_PK Primary Key (MasterDetailsId))"
                        objDatabase.ExecuteQuery(qStr, Nothing, True)
                End Select
                ' The version is stored encrypted; UPdateVersion10to11 and GetLicenseKeyDetails
                ' decrypt it with the same key.
                Dim Version As String = "Fenrenor 1.0"
                Version = Encryption64.Encrypt(Version, "<SECRET_KEY>")
                ' The 1900-01-01 install date is a placeholder that GetLicenseKeyDetails detects
                ' by the text "1900" and replaces with the first run date.
                dateStr = "1900-01-01 00:00:00"
                ' Default shift runs 9:00 to 18:00 with 15-minute late and early grace, no breaks,
                ' full and half day of 120 and 240, and weekly-off strings of a day name followed
                ' by five True/False flags.
                qStr = "Insert into MasterSettings(Version,InstallDate,ShiftCode,ShiftName,BeginTime,EndTime,IsNightShift,IsBreak1,Break1BeginTime,Break1EndTime,IsBreak2,Break2BeginTime,Break2EndTime,IsFlexShift,LateComingGraceTime,EarlyGoingGraceTime,AttendanceFormula,WeeklyOff1,WeeklyOff2,WeeklyHalfDay,FullDayDuration,HalfDayDuration,DeductBreakHrs)" & _
                "Values('" & Version & "','1900-01-01','DS','Default Shift','1900-01-01 9:00:00 AM','1900-01-01 6:00:00 PM','0','0','" & dateStr & "','" & dateStr & "','0','" & dateStr & "','" & dateStr & "','0','15','15','First and Last Punch','Sunday;True;True;True;True;True;',';False;False;False;False;False;','Saturday;True;True;True;True;True;','120','240','0')"
                objDatabase.ExecuteQuery(qStr, Nothing, True)

            Catch ex1 As Exception

            End Try


        End Try

        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Runs the 1.0 to 1.1 schema upgrade only when the decrypted stored version equals "Fenrenor
    ''' 1.0", then stamps 1.1 so later calls skip it.
    ''' </summary>
    Public Sub UPdateVersion10to11()
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim qStr As String = ""
        Try

            objDatabase.ExecuteQuery(" select * from MasterSettings", Nothing, True)
            ' With no MasterSettings row nothing runs, including the Access OnDuty step below.
            If objDatabase.objDataSet.Tables(0).Rows.Count > 0 Then
                Dim VersionNo As String = ""
                VersionNo = Encryption64.Decrypt(objDatabase.objDataSet.Tables(0).Rows(0)("Version").ToString, "<SECRET_KEY>")
                If VersionNo = "Fenrenor 1.0" Then
                    qStr = ""
                    Select Case DatabaseOp.ConnectionType
                        Case "MS SQL Server"

                            ' Each alteration has its own Try, so a column or table that already
                            ' exists fails alone and the remaining steps still run.
                            Try

                                qStr = "Alter table Shifts ADD IsBreak1 int NULL,Break1BeginTime datetime DEFAULT '1900-01-01 00:00:00',Break1EndTime datetime DEFAULT '1900-01-01 00:00:00',IsBreak2 int NULL,Break2BeginTime datetime DEFAULT '1900-01-01 00:00:00',Break2EndTime datetime DEFAULT '1900-01-01 00:00:00',IsFlexShift int NULL"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                ' New columns start out null; this sets existing shift rows to no
                                ' breaks and no flexible shift.
                                qStr = "Update  Shifts set IsBreak1=0,IsBreak2=0,IsFlexShift=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "Alter table AttendanceRules ADD DeductBreakHrs int NULL"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                qStr = "Update  AttendanceRules set DeductBreakHrs=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "Alter table Attendance ADD BreakHrs int NULL"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                qStr = "Update  Attendance set BreakHrs=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "Alter table Employees ADD ShiftRosterId int NULL"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "CREATE TABLE ShiftRosters (ShiftRosterId int IDENTITY(1,1) NOT NULL, ShiftRosterName nvarchar(255),Description nvarchar(255), CONSTRAINT [PK_ShiftRosters_1] PRIMARY KEY CLUSTERED ([ShiftRosterId] ASC)WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]) ON [PRIMARY] "
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try
                            Try

                                ' The key is the roster, shift and date together, so the same
                                ' shift can appear once per roster per date.
                                qStr = "CREATE TABLE ShiftRostersShifts (ShiftRosterShiftId int IDENTITY(1,1) NOT NULL, ShiftRosterId int NOT NULL, ShiftId int NOT NULL, ShiftDate datetime NOT NULL, CONSTRAINT [PK_ShiftRostersShifts_1] PRIMARY KEY CLUSTERED ([ShiftRosterId] ASC,[ShiftId] ASC,[ShiftDate] ASC)WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]) ON [PRIMARY] "
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try

                        Case "MS Access"
                            Try

                                qStr = "Alter table Shifts ADD Column IsBreak1 Number,Break1BeginTime Datetime,Break1EndTime Datetime,IsBreak2 Number,Break2BeginTime Datetime,Break2EndTime Datetime,IsFlexShift Number"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                qStr = "Update  Shifts set IsBreak1=0,IsBreak2=0,IsFlexShift=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "Alter table AttendanceRules ADD Column DeductBreakHrs Number"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                qStr = "Update  AttendanceRules set DeductBreakHrs=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "Alter table Attendance ADD Column BreakHrs Number"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)
                                qStr = "Update  Attendance set BreakHrs=0"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)

                            Catch ex As Exception

                            End Try

                            Try

                                qStr = "Alter table Employees ADD Column ShiftRosterId Number"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "CREATE TABLE ShiftRosters (ShiftRosterId AUTOINCREMENT Not Null, ShiftRosterName Text(255),Description Text(255),Constraint ShiftRosters_PK Primary Key (ShiftRosterId))"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try
                            Try

                                qStr = "CREATE TABLE ShiftRostersShifts (ShiftRosterShiftId AUTOINCREMENT Not Null, ShiftRosterId Number, ShiftId Number, ShiftDate Datetime, Constraint ShiftRostersShifts_PK Primary Key (ShiftRosterId,ShiftId,ShiftDate))"
                                objDatabase.ExecuteQuery(qStr, Nothing, True)


                            Catch ex As Exception

                            End Try
                    End Select
                    ' The version is stamped even if some steps above failed, because their errors
                    ' were swallowed.
                    Dim Version As String = "Fenrenor 1.1"
                    Version = Encryption64.Encrypt(Version, "<SECRET_KEY>")
                    qStr = "Update  MasterSettings set Version='" & Version & "'"
                    objDatabase.ExecuteQuery(qStr, Nothing, True)
                End If
                qStr = ""
                ' Outside the version check, this runs on every call; on Access the OnDuty column
                ' is added and zeroed, and once it exists the Alter fails and the Update is
                ' skipped. SQL Server does nothing here.
                Select Case DatabaseOp.ConnectionType
                    Case "MS SQL Server"

                    Case "MS Access"
                        Try

                            qStr = "Alter table Attendance ADD Column OnDuty Number"
                            objDatabase.ExecuteQuery(qStr, Nothing, True)
                            qStr = "Update  Attendance set OnDuty=0"
                            objDatabase.ExecuteQuery(qStr, Nothing, True)

                        Catch ex As Exception

                        End Try
                End Select

            End If

        Catch ex As Exception

        End Try
        objDatabase.CloseConnection()


    End Sub
    ''' <summary>
    ''' Tries on every call to create the payslip and company document tables; once they exist, the
    ''' Create fails and the error is swallowed.
    ''' </summary>
    Public Sub UPdateDatabase()
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        Dim qStr As String = ""
        Try

            qStr = ""
            Select Case DatabaseOp.ConnectionType
                Case "MS SQL Server"
                    Try

                        qStr = "CREATE TABLE EmployeePayslipDocuments (EmployeePayslipId int IDENTITY(1,1) NOT NULL, EmployeeId int NOT NULL, DocumentName nvarchar(50), DocumentImage IMAGE,Description nvarchar(255), DocumentDate datetime NOT NULL, FileName ntext, CONSTRAINT [PK_EmployeePayslipDocuments_1] PRIMARY KEY CLUSTERED ([EmployeePayslipId] ASC)WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]) ON [PRIMARY] "
                        objDatabase.ExecuteQuery(qStr, Nothing, True)
                    Catch ex As Exception

                    End Try
                    Try

                        qStr = "CREATE TABLE CompanyDocuments (CompanyDocumentId int IDENTITY(1,1) NOT NULL, CompanyId int NOT NULL, DocumentName nvarchar(50), DocumentImage IMAGE,Description nvarchar(255), DocumentDate datetime NOT NULL, FileName ntext, CONSTRAINT [PK_CompanyDocuments_1] PRIMARY KEY CLUSTERED ([CompanyDocumentId] ASC)WITH (PAD_INDEX = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]) ON [PRIMARY] "
                        objDatabase.ExecuteQuery(qStr, Nothing, True)
                    Catch ex As Exception

                    End Try
                Case "MS Access"
                    Try

                        qStr = "CREATE TABLE EmployeePayslipDocuments (EmployeePayslipId AUTOINCREMENT Not Null, EmployeeId Number, DocumentName Text(50),DocumentImage OLEOBJECT,Description Text(255),DocumentDate Datetime, FileName Memo, Constraint EmployeePayslipDocuments_PK Primary Key (EmployeePayslipId))"
                        objDatabase.ExecuteQuery(qStr, Nothing, True)
                    Catch ex As Exception

                    End Try
                    Try

                        qStr = "CREATE TABLE CompanyDocuments (CompanyDocumentId AUTOINCREMENT Not Null, CompanyId Number, DocumentName Text(50),DocumentImage OLEOBJECT,Description Text(255),DocumentDate Datetime, FileName Memo, Constraint CompanyDocuments_PK Primary Key (CompanyDocumentId))"
                        objDatabase.ExecuteQuery(qStr, Nothing, True)
                    Catch ex As Exception

                    End Try
            End Select

        Catch ex As Exception

        End Try
        objDatabase.CloseConnection()


    End Sub
    ''' <summary>
    ''' Stores the new password encrypted with the key Login uses for comparison.
    ''' </summary>
    Public Sub ChangePassword(ByVal SystemUserId As Integer, ByVal NewPassword As String)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Update SystemUsers set [Password] = '" & Encryption64.Encrypt(NewPassword, "<PASSWORD_KEY>") & "' where SystemUserId = " & SystemUserId, Nothing, True)
        objDatabase.CloseConnection()
    End Sub
    Public Sub GetSystemUsersList(ByRef varDataSet As DataSet)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        ' Relies on the trailing space in vwUsers, since "where" is appended with no leading
        ' space.
        objDatabase.ExecuteQuery(vwUsers & "where RecordStatus =1 order by UserName ", Nothing, True)
        objDatabase.CloseConnection()
        varDataSet = objDatabase.objDataSet
    End Sub
    Public Sub GetSystemUserDetails(ByVal SystemUserId As Integer, ByRef varDataSet As DataSet)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery(vwUsers & "where RecordStatus =1 and SystemUserId =  " & SystemUserId, Nothing, True)
        objDatabase.CloseConnection()
        varDataSet = objDatabase.objDataSet
    End Sub
    ''' <summary>
    ''' Returns the stored Password column as it is in the table for the active user with that
    ''' email; no rows if none match.
    ''' </summary>
    Public Sub GetSystemUserPassword(ByVal EmailId As String, ByRef varDataSet As DataSet)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select Password from SystemUsers where RecordStatus =1 and Email =  '" & SqlText(EmailId) & "'", Nothing, True)
        objDatabase.CloseConnection()
        varDataSet = objDatabase.objDataSet
    End Sub
    ''' <summary>
    ''' SystemUserId 0 means insert and returns the new id by reference; any other value updates
    ''' that user. ErrorCode is only ever set to 1 for a duplicate name and is otherwise left as the
    ''' caller passed it.
    ''' </summary>
    Public Sub AddEditSystemUser(ByVal Username As String, ByVal Password As String, ByVal FullName As String, ByVal RoleId As Integer, ByVal phone As String, ByVal Email As String, ByVal CompanyAccess As String, ByVal SMTPServer As String, ByVal SMTPPort As String, ByVal EnableSSL As Integer, ByVal SMTPEmail As String, ByVal SMTPPassword As String, ByRef SystemUserId As Integer, ByRef ErrorCode As Integer)

        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        If SystemUserId = 0 Then
            ' The duplicate check ignores RecordStatus, so a soft-deleted user still blocks its
            ' name unless DeleteSystemUser renamed it.
            objDatabase.ExecuteQuery(" select 1 from SystemUsers where UserName ='" & SqlText(Username) & "'", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabase.ExecuteQuery("Insert into SystemUsers (UserName, [Password],FullName, Email, Phone, RoleId, CompanyAccess,SMTPServer,SMTPPort,EnableSSL,SMTPEmail,SMTPPassword,RecordStatus) values('" & SqlText(Username) & "','" & SqlText(Password) & "','" & SqlText(FullName) & "','" & SqlText(Email) & "','" & SqlText(phone) & "'," & RoleId & ",'" & SqlText(CompanyAccess) & "','" & SqlText(SMTPServer) & "','" & SqlText(SMTPPort) & "'," & EnableSSL & ",'" & SqlText(SMTPEmail) & "','" & SqlText(SMTPPassword) & "', 1)", Nothing, True)
                ' Reads back the newest active row with that name to get the identity just
                ' generated.
                objDatabase.ExecuteQuery("Select Top 1 SystemUserId from SystemUsers where UserName ='" & SqlText(Username) & "' and RecordStatus = 1 order by SystemUserId desc", Nothing, True)
                SystemUserId = objDatabase.objDataSet.Tables(0).Rows(0)("SystemUserId")
            Else
                ErrorCode = 1
            End If
        Else
            Dim PasswordStr As String = ""
            ' A blank password on edit leaves the stored password as it is, because the Password
            ' assignment is left out of the Update.
            If Password <> "" Then
                PasswordStr = " [Password] = '" & SqlText(Password) & "',"
            End If

            ' Excluding the user's own id lets a user keep their current name while still
            ' rejecting another user's name.
            objDatabase.ExecuteQuery(" select 1 from SystemUsers where UserName ='" & SqlText(Username) & "' and SystemUserId <> " & SystemUserId, Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
                ' Also sets RecordStatus to 1, so editing a soft-deleted user makes it active
                ' again.
                objDatabase.ExecuteQuery("Update SystemUsers set UserName = '" & SqlText(Username) & "'," & _
                                         PasswordStr & " FullName ='" & SqlText(FullName) & "', Email='" & SqlText(Email) & "', Phone='" & SqlText(phone) & "', RoleId=" & RoleId & ", CompanyAccess='" & SqlText(CompanyAccess) & "',SMTPServer='" & SqlText(SMTPServer) & "',SMTPPort='" & SqlText(SMTPPort) & "',EnableSSL=" & EnableSSL & ",SMTPEmail='" & SqlText(SMTPEmail) & "',SMTPPassword='" & SqlText(SMTPPassword) & "',RecordStatus =1 where SystemUserId = " & SystemUserId, Nothing, True)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabase.CloseConnection()

    End Sub
    ''' <summary>
    ''' Soft delete: the row stays, so DeleteRole still counts it against its role.
    ''' </summary>
    Public Sub DeleteSystemUser(ByVal SystemUserId As Integer)

        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        ' Prefixing "deleted" frees the name for reuse, e.g. ann becomes deletedann; MY SQL needs
        ' CONCAT while other types use + concatenation.
        objDatabase.ExecuteQuery("Update SystemUsers set RecordStatus = 0, UserName = " & If(DatabaseOp.ConnectionType = "MY SQL", "CONCAT('deleted', Username)", "'deleted' + Username") & " where SystemUserId = " & SystemUserId, Nothing, True)
        objDatabase.CloseConnection()

    End Sub
    Public Sub GetRolesList(ByRef varDataSet As DataSet)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery(vwRoles & " order by RoleName ", Nothing, True)
        objDatabase.CloseConnection()
        varDataSet = objDatabase.objDataSet
    End Sub
    ''' <summary>
    ''' Same contract as AddEditSystemUser: RoleId 0 inserts and returns the new id, anything else
    ''' updates, and ErrorCode becomes 1 only when another role has the name.
    ''' </summary>
    Public Sub AddEditRole(ByVal RoleName As String, ByVal Description As String, ByVal Permission As String, ByRef RoleId As Integer, ByRef ErrorCode As Integer)
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        If RoleId = 0 Then
            objDatabase.ExecuteQuery(" select 1 from Roles where RoleName ='" & SqlText(RoleName) & "'", Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabase.ExecuteQuery("Insert into Roles (RoleName, Description,Permissions) values('" & SqlText(RoleName) & "','" & SqlText(Description) & "','" & SqlText(Permission) & "')", Nothing, True)
                ' Takes the highest RoleId in the table as the id of the role just inserted,
                ' without filtering by name.
                objDatabase.ExecuteQuery("Select Top 1 RoleId from Roles order by RoleId desc", Nothing, True)
                RoleId = objDatabase.objDataSet.Tables(0).Rows(0)("RoleId")
            Else
                ErrorCode = 1
            End If
        Else
            objDatabase.ExecuteQuery(" select 1 from Roles where RoleName ='" & SqlText(RoleName) & "' and RoleId <> " & RoleId, Nothing, True)
            If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then
                objDatabase.ExecuteQuery("Update Roles set Rolename = '" & SqlText(RoleName) & "',  Description = '" & SqlText(Description) & "',Permissions ='" & SqlText(Permission) & "' where RoleId = " & RoleId, Nothing, True)
            Else
                ErrorCode = 1
            End If
        End If
        objDatabase.CloseConnection()
    End Sub
    ''' <summary>
    ''' Refuses with ErrorCode 1 when any SystemUsers row refers to the role, including soft-deleted
    ''' users.
    ''' </summary>
    Public Sub DeleteRole(ByVal RoleId As Integer, ByRef ErrorCode As Integer)

        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("select 1 from SystemUsers where RoleId = " & RoleId, Nothing, True)
        If objDatabase.objDataSet.Tables(0).Rows.Count = 0 Then

            objDatabase.ExecuteQuery("delete from Roles where RoleId = " & RoleId, Nothing, True)
        Else
            ErrorCode = 1
        End If
        objDatabase.CloseConnection()

    End Sub

    ''' <summary>
    ''' Fills the licence object from MasterSettings and the licence files. Without a saved licence
    ''' it falls back to a trial whose expiry is install date plus 29 days, then sets IsValidLicense
    ''' from ValidateLicense.
    ''' </summary>
    Public Sub GetLicenseKeyDetails(ByRef objLicenseSettings As CustomObjects)
        Dim varDataSet As New DataSet
        Dim objDatabase As DatabaseOp = New DatabaseOp
        objDatabase.OpenConnection(SDKLockPassword)
        objDatabase.ExecuteQuery("Select * From MasterSettings", Nothing, True)
        objDatabase.CloseConnection()
        varDataSet = objDatabase.objDataSet
        ' With no MasterSettings row the object is left untouched.
        If varDataSet.Tables(0).Rows.Count > 0 Then
            Dim VersionNo As String = ""
            VersionNo = Encryption64.Decrypt(varDataSet.Tables(0).Rows(0)("Version").ToString, "<SECRET_KEY>")
            ' GetLicenseKey can throw on file access; the key is then treated as absent.
            Try
                objLicenseSettings.LiecenecKey = GetLicenseKey()
            Catch ex As Exception
                objLicenseSettings.LiecenecKey = ""
            End Try
            objLicenseSettings.Version = VersionNo
            objLicenseSettings.ActivationCode = ""
            objLicenseSettings.License = ""
            ' Defaults for the no-licence case: expiry today and not valid, overwritten below if a
            ' licence is found.
            objLicenseSettings.ExpiryDate = Now.ToString("yyyy-MM-dd")
            objLicenseSettings.IsValidLicense = False

            ' A null or unparsable install date becomes the 1900 placeholder, which the trial
            ' branch below treats as a first run.
            Try
                objLicenseSettings.InstallDate = CDate(varDataSet.Tables(0).Rows(0)("InstallDate").ToString).ToString("yyyy-MM-dd")
            Catch ex As Exception
                objLicenseSettings.InstallDate = "1900-01-01"
            End Try
            ' The licence file holds encrypted text of the form activation;licence;expiry; as
            ' written by SaveLicenseKey.
            LicenseKey = Encryption64.Decrypt(objLicenseSettings.LiecenecKey, "<SECRET_KEY>")
            If LicenseKey <> "" Then
                Try

                    ' If the decrypted text has fewer than three parts, the index error is
                    ' swallowed and the fields keep whatever was set before it.
                    Dim C() As String = LicenseKey.Split(";")
                    objLicenseSettings.ActivationCode = C(0)
                    objLicenseSettings.License = C(1)
                    objLicenseSettings.ExpiryDate = C(2)
                Catch ex As Exception

                End Try
            End If

            ' An empty activation code means no usable licence was read, so the machine's own code
            ' is used and a trial expiry is computed.
            If objLicenseSettings.ActivationCode = "" Then
                objLicenseSettings.ActivationCode = GetActivationCode()
                ' First run: the placeholder date is replaced with today, and expiry becomes today
                ' (the default set above) plus 29 days.
                If objLicenseSettings.InstallDate.Contains("1900") Then

                    Dim QStr As String = ""
                    QStr = "Update  MasterSettings set InstallDate='" & (Now).ToString("yyyy-MM-dd") & "'"
                    objDatabase.ExecuteQuery(QStr, Nothing, True)
                    objLicenseSettings.ExpiryDate = CDate(objLicenseSettings.ExpiryDate).AddDays(29)

                Else
                    ' On later runs, expiry is counted from the stored install date, e.g.
                    ' 2024-03-01 gives 2024-03-30.
                    objLicenseSettings.ExpiryDate = CDate(varDataSet.Tables(0).Rows(0)("InstallDate").ToString).ToString("yyyy-MM-dd")
                    objLicenseSettings.ExpiryDate = CDate(objLicenseSettings.ExpiryDate).AddDays(29)
                End If
            End If
            ' A trial has an empty License, so ValidateLicense fails to convert it and returns
            ' False.
            objLicenseSettings.IsValidLicense = ValidateLicense(objLicenseSettings.License, objLicenseSettings.ActivationCode)

        End If

        objDatabase.CloseConnection()

    End Sub
    ''' <summary>
    ''' Returns the first line of the .lic file named after the encrypted activation code, or an
    ''' empty string when the code is "0" or no such file exists.
    ''' </summary>
    Public Shared Function GetLicenseKey() As String
        Dim ActivationCode As String
        Dim LicenseKey As String = ""
        ActivationCode = SystemUsersManagement.GetActivationCode
        ' "0" is GetActivationCode's result when no machine code file could be read.
        If ActivationCode <> "0" Then
            Dim EncPassword As String = Encryption64.getEncryptedPassword(ActivationCode)
            If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "/" & EncPassword & ".lic") Then
                Dim objReader As StreamReader = File.OpenText(AppDomain.CurrentDomain.BaseDirectory & "/" & EncPassword & ".lic")
                LicenseKey = objReader.ReadLine()
                objReader.Close()
            End If
        End If


        Return LicenseKey
    End Function
    ''' <summary>
    ''' Derives a machine number from the OS serial or a MAC address, caches it in a .lic file named
    ''' after the encrypted serial, and returns the number read from that file.
    ''' </summary>
    Public Shared Function GetActivationCode() As String
        Dim ActivationCode As String = "0"
        Dim SerialNo As String = ""
        Try
            SerialNo = SystemUsersManagement.GetOSSerialNumber
        Catch ex As Exception
            SerialNo = ""
        End Try

        ' When WMI fails or returns no serial, the first network interface with a non-empty
        ' physical address is used instead.
        If Trim(SerialNo) = "" Then
            Try
                Dim nics As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
                For Each nic In nics
                    SerialNo = nic.GetPhysicalAddress.ToString
                    If SerialNo <> "" Then

                        Exit For
                    End If
                Next

            Catch ex As Exception

            End Try
        End If
        Try
            If Trim(SerialNo) <> "" Then


                Dim intSerialVar As Integer = 0
                Dim intSerialTot1 As Integer = 0
                Dim intSerialTot2 As Integer
                Dim varCPUSerial As String

                ' Sums the decimal digits of the serial; CInt throws on a non-digit character and
                ' that character is skipped, e.g. X7Y3 sums to 10.
                For intSerialSub As Integer = 0 To SerialNo.Length - 1
                    Try
                        intSerialVar = CInt(SerialNo.Substring(intSerialSub, 1))
                        intSerialTot1 = intSerialTot1 + intSerialVar
                    Catch ex As Exception

                    End Try

                Next

                ' For a digit sum of 10: 10 * 1131 + 199912345 = 199923655.
                intSerialTot2 = (intSerialTot1 * 1131) + 199912345

                varCPUSerial = intSerialTot2.ToString

                Dim EncPassword As String = Encryption64.getEncryptedPassword(SerialNo)
                ' The value read is what gets returned; a missing file leaves it "0".
                If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "/" & EncPassword & ".lic") Then
                    Dim objReader As StreamReader = File.OpenText(AppDomain.CurrentDomain.BaseDirectory & "/" & EncPassword & ".lic")
                    ActivationCode = objReader.ReadLine()
                    objReader.Close()
                End If
                ' A missing or stale file is rewritten with the derived number, but this call
                ' still returns the value read before the rewrite, so the first call on a machine
                ' returns "0" and later calls return the number.
                If ActivationCode <> varCPUSerial Then
                    Dim objWriter As StreamWriter = File.CreateText(AppDomain.CurrentDomain.BaseDirectory & "/" & EncPassword & ".lic")
                    objWriter.WriteLine(varCPUSerial)


                    objWriter.Close()
                End If
            End If
        Catch ex As Exception

        End Try

        ' All file errors are swallowed, so the result is "0" whenever the file could not be read.
        Return ActivationCode
    End Function
    ''' <summary>
    ''' Queries WMI for Win32_OperatingSystem and returns the first non-empty SerialNumber, or an
    ''' empty string; a WMI failure throws to the caller, and GetActivationCode catches it.
    ''' </summary>
    Public Shared Function GetOSSerialNumber() As String
        Dim SerialNo As String = ""


        Dim query As String = "Select SerialNumber from  Win32_operatingSystem "
        Dim search As ManagementObjectSearcher = New ManagementObjectSearcher(query)
        Dim info As ManagementObjectCollection = search.Get()

        ' A null serial cast to String compares equal to "" in VB, so such entries are skipped.
        For Each obj As ManagementObject In info
            SerialNo = DirectCast(obj("SerialNumber"), String)
            If SerialNo <> "" Then
                Return SerialNo
            End If

        Next
        Return SerialNo
    End Function
    ''' <summary>
    ''' Writes the encrypted activation;licence;expiry; text to the file GetLicenseKey reads, named
    ''' after the encrypted current activation code.
    ''' </summary>
    Public Shared Sub SaveLicenseKey(ByVal ObjLicenseSettings As CustomObjects)
        Dim LicenseStr As String = ""
        LicenseStr = ObjLicenseSettings.ActivationCode & ";" & ObjLicenseSettings.License & ";"
        LicenseStr = LicenseStr & ObjLicenseSettings.ExpiryDate & ";"
        Dim ActivationCode As String = GetActivationCode()

        ' File.CreateText overwrites any existing licence file for this activation code.
        Dim objWriter As StreamWriter = File.CreateText(AppDomain.CurrentDomain.BaseDirectory & "/" & Encryption64.getEncryptedPassword(ActivationCode) & ".lic")
        objWriter.WriteLine(Encryption64.Encrypt(LicenseStr, "<SECRET_KEY>"))
        objWriter.Close()
    End Sub

    ''' <summary>
    ''' A licence is valid when subtracting 200012345 and dividing by 1124 gives the activation
    ''' code. For example, code 199915738 needs licence 199915738 * 1124 + 200012345 = 224905301857.
    ''' </summary>
    Public Shared Function ValidateLicense(ByVal varLicense As String, ByVal ActivationCode As String) As Boolean
        Dim ValidateInst As Boolean = False
        Dim intlicTot As Integer = 0
        ' "0" and "" are the two values GetActivationCode and GetLicenseKeyDetails produce when no
        ' machine code is available, so neither can validate.
        If ActivationCode = "0" Then
            Return False
        ElseIf ActivationCode = "" Then
            Return False
        End If
        Try
            ' A non-numeric or empty licence makes Convert.ToInt64 throw, which returns False
            ' below.
            Dim intlicTot1 As Long = (Convert.ToInt64(varLicense) - 200012345) / 1124
            If intlicTot1 = ActivationCode Then
                ValidateInst = True
            Else
                Return ValidateInst
            End If

        Catch ex As Exception
            Return False
        End Try
        Return ValidateInst
    End Function

End Class
