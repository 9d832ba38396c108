-- XMLImport.mdb: the spreadsheet import source (C:\DraraFen\XMLImport.mdb, MelvaNex FrmImport).
--
-- FrmImport reads SELECT XMLImport.* and offers every column name as a spreadsheet header to map; the columns
-- are whatever the user's Import.xls holds, so they are unknowable here. The table has an ID column only;
-- a test or user fills it with the columns of the sheet to import.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE XMLImport (
    ID INTEGER PRIMARY KEY AUTOINCREMENT
);
