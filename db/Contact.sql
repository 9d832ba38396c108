-- Contact1.mdb and Contact2.mdb: calling lists (C:\DraraFen\Contact1.mdb, C:\DraraFen\Contact2.mdb).
--
-- FrmCollection, FrmWIP and FrmMaintenance fill Contact1 in Contact2.mdb (QuickCollect); FrmAccount.Load
-- reads AccountNo, strDatabase, OnlineID from either file to step through a list.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE Contact1 (
    ACCOUNTNO TEXT,
    OnlineID TEXT,
    strDatabase TEXT
);
