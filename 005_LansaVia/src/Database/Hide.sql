-- The hide database of LansaVia (Database\Hide.Mdb): one table per user, named after the user.
CREATE TABLE [GUEST] ([FirstName] TEXT(25) COLLATE NOCASE, [LastName] TEXT(25) COLLATE NOCASE);
CREATE TABLE [DAO_ValidationText] (TableName TEXT COLLATE NOCASE, FieldName TEXT COLLATE NOCASE, ValidationText TEXT, PRIMARY KEY (TableName, FieldName));
INSERT INTO [DAO_ValidationText] VALUES ('GUEST', '', 'HIDE');
