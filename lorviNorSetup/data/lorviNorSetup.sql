-- lorviNorSetup.eDB: the setup reads [Project Master Table] at start and uses none of its columns.
CREATE TABLE [Project Master Table] ([PID] INTEGER PRIMARY KEY);
