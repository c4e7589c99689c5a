-- The cubicle library (the table name is spelt as the program spells it).
CREATE TABLE [Cubicle Defination] ([PID] INTEGER PRIMARY KEY, [Cubicle Name] TEXT, [Cubicle Category] TEXT,
  [Cubicle Image] BLOB, [Cubicle Data] BLOB);
