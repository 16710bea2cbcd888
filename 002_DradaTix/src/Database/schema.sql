-- DradaTix database for MariaDB / MySQL, reached through the code's "MY SQL" branch (ODBC).
-- The code creates no tables on "MY SQL" (SystemUsersManagement's DDL covers SQL Server and Access
-- only), so this file creates every table and column the code uses, and the rows it needs to start.
-- Server settings the code's SQL needs: lower_case_table_names=1,
-- sql_mode=NO_ENGINE_SUBSTITUTION,NO_BACKSLASH_ESCAPES, character set utf8mb4.
-- Load into an empty database: mysql -uroot dradatix < schema.sql
-- First login: user Admin, password Admin, as the login form fills them in (change the password
-- with Change Password).

CREATE TABLE SystemUsers (
    SystemUserId INT AUTO_INCREMENT PRIMARY KEY,
    UserName VARCHAR(255),
    Password VARCHAR(255),
    FullName VARCHAR(255) NOT NULL DEFAULT '',
    Email VARCHAR(255),
    Phone VARCHAR(255),
    RoleId INT,
    CompanyAccess VARCHAR(1000) DEFAULT '',
    SMTPServer VARCHAR(255),
    SMTPPort VARCHAR(255),
    EnableSSL INT DEFAULT 0,
    SMTPEmail VARCHAR(255),
    SMTPPassword VARCHAR(255),
    RecordStatus INT DEFAULT 1
);

CREATE TABLE Roles (
    RoleId INT AUTO_INCREMENT PRIMARY KEY,
    RoleName VARCHAR(255),
    Description VARCHAR(255),
    Permissions TEXT NOT NULL
);

CREATE TABLE MasterSettings (
    MasterDetailsId INT AUTO_INCREMENT PRIMARY KEY,
    Version VARCHAR(255),
    InstallDate DATETIME,
    ShiftCode VARCHAR(50) NOT NULL,
    ShiftName VARCHAR(250) NOT NULL,
    BeginTime DATETIME,
    EndTime DATETIME,
    IsNightShift INT,
    IsBreak1 INT,
    Break1BeginTime VARCHAR(40),
    Break1EndTime VARCHAR(40),
    IsBreak2 INT,
    Break2BeginTime VARCHAR(40),
    Break2EndTime VARCHAR(40),
    IsFlexShift INT,
    LateComingGraceTime INT,
    EarlyGoingGraceTime INT,
    AttendanceFormula VARCHAR(50) NOT NULL,
    WeeklyOff1 VARCHAR(250) NOT NULL,
    WeeklyOff2 VARCHAR(250) NOT NULL,
    WeeklyHalfDay VARCHAR(250) NOT NULL,
    FullDayDuration INT,
    HalfDayDuration INT,
    DeductBreakHrs INT
);

CREATE TABLE Masters (
    MasterId INT AUTO_INCREMENT PRIMARY KEY,
    MasterKey VARCHAR(100) UNIQUE,
    MasterKeyValue TEXT
);

CREATE TABLE Companies (
    CompanyId INT AUTO_INCREMENT PRIMARY KEY,
    CompanyName VARCHAR(255),
    Description VARCHAR(255),
    Logo LONGBLOB
);

CREATE TABLE Departments (
    DepartmentId INT AUTO_INCREMENT PRIMARY KEY,
    DepartmentName VARCHAR(255),
    Grade INT,
    Code VARCHAR(50),
    Description VARCHAR(255),
    CompanyId INT,
    Logo LONGBLOB
);

CREATE TABLE Designations (
    DesignationId INT AUTO_INCREMENT PRIMARY KEY,
    Designation VARCHAR(255),
    Description VARCHAR(255),
    Grade INT
);

CREATE TABLE EmploymentTypes (
    EmploymentTypeId INT AUTO_INCREMENT PRIMARY KEY,
    EmploymentType VARCHAR(255),
    Description VARCHAR(255)
);

CREATE TABLE Shifts (
    ShiftId INT AUTO_INCREMENT PRIMARY KEY,
    Shift VARCHAR(250),
    ShiftCode VARCHAR(50),
    BeginTime DATETIME,
    EndTime DATETIME,
    IsNightShift INT DEFAULT 0,
    IsBreak1 INT DEFAULT 0,
    Break1BeginTime VARCHAR(40) DEFAULT '1900-01-01 00:00:00',
    Break1EndTime VARCHAR(40) DEFAULT '1900-01-01 00:00:00',
    IsBreak2 INT DEFAULT 0,
    Break2BeginTime VARCHAR(40) DEFAULT '1900-01-01 00:00:00',
    Break2EndTime VARCHAR(40) DEFAULT '1900-01-01 00:00:00',
    IsFlexShift INT DEFAULT 0
);

CREATE TABLE AttendanceRules (
    AttendanceRuleId INT AUTO_INCREMENT PRIMARY KEY,
    AttendanceRule VARCHAR(255),
    LateComingGraceTime INT,
    EarlyGoingGraceTime INT,
    AttendanceFormula VARCHAR(50),
    WeeklyOff1 VARCHAR(250),
    WeeklyOff2 VARCHAR(250),
    WeeklyHalfDay VARCHAR(250),
    FullDayDuration INT,
    HalfDayDuration INT,
    DeductBreakHrs INT DEFAULT 0
);

CREATE TABLE HolidayGroups (
    HolidayGroupId INT AUTO_INCREMENT PRIMARY KEY,
    HolidayGroupName VARCHAR(255),
    Description VARCHAR(255)
);

CREATE TABLE Holidays (
    HolidayId INT AUTO_INCREMENT PRIMARY KEY,
    Holiday VARCHAR(255),
    HolidayDate DATETIME,
    HolidayGroupId INT
);

CREATE TABLE LeaveTypes (
    LeaveTypeId INT AUTO_INCREMENT PRIMARY KEY,
    LeaveType VARCHAR(255),
    LeaveTypeCode VARCHAR(50),
    Description VARCHAR(255),
    CarryForwardLimit INT,
    YearlyLimit INT,
    IsPaidLeave INT
);

CREATE TABLE PayRollComponents (
    PayRollComponentId INT AUTO_INCREMENT PRIMARY KEY,
    PayRollComponent VARCHAR(255),
    PayRollComponentType VARCHAR(50),
    Description VARCHAR(255),
    SortOrder INT
);

CREATE TABLE FreezeMonths (
    FreezeMonthId INT AUTO_INCREMENT PRIMARY KEY,
    FreezeDay INT,
    FreezeMonth INT,
    FreezeYear INT,
    FromDate DATETIME,
    ToDate DATETIME,
    FreezePayslips INT DEFAULT 0
);

CREATE TABLE Employees (
    Id INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId VARCHAR(255),
    EmployeeName VARCHAR(255),
    EmployeeStatus VARCHAR(50),
    EmployeeIdstr VARCHAR(255),
    EmployeeIdint INT,
    DepartmentId INT,
    DesignationId INT,
    EmploymentTypeId INT,
    ShiftId INT,
    AttendanceRuleId INT,
    OptionalHolidayGroupId1 INT DEFAULT 0,
    OptionalHolidayGroupId2 INT DEFAULT 0,
    HolidayGroupId INT DEFAULT 0,
    ShiftRosterId INT DEFAULT 0,
    DOJ DATETIME,
    DOC DATETIME,
    DOR DATETIME,
    DOB DATETIME,
    FacilityCode VARCHAR(50),
    CardNumber VARCHAR(50),
    Password VARCHAR(50),
    AuthenticationMode VARCHAR(50),
    NumberOfFingerprint INT,
    FaceCount INT DEFAULT 0,
    Fingerprint LONGBLOB,
    Face LONGBLOB,
    EmployeeImage LONGBLOB,
    RecordStatus INT DEFAULT 1,
    DirtyStatus VARCHAR(10) DEFAULT '',
    BloodGroup VARCHAR(255),
    SpouseName VARCHAR(255),
    HealthInsurance VARCHAR(255),
    DrivingLicense VARCHAR(255),
    FatherName VARCHAR(255),
    MotherName VARCHAR(255),
    NumberOfMaleChildren INT,
    NumberOfFemaleChildren INT,
    EmployeeSex VARCHAR(10),
    ContactNumber VARCHAR(255),
    AlternateContactNumber VARCHAR(255),
    EMail VARCHAR(255),
    PersonalEMail VARCHAR(255),
    PermanentAddress VARCHAR(1000),
    PresentAddress VARCHAR(1000),
    NationalID VARCHAR(255),
    EmergencyContact VARCHAR(255),
    BankAccount VARCHAR(255),
    IncomeTax VARCHAR(255),
    PassportDetails VARCHAR(255),
    ModeOfTransport VARCHAR(255),
    FoodPreference VARCHAR(255),
    Hobbies VARCHAR(255),
    ESSLogin VARCHAR(255),
    ESSPassword VARCHAR(255),
    ESSRole VARCHAR(255)
);

CREATE TABLE Attendance (
    AttendanceId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    AttendanceDate DATETIME,
    PunchRecords TEXT,
    ShiftId INT,
    ShiftCode VARCHAR(50),
    InTime DATETIME,
    OutTime DATETIME,
    InDeviceId INT,
    OutDeviceId INT,
    ShiftBeginTime DATETIME,
    ShiftEndTime DATETIME,
    WorkDuration INT,
    OverStay INT,
    LateComing INT,
    EarlyGoing INT,
    LeaveDuration DOUBLE,
    Status VARCHAR(255),
    ShortStatus VARCHAR(100),
    LeaveDetails VARCHAR(1000),
    Absent DOUBLE,
    Present DOUBLE,
    WeeklyOffPresent DOUBLE,
    ManualEntryDetails TEXT,
    WeeklyOff INT,
    Holiday INT,
    BreakHrs INT DEFAULT 0,
    OnDuty INT DEFAULT 0,
    HalfDayWeeklyOff INT,
    ApprovedStatus VARCHAR(255) DEFAULT '',
    ApproverRemarks VARCHAR(1000) DEFAULT '',
    ApprovedOverTime INT DEFAULT 0,
    ApprovedDate DATETIME DEFAULT '1900-01-01 00:00:00',
    ApprovedBy VARCHAR(255) DEFAULT '',
    EditStatus INT DEFAULT 0,
    KEY (EmployeeId, AttendanceDate)
);

CREATE TABLE EmployeeShifts (
    EmployeeShiftId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    ShiftId INT,
    AttendanceDate DATETIME
);

CREATE TABLE EmployeeLeaves (
    EmployeeLeaveId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    FromDate DATETIME,
    ToDate DATETIME,
    TotalDays INT,
    LeaveTypeId INT,
    LeaveValue VARCHAR(50),
    Reason VARCHAR(1000),
    Status VARCHAR(50),
    ApprovedBy VARCHAR(255) DEFAULT '',
    ApprovedDate DATETIME DEFAULT '1900-01-01 00:00:00',
    Remark VARCHAR(1000),
    Duration DOUBLE
);

CREATE TABLE EmployeeLeaveTypes (
    EmployeeLeaveTypeId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    LeaveTypeId INT,
    LeaveYear INT,
    LeavesAllocated DOUBLE,
    LeavesTaken DOUBLE
);

CREATE TABLE EmployeeOnDutyRecords (
    EmployeeOnDutyRecordId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    FromDate DATETIME,
    ToDate DATETIME,
    InTime DATETIME,
    OutTime DATETIME,
    Duration INT,
    Reason VARCHAR(1000),
    Status VARCHAR(50),
    ApprovedBy VARCHAR(255) DEFAULT '',
    ApprovedDate DATETIME DEFAULT '1900-01-01 00:00:00',
    Remark VARCHAR(1000)
);

CREATE TABLE EmployeeAuditLogs (
    EmployeeAuditLogId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    AuditLogDate DATETIME,
    AuditLog TEXT,
    LoggedInUserId INT
);

CREATE TABLE EmployeeDocuments (
    EmployeeDocumentId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    DocumentName VARCHAR(255),
    DocumentImage LONGBLOB,
    Description VARCHAR(255),
    DocumentDate DATETIME,
    FileName VARCHAR(1000)
);

CREATE TABLE CompanyDocuments (
    CompanyDocumentId INT AUTO_INCREMENT PRIMARY KEY,
    CompanyId INT,
    DocumentName VARCHAR(255),
    DocumentImage LONGBLOB,
    Description VARCHAR(255),
    DocumentDate DATETIME,
    FileName VARCHAR(1000)
);

CREATE TABLE EmployeePayslipDocuments (
    EmployeePayslipId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    DocumentName VARCHAR(255),
    DocumentImage LONGBLOB,
    Description VARCHAR(255),
    DocumentDate DATETIME,
    FileName VARCHAR(1000)
);

CREATE TABLE DepartmentHeads (
    DepartmentHeadId INT AUTO_INCREMENT PRIMARY KEY,
    DepartmentId INT,
    EmployeeId INT
);

CREATE TABLE EmployeePaySlips (
    EmployeePaySlipId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    PayMonth INT,
    PayYear INT,
    ApprovedBy VARCHAR(255),
    ApprovedDate DATETIME,
    ApprovalStatus VARCHAR(50),
    Remarks VARCHAR(1000)
);

CREATE TABLE EmployeePaySlipComponents (
    EmployeePaySlipComponentId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeePaySlipId INT,
    PayRollComponentId INT,
    Amount DECIMAL(18,2)
);

CREATE TABLE EmployeePayStructures (
    EmployeePayStructureId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeeId INT,
    ApplicableDate DATETIME,
    ApprovedBy VARCHAR(255),
    ApprovedDate DATETIME,
    ApprovalStatus VARCHAR(50),
    Remarks VARCHAR(1000)
);

CREATE TABLE EmployeePayStructureComponents (
    EmployeePayStructureComponentId INT AUTO_INCREMENT PRIMARY KEY,
    EmployeePayStructureId INT,
    PayRollComponentId INT,
    Amount DECIMAL(18,2)
);

CREATE TABLE ShiftRosters (
    ShiftRosterId INT AUTO_INCREMENT PRIMARY KEY,
    ShiftRosterName VARCHAR(255),
    Description VARCHAR(255)
);

CREATE TABLE ShiftRostersShifts (
    ShiftRosterShiftId INT AUTO_INCREMENT UNIQUE,
    ShiftRosterId INT NOT NULL,
    ShiftId INT NOT NULL,
    ShiftDate DATETIME NOT NULL,
    PRIMARY KEY (ShiftRosterId, ShiftId, ShiftDate)
);

CREATE TABLE Devices (
    DeviceId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceName VARCHAR(255),
    IPAddress VARCHAR(255),
    CommPassword VARCHAR(255),
    Location VARCHAR(255),
    SerialNumber VARCHAR(255),
    NumberOfUsers INT,
    NumberOfFingerprints INT,
    LastAccessedDate DATETIME,
    TransactionTimestamp DATETIME,
    LastPingTimestamp DATETIME,
    UserTimestamp DATETIME(3),
    DeleteTimestamp DATETIME(3),
    Status INT,
    DeviceType INT DEFAULT 0,
    Direction VARCHAR(20) NOT NULL DEFAULT '',
    IsAttendance INT,
    StatusMessage VARCHAR(2000),
    RecordStatus INT DEFAULT 1,
    PingDelay INT,
    TimeZoneDiffMins INT
);

CREATE TABLE DeviceLogs (
    DeviceLogId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceId INT,
    LogDate DATETIME,
    UserId VARCHAR(255),
    FunctionCode VARCHAR(50),
    DownloadDate DATETIME,
    IsManual INT,
    Direction VARCHAR(20),
    IsAttendance INT,
    AuthenticationMode VARCHAR(50),
    KEY (UserId, LogDate)
);

CREATE TABLE BackupLogs (
    BackupLogId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceId INT,
    LogDate DATETIME,
    UserId VARCHAR(255),
    FunctionCode VARCHAR(50),
    DownloadDate DATETIME,
    IsManual INT,
    Direction VARCHAR(20),
    IsAttendance INT,
    AuthenticationMode VARCHAR(50)
);

CREATE TABLE DeviceUsers (
    Id INT AUTO_INCREMENT PRIMARY KEY,
    DeviceId INT,
    EmployeeId INT,
    GroupId INT,
    AuthenticationMode VARCHAR(255),
    AccessLevel VARCHAR(255),
    ExpiryDate DATETIME
);

CREATE TABLE DeviceSelection (
    DeviceSelectionId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceId INT,
    SystemUserId INT
);

CREATE TABLE DeviceOperations (
    OpId INT AUTO_INCREMENT PRIMARY KEY,
    OpName VARCHAR(255),
    DeviceId INT,
    OpValue TEXT,
    OpStatus VARCHAR(50),
    CreatedDate DATETIME,
    LastUpdatedDate DATETIME
);

CREATE TABLE TransactionsDump (
    DeviceTransactionId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceTransactionName VARCHAR(255),
    DeviceTransactionData LONGTEXT,
    CreatedDate DATETIME
);

CREATE TABLE UsersDump (
    DeviceUserId INT AUTO_INCREMENT PRIMARY KEY,
    DeviceUserName VARCHAR(255),
    DeviceUserData LONGTEXT,
    CreatedDate DATETIME
);

-- Rows the program needs to start.
-- A role whose Permissions is exactly 'MainAdmin' enables every menu (MDIParent).
INSERT INTO Roles (RoleId, RoleName, Description, Permissions) VALUES (1, 'Administrator', 'Full access', 'MainAdmin');

-- The first user: Admin / Admin. The password column holds what the program's own
-- Encryption64.Encrypt("Admin", <the key string SystemUsersManagement.Login uses>) returns;
-- CompanyAccess '' gives access to all companies.
INSERT INTO SystemUsers (SystemUserId, UserName, Password, FullName, Email, Phone, RoleId, CompanyAccess, SMTPServer, SMTPPort, EnableSSL, SMTPEmail, SMTPPassword, RecordStatus)
VALUES (1, 'Admin', 'ysvJZtZwWMo=', 'Administrator', '', '', 1, '', '', '', 0, '', '', 1);

-- The one MasterSettings row, as the code's own default insert (SystemUsersManagement.
-- CheckForMasterSettingsTable) writes it: Version is Encryption64.Encrypt("Fenrenor 1.0", <the key
-- string that code uses>), which the first login updates to 1.1; the shift times are in 24-hour form.
INSERT INTO MasterSettings (Version, InstallDate, ShiftCode, ShiftName, BeginTime, EndTime, IsNightShift, IsBreak1, Break1BeginTime, Break1EndTime, IsBreak2, Break2BeginTime, Break2EndTime, IsFlexShift, LateComingGraceTime, EarlyGoingGraceTime, AttendanceFormula, WeeklyOff1, WeeklyOff2, WeeklyHalfDay, FullDayDuration, HalfDayDuration, DeductBreakHrs)
VALUES ('BkTtfVW1lHmgEHHBAyMFnA==', '1900-01-01', 'DS', 'Default Shift', '1900-01-01 09:00:00', '1900-01-01 18:00:00', 0, 0, '1900-01-01 00:00:00', '1900-01-01 00:00:00', 0, '1900-01-01 00:00:00', '1900-01-01 00:00:00', 0, 15, 15, 'First and Last Punch', 'Sunday;True;True;True;True;True;', ';False;False;False;False;False;', 'Saturday;True;True;True;True;True;', 120, 240, 0);
