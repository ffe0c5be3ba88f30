-- The PelvoTix database template. frmNewDB runs each statement, split at its semicolon, to make a
-- new database. Dates and times are kept as text.

CREATE TABLE Users (UID INTEGER PRIMARY KEY AUTOINCREMENT, UUsername TEXT, UFirstName TEXT, ULastName TEXT, UPassword TEXT,
    UAccessLevel TEXT, UDeleted YESNO DEFAULT FALSE, UUpdatedBy TEXT, UUpdatedTime TEXT);

CREATE TABLE UserFields (UFNo INTEGER PRIMARY KEY, UFName TEXT, UFType TEXT, UFUpdatedBy TEXT, UFUpdatedTime TEXT);
INSERT INTO UserFields (UFNo, UFName, UFType) VALUES (1, 'User Field 1', 'TEXT');
INSERT INTO UserFields (UFNo, UFName, UFType) VALUES (2, 'User Field 2', 'TEXT');
INSERT INTO UserFields (UFNo, UFName, UFType) VALUES (3, 'User Field 3', 'TEXT');

CREATE TABLE BusinessTypes (BTID INTEGER PRIMARY KEY AUTOINCREMENT, BTName TEXT, BTType TEXT, BTUpdatedBy TEXT, BTDateUpdated TEXT);
INSERT INTO BusinessTypes (BTName, BTType) VALUES ('NOT SPECIFIED', 'SYSTEM');

CREATE TABLE ReferredBys (RBID INTEGER PRIMARY KEY AUTOINCREMENT, RBName TEXT, RBType TEXT, RBUpdatedBy TEXT, RBDateUpdated TEXT);
INSERT INTO ReferredBys (RBName, RBType) VALUES ('NOT SPECIFIED', 'SYSTEM');

CREATE TABLE NoteTypes (NTID INTEGER PRIMARY KEY AUTOINCREMENT, NTName TEXT, NTType TEXT, NTUpdatedBy TEXT, NTDateUpdated TEXT);
INSERT INTO NoteTypes (NTName, NTType) VALUES ('GENERAL', 'SYSTEM');
INSERT INTO NoteTypes (NTName, NTType) VALUES ('SYSTEM', 'SYSTEM');
INSERT INTO NoteTypes (NTName, NTType) VALUES ('EVENT', 'SYSTEM');
INSERT INTO NoteTypes (NTName, NTType) VALUES ('PURCHASE', 'SYSTEM');

CREATE TABLE Companies (CID INTEGER PRIMARY KEY AUTOINCREMENT, CName TEXT, CAddressLine1 TEXT, CAddressLine2 TEXT,
    CAddressLine3 TEXT, CAddressLine4 TEXT, CTown TEXT, CCounty TEXT, CPostcode TEXT, CTel TEXT, CEmail TEXT,
    CBusinessType TEXT, CReferredBy TEXT, CLastContactDate TEXT, CUser1 TEXT, CUser2 TEXT, CUser3 TEXT,
    CContact1Title TEXT, CContact1FirstName TEXT, CContact1LastName TEXT,
    CCreateUsername TEXT, CCreateTime TEXT, CUpdateUsername TEXT, CUpdateTime TEXT);

CREATE TABLE CompanyNotes (CNID INTEGER PRIMARY KEY AUTOINCREMENT, CNCID INTEGER, CNDetail TEXT, CNType TEXT,
    CNColour INTEGER, CNContact TEXT, CNUser TEXT, CNTakenDateTime TEXT);

CREATE TABLE CompanyEvents (CEID INTEGER PRIMARY KEY AUTOINCREMENT, CECID INTEGER, CEEventDateTime TEXT,
    CEEventUsernameEntered TEXT, CEAllocatedTo TEXT, CEDetail TEXT, CEEventNote TEXT, CEContactMethod TEXT, CEStatus TEXT,
    CECompletedUsername TEXT, CECompletedTime TEXT, CECompletedNote TEXT,
    CECancelledUsername TEXT, CECancelledTime TEXT, CECancelledNote TEXT, CEUpdateUsername TEXT, CEUpdateTime TEXT);

CREATE TABLE Purchases (PID INTEGER PRIMARY KEY AUTOINCREMENT, PCID INTEGER, PDate TEXT, PCode TEXT, PDesc TEXT,
    PCost DOUBLE, PQty DOUBLE, PTotal DOUBLE, PCreatedBy TEXT, PTimeCreated TEXT, PUpdatedBy TEXT, PTimeUpdated TEXT);

CREATE TABLE CompanyHistory (CHID INTEGER PRIMARY KEY AUTOINCREMENT, CHCID INTEGER, CHCName TEXT, CHFirstName TEXT,
    CHLastName TEXT, CHType TEXT, CHUsername TEXT, CHTime TEXT);
