-- The schema of Merits.mdb, the Merit Keeper database, with the one Settings row that every
-- settings lookup reads. Here the file is an SQLite database, opened through the OleDb stand-in.
CREATE TABLE Students (
    StudentID INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstName VARCHAR(50),
    LastName VARCHAR(50)
);
CREATE TABLE Merits (
    MeritID INTEGER PRIMARY KEY AUTOINCREMENT,
    StudentID INTEGER REFERENCES Students (StudentID),
    DateIssued DATETIME,
    Reason VARCHAR(20),
    MeritsIssued INTEGER,
    MeritsPrinted BOOLEAN NOT NULL DEFAULT 0
);
CREATE TABLE PredefinedMerits (
    PredefinedID INTEGER PRIMARY KEY AUTOINCREMENT,
    PredefinedOrder INTEGER,
    Reason VARCHAR(20),
    MeritsIssued INTEGER
);
CREATE TABLE Settings (
    SettingsID INTEGER PRIMARY KEY AUTOINCREMENT,
    SchoolName VARCHAR(50),
    StudentDisplay VARCHAR(50),
    DoubleClick VARCHAR(50),
    CreateBackup BOOLEAN,
    AskBackup BOOLEAN
);
INSERT INTO Settings (SchoolName, StudentDisplay, DoubleClick, CreateBackup, AskBackup)
    VALUES ('', 'Doe, Jane', 'New entry', 1, 1);
