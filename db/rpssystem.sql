-- rpssystem.mdb: the registration database (C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb).
--
-- RPSUsers: one row per registered company (FrmAgreement inserts it at registration); OnlineDBInfo: connection
-- strings of online databases; Searches/Payments: paid searches and payments
-- (FrmLicense). A fresh install holds no rows: no company is registered.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE RPSUsers (
    ActiveCustomer TEXT,
    ActualUsers TEXT,
    Affiliation TEXT,
    AmountDue CURRENCY,
    AppVersion TEXT,
    BalanceSearch TEXT,
    CompanyAddress1 TEXT,
    CompanyAddress2 TEXT,
    CompanyContact TEXT,
    CompanyEmail TEXT,
    CompanyID TEXT,
    CompanyName TEXT,
    CompanyPhone TEXT,
    CompanyUser TEXT,
    ComputerName TEXT,
    ConnectString1 TEXT,
    ConnectString2 TEXT,
    ConnectString3 TEXT,
    ConnectString4 TEXT,
    ConnectString5 TEXT,
    Credit TEXT,
    creditorsnewstructure TEXT,
    DateOfUpdate DATETIME,
    ExpirationDate TEXT,
    InfoChanged TEXT,
    LastLocalLogin TEXT,
    LastOnlineLogin TEXT,
    NewCustomer YESNO,
    NumberLocalUsers SHORT,
    NumberOfAccounts TEXT,
    OnlineID TEXT,
    OnlineID2 TEXT,
    OnlineID3 TEXT,
    OnlineID4 TEXT,
    OnlineID5 TEXT,
    OnlineName1 TEXT,
    OnlineName2 TEXT,
    OnlineName3 TEXT,
    OnlineName4 TEXT,
    OnlineName5 TEXT,
    OpSystem TEXT,
    ResetLogin TEXT,
    RPdb1 TEXT,
    RPdb2 TEXT,
    RPdb3 TEXT,
    RPdb4 TEXT,
    RPdb5 TEXT,
    SoftwareCredit TEXT,
    StartDate TEXT,
    UpdateAccount YESNO
);

CREATE TABLE OnlineDBInfo (
    DBConnection TEXT,
    DBConnectionH TEXT,
    OnlineDBName TEXT
);

CREATE TABLE Searches (
    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    Amount TEXT,
    CompanyID TEXT,
    Description TEXT,
    PaymentDate TEXT
);

CREATE TABLE Payments (
    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    Amount TEXT,
    CompanyID TEXT,
    Description TEXT,
    PaymentDate TEXT
);
