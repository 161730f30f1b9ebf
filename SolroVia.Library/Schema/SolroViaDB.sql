CREATE TABLE StudentTypes (StudentTypeID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE Students (
  StudentID INTEGER PRIMARY KEY AUTOINCREMENT, StudentTypeID INT, Matchcode NVARCHAR(24),
  FirstName NVARCHAR(30), MiddleName NVARCHAR(1), LastName NVARCHAR(30), DOB DATETIME NULL,
  EyeGlasses BIT NOT NULL DEFAULT 0, HomePhone NVARCHAR(20), WorkPhone NVARCHAR(20), CellPhone NVARCHAR(20),
  Permit NVARCHAR(20), ExpireDate DATETIME NULL, Address1 NVARCHAR(30), Address2 NVARCHAR(30),
  City NVARCHAR(30), State NVARCHAR(30), Zipcode NVARCHAR(10), xStreet NVARCHAR(50),
  StudentSource NVARCHAR(50), Email NVARCHAR(100), Notes TEXT, EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE CourseTypes (CourseTypeID INTEGER PRIMARY KEY AUTOINCREMENT, Name NVARCHAR(50), Description NVARCHAR(255));
CREATE TABLE Courses (
  CourseID INTEGER PRIMARY KEY AUTOINCREMENT, StudentID INT, EmployeeID INT, StatusID INT, CourseTypeID INT,
  EnrollmentDate DATETIME NULL, Price MONEY NOT NULL DEFAULT 0, Comments TEXT);
CREATE TABLE Appointments (
  UniqueID INTEGER PRIMARY KEY AUTOINCREMENT, Type INT, StartDate DATETIME, EndDate DATETIME, AllDay BIT,
  Subject NVARCHAR(255), Location NVARCHAR(255), Description TEXT, Status INT, Label INT, ResourceID INT,
  ReminderInfo TEXT, RecurrenceInfo TEXT, CustomField1 TEXT);
CREATE TABLE AppointmentStatus (AppointmentStatusID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE LessonTypes (LessonTypeID INTEGER PRIMARY KEY AUTOINCREMENT, Name NVARCHAR(50), Description NVARCHAR(255));
-- Lessons take their types from LessonTypes, and the appointment-type lists read the same rows.
CREATE VIEW AppointmentTypes AS SELECT LessonTypeID AS AppointmentTypeID, Name FROM LessonTypes;
CREATE TABLE LessonStatus (LessonStatusID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE Lessons (
  LessonID INTEGER PRIMARY KEY AUTOINCREMENT, UniqueID INT, DMVAppointmentID INT, CourseID INT, StudentID INT,
  LessonTypeID INT, LessonStatusID INT, InstructorID INT, StartTime DATETIME, EndTime DATETIME,
  PaymentTypeID INT, Paid MONEY NOT NULL DEFAULT 0, Comment NVARCHAR(100), EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE CertificateTypes (CertificateTypeID INTEGER PRIMARY KEY AUTOINCREMENT, Name NVARCHAR(50), Description NVARCHAR(255));
CREATE TABLE CertificateStatus (CertificateStatusID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE Certificates (
  CertificateID INTEGER PRIMARY KEY AUTOINCREMENT, CourseID INT, StudentID INT, CertificateTypeID INT,
  CertificateStatusID INT, StudentName NVARCHAR(30), DateIssued DATETIME NULL, CertificateNumber NVARCHAR(8),
  Note NVARCHAR(255), ReplacedBy INT, ReplaceNumber NVARCHAR(8), EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE PaymentTypes (PaymentTypeID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE Payments (
  PaymentID INTEGER PRIMARY KEY AUTOINCREMENT, CourseID INT, StudentID INT, EmployeeID INT, PaymentTypeID INT,
  PaymentDate DATETIME NULL, PaymentAmount MONEY NOT NULL DEFAULT 0, Note NVARCHAR(100), EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE EmployeeTypes (EmployeeTypeID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE EmployeeStatus (EmployeeStatusID INTEGER PRIMARY KEY, Name NVARCHAR(50) NOT NULL);
CREATE TABLE Employees (
  EmployeeID INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeTypeID INT, EmployeeStatusID INT,
  FirstName NVARCHAR(30), MiddleName NVARCHAR(30), LastName NVARCHAR(30), Address1 NVARCHAR(30), Address2 NVARCHAR(30),
  City NVARCHAR(30), State NVARCHAR(30), Zipcode NVARCHAR(10), HomePhone NVARCHAR(20), CellPhone NVARCHAR(20),
  OtherPhone NVARCHAR(20), Email NVARCHAR(100), DOB DATETIME NULL, SSN NVARCHAR(9), DriverLicense NVARCHAR(20),
  DateHired DATETIME NULL, DateLeft DATETIME NULL, EmergencyContact NVARCHAR(50), EmergencyTelephone NVARCHAR(20),
  Notes TEXT, EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE [DMV Appointments] (
  DMVAppointmentID INTEGER PRIMARY KEY AUTOINCREMENT, AppointmentStatusID INT, StudentID INT, InstructorID INT,
  ReceptionistID INT, DmvLocationID INT, PickupAddress1 NVARCHAR(30), PickupAddress2 NVARCHAR(30),
  PickupCity NVARCHAR(30), PickupState NVARCHAR(30), PickupZipcode NVARCHAR(10), PickupXstreet NVARCHAR(50),
  AppointmentDate DATETIME NULL, AppointmentTime DATETIME NULL, ArrivingTime DATETIME NULL, PaymentTypeID INT,
  Due MONEY NOT NULL DEFAULT 0, Paid MONEY NOT NULL DEFAULT 0, Memo TEXT, EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE TrafficSchool (
  TrafficSchoolID INTEGER PRIMARY KEY AUTOINCREMENT, InstructorID INT, ReceptionistID INT,
  FirstName NVARCHAR(30), MiddleName NVARCHAR(30), LastName NVARCHAR(30), HomePhone NVARCHAR(20),
  WorkPhone NVARCHAR(20), CellPhone NVARCHAR(20), Email NVARCHAR(100), Address1 NVARCHAR(30), Address2 NVARCHAR(30),
  City NVARCHAR(30), State NVARCHAR(30), Zipcode NVARCHAR(10), PermitNumber NVARCHAR(20), DOB DATETIME NULL,
  FirstClassDate DATETIME NULL, SecondClassDate DATETIME NULL, BeginTime DATETIME NULL, EndTime DATETIME NULL,
  DriverLicense NVARCHAR(20), CertificateNumber NVARCHAR(20), CaseNumber NVARCHAR(30), DateIssued DATETIME NULL,
  FeeAmount MONEY NOT NULL DEFAULT 0, PaidAmount MONEY NOT NULL DEFAULT 0, DocketCaseNumber NVARCHAR(30),
  Court NVARCHAR(50), TestScore TEXT, HoursCompleted TEXT, Comment TEXT, EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE VoidCertificates (
  VoidCertificateID INTEGER PRIMARY KEY AUTOINCREMENT, CertificateTypeID INT, VoidBy INT, DateVoid DATETIME NULL,
  CertificateNumber NVARCHAR(8), Comment TEXT, EntryDate DATETIME, ChangeDate DATETIME);
CREATE TABLE Company (
  CompanyID INTEGER PRIMARY KEY AUTOINCREMENT, CompanyName NVARCHAR(100), ContactName NVARCHAR(100),
  Address1 NVARCHAR(30), Address2 NVARCHAR(30), City NVARCHAR(30), State NVARCHAR(30), Zipcode NVARCHAR(10),
  Telephone1 NVARCHAR(20), Telephone2 NVARCHAR(20), Fax NVARCHAR(20), Email NVARCHAR(100), Website NVARCHAR(100),
  DrivingSchoolLicense NVARCHAR(30), DSExpireDate DATETIME NULL, TrafficSchoolLicense NVARCHAR(30),
  TSExpireDate DATETIME NULL, Comments TEXT);
INSERT INTO StudentTypes VALUES (1, 'Regular');
INSERT INTO CourseTypes VALUES (1, 'Driver Education', 'Driver Education');
INSERT INTO AppointmentStatus VALUES (1, 'Scheduled');
INSERT INTO LessonTypes VALUES (1000, 'One-Hour Lesson', ''), (1001, 'Two-Hour Lesson', '');
INSERT INTO LessonStatus VALUES (1, 'Scheduled');
INSERT INTO CertificateTypes VALUES (999, 'Driver Education Certificate', ''), (1000, 'BTW Certification', ''), (1001, 'Student License', ''), (1002, 'Ed Cert Training Cards', '');
INSERT INTO CertificateStatus VALUES (1, 'Issued');
INSERT INTO PaymentTypes VALUES (1, 'Cash'), (2, 'Check'), (3, 'Credit Card');
INSERT INTO EmployeeTypes VALUES (999, 'Receptionist'), (1000, 'Instructor'), (1001, 'Administrator');
INSERT INTO EmployeeStatus VALUES (1, 'Active');
INSERT INTO Company (CompanyID, CompanyName) VALUES (1000, '');
