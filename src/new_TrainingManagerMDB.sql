-- Schema of the template database new_TrainingManagerMDB that File > New copies (CreateDB.vb).
-- Jet types as SQLite declares them: COUNTER = INTEGER PRIMARY KEY AUTOINCREMENT, MEMO = LONGTEXT,
-- text compared without case as in Jet. The first column of each view table is its key.
CREATE TABLE tblEmployee (EmployeeID INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeName TEXT(50) COLLATE NOCASE, EmployeeNotes LONGTEXT COLLATE NOCASE, EmployeeEmail TEXT(50) COLLATE NOCASE, Deleted YESNO DEFAULT 0);
CREATE TABLE tblTraining (TrainingID INTEGER PRIMARY KEY AUTOINCREMENT, TrainingName TEXT(50) COLLATE NOCASE, TrainingNotes LONGTEXT COLLATE NOCASE, ExpiresInDays LONG, Deleted YESNO DEFAULT 0);
CREATE TABLE tblRole (RoleID INTEGER PRIMARY KEY AUTOINCREMENT, RoleName TEXT(50) COLLATE NOCASE, RoleComments TEXT(255) COLLATE NOCASE);
CREATE TABLE tblTrainingEvent (TrainingEventID INTEGER PRIMARY KEY AUTOINCREMENT, TrainingID LONG, TrainingEventName TEXT(50) COLLATE NOCASE, TrainingEventNotes TEXT(255) COLLATE NOCASE, TrainingEventDate DATETIME, TrainingEventActualDate DATETIME, TrainingEventLocation TEXT(50) COLLATE NOCASE);
CREATE TABLE tblEmployeeTraining (EmployeeID LONG NOT NULL, TrainingID LONG NOT NULL, DateQualified DATETIME, ExpirationDate DATETIME, EmployeeTrainingNotes LONGTEXT COLLATE NOCASE);
CREATE TABLE tblEmployeeTrainingHistory (EmployeeTrainingHistoryID INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeID LONG, TrainingID LONG, TrainingName TEXT(50) COLLATE NOCASE, ExpirationDate DATETIME, DateQualified DATETIME, EmployeeTrainingNotes LONGTEXT COLLATE NOCASE);
CREATE TABLE tblEmployeeRole (EmployeeID LONG NOT NULL, RoleID LONG NOT NULL);
CREATE TABLE tblRoleTraining (RoleID LONG NOT NULL, TrainingID LONG NOT NULL);
CREATE TABLE tblTrainingEventEmployee (TrainingEventID LONG NOT NULL, EmployeeID LONG NOT NULL);
CREATE TABLE tblAttachments (AttachmentID INTEGER PRIMARY KEY AUTOINCREMENT, ViewID LONG, ParentRecordID LONG, FileName TEXT(255) COLLATE NOCASE, RelativePath TEXT(255) COLLATE NOCASE);
CREATE TABLE tblQuery (QueryID INTEGER PRIMARY KEY AUTOINCREMENT, QueryName TEXT(255) COLLATE NOCASE UNIQUE, ViewID LONG);
CREATE TABLE tblQueryItems (QueryItemID INTEGER PRIMARY KEY AUTOINCREMENT, QueryID LONG, ItemGroup LONG, FieldName TEXT(64) COLLATE NOCASE, OperatorType LONG, QueryItemValue TEXT(255) COLLATE NOCASE, UpperValue TEXT(255));
CREATE TABLE tblFields (FieldID INTEGER PRIMARY KEY AUTOINCREMENT, ViewID LONG NOT NULL DEFAULT 0, ColumnName TEXT(64) NOT NULL COLLATE NOCASE, DisplayIndex LONG NOT NULL DEFAULT 0, FieldLabel TEXT(255), FieldType LONG NOT NULL DEFAULT 0);
CREATE TABLE tblFieldOptionValues (FieldID LONG, OptionValue TEXT(255) COLLATE NOCASE);
CREATE TABLE tblSettings (SettingsID LONG PRIMARY KEY, AttachmentsPath TEXT(255), ReportsPath TEXT(255));
-- Order and editors of the built-in fields in the details panels (FieldType 4 = memo). DisplayIndex counts
-- from 0, as the list positions that frmCustomization's Move Up/Down writes.
INSERT INTO tblFields (ViewID, ColumnName, DisplayIndex, FieldLabel, FieldType) VALUES
 (0, 'EmployeeName', 0, 'Employee Name', 0), (0, 'EmployeeEmail', 1, 'Email', 0), (0, 'EmployeeNotes', 2, 'Notes', 4),
 (1, 'TrainingName', 0, 'Training Name', 0), (1, 'ExpiresInDays', 1, 'Expires in days', 3), (1, 'TrainingNotes', 2, 'Notes', 4),
 (2, 'RoleName', 0, 'Role Name', 0), (2, 'RoleComments', 1, 'Comments', 0),
 (3, 'TrainingEventName', 0, 'Name', 0), (3, 'TrainingEventDate', 1, 'TrainingEvent Date', 1), (3, 'TrainingEventLocation', 2, 'Location', 0),
 (3, 'TrainingEventNotes', 3, 'Description', 0), (3, 'TrainingEventActualDate', 4, 'Actual Date', 1);
