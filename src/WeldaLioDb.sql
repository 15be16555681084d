-- Schema of the program's database (SQLite). WeldaLioDbDataSetTableAdapters.WeldaLioDb applies it when a
-- connection opens a database file that lacks these tables. Each table lists its columns in the order of the
-- WeldaLioDbDataSet table the adapter fills; the display tables are SELECTs over these (see the adapters).

CREATE TABLE IF NOT EXISTS Clients (
    Mobile TEXT, Tel TEXT, Email TEXT, ClientName TEXT, Address TEXT, Fax TEXT, Remark TEXT, ContactPerson TEXT,
    ClientID TEXT NOT NULL PRIMARY KEY);

CREATE TABLE IF NOT EXISTS Currency (
    Currency TEXT NOT NULL PRIMARY KEY, Symbol TEXT);

CREATE TABLE IF NOT EXISTS Projects (
    Status TEXT, Estimation REAL, Billing TEXT, Price REAL, Currency TEXT, Remarks TEXT,
    ProjectID TEXT NOT NULL PRIMARY KEY, ProjectName TEXT, StartDate DATETIME, StatusDate DATETIME, TotalHours REAL,
    AlertIfExceedsTime BOOLEAN, RetainerInterval TEXT, TotalExpenses REAL, ProjectManager TEXT, ProjectGroup TEXT,
    OrderNumber TEXT, ClientID TEXT);

CREATE TABLE IF NOT EXISTS TasksTypes (
    TaskTypeID TEXT NOT NULL PRIMARY KEY, ProjectID TEXT, Task TEXT, TaskRate REAL, TaskTypeCode TEXT, TaskDescription TEXT);

CREATE TABLE IF NOT EXISTS TasksList (
    TaskID TEXT NOT NULL PRIMARY KEY, Task TEXT, TaskRate REAL, ProjectID TEXT, EmployeeID TEXT, StartDate DATETIME,
    StartTime DATETIME, EndTime DATETIME, Remarks TEXT, ReducedTime INTEGER, Status TEXT);

CREATE TABLE IF NOT EXISTS Employees (
    Password TEXT, EmployeeID INTEGER NOT NULL PRIMARY KEY, EmployeeName TEXT, JobDescription TEXT);

CREATE TABLE IF NOT EXISTS ExpensesTypes (
    ExpenseTypeID TEXT NOT NULL PRIMARY KEY, Description TEXT, Strategy TEXT, ExpensesTypeCode TEXT);

CREATE TABLE IF NOT EXISTS ProjectsExpenses (
    Description TEXT, Date DATETIME, Supplier TEXT, Remarks TEXT, Quantity REAL, ProjectID TEXT,
    ExpenseID TEXT NOT NULL PRIMARY KEY, EmployeeID TEXT, ExpenseTypeID TEXT, TotalPrice REAL, Currency TEXT);

CREATE TABLE IF NOT EXISTS EmployeesRates (
    RateID TEXT NOT NULL PRIMARY KEY, EmployeeID TEXT, ProjectID TEXT, TaskTypeID TEXT, Currency TEXT, Notes TEXT,
    DefinitionDate DATETIME, HourPrice REAL, HourCost REAL);

CREATE TABLE IF NOT EXISTS AssignEmployeesToProjects (
    AssignID TEXT NOT NULL PRIMARY KEY, EmployeeID TEXT, ProjectID TEXT);

CREATE TABLE IF NOT EXISTS AutoNote (
    NoteID TEXT NOT NULL PRIMARY KEY, NoteText TEXT, ProjectID TEXT);
