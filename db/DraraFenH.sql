-- DraraFenH.mdb: the history database (C:\DraraFen\DraraFenH.mdb).
--
-- It has the tables of DraraFenData.mdb: FrmAccount writes a dated copy of a record into the same-named
-- table here before each save (WriteLocalHistory, HistoryDate = #date#) and restores from it; DranoRen keeps
-- ReviewsRemarks here; FrmLogin.UpdateMainData* probes and upgrades the same tables (and DBChanges1) here
-- as in the main database (ReadHistory*/WriteHistory), so a table missing here would stop it with a message.
-- No rows.
-- layout.sh lays out DraraFenData.sql's tables (its part above the seed rows) first; this file holds only
-- where the tables here differ from those.

-- Columns the main database has and this one does not.
ALTER TABLE ProgramSettings DROP COLUMN DB1Date;
ALTER TABLE ProgramSettings DROP COLUMN DB2Date;
ALTER TABLE ProgramSettings DROP COLUMN DB3Date;
ALTER TABLE ProgramSettings DROP COLUMN DB4Date;
ALTER TABLE ProgramSettings DROP COLUMN DB5Date;
ALTER TABLE JudgmentH DROP COLUMN SyncID;
ALTER TABLE DebtorsH DROP COLUMN Ready4Sync;
ALTER TABLE DebtorsH DROP COLUMN SyncID;
ALTER TABLE Payment1H DROP COLUMN SyncID;
ALTER TABLE ExpensesH DROP COLUMN SyncID;
ALTER TABLE DefinedFieldsH DROP COLUMN SyncID;
ALTER TABLE CreditorsH DROP COLUMN SyncID;

-- The AutoNumber key: Creditors and Payment1 have one here (as the first column), Users, Payment1H and
-- CreditorsH have none. ALTER TABLE cannot add or drop a key; the tables are empty, so their stored
-- definitions are edited in place (sqlite.org, ALTER TABLE, for changes that leave the stored content as is).
PRAGMA writable_schema = ON;
UPDATE sqlite_master SET sql = replace(sql, '(' || char(10), '(' || char(10) || '    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,' || char(10))
    WHERE name IN ('Creditors', 'Payment1');
UPDATE sqlite_master SET sql = replace(sql, '    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,' || char(10), '')
    WHERE name IN ('Users', 'Payment1H', 'CreditorsH');
PRAGMA writable_schema = OFF;
