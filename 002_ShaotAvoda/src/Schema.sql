-- The database that the time clock (Nochechut) and the manager's program (ShaotAvoda) share, in SQLite.
-- The OleDb stand-in creates it from this script when the file that DbSource names does not exist.
-- Columns declared DATETIME hold days since 30 Dec 1899, as Access keeps dates and times.

CREATE TABLE tblOvdim (
    OvedId INTEGER PRIMARY KEY AUTOINCREMENT,
    Fname TEXT, Lname TEXT, Address TEXT, City TEXT, Zip TEXT,
    Matzav TEXT, Paeil TEXT, Zachar TEXT, Bdate DATETIME, Zehut TEXT, Yeladim TEXT,
    Tel TEXT, Pel TEXT, HebrewBdate TEXT,
    BankName TEXT, BankNum TEXT, SnifNum TEXT, CheshbonNum TEXT,
    SacharShaa DOUBLE, BasisYomi DOUBLE, Sisma TEXT, Email TEXT, Remark TEXT, OvedPic TEXT
);

CREATE TABLE tblShaot (
    ShaotId INTEGER PRIMARY KEY AUTOINCREMENT,
    OvedId INTEGER, Sisma TEXT, Wdate DATETIME, TimeIn DATETIME, TimeOut DATETIME, Remark TEXT
);

CREATE TABLE tblBus (
    BusId INTEGER PRIMARY KEY AUTOINCREMENT,
    Shem TEXT, Ktovet TEXT, Eir TEXT, Mikud TEXT, Tel TEXT, Fax TEXT, Email TEXT, Logo TEXT
);

CREATE TABLE tblUser (
    UserId INTEGER PRIMARY KEY AUTOINCREMENT,
    RegNum TEXT, ModoulType TEXT, RegStartDate DATETIME, RegEndDate DATETIME, PasValid TEXT
);

-- Read by position: 1 the date, 2 the time in, 3 the time out.
CREATE TABLE tblEntries (
    EntryId INTEGER PRIMARY KEY AUTOINCREMENT,
    EntryDate DATETIME, TimeIn DATETIME, TimeOut DATETIME
);

-- Read by position: 1 the value that Nochechut's DemoCheck compares.
CREATE TABLE tblPasswordAmi (
    PassRegId INTEGER PRIMARY KEY,
    PassValue TEXT
);

INSERT INTO tblBus (Shem, Ktovet, Eir, Mikud, Tel, Fax, Email, Logo)
VALUES ('שם העסק', 'רחוב העסק', 'עיר', '00000', '00-0000000', '00-0000000', 'office@business.example', 'logo.jpg');

INSERT INTO tblPasswordAmi (PassRegId, PassValue) VALUES (50, '0000');
