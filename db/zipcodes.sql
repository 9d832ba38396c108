-- zipcodes.mdb: city/state lookup by ZIP code (C:\DraraFen\zipcodes.mdb).
--
-- SELECT ZIPCodes.City, States.StateAbbreviation FROM States INNER JOIN ZIPCodes ON States.StateCode =
-- ZIPCodes.StateCode WHERE ZIPCodes.ZIPCode = ? (FrmAccount.SpellCheck.vb:320 and four more), and StateName by
-- abbreviation (FrmAccount.SubmitAndGarnishmentList.vb:108). The product ships the ZIP code list; it is not reproduced here
-- (ZIPCodes is empty, so a lookup finds nothing and the user types city and state).
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE States (
    StateAbbreviation TEXT,
    StateCode TEXT,
    StateName TEXT
);

CREATE TABLE ZIPCodes (
    City TEXT,
    StateCode TEXT,
    ZIPCode TEXT
);

-- SEED ROWS (layout.sh leaves these out where it builds a schema-only copy)
-- The states (StateCode = FIPS state code).
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('01', 'AL', 'Alabama');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('02', 'AK', 'Alaska');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('04', 'AZ', 'Arizona');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('05', 'AR', 'Arkansas');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('06', 'CA', 'California');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('08', 'CO', 'Colorado');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('09', 'CT', 'Connecticut');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('10', 'DE', 'Delaware');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('11', 'DC', 'District of Columbia');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('12', 'FL', 'Florida');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('13', 'GA', 'Georgia');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('15', 'HI', 'Hawaii');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('16', 'ID', 'Idaho');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('17', 'IL', 'Illinois');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('18', 'IN', 'Indiana');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('19', 'IA', 'Iowa');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('20', 'KS', 'Kansas');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('21', 'KY', 'Kentucky');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('22', 'LA', 'Louisiana');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('23', 'ME', 'Maine');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('24', 'MD', 'Maryland');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('25', 'MA', 'Massachusetts');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('26', 'MI', 'Michigan');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('27', 'MN', 'Minnesota');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('28', 'MS', 'Mississippi');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('29', 'MO', 'Missouri');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('30', 'MT', 'Montana');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('31', 'NE', 'Nebraska');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('32', 'NV', 'Nevada');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('33', 'NH', 'New Hampshire');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('34', 'NJ', 'New Jersey');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('35', 'NM', 'New Mexico');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('36', 'NY', 'New York');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('37', 'NC', 'North Carolina');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('38', 'ND', 'North Dakota');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('39', 'OH', 'Ohio');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('40', 'OK', 'Oklahoma');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('41', 'OR', 'Oregon');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('42', 'PA', 'Pennsylvania');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('44', 'RI', 'Rhode Island');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('45', 'SC', 'South Carolina');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('46', 'SD', 'South Dakota');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('47', 'TN', 'Tennessee');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('48', 'TX', 'Texas');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('49', 'UT', 'Utah');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('50', 'VT', 'Vermont');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('51', 'VA', 'Virginia');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('53', 'WA', 'Washington');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('54', 'WV', 'West Virginia');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('55', 'WI', 'Wisconsin');
INSERT INTO States (StateCode, StateAbbreviation, StateName) VALUES ('56', 'WY', 'Wyoming');
