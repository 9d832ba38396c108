-- ExportLocate.mdb: the paid-search file sent to the vendor (C:\DraraFen\ExportLocate.mdb).
--
-- MelvaNex FrmPaidSearches.CmdPopulateLocate drops and recreates table ExportLocate itself (DROP TABLE, CREATE
-- TABLE, ALTER TABLE ADD COLUMN per chosen field), so the fresh file holds no table.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.

