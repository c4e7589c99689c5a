-- The program database (lorviNor.eDB, shipped encrypted and split as lorviNor.eDB.1 and .2).
-- Columns are those eDPanelGlobal.dradaRioGlobalsInitialisation, eDMainF and lorviNorSetup read or
-- write. Every table has PID as primary key, so the command builder can write rows back.
CREATE TABLE [Licensee] ([PID] INTEGER PRIMARY KEY, [Licensee] TEXT, [SrNo] TEXT, [Address] TEXT,
  [City] TEXT, [ContactNo] TEXT, [EmailID] TEXT, [Installation Drive Name] TEXT,
  [Installation Drive Sr No] TEXT, [Installation Date] DATETIME, [FirstRun] BOOLEAN, [OperationCount] INTEGER);
INSERT INTO [Licensee] VALUES (1, 'JP BELNONIX', '', '', '', '', '', '', '', NULL, 1, 0);

-- Type "Administrator" is the administrator; any other row is the guest.
CREATE TABLE [PW] ([PID] INTEGER PRIMARY KEY, [Type] TEXT, [User] TEXT, [PW] TEXT, [AutoLogIn] BOOLEAN);
INSERT INTO [PW] VALUES (1, 'Administrator', 'Administrator', '', 0);
INSERT INTO [PW] VALUES (2, 'Guest', 'Guest', '', 1);

-- Empty directories make the program use its own folder; lorviNorSetup fills them in.
CREATE TABLE [Options] ([PID] INTEGER PRIMARY KEY, [ID] TEXT, [VNo] TEXT, [DefaultLibraryDirectory] TEXT,
  [DefaultProjectDirectory] TEXT, [DefaultProgramDirectory] TEXT, [DefaultReportDirectory] TEXT,
  [UserBackupDirectory] TEXT);
INSERT INTO [Options] VALUES (1, '', '', '', '', '', '', '');

CREATE TABLE [LogInData] ([PID] INTEGER PRIMARY KEY, [User] TEXT, [UserType] TEXT, [LogInTime] DATETIME);

-- "Add Form" and "Add Icon" hold the texts of the eDTabSelectionT and eDTabControlTextT items.
CREATE TABLE [Theme Setting] ([PID] INTEGER PRIMARY KEY, [Windows 2007] BOOLEAN, [Windows 2010] BOOLEAN,
  [Calculator] BOOLEAN, [Power Calculator] BOOLEAN, [Show ToolTip] BOOLEAN, [Add Form] TEXT, [Add Icon] TEXT);
INSERT INTO [Theme Setting] VALUES (1, 0, 1, 1, 1, 1, 'Open Tools In New Window', 'Icon');
