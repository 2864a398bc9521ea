-- The schema of tsdb.dat, the database the program ships. The build makes a fresh tsdb.dat from
-- it beside TimeSheetMagic.exe. Active flags hold the text 'True'/'False' the code writes; text compares
-- without case, as in Jet.
CREATE TABLE tblClients (ClientID TEXT PRIMARY KEY COLLATE NOCASE, CompanyName TEXT COLLATE NOCASE, Address TEXT COLLATE NOCASE, City TEXT COLLATE NOCASE,
  StateOrProvince TEXT COLLATE NOCASE, PostalCode TEXT COLLATE NOCASE, Country TEXT COLLATE NOCASE, ContactFirstName TEXT COLLATE NOCASE, ContactLastName TEXT COLLATE NOCASE,
  ContactTitle TEXT COLLATE NOCASE, PhoneNumber TEXT COLLATE NOCASE, EmailAddress TEXT COLLATE NOCASE, FaxNumber TEXT COLLATE NOCASE, Referredby TEXT COLLATE NOCASE,
  Notes TEXT COLLATE NOCASE, WebSite TEXT COLLATE NOCASE, Active TEXT COLLATE NOCASE);
CREATE TABLE tblEmployees (EmployeeID TEXT PRIMARY KEY COLLATE NOCASE, FirstName TEXT COLLATE NOCASE, LastName TEXT COLLATE NOCASE, Title TEXT COLLATE NOCASE,
  EmailName TEXT COLLATE NOCASE, Extension TEXT COLLATE NOCASE, Address TEXT COLLATE NOCASE, City TEXT COLLATE NOCASE, StateOrProvince TEXT COLLATE NOCASE, PostalCode TEXT COLLATE NOCASE,
  Country TEXT COLLATE NOCASE, HomePhone TEXT COLLATE NOCASE, WorkPhone TEXT COLLATE NOCASE, BillingRate DECIMAL, Active TEXT COLLATE NOCASE);
CREATE TABLE tblMyCompany (CompanyID TEXT PRIMARY KEY COLLATE NOCASE, CompanyName TEXT COLLATE NOCASE, Address TEXT COLLATE NOCASE, City TEXT COLLATE NOCASE,
  StateOrProvince TEXT COLLATE NOCASE, PostalCode TEXT COLLATE NOCASE, Country TEXT COLLATE NOCASE, PhoneNumber TEXT COLLATE NOCASE, FaxNumber TEXT COLLATE NOCASE,
  ContactEmail TEXT COLLATE NOCASE, AccountsEmail TEXT COLLATE NOCASE, Website TEXT COLLATE NOCASE);
CREATE TABLE tblStatus (StatusID INTEGER PRIMARY KEY, Status TEXT COLLATE NOCASE);
CREATE TABLE tblReference (RefId TEXT PRIMARY KEY COLLATE NOCASE, Ref TEXT COLLATE NOCASE, Active TEXT COLLATE NOCASE);
CREATE TABLE tblProjects (AccountID TEXT PRIMARY KEY COLLATE NOCASE, CompanyID TEXT COLLATE NOCASE, MyCompanyID TEXT COLLATE NOCASE,
  ProjectName TEXT COLLATE NOCASE, ProjectStatus INTEGER, OpenDate DATETIME, ClosedDate DATETIME,
  ProjectReference INTEGER, ProjectNotes TEXT COLLATE NOCASE, PrintedorSent TEXT NOT NULL DEFAULT 'False');
-- ProjectReference is numbered by the database on insert, as Access's AutoNumber did.
CREATE TRIGGER tblProjects_ProjectReference AFTER INSERT ON tblProjects WHEN NEW.ProjectReference IS NULL
BEGIN
  UPDATE tblProjects SET ProjectReference = (SELECT IFNULL(MAX(ProjectReference), 0) + 1 FROM tblProjects)
  WHERE rowid = NEW.rowid;
END;
CREATE TABLE tblJobs (JobID INTEGER PRIMARY KEY, AccountID TEXT COLLATE NOCASE, JobRef TEXT COLLATE NOCASE, JobDate DATETIME,
  EmployeeID TEXT COLLATE NOCASE, Description TEXT COLLATE NOCASE, StartTime DATETIME, FinishTime DATETIME, Rate DECIMAL);
CREATE TABLE tblExpenseCodes (ExpenseCodeID TEXT PRIMARY KEY COLLATE NOCASE, ExpenseCode TEXT COLLATE NOCASE);
CREATE TABLE tblExpJob (ExpJobID TEXT PRIMARY KEY COLLATE NOCASE, ExpID TEXT COLLATE NOCASE, JobID INTEGER, Description TEXT COLLATE NOCASE,
  Amount DECIMAL);
-- Deleting a project deletes its jobs, and deleting a job its expenses, as Access's cascading
-- relationships did.
CREATE TRIGGER tblProjects_Delete AFTER DELETE ON tblProjects
BEGIN
  DELETE FROM tblJobs WHERE AccountID = OLD.AccountID;
END;
CREATE TRIGGER tblJobs_Delete AFTER DELETE ON tblJobs
BEGIN
  DELETE FROM tblExpJob WHERE JobID = OLD.JobID;
END;
CREATE TABLE tblTax (TaxID INTEGER PRIMARY KEY, TaxName TEXT COLLATE NOCASE, TaxType TEXT COLLATE NOCASE, TaxValue DECIMAL,
  TaxEnabled TEXT NOT NULL, TaxNumber TEXT COLLATE NOCASE, TaxOther TEXT COLLATE NOCASE);
CREATE TABLE tblFieldData (FieldId TEXT PRIMARY KEY COLLATE NOCASE, FieldValueStr1 TEXT COLLATE NOCASE, FieldValueStr2 TEXT COLLATE NOCASE,
  FieldValueStr3 TEXT COLLATE NOCASE, FieldValueInt4 INTEGER, FieldValueDec5 DECIMAL, FieldValueDate6 DATETIME);
-- Rows the code relies on and no screen creates.
INSERT INTO tblStatus VALUES (1, 'Open'), (2, 'Invoiced'), (3, 'Closed');
INSERT INTO tblReference VALUES ('1', 'CallOut', 'True'), ('2', 'Labour', 'True');
INSERT INTO tblExpenseCodes VALUES ('1', 'Materials'), ('2', 'Travel'), ('3', 'Accommodation'), ('4', 'Other');
