-- PowerDialer Contact1.mdb (C:\PowerDialer\Database\Contact1.mdb): the PowerDialer campaign list.
--
-- Written by FrmPhoneDialer (SaveCampaign, FrmPhoneDialer.vb:780), which is not wired to any event in this
-- code. Columns are those of its INSERT and reads; CheckContactFields would add IDNumber, LastPop, WhoAssigned,
-- OnlineID and strDatabase if missing.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE Contact1 (
    ACCOUNTNO TEXT,
    ADDRESS1 TEXT,
    CITY TEXT,
    COMPANY TEXT,
    CONTACT TEXT,
    Email TEXT,
    FIRSTNAME TEXT,
    IDNumber TEXT,
    LASTNAME TEXT,
    LastPop TEXT,
    LASTRESULT TEXT,
    NOTES TEXT,
    OnlineID TEXT,
    PHONE1 TEXT,
    PHONE2 TEXT,
    RECNUM TEXT,
    STATE TEXT,
    strDatabase TEXT,
    USER1 TEXT,
    USER10 TEXT,
    USER2 TEXT,
    USER3 TEXT,
    USER4 TEXT,
    USER5 TEXT,
    USER6 TEXT,
    USER7 TEXT,
    USER8 TEXT,
    USER9 TEXT,
    WhoAssigned TEXT,
    ZIP TEXT
);
