-- QueryDB.mdb and Query2DB.mdb (C:\DraraFen\QueryDB.mdb, C:\DraraFen\Query2DB.mdb).
--
-- The code never opens these files: FrmLetters only tells the user to mail-merge Word documents to the saved
-- queries "Get Collection/Judgment/Solicitation Letter nn" in them (Access queries over the W letter tables).
-- They are laid out empty so the files exist where the messages say.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.

