-- appdata: the Maryland data server (Provider=sqloledb; Data Source=dbserver.example; Initial Catalog=appdata).
--
-- MelvaNex FrmMDMenu works on MarylandDataGarrinix, FrmMDRecords on MarylandDataClient (m_strDatabase), with the
-- same columns; flags are the text 'True'/'False'. layout.sh builds online/appdata.db from this file but does not
-- list it in sqloledb.map (a fresh install reaches no server; the screens open only for particular company IDs).
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE MarylandDataGarrinix (
    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    AwardAmount CURRENCY,
    AwardDate DATETIME,
    Barcode TEXT,
    BatchNumber TEXT,
    CarrierRoute TEXT,
    CaseNumber TEXT,
    ContractSent TEXT,
    CorporationRecord TEXT,
    FutureScrub TEXT,
    JCAddress TEXT,
    JCCity TEXT,
    JCIdNumber TEXT,
    JCName TEXT,
    JCNameLine2Notes TEXT,
    JCPhone TEXT,
    JCState TEXT,
    JCZip TEXT,
    JDAddress TEXT,
    JDCity TEXT,
    JDIdNumber TEXT,
    JDName TEXT,
    JDNameLine2Notes TEXT,
    JDPhone TEXT,
    JDState TEXT,
    JDZip TEXT,
    LienDate TEXT,
    MultiJudgment TEXT,
    Notes TEXT,
    ProcDone TEXT,
    RecordDone TEXT,
    RenewalDate TEXT,
    RenewalLienDate TEXT,
    SkipRecord TEXT
);

CREATE TABLE MarylandDataClient (
    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    AwardAmount CURRENCY,
    AwardDate DATETIME,
    Barcode TEXT,
    BatchNumber TEXT,
    CarrierRoute TEXT,
    CaseNumber TEXT,
    ContractSent TEXT,
    CorporationRecord TEXT,
    FutureScrub TEXT,
    JCAddress TEXT,
    JCCity TEXT,
    JCIdNumber TEXT,
    JCName TEXT,
    JCNameLine2Notes TEXT,
    JCPhone TEXT,
    JCState TEXT,
    JCZip TEXT,
    JDAddress TEXT,
    JDCity TEXT,
    JDIdNumber TEXT,
    JDName TEXT,
    JDNameLine2Notes TEXT,
    JDPhone TEXT,
    JDState TEXT,
    JDZip TEXT,
    LienDate TEXT,
    MultiJudgment TEXT,
    Notes TEXT,
    ProcDone TEXT,
    RecordDone TEXT,
    RenewalDate TEXT,
    RenewalLienDate TEXT,
    SkipRecord TEXT
);
