-- The Panel GA project template: a new .eDPanel project starts as a copy of this file.
CREATE TABLE [Panel GA] ([PID] INTEGER PRIMARY KEY, [Panel ID] TEXT, [Design By] TEXT, [Revision No] TEXT,
  [Revision Date] DATETIME, [Remarks] TEXT, [Panel Drawing] BLOB, [Panel BOM] BLOB);
