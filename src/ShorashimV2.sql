-- The program's database: its schema and first data. The Jet stand-in (stubs/OleDb.vb) makes
-- ShorashimV2.mdb from this script when the file is missing. Columns stand in the order that the
-- forms read them by index; Bdate is a date.
CREATE TABLE tblMan (ManId INTEGER PRIMARY KEY AUTOINCREMENT, Lname TEXT, Fname TEXT, Zachar TEXT, Bdate DATETIME, History TEXT, SadeText1 TEXT, SadeText2 TEXT);
CREATE TABLE tblPics (PicId INTEGER PRIMARY KEY AUTOINCREMENT, ManId INTEGER, PicType TEXT, PicNum INTEGER, PicName TEXT, PicDescribe TEXT);
CREATE TABLE tblConnections (ConId INTEGER PRIMARY KEY AUTOINCREMENT, ManId INTEGER, ConType TEXT, ManId2 INTEGER);
CREATE TABLE tblSochen (SochenId INTEGER PRIMARY KEY AUTOINCREMENT, Email TEXT);

-- One person, with the eleven picture rows that frmManNew.ShmorTmunotDefault writes for a new one.
INSERT INTO tblMan (Lname, Fname, Zachar, Bdate, History, SadeText1, SadeText2) VALUES ('ישראלי', 'ישראל', 'זכר', '2000-01-01 00:00:00', 'אין פרטים', '', 'כג בטבת שנת 5760');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'Main', 0, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 1, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 2, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 3, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 4, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 5, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 6, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 7, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 8, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 9, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblPics (ManId, PicType, PicNum, PicName, PicDescribe) VALUES (1, 'SubMain', 10, 'NoPic.jpg', 'אין תאור לתמונה');
INSERT INTO tblSochen (Email) VALUES ('');
