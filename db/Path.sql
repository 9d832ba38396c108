-- Path.mdb: where DraraFen finds its data (C:\DraraFen\Path.mdb).
--
-- Read by FrmSplashScreen (SELECT Path.*), FrmLogin (UpdatePath, ComputerNumber, DisableLocal), FrmSetResize
-- and RPShutDown (MyTimerCounter). WhatHeight, WhatWidth, HeightPer, WidthPer and ShortCutCreated are left out
-- on purpose: FrmSplashScreen adds each itself (ALTER TABLE Path ADD COLUMN ... CHAR (10)/(1)) when reading it
-- fails. DisableLocal, ComputerNumber and MyTimerCounter are present (FrmLogin.UpdatePath would add them, but
-- RPShutDown reads MyTimerCounter without DraraFen having signed in).
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE Path (
    ComputerNumber TEXT,
    DisableLocal YESNO,
    InitialDirectoryMain TEXT,
    MyTimerCounter TEXT,
    PathMain TEXT
);

-- SEED ROWS (layout.sh leaves these out where it builds a schema-only copy)
-- The one row an installed copy holds (FrmSplashScreen reads Rows(0) and closes without it). PathMain is
-- the main database (the history path is derived from it); InitialDirectoryMain the folder the dialogs open
-- in; DisableLocal False, ComputerNumber "1" and MyTimerCounter "20" (seconds of RPShutDown's bar) as
-- FrmLogin.UpdatePath sets them when it adds the columns.
INSERT INTO Path (PathMain, InitialDirectoryMain, DisableLocal, ComputerNumber, MyTimerCounter) VALUES ('C:\DraraFen\DraraFenData.mdb', 'C:\DraraFen', 0, '1', '20');
