-- DraraFenO.mdb: the template of the work databases (C:\DraraFen\DraraFenO.mdb).
--
-- At every start FrmSplashScreen (lines 137-156) deletes C:\DraraFen\DraraFenW.mdb and DraraFenM.mdb and copies
-- this file to both, so W (hand-over with MelvaNex/DranoRen, print and statement work tables, the sync lists)
-- and M (merge copies of account data for letters) have exactly this schema and these rows.
-- layout.sh lays out W and M as copies of O as well, so MelvaNex and DranoRen find them before a DraraFen start.
-- Declared types are the names the OleDb stand-in (stubs/OleDb) maps back to Jet types:
-- TEXT = String (Jet TEXT and MEMO), YESNO = Boolean, DATETIME = Date, CURRENCY = Decimal,
-- LONG = Integer, SHORT = Short, DOUBLE = Double; AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT.


CREATE TABLE Accounts2Print (
    AccountNumber TEXT,
    CreditorID TEXT,
    OnlineID TEXT,
    OweTotal CURRENCY
);

CREATE TABLE CreditorPayments (
    AccountNumber TEXT,
    AppMemo TEXT,
    CreditorDate DATETIME,
    CreditorPayment CURRENCY,
    OnlineID TEXT
);

CREATE TABLE Dana (
    Autonumber INTEGER PRIMARY KEY AUTOINCREMENT,
    CreditorID TEXT
);

CREATE TABLE EmploymentTemp (
    IdNumber TEXT,
    OldLocateDate TEXT
);

CREATE TABLE FinalLocate (
    IdNumber TEXT
);

CREATE TABLE FromApps (
    InStats YESNO,
    NeedPermissions TEXT,
    pw_shoNeedAccountCount TEXT,
    pw_strFromScreen TEXT,
    pw_strLastList TEXT,
    SendHome TEXT,
    StillHere DATETIME
);

CREATE TABLE GarPrint (
    AutoNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    AccountNumber TEXT,
    IdNumber TEXT,
    OnlineID TEXT
);

CREATE TABLE GetExport (
    AccountNotes TEXT,
    AccountNumber TEXT,
    APR TEXT,
    CaseNumber TEXT,
    CreditorAddress1 TEXT,
    CreditorAddress2 TEXT,
    CreditorCity TEXT,
    CreditorName TEXT,
    CreditorPhone1 TEXT,
    CreditorPhone2 TEXT,
    CreditorState TEXT,
    CreditorZip TEXT,
    CurrentCostOwed TEXT,
    CurrentPrincipalOwed TEXT,
    Debtor1Address TEXT,
    Debtor1City TEXT,
    Debtor1DOB TEXT,
    Debtor1FirstName TEXT,
    Debtor1LastName TEXT,
    Debtor1Notes TEXT,
    Debtor1Phone1 TEXT,
    Debtor1Phone2 TEXT,
    Debtor1SSN TEXT,
    Debtor1State TEXT,
    Debtor1Zip TEXT,
    Debtor2Address TEXT,
    Debtor2City TEXT,
    Debtor2DOB TEXT,
    Debtor2FirstName TEXT,
    Debtor2LastName TEXT,
    Debtor2Notes TEXT,
    Debtor2Phone1 TEXT,
    Debtor2Phone2 TEXT,
    Debtor2SSN TEXT,
    Debtor2State TEXT,
    Debtor2Zip TEXT,
    Debtor3Address TEXT,
    Debtor3City TEXT,
    Debtor3DOB TEXT,
    Debtor3FirstName TEXT,
    Debtor3LastName TEXT,
    Debtor3Notes TEXT,
    Debtor3Phone1 TEXT,
    Debtor3Phone2 TEXT,
    Debtor3SSN TEXT,
    Debtor3State TEXT,
    Debtor3Zip TEXT,
    Debtor4Address TEXT,
    Debtor4City TEXT,
    Debtor4DOB TEXT,
    Debtor4FirstName TEXT,
    Debtor4LastName TEXT,
    Debtor4Notes TEXT,
    Debtor4Phone1 TEXT,
    Debtor4Phone2 TEXT,
    Debtor4SSN TEXT,
    Debtor4State TEXT,
    Debtor4Zip TEXT,
    LastPaymentAmount TEXT,
    LastPaymentDate TEXT,
    OriginalCostOwed TEXT,
    OriginalDateOwed TEXT,
    OriginalPrincipalOwed TEXT,
    TotalBalanceOwed TEXT,
    TotalPaymentsMade TEXT
);

CREATE TABLE LastCreditorPayments (
    AccountNumber TEXT,
    AppMemo1 TEXT,
    AppMemo2 TEXT,
    AppMemo3 TEXT,
    CreditorDate1 TEXT,
    CreditorDate2 TEXT,
    CreditorDate3 TEXT,
    CreditorID TEXT,
    OnlineID TEXT,
    PaymentAmount1 TEXT,
    PaymentAmount2 TEXT,
    PaymentAmount3 TEXT
);

CREATE TABLE LicenseCodes (
    LicenseCode TEXT
);

CREATE TABLE MailMergeEnvelopes (
    Address1 TEXT,
    Address2 TEXT,
    City TEXT,
    MailName1 TEXT,
    MailName2 TEXT,
    State TEXT,
    Zip TEXT
);

CREATE TABLE ManualJD (
    AccountNumber TEXT,
    Address TEXT,
    BalanceDue TEXT,
    City TEXT,
    MailName TEXT,
    OnlineID TEXT,
    PaymentAmount TEXT,
    State TEXT,
    Zip TEXT
);

CREATE TABLE MarylandData (
    Autonumber INTEGER PRIMARY KEY AUTOINCREMENT,
    AwardAmount TEXT,
    AwardDate DATETIME,
    Barcode TEXT,
    CarrierRoute TEXT,
    CaseNumber TEXT,
    JCAddress TEXT,
    JCCity TEXT,
    JCName TEXT,
    JCState TEXT,
    JCZip TEXT,
    JDName TEXT
);

CREATE TABLE Review (
    AccountNumber TEXT,
    JDName TEXT,
    OnlineID TEXT,
    ReviewDate DATETIME,
    ReviewDescription TEXT,
    WhoAssigned TEXT
);

CREATE TABLE SyncIDTable (
    CompanyID TEXT,
    ConnectString1 TEXT,
    ConnectString2 TEXT,
    ConnectString3 TEXT,
    ConnectString4 TEXT,
    ConnectString5 TEXT,
    DBConnection TEXT,
    DBConnectionH TEXT,
    MainPath TEXT,
    OnlineID1 TEXT,
    OnlineID2 TEXT,
    OnlineID3 TEXT,
    OnlineID4 TEXT,
    OnlineID5 TEXT,
    OnlinePath TEXT,
    OnlinePath2 TEXT,
    OnlinePath3 TEXT,
    OnlinePath4 TEXT,
    OnlinePath5 TEXT,
    pw_shoUseLO1s TEXT,
    pw_shoUseLO2s TEXT,
    pw_shoUseLO3s TEXT,
    pw_shoUseLO4s TEXT,
    pw_shoUseLO5s TEXT,
    pw_strDraraFenPath TEXT,
    pw_strDraraFenPathH TEXT,
    pw_strMainPassPost TEXT,
    RecordStatusDown TEXT,
    RecordStatusUp TEXT,
    ReLog YESNO,
    RPTime TEXT,
    ShowSync YESNO,
    SyncID TEXT,
    SyncTime DATETIME,
    TotalSyncDown TEXT,
    TotalSyncUp TEXT
);

CREATE TABLE ToApps (
    mw_strColor TEXT,
    mw_strDefaultColor TEXT,
    mw_strFontColor TEXT,
    pw_dblHeightPer TEXT,
    pw_dblWidthPer TEXT,
    pw_shoBrisanixTest TEXT,
    pw_shoDataBase TEXT,
    pw_shoMaster TEXT,
    pw_shoNameLengthMain TEXT,
    pw_shoTimer TEXT,
    pw_strBrisanixID TEXT,
    pw_strCompanyID TEXT,
    pw_strComputerNumber TEXT,
    pw_strConnectionString TEXT,
    pw_strDraraFenPath TEXT,
    pw_strHankID TEXT,
    pw_strInitialDirectoryLetters TEXT,
    pw_strLastList TEXT,
    pw_strMainPassword TEXT,
    pw_strOnlineID1s TEXT,
    pw_strOnlineID2s TEXT,
    pw_strOnlineID3s TEXT,
    pw_strOnlineID4s TEXT,
    pw_strOnlineID5s TEXT,
    pw_strOnlineID6s TEXT,
    pw_strOnlineName1 TEXT,
    pw_strOnlineName2 TEXT,
    pw_strOnlineName3 TEXT,
    pw_strOnlineName4 TEXT,
    pw_strOnlineName5 TEXT,
    pw_strOnlinePath4 TEXT,
    pw_strOnlinePath5 TEXT,
    pw_strOnlinePathDB1 TEXT,
    pw_strOnlinePathDB2 TEXT,
    pw_strOnlinePathDB3 TEXT,
    pw_strOnlinePathDB4 TEXT,
    pw_strOnlinePathDB5 TEXT,
    pw_strOnlinePathMD TEXT,
    pw_strPathPath TEXT,
    pw_strUserID1s TEXT,
    pw_strUserID2s TEXT,
    pw_strUserID3s TEXT,
    pw_strUserID4s TEXT,
    pw_strUserID5s TEXT,
    WhichScreen TEXT
);

CREATE TABLE ToDoListPaymentHistory (
    AccountNumber TEXT,
    CaseNumber TEXT,
    JDName TEXT,
    PaymentAmount TEXT,
    PaymentDate TEXT
);

CREATE TABLE ToFromAppsPermissions1 (
    pw_shoAdminGen1s TEXT,
    pw_shoAdminGen2s TEXT,
    pw_shoAdminGen3s TEXT,
    pw_shoAdminGen4s TEXT,
    pw_shoAdminGen5s TEXT,
    pw_shoCourtAdd1s TEXT,
    pw_shoCourtAdd2s TEXT,
    pw_shoCourtAdd3s TEXT,
    pw_shoCourtAdd4s TEXT,
    pw_shoCourtAdd5s TEXT,
    pw_shoCourtDelete1s TEXT,
    pw_shoCourtDelete2s TEXT,
    pw_shoCourtDelete3s TEXT,
    pw_shoCourtDelete4s TEXT,
    pw_shoCourtDelete5s TEXT,
    pw_shoCourtEdit1s TEXT,
    pw_shoCourtEdit2s TEXT,
    pw_shoCourtEdit3s TEXT,
    pw_shoCourtEdit4s TEXT,
    pw_shoCourtEdit5s TEXT,
    pw_shoCourtGen1s TEXT,
    pw_shoCourtGen2s TEXT,
    pw_shoCourtGen3s TEXT,
    pw_shoCourtGen4s TEXT,
    pw_shoCourtGen5s TEXT,
    pw_shoFindGen1s TEXT,
    pw_shoFindGen2s TEXT,
    pw_shoFindGen3s TEXT,
    pw_shoFindGen4s TEXT,
    pw_shoFindGen5s TEXT,
    pw_shoFindSelect1s TEXT,
    pw_shoFindSelect2s TEXT,
    pw_shoFindSelect3s TEXT,
    pw_shoFindSelect4s TEXT,
    pw_shoFindSelect5s TEXT,
    pw_shoGarnisheesAdd1s TEXT,
    pw_shoGarnisheesAdd2s TEXT,
    pw_shoGarnisheesAdd3s TEXT,
    pw_shoGarnisheesAdd4s TEXT,
    pw_shoGarnisheesAdd5s TEXT,
    pw_shoGarnisheesDelete1s TEXT,
    pw_shoGarnisheesDelete2s TEXT,
    pw_shoGarnisheesDelete3s TEXT,
    pw_shoGarnisheesDelete4s TEXT,
    pw_shoGarnisheesDelete5s TEXT,
    pw_shoGarnisheesEdit1s TEXT,
    pw_shoGarnisheesEdit2s TEXT,
    pw_shoGarnisheesEdit3s TEXT,
    pw_shoGarnisheesEdit4s TEXT,
    pw_shoGarnisheesEdit5s TEXT,
    pw_shoGarnisheesGen1s TEXT,
    pw_shoGarnisheesGen2s TEXT,
    pw_shoGarnisheesGen3s TEXT,
    pw_shoGarnisheesGen4s TEXT,
    pw_shoGarnisheesGen5s TEXT,
    pw_shoImportGen1s TEXT,
    pw_shoImportGen2s TEXT,
    pw_shoImportGen3s TEXT,
    pw_shoImportGen4s TEXT,
    pw_shoImportGen5s TEXT,
    pw_shoLicensingGen1s TEXT,
    pw_shoLicensingGen2s TEXT,
    pw_shoLicensingGen3s TEXT,
    pw_shoLicensingGen4s TEXT,
    pw_shoLicensingGen5s TEXT,
    pw_shoMaintenanceGen1s TEXT,
    pw_shoMaintenanceGen2s TEXT,
    pw_shoMaintenanceGen3s TEXT,
    pw_shoMaintenanceGen4s TEXT,
    pw_shoMaintenanceGen5s TEXT,
    pw_shoMaintenanceSelect1s TEXT,
    pw_shoMaintenanceSelect2s TEXT,
    pw_shoMaintenanceSelect3s TEXT,
    pw_shoMaintenanceSelect4s TEXT,
    pw_shoMaintenanceSelect5s TEXT,
    pw_shoOtherAddressesAdd1s TEXT,
    pw_shoOtherAddressesAdd2s TEXT,
    pw_shoOtherAddressesAdd3s TEXT,
    pw_shoOtherAddressesAdd4s TEXT,
    pw_shoOtherAddressesAdd5s TEXT,
    pw_shoOtherAddressesDelete1s TEXT,
    pw_shoOtherAddressesDelete2s TEXT,
    pw_shoOtherAddressesDelete3s TEXT,
    pw_shoOtherAddressesDelete4s TEXT,
    pw_shoOtherAddressesDelete5s TEXT,
    pw_shoOtherAddressesEdit1s TEXT,
    pw_shoOtherAddressesEdit2s TEXT,
    pw_shoOtherAddressesEdit3s TEXT,
    pw_shoOtherAddressesEdit4s TEXT,
    pw_shoOtherAddressesEdit5s TEXT,
    pw_shoOtherAddressesGen1s TEXT,
    pw_shoOtherAddressesGen2s TEXT,
    pw_shoOtherAddressesGen3s TEXT,
    pw_shoOtherAddressesGen4s TEXT,
    pw_shoOtherAddressesGen5s TEXT,
    pw_shoOwedCreditorGen1s TEXT,
    pw_shoOwedCreditorGen2s TEXT,
    pw_shoOwedCreditorGen3s TEXT,
    pw_shoOwedCreditorGen4s TEXT,
    pw_shoOwedCreditorGen5s TEXT,
    pw_shoSearchesGen1s TEXT,
    pw_shoSearchesGen2s TEXT,
    pw_shoSearchesGen3s TEXT,
    pw_shoSearchesGen4s TEXT,
    pw_shoSearchesGen5s TEXT,
    pw_shoSearchesSelect1s TEXT,
    pw_shoSearchesSelect2s TEXT,
    pw_shoSearchesSelect3s TEXT,
    pw_shoSearchesSelect4s TEXT,
    pw_shoSearchesSelect5s TEXT,
    ToFrom TEXT
);

CREATE TABLE ToFromAppsPermissions2 (
    pw_shoAccChangeAssign1s TEXT,
    pw_shoAccChangeAssign2s TEXT,
    pw_shoAccChangeAssign3s TEXT,
    pw_shoAccChangeAssign4s TEXT,
    pw_shoAccChangeAssign5s TEXT,
    pw_shoAccChangeJCPay1s TEXT,
    pw_shoAccChangeJCPay2s TEXT,
    pw_shoAccChangeJCPay3s TEXT,
    pw_shoAccChangeJCPay4s TEXT,
    pw_shoAccChangeJCPay5s TEXT,
    pw_shoAccChangeJCPer1s TEXT,
    pw_shoAccChangeJCPer2s TEXT,
    pw_shoAccChangeJCPer3s TEXT,
    pw_shoAccChangeJCPer4s TEXT,
    pw_shoAccChangeJCPer5s TEXT,
    pw_shoAccChangeJDPay1s TEXT,
    pw_shoAccChangeJDPay2s TEXT,
    pw_shoAccChangeJDPay3s TEXT,
    pw_shoAccChangeJDPay4s TEXT,
    pw_shoAccChangeJDPay5s TEXT,
    pw_shoAccChangeStatus1s TEXT,
    pw_shoAccChangeStatus2s TEXT,
    pw_shoAccChangeStatus3s TEXT,
    pw_shoAccChangeStatus4s TEXT,
    pw_shoAccChangeStatus5s TEXT,
    pw_shoAccDeleteAcc1s TEXT,
    pw_shoAccDeleteAcc2s TEXT,
    pw_shoAccDeleteAcc3s TEXT,
    pw_shoAccDeleteAcc4s TEXT,
    pw_shoAccDeleteAcc5s TEXT,
    pw_shoAccDeleteDocs1s TEXT,
    pw_shoAccDeleteDocs2s TEXT,
    pw_shoAccDeleteDocs3s TEXT,
    pw_shoAccDeleteDocs4s TEXT,
    pw_shoAccDeleteDocs5s TEXT,
    pw_shoAccEditNotes1s TEXT,
    pw_shoAccEditNotes2s TEXT,
    pw_shoAccEditNotes3s TEXT,
    pw_shoAccEditNotes4s TEXT,
    pw_shoAccEditNotes5s TEXT,
    pw_shoAccRemoveJD1s TEXT,
    pw_shoAccRemoveJD2s TEXT,
    pw_shoAccRemoveJD3s TEXT,
    pw_shoAccRemoveJD4s TEXT,
    pw_shoAccRemoveJD5s TEXT,
    pw_shoAccRestoreRecords1s TEXT,
    pw_shoAccRestoreRecords2s TEXT,
    pw_shoAccRestoreRecords3s TEXT,
    pw_shoAccRestoreRecords4s TEXT,
    pw_shoAccRestoreRecords5s TEXT,
    pw_shoAccViewAllPay1s TEXT,
    pw_shoAccViewAllPay2s TEXT,
    pw_shoAccViewAllPay3s TEXT,
    pw_shoAccViewAllPay4s TEXT,
    pw_shoAccViewAllPay5s TEXT,
    pw_shoAccViewJCInfo1s TEXT,
    pw_shoAccViewJCInfo2s TEXT,
    pw_shoAccViewJCInfo3s TEXT,
    pw_shoAccViewJCInfo4s TEXT,
    pw_shoAccViewJCInfo5s TEXT,
    pw_shoAccViewJCPay1s TEXT,
    pw_shoAccViewJCPay2s TEXT,
    pw_shoAccViewJCPay3s TEXT,
    pw_shoAccViewJCPay4s TEXT,
    pw_shoAccViewJCPay5s TEXT,
    pw_shoAccViewJDPay1s TEXT,
    pw_shoAccViewJDPay2s TEXT,
    pw_shoAccViewJDPay3s TEXT,
    pw_shoAccViewJDPay4s TEXT,
    pw_shoAccViewJDPay5s TEXT,
    pw_shoAccViewRestDocs1s TEXT,
    pw_shoAccViewRestDocs2s TEXT,
    pw_shoAccViewRestDocs3s TEXT,
    pw_shoAccViewRestDocs4s TEXT,
    pw_shoAccViewRestDocs5s TEXT,
    pw_shoMenuAddAcc1s TEXT,
    pw_shoMenuAddAcc2s TEXT,
    pw_shoMenuAddAcc3s TEXT,
    pw_shoMenuAddAcc4s TEXT,
    pw_shoMenuAddAcc5s TEXT,
    pw_shoMenuFind1s TEXT,
    pw_shoMenuFind2s TEXT,
    pw_shoMenuFind3s TEXT,
    pw_shoMenuFind4s TEXT,
    pw_shoMenuFind5s TEXT,
    pw_shoMenuSeeAll1s TEXT,
    pw_shoMenuSeeAll2s TEXT,
    pw_shoMenuSeeAll3s TEXT,
    pw_shoMenuSeeAll4s TEXT,
    pw_shoMenuSeeAll5s TEXT,
    pw_shoPhoneDialerGen1s TEXT,
    pw_shoPhoneDialerGen2s TEXT,
    pw_shoPhoneDialerGen3s TEXT,
    pw_shoPhoneDialerGen4s TEXT,
    pw_shoPhoneDialerGen5s TEXT,
    pw_shoPhoneDialerSelect1s TEXT,
    pw_shoPhoneDialerSelect2s TEXT,
    pw_shoPhoneDialerSelect3s TEXT,
    pw_shoPhoneDialerSelect4s TEXT,
    pw_shoPhoneDialerSelect5s TEXT,
    pw_shoPrefGen1s TEXT,
    pw_shoPrefGen2s TEXT,
    pw_shoPrefGen3s TEXT,
    pw_shoPrefGen4s TEXT,
    pw_shoPrefGen5s TEXT,
    pw_shoPrefUsers1s TEXT,
    pw_shoPrefUsers2s TEXT,
    pw_shoPrefUsers3s TEXT,
    pw_shoPrefUsers4s TEXT,
    pw_shoPrefUsers5s TEXT,
    pw_shoQuickCollectGen1s TEXT,
    pw_shoQuickCollectGen2s TEXT,
    pw_shoQuickCollectGen3s TEXT,
    pw_shoQuickCollectGen4s TEXT,
    pw_shoQuickCollectGen5s TEXT,
    ToFrom TEXT
);

CREATE TABLE ToFromAppsPermissions3 (
    pw_shoExportSearchesGen1s TEXT,
    pw_shoExportSearchesGen2s TEXT,
    pw_shoExportSearchesGen3s TEXT,
    pw_shoExportSearchesGen4s TEXT,
    pw_shoExportSearchesGen5s TEXT,
    pw_shoOwedCreditorShowNotice1s TEXT,
    pw_shoOwedCreditorShowNotice2s TEXT,
    pw_shoOwedCreditorShowNotice3s TEXT,
    pw_shoOwedCreditorShowNotice4s TEXT,
    pw_shoOwedCreditorShowNotice5s TEXT,
    pw_shoQuickCollectSelect1s TEXT,
    pw_shoQuickCollectSelect2s TEXT,
    pw_shoQuickCollectSelect3s TEXT,
    pw_shoQuickCollectSelect4s TEXT,
    pw_shoQuickCollectSelect5s TEXT,
    pw_shoStatsGen1s TEXT,
    pw_shoStatsGen2s TEXT,
    pw_shoStatsGen3s TEXT,
    pw_shoStatsGen4s TEXT,
    pw_shoStatsGen5s TEXT,
    pw_shoToDoContractsOut1s TEXT,
    pw_shoToDoContractsOut2s TEXT,
    pw_shoToDoContractsOut3s TEXT,
    pw_shoToDoContractsOut4s TEXT,
    pw_shoToDoContractsOut5s TEXT,
    pw_shoToDoExpiringAgree1s TEXT,
    pw_shoToDoExpiringAgree2s TEXT,
    pw_shoToDoExpiringAgree3s TEXT,
    pw_shoToDoExpiringAgree4s TEXT,
    pw_shoToDoExpiringAgree5s TEXT,
    pw_shoToDoExpiringSOL1s TEXT,
    pw_shoToDoExpiringSOL2s TEXT,
    pw_shoToDoExpiringSOL3s TEXT,
    pw_shoToDoExpiringSOL4s TEXT,
    pw_shoToDoExpiringSOL5s TEXT,
    pw_shoToDoGarnishments1s TEXT,
    pw_shoToDoGarnishments2s TEXT,
    pw_shoToDoGarnishments3s TEXT,
    pw_shoToDoGarnishments4s TEXT,
    pw_shoToDoGarnishments5s TEXT,
    pw_shoToDoGen1s TEXT,
    pw_shoToDoGen2s TEXT,
    pw_shoToDoGen3s TEXT,
    pw_shoToDoGen4s TEXT,
    pw_shoToDoGen5s TEXT,
    pw_shoToDoLastDate1s TEXT,
    pw_shoToDoLastDate2s TEXT,
    pw_shoToDoLastDate3s TEXT,
    pw_shoToDoLastDate4s TEXT,
    pw_shoToDoLastDate5s TEXT,
    pw_shoToDoLatePayments1s TEXT,
    pw_shoToDoLatePayments2s TEXT,
    pw_shoToDoLatePayments3s TEXT,
    pw_shoToDoLatePayments4s TEXT,
    pw_shoToDoLatePayments5s TEXT,
    pw_shoToDoPossGarnishments1s TEXT,
    pw_shoToDoPossGarnishments2s TEXT,
    pw_shoToDoPossGarnishments3s TEXT,
    pw_shoToDoPossGarnishments4s TEXT,
    pw_shoToDoPossGarnishments5s TEXT,
    pw_shoToDoPrintLetters1s TEXT,
    pw_shoToDoPrintLetters2s TEXT,
    pw_shoToDoPrintLetters3s TEXT,
    pw_shoToDoPrintLetters4s TEXT,
    pw_shoToDoPrintLetters5s TEXT,
    pw_shoToDoReviews1s TEXT,
    pw_shoToDoReviews2s TEXT,
    pw_shoToDoReviews3s TEXT,
    pw_shoToDoReviews4s TEXT,
    pw_shoToDoReviews5s TEXT,
    pw_shoToDoReviewsFuture1s TEXT,
    pw_shoToDoReviewsFuture2s TEXT,
    pw_shoToDoReviewsFuture3s TEXT,
    pw_shoToDoReviewsFuture4s TEXT,
    pw_shoToDoReviewsFuture5s TEXT,
    pw_shoToDoSelect1s TEXT,
    pw_shoToDoSelect2s TEXT,
    pw_shoToDoSelect3s TEXT,
    pw_shoToDoSelect4s TEXT,
    pw_shoToDoSelect5s TEXT,
    pw_shoToDoVerifyLetters1s TEXT,
    pw_shoToDoVerifyLetters2s TEXT,
    pw_shoToDoVerifyLetters3s TEXT,
    pw_shoToDoVerifyLetters4s TEXT,
    pw_shoToDoVerifyLetters5s TEXT,
    pw_shoUseLO1s TEXT,
    pw_shoUseLO2s TEXT,
    pw_shoUseLO3s TEXT,
    pw_shoUseLO4s TEXT,
    pw_shoUseLO5s TEXT,
    ToFrom TEXT
);

CREATE TABLE ToPurge (
    AccountNumber TEXT,
    JC_Agreement_Name TEXT,
    JD_Agreement_Name TEXT,
    ReasonForClose TEXT,
    SOLDate TEXT,
    SOLStartDate TEXT
);

CREATE TABLE ToSync (
    AccountNumber TEXT,
    IDNumber TEXT,
    OnlineID TEXT,
    RecordID TEXT,
    WhichTable TEXT
);

-- Copies of company tables that the print, statement and merge jobs fill in W or M (CompanyInfo, Courts_Sheriffs,
-- Creditors, ... Status, MonthlyDetailTable, MonthlyStatementsTable): layout.sh lays them out from
-- DraraFenData.sql (the names on its line for this file), so they have the company table's columns.

-- Scheduled-letter work tables (FrmToDoList.ListButtons.vb:517-580, FrmToDoList.PrintLetters.vb:693, :892): LetterC01-12, LetterJ01-12,
-- LetterS02-11, MailMergeLetterC01-25, MailMergeLetterJ01-25.

CREATE TABLE LetterC01 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC02 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC03 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC04 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC05 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC06 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC07 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC08 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC09 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC10 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC11 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterC12 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ01 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ02 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ03 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ04 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ05 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ06 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ07 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ08 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ09 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ10 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ11 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterJ12 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS02 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS03 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS04 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS05 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS06 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS07 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS08 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS09 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS10 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE LetterS11 (
    AccountNumber TEXT,
    DebtorID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC01 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC02 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC03 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC04 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC05 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC06 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC07 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC08 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC09 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC10 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC11 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC12 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC13 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC14 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC15 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC16 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC17 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC18 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC19 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC20 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC21 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC22 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC23 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC24 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterC25 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ01 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ02 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ03 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ04 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ05 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ06 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ07 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ08 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ09 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ10 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ11 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ12 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ13 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ14 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ15 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ16 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ17 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ18 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ19 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ20 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ21 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ22 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ23 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ24 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

CREATE TABLE MailMergeLetterJ25 (
    AccountNumber TEXT,
    DebtorID TEXT,
    GarnisheeName TEXT,
    GarnishmentID TEXT,
    LetterPath TEXT,
    OnlineID TEXT
);

-- Lists that steer the sync and delete jobs (read, never written, by the code).

-- tables DranoRen syncs and their key (frmStartUp.vb:111, date checks, RecoveryModule.RemoveNeedDelete)
CREATE TABLE RPTablesLocal (
    DoesSync YESNO,
    HasNeedDelete YESNO,
    TableName TEXT,
    WhichFieldSync TEXT
);

-- tables FrmLogin.CheckDBMainStructure checks against RP<Table>; empty, so it checks none
CREATE TABLE RPTablesW (
    TableName TEXT
);

-- RecordID-keyed tables (FrmLogin.CheckForOnlineData.vb:131, FrmMenu.CaseNumbers.vb:168, FrmAccount.DeleteAccount.vb)
CREATE TABLE DranoRenRI (
    HasAccountNumber YESNO,
    TableName TEXT
);

-- the same list for the dormant DranoRenRI2 queue; empty
CREATE TABLE DranoRenRI2 (
    HasAccountNumber YESNO,
    TableName TEXT
);

-- the same list for the dormant DranoRenRIH queue; empty
CREATE TABLE DranoRenRIH (
    HasAccountNumber YESNO,
    TableName TEXT
);

-- IDNumber-keyed tables (FrmMenu.CaseNumbers.vb:197, FrmAccount.DeleteAccount.vb:387, FrmLogin.CheckForLODatabase.vb:283)
CREATE TABLE DranoRenIDNumber (
    HasAccountNumber YESNO,
    TableName TEXT
);

-- AccountNumber-keyed tables (FrmMenu.CaseNumbers.vb:261, FrmAccount.DeleteAccount.vb:80)
CREATE TABLE DranoRenA (
    HasAccountNumber YESNO,
    TableName TEXT
);

-- tables an account is deleted from (frmSyncOther.DranoRenDeleteA.vb:49, FrmMenu.DeleteAccount.vb:177, FrmPreferences.LoadAndDeleteRecords.vb:298)
CREATE TABLE DranoRenDeleteA (
    TableName TEXT
);

-- preference tables that are wiped and reloaded (frmSyncOther.SyncWipe.vb:59)
CREATE TABLE DranoRenWipe (
    TableName TEXT
);

-- Field lists RP<Table> (and RP<Table>1, the rest of a long list) read by DranoRen (SyncRI, SyncWipe),
-- FrmToDoList.MarkAllDebtors (merge copies) and CompanyInfo copies (RPCompanyInfo): FieldName, FieldType
-- (text / bit / money / datetime / numeric, as the code tests), FieldDesign (SQL type, used by
-- FrmLogin.CheckDBMainStructure).

CREATE TABLE RPAttachedDocuments (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPChecksIssued (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPCompanyInfo (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPCourts_Sheriffs (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPCreditors (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPCreditors1 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPCreditorsPaid (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtorIndex (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtorIndex1 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtorLetters (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtors (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtors1 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtorsOther (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDebtPools (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDefinedFields (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPDefinedLabels (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPExpenses (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPGarnishees (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPGarnishments (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPJudgment (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPJudgment1 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPLetterHeaders (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPLetterTable (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPMotions (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPMotionTypes (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPName4Court (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPNeedEnvelopes (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPNonScheduledLetters (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPOtherAddresses (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPOtherCreditors (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPayment1 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPayment11 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPayment2 (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPOELocates (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPreferencesCollections (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPreferencesJudgments (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPreferencesOther (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPreferencesSearches (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPreferencesSolicitations (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPPrintHistory (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPReviewsRemarks (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPScore (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPSearchDates (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPStateAPRHistory (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPStatus (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPUserDebtPools (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPUsers (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

CREATE TABLE RPWaterfall (
    FieldDesign TEXT,
    FieldName TEXT,
    FieldType TEXT
);

-- SEED ROWS (layout.sh leaves these out where it builds a schema-only copy)

-- One row in each hand-over table: the code only UPDATEs them (FrmMenu.PopMelvaNex.vb PopMelvaNex, FrmLogin.AfterLogin.vb AfterLogin)
-- and the readers take Rows(0) (MelvaNex FrmStartUp.vb:321, DranoRen frmStartUp.vb:165).
INSERT INTO ToApps (WhichScreen) VALUES ('');
INSERT INTO FromApps (SendHome, InStats, NeedPermissions) VALUES ('0', 0, '0');
INSERT INTO ToFromAppsPermissions1 (ToFrom) VALUES ('');
INSERT INTO ToFromAppsPermissions2 (ToFrom) VALUES ('');
INSERT INTO ToFromAppsPermissions3 (ToFrom) VALUES ('');
INSERT INTO SyncIDTable (SyncID, CompanyID, ReLog, ShowSync) VALUES ('', '', 0, 0);
INSERT INTO MonthlyDetailTable (AccountNumber, IDNumber, OnlineID) VALUES ('', '', '');
INSERT INTO MonthlyStatementsTable (AccountNumber, CreditorID, OnlineID) VALUES ('', '', '');

-- The sync lists (derived from the schema above).
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('AttachedDocuments', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('ChecksIssued', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('CompanyInfo', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('CreditorsPaid', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('DebtorIndex', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('DebtorLetters', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('DefinedLabels', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('LetterTable', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Motions', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('MotionTypes', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Name4Court', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('NeedEnvelopes', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('NonScheduledLetters', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('OtherCreditors', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Payment2', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('POELocates', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PreferencesCollections', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PreferencesJudgments', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PreferencesOther', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PreferencesSearches', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PreferencesSolicitations', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('PrintHistory', 'RecordID', 1, 0);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Score', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('SearchDates', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Waterfall', 'RecordID', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Courts_Sheriffs', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Creditors', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Debtors', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('DebtorsOther', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Garnishees', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Garnishments', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('OtherAddresses', 'IDNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('DefinedFields', 'AccountNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Expenses', 'AccountNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Judgment', 'AccountNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('Payment1', 'AccountNumber', 1, 1);
INSERT INTO RPTablesLocal (TableName, WhichFieldSync, DoesSync, HasNeedDelete) VALUES ('ReviewsRemarks', 'AccountNumber', 1, 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('AttachedDocuments', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('ChecksIssued', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('CompanyInfo', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('CreditorsPaid', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('DebtorIndex', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('DebtorLetters', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('DefinedLabels', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('LetterTable', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('Motions', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('MotionTypes', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('Name4Court', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('NeedEnvelopes', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('NonScheduledLetters', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('OtherCreditors', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('Payment2', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('POELocates', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PreferencesCollections', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PreferencesJudgments', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PreferencesOther', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PreferencesSearches', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PreferencesSolicitations', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('PrintHistory', 1);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('Score', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('SearchDates', 0);
INSERT INTO DranoRenRI (TableName, HasAccountNumber) VALUES ('Waterfall', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('Courts_Sheriffs', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('Creditors', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('Debtors', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('DebtorsOther', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('Garnishees', 0);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('Garnishments', 1);
INSERT INTO DranoRenIDNumber (TableName, HasAccountNumber) VALUES ('OtherAddresses', 0);
INSERT INTO DranoRenA (TableName, HasAccountNumber) VALUES ('DefinedFields', 1);
INSERT INTO DranoRenA (TableName, HasAccountNumber) VALUES ('Expenses', 1);
INSERT INTO DranoRenA (TableName, HasAccountNumber) VALUES ('Judgment', 1);
INSERT INTO DranoRenA (TableName, HasAccountNumber) VALUES ('Payment1', 1);
INSERT INTO DranoRenA (TableName, HasAccountNumber) VALUES ('ReviewsRemarks', 1);
INSERT INTO DranoRenDeleteA (TableName) VALUES ('AttachedDocuments');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('ChecksIssued');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('CreditorsPaid');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('DebtorIndex');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('DebtorLetters');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('LetterTable');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Motions');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Name4Court');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('OtherCreditors');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Payment2');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('PrintHistory');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Garnishments');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('DefinedFields');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Expenses');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Judgment');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('Payment1');
INSERT INTO DranoRenDeleteA (TableName) VALUES ('ReviewsRemarks');
INSERT INTO DranoRenWipe (TableName) VALUES ('DebtPools');
INSERT INTO DranoRenWipe (TableName) VALUES ('LetterHeaders');
INSERT INTO DranoRenWipe (TableName) VALUES ('StateAPRHistory');
INSERT INTO DranoRenWipe (TableName) VALUES ('Status');
INSERT INTO DranoRenWipe (TableName) VALUES ('UserDebtPools');
-- Not Users: the code writes users online only (MelvaNex FrmPreferences.WriteData.vb WriteOnline) and each sign-in
-- refills the local Users with names only (FrmLogin.AfterLogin.vb:97/205), which a wipe up to online would put there.

-- The field lists (every column of the company table except its AutoNumber/ID and WipeRow).
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('AddedOn', 'datetime', 'datetime');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('DocName', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('JDDoc', 'bit', 'bit');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('JDIDNumber', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('OJCDoc', 'bit', 'bit');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('OJCIDNumber', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('OnlineDocName', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPAttachedDocuments (FieldName, FieldType, FieldDesign) VALUES ('RestrictedDoc', 'bit', 'bit');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('CheckDate', 'datetime', 'datetime');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('CheckMemo', 'text', 'varchar(255)');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPChecksIssued (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Address1LH', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Address2LH', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Affiliation', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('AgreeCompany', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('AgreeDays', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('AgreeState', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('AgreeStateUpperCase', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('AgreeType', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Address1', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Address2', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Contact', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Email', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Fax', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Name', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Phone1', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_Phone2', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('Company_WebSite', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('ComputerName', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('CoNameLH', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('ContactLH', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('DefaultHeader', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('DefaultPool', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('EnvelopeReturnName', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('PhoneLH', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPCompanyInfo (FieldName, FieldType, FieldDesign) VALUES ('WebsiteLH', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('County', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtAddress1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtAddress2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtCity', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtEmail', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtFax', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtName1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtName2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtOther1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtOther2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtPhone1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtPhone2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtType1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtType2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtType3', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('CourtZip', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('DistrictNumber', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('ListName', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('Postfix', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('Prefix', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('Prepay', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffAddress1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffAddress2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffCity', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffEmail', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffFax', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffName1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffName2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffOther1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffOther2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffPhone1', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffPhone2', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffWebSite', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('SheriffZip', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPCourts_Sheriffs (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('Active_Creditor', 'bit', 'bit');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('AltEmail', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('AnnualUpdates', 'bit', 'bit');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('BiAnnualUpdates', 'bit', 'bit');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_CreditorsIDName', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryAddress1', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryAddress2', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryCity', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryDOB', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryEmail', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryFirstName', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryLastName', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryMailname', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryMailname2', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryPhone1', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryPhone2', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimarySSN', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryState', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('C_PrimaryZip', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('CPassword', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('CreditorID', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('CreditorID2', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('DebtType', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('Desc1', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('Desc2', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('Desc3', 'text', 'varchar(255)');
INSERT INTO RPCreditors (FieldName, FieldType, FieldDesign) VALUES ('Desc4', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Done1', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Done2', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Done3', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Done4', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('EstValue', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('IsLead', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('LastContactC', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Location', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Marked', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('MonthlyUpdates', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('NextContact', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Notes', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('NoUpdates', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Other', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('QuarterlyUpdates', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Ready4Sync', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('RecoveryFee', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('SoundExFirst', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('SoundExLast', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Source', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('UpLow', 'bit', 'bit');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('UserName', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('Website', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPCreditors1 (FieldName, FieldType, FieldDesign) VALUES ('WorkAddress', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('CreditorID', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('PaymentAmount', 'money', 'money');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('PaymentDate', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('PaymentMemo', 'text', 'varchar(255)');
INSERT INTO RPCreditorsPaid (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDebtorIndex (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtorIndex (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDebtorIndex (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPDebtorIndex (FieldName, FieldType, FieldDesign) VALUES ('ActiveDebtor', 'bit', 'bit');
INSERT INTO RPDebtorIndex (FieldName, FieldType, FieldDesign) VALUES ('Collection', 'bit', 'bit');
INSERT INTO RPDebtorIndex1 (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtorIndex1 (FieldName, FieldType, FieldDesign) VALUES ('Judgment', 'bit', 'bit');
INSERT INTO RPDebtorIndex1 (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPDebtorIndex1 (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter1', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter3', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter4', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter5', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter6', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter7', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter8', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('DueDateLetter9', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('JCAgreementName', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('JDAgreementName', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LastDate2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LastDueDate', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LastPaymentDate', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter1', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter10', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter11', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter12', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter2', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter3', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter4', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter5', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter6', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter7', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter8', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Letter9', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterDays', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterMonthly', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterReviewDate', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterSettle', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterSettlePer', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID18', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID19', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID20', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID21', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID22', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID23', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID24', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('MergeGarnID25', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Neither', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Notes', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('NumberofDays', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PaymentAmount', 'money', 'money');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PaymentStartDate', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll1', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll10', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll11', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll12', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll2', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll3', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll4', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll5', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll6', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll7', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll8', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('Payroll9', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue1', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue3', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue4', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue5', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue6', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue7', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue8', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollDue9', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint1', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint3', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint4', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint5', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint6', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint7', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint8', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PayrollPrint9', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge01', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge02', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge03', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge04', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge05', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge06', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge07', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge08', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge09', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge13', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge14', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge15', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge16', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge17', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge18', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge19', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge20', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge21', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge22', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge23', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge24', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintDateMerge25', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter1', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter3', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter4', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter5', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter6', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter7', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter8', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('PrintedDateLetter9', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('rdoSettleDollar', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('rdoSettlePer', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('SkipStatement', 'bit', 'bit');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'datetime', 'datetime');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter1', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter10', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter11', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter12', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter2', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter3', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter4', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter5', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter6', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter7', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter8', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('ToPrintDateLetter9', 'text', 'varchar(255)');
INSERT INTO RPDebtorLetters (FieldName, FieldType, FieldDesign) VALUES ('WhoAssigned', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Active_Debtor', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Active_Execution', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Active_Payment', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Address_Date', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Address_Verified_Date', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('AKA', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Collection', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('CountyResidence', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('CurrentDate', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Address', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_City', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_DL', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_DL_STATE', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_DOB', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Email', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_First_Name', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_GENDER', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_last_NAME', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Mailname', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Phone1', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Phone2', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SPOUSE_DL', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SPOUSE_DL_STATE', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SPOUSE_DOB', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SPOUSE_NAME', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SPOUSE_SSN', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_SSN', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_State', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('D_Zip', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Dead_End', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('DoNotCall', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('IsOrphan', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Judgment', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Landlord', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Landlord_Date', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Last4SSN', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('LastDate', 'datetime', 'datetime');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('LastResult', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Marked', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('NeedVerify', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('NoDoBankSearches', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('NoDoPOESearches', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Phone1Date', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Phone2Date', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('Poss_Execution', 'bit', 'bit');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('RecNum', 'text', 'varchar(255)');
INSERT INTO RPDebtors (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Remarks', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Score1', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Score2', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search02_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search02_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search03_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search03_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search04_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search04_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search05_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search05_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search06_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search06_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search07_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search07_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search08_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search08_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search09_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search09_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search10_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search10_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search11_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search11_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search12_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search12_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search13_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search13_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search14_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search14_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search15_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Search15_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Skiptrace_Date', 'datetime', 'datetime');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('Skiptrace_Needed', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('SoundExFirst', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('SoundExLast', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('SSI', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UpLow', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('User10', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('User9', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD1', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD10', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD2', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD3', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD4', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD5', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD6', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD7', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD8', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD9', 'text', 'varchar(255)');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('VerifiedAddress', 'bit', 'bit');
INSERT INTO RPDebtors1 (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ACCOUNT', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ACCOUNT2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('Asset2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ASSET2DATE', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ASSETS', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ASSETSDATE', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BAddress', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BADDRESS2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BANKDATE', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BANKDATE2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BankName', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BANKNAME2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BankPhone', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('BankPhone2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('EAddress', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('EContact_Name', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('EDATE', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('EName', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('EPhone', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('OTHER1', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('Other1Date', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('OTHER2', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('Other2Date', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('OTHER3', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('Other3Date', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('OTHER4', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('Other4Date', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ROUTINGNUMBER', 'text', 'varchar(255)');
INSERT INTO RPDebtorsOther (FieldName, FieldType, FieldDesign) VALUES ('ROUTINGNUMBER2', 'text', 'varchar(255)');
INSERT INTO RPDebtPools (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDebtPools (FieldName, FieldType, FieldDesign) VALUES ('DebtPool', 'text', 'varchar(255)');
INSERT INTO RPDebtPools (FieldName, FieldType, FieldDesign) VALUES ('HeaderName', 'text', 'varchar(255)');
INSERT INTO RPDebtPools (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPDebtPools (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('Ready4Sync', 'bit', 'bit');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF1', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF10', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF11', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF12', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF13', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF14', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF15', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF16', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF17', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF18', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF19', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF2', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF20', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF21', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF22', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF23', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF24', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF25', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF26', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF27', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF28', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF29', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF3', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF30', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF4', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF5', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF6', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF7', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF8', 'text', 'varchar(255)');
INSERT INTO RPDefinedFields (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDF9', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge01', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge02', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge03', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge04', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge05', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge06', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge07', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge08', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge09', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge10', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge11', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge12', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge13', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge14', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge15', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge16', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge17', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge18', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge19', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge20', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge21', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge22', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge23', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge24', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('CMailMerge25', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge01', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge02', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge03', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge04', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge05', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge06', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge07', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge08', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge09', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge10', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge11', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge12', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge13', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge14', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge15', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge16', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge17', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge18', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge19', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge20', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge21', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge22', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge23', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge24', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMerge25', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount01', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount02', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount03', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount04', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount05', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount06', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount07', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount08', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount09', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount10', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount11', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount12', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount13', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount14', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount15', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount16', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('JMailMergeAmount17', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD1', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD10', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD2', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD3', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD4', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD5', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD6', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD7', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD8', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedD9', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL1', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL10', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL11', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL12', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL13', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL14', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL15', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL16', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL17', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL18', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL19', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL2', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL20', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL21', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL22', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL23', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL24', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL25', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL26', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL27', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL28', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL29', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL3', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL30', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL4', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL5', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL6', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL7', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL8', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedDL9', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG1', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG2', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG3', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG4', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG5', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG6', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG7', 'text', 'varchar(255)');
INSERT INTO RPDefinedLabels (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedG8', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('BillOJCSeperate', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC01', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC02', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC03', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC04', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC05', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC06', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC07', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC08', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC09', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC10', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC11', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC12', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC13', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC14', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC15', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC16', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC17', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC18', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC19', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC20', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC21', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC22', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC23', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC24', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC25', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC26', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC27', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC28', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC29', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC30', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC31', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ChargeOJC32', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount1', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount10', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount11', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount12', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount13', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount14', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount15', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount16', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount17', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount18', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount2', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount3', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount4', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount5', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount6', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount7', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount8', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseAmount9', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate1', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate10', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate11', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate12', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate13', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate14', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate15', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate16', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate17', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate18', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate2', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate3', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate4', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate5', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate6', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate7', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate8', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseDate9', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo1', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo10', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo11', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo12', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo13', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo14', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo15', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo16', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo17', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo18', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo2', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo3', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo4', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo5', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo6', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo7', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo8', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('ExpenseMemo9', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NoBillOJC', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NoBillOJC2', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount1', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount10', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount11', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount12', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount13', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount14', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount2', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount3', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount4', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount5', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount6', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount7', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount8', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseAmount9', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate1', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate10', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate11', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate12', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate13', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate14', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate2', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate3', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate4', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate5', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate6', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate7', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate8', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseDate9', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo1', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo10', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo11', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo12', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo13', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo14', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo2', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo3', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo4', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo5', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo6', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo7', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo8', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('NonExpenseMemo9', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('Ready4Sync', 'bit', 'bit');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('TotalChargeExpenses', 'money', 'money');
INSERT INTO RPExpenses (FieldName, FieldType, FieldDesign) VALUES ('TotalChargeExpensesPaid', 'money', 'money');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Address1', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Address2', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Cell', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Contact', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Email', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Fax', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('FullName', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group1', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group2', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group3', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group4', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group5', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Group6', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('ListName', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Notes', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Phone1', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Phone2', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('UpLow', 'bit', 'bit');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('Website', 'text', 'varchar(255)');
INSERT INTO RPGarnishees (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('ActiveGarnishment', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('AnswerReceived', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('AttorneyDate', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('CaseNumber', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorAddress1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorAddress2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorAddress3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorAddress4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorID1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorID2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorID3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorID4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorName1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorName2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorName3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorName4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorSSN1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorSSN2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorSSN3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DebtorSSN4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DOB1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DOB2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DOB3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('DOB4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('EndDate', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnDoSearch', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeAddress1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeAddress2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeContact', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeIdNumber', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeName', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnisheePhone', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnishmentCounty', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnishmentDescription', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnishmentNote', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnNotes', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther5', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther6', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther7', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('GarnOther8', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Last4SSN1', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Last4SSN2', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Last4SSN3', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Last4SSN4', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('LastContact', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('LastPayDate', 'datetime', 'datetime');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Marked', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('ServeDate', 'text', 'varchar(255)');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('ShowCause', 'bit', 'bit');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('StartDate', 'datetime', 'datetime');
INSERT INTO RPGarnishments (FieldName, FieldType, FieldDesign) VALUES ('Type', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AccountStatus', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AccountSubStatus', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AccountValue', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Active_Execution', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('ActiveLetters', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('ActiveMotion', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('ActivePayments', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Agreement_Expires', 'datetime', 'datetime');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AgreementReceived', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AgreementSent', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Amount', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('APR', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Attorney', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AttorneyAddress', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AttorneyFees', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AttorneyPhone', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AwardDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('AwardDateDate', 'datetime', 'datetime');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Casenumber', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('ClientNotes', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Closed', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('ClosedDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Collected', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Collection', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CollectionType', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CompoundAPR', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('County', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('County_Postfix', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('County_Prefix', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CountyUpperCase', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Court', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CourtAddress', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CourtCost', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CourtCostInterest', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CourtOrderedPayment', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CourtUpperCase', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CreditorFees', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CreditorID', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CreditorsIDName', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('CurrentDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('DebtPool', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Def1Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Def2Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Def3Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('DNameLine1', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('DNameLine2', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('DNameLine3', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('FollowUp1', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('FollowUp2', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('GamePlan', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('InterestDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('JC_Agreement_Name', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('JC_Fee', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('JD_Agreement_Name', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('JudgeType', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Judgment', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('LastWorked', 'datetime', 'datetime');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('Marked', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('MarkLetter', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('My_Fee', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('NewDate', 'datetime', 'datetime');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('OJCFees', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('OriginalAmount', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('OriginalPreInterest', 'money', 'money');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('OtherStatus', 'text', 'varchar(255)');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('PendingBK', 'bit', 'bit');
INSERT INTO RPJudgment (FieldName, FieldType, FieldDesign) VALUES ('PercentCourtCosts', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PercentCreditorFees', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PercentPrincipal', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Plain1Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Plain2Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Plain3Address', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PNameLine1', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PNameLine2', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PNameLine3', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PreJudgmentInterest', 'money', 'money');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount1', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount10', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount2', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount3', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount4', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount5', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount6', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount7', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount8', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount9', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Purged', 'bit', 'bit');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReasonForClose', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Remarks', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('RequestClose', 'bit', 'bit');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned1', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned10', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned2', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned3', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned4', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned5', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned6', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned7', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned8', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned9', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate1', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate10', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate2', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate3', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate4', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate5', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate6', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate7', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate8', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate9', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription1', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription10', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription2', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription3', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription4', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription5', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription6', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription7', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription8', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription9', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Satisfied', 'bit', 'bit');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('SatisfiedDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Settlement', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('SOL', 'numeric', 'float');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('SOLDate', 'datetime', 'datetime');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('Solicitation', 'bit', 'bit');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('SOLStartDate', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('StateUpperCase', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'datetime', 'datetime');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('WhoAssigned', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPJudgment1 (FieldName, FieldType, FieldDesign) VALUES ('WithReview', 'bit', 'bit');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('Address1LH', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('Address2LH', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('CoNameLH', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('ContactLH', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('EnvelopeReturnName', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('HeaderName', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('PhoneLH', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPLetterHeaders (FieldName, FieldType, FieldDesign) VALUES ('WebsiteLH', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Address', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Address2', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('APR', 'numeric', 'float');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('AwardAmount', 'money', 'money');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('AwardDate', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('BalanceDue', 'money', 'money');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('CaseNumber', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('City', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('County', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Court', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('CourtAddress', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('CourtState', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('CreditorName', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('DebtorName', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('DueDate', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('JCAgreementName', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('LetterNumber', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('LetterSettle', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('LetterSettlePer', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('LetterUpdate', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('MailingName', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('MailingName2', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Notes', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('NumberDays', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('PaperType', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('PaymentAmount', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('PrintDate', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('PrintTag', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Tagged', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Type', 'text', 'varchar(255)');
INSERT INTO RPLetterTable (FieldName, FieldType, FieldDesign) VALUES ('Zip', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('JDName', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('LastWorkedDate', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionActive', 'bit', 'bit');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionDate1', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionDate2', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionDate3', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionDate4', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionDate5', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionName', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionNotes', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionShortName', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionStartDate', 'datetime', 'datetime');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('MotionTypeRI', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPMotions (FieldName, FieldType, FieldDesign) VALUES ('Remarks', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionDateName1', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionDateName2', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionDateName3', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionDateName4', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionDateName5', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionName', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('MotionShortName', 'text', 'varchar(255)');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPMotionTypes (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('D_Name4Court', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPName4Court (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJC9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1CJD9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJC9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1JJD9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope1SJC9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC13', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC14', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC15', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC16', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC17', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC18', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC19', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC20', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC21', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC22', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC23', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC24', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC25', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJC9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD13', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD14', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD15', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD16', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD17', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD18', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD19', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD20', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD21', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD22', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD23', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD24', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD25', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2CJD9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC13', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC14', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC15', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC16', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC17', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC18', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC19', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC20', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC21', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC22', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC23', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC24', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC25', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJC9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD1', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD10', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD11', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD12', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD13', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD14', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD15', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD16', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD17', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD18', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD19', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD2', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD20', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD21', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD22', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD23', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD24', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD25', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD3', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD4', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD5', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD6', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD7', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD8', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('NeedEnvelope2JJD9', 'bit', 'bit');
INSERT INTO RPNeedEnvelopes (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('Account', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('CourtSheriff', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('Garnishees', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterName', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('LetterPath', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('None', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('OtherAddress', 'bit', 'bit');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('PrivateCompanyID', 'text', 'varchar(255)');
INSERT INTO RPNonScheduledLetters (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Address1', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Address2', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Cell', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('City', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Email', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Fax', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('FirstName', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('LastName', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('MailName1', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('MailName2', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Other1', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Other2', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Phone1', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Phone2', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Website', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('WhoOpened', 'text', 'varchar(255)');
INSERT INTO RPOtherAddresses (FieldName, FieldType, FieldDesign) VALUES ('Zip', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('CreditorID', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('DateOwed', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('OweTotal', 'money', 'money');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('PercentCourtCosts', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('PercentCreditorFees', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('PercentPrincipal', 'text', 'varchar(255)');
INSERT INTO RPOtherCreditors (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AccountSubStatus', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AccountType', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AddFees', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjCostMinusIntAttorney', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjCostsExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjCostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjOwedCostsExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjOwedCostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjPaidCostsExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjPaidCostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjustedOwed', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AdjustedTotalExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest1', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest2', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest3', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest4', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest5', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CollectionFee', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CostsExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CreditorID', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentBalance', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentCourtCosts', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentDate', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentInterest', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentOJCFees', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentPrincipal', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('CurrentRecoveryFees', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DateOwed', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DebtorPay1', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DebtorPay2', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DebtorPay3', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DebtorPay4', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('DebtorPay5', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('GrossInterest', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('HistoryDate', 'datetime', 'datetime');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('InterestDate', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('InterestPaid2Date', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('InterestStartDate', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAccountType1', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAccountType2', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAccountType3', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAccountType4', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAccountType5', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAPR1', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAPR2', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAPR3', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAPR4', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastAPR5', 'text', 'varchar(255)');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastChangeRate1', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('Lastchangerate2', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('Lastchangerate3', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('Lastchangerate4', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('Lastchangerate5', 'bit', 'bit');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtCosts1', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtCosts2', 'money', 'money');
INSERT INTO RPPayment1 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtCosts3', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtCosts4', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtCosts5', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCourtOwed', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCreditorFees1', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCreditorFees2', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCreditorFees3', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCreditorFees4', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastCreditorFees5', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastDate1', 'datetime', 'datetime');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastDate2', 'datetime', 'datetime');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastDate3', 'datetime', 'datetime');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastDate4', 'datetime', 'datetime');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastDate5', 'datetime', 'datetime');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastInterestOwed', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPayment1', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPayment2', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPayment3', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPayment4', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPayment5', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastPrincipalOwed', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRebate1', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRebate2', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRebate3', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRebate4', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRebate5', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRecoveryFees1', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRecoveryFees2', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRecoveryFees3', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRecoveryFees4', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('LastRecoveryFees5', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('NoteToSelf', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('OwedCostsExpenses', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('OwedCostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('OweTotal', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PaidCostsExpenses', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PaidCostsFeesExpenses', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PaidPreAssignment', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PaidTotal', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PerDiem', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('PrincipalPaid2Date', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('Ready4Sync', 'bit', 'bit');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('RecordID2', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('RecordID3', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('RecordID4', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('RecordID5', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('ReviewInterest', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedCourtCosts', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedCreditorFees', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedInterest', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedPayments', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedRebates', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('SavedRecoveryFees', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('StateName', 'text', 'varchar(255)');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('TagState', 'bit', 'bit');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('TotalExpenses', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('TotalPayments', 'money', 'money');
INSERT INTO RPPayment11 (FieldName, FieldType, FieldDesign) VALUES ('WhoAssigned', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('AccountType', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('AppInterest', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Apr', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('ChangeRate', 'bit', 'bit');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Court_Costs', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('OJC_Fees', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Payment', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('PaymentDate', 'datetime', 'datetime');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Rebate', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Recovery_Fees', 'money', 'money');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('StateName', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('Tagged', 'text', 'varchar(255)');
INSERT INTO RPPayment2 (FieldName, FieldType, FieldDesign) VALUES ('TagState', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName01', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName02', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName03', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName04', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName05', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName06', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName07', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName08', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName09', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName10', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName11', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName12', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName13', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName14', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName15', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName16', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName17', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName18', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName19', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('AvailableName20', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('BalanceDue', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('DaysOnList', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('DoCollection', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('DoJudgment', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('ExtraName', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('ExtraNumber', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('LocateName', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MinNumber', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName01', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName02', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName03', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName04', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName05', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName06', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName07', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName08', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName09', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName10', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName11', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName12', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName13', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName14', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName15', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName16', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName17', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName18', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName19', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyFieldName20', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder01', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder02', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder03', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder04', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder05', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder06', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder07', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder08', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder09', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder10', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder11', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder12', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder13', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder14', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder15', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder16', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder17', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder18', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder19', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('MyOrder20', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NeedAddress', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NeedSSN', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NoUseOnOther', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NoUsePaidList', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NumberofDays', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('NumberOnList', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('Remarks', 'text', 'varchar(255)');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('TypeBank', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('TypePOE', 'bit', 'bit');
INSERT INTO RPPOELocates (FieldName, FieldType, FieldDesign) VALUES ('TypeSkip', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter10_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter11_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter2_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter3_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter4_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter5_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter6_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter7_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter8_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter9_C', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('cboC9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('CopiesC9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter10_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter10C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter11_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter11C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter12C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter2_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter2C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter3_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter3C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter4_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter4C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter5_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter5C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter6_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter6C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter7_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter7C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter8_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter8C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter9_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Letter9C_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath01', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath02', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath03', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath04', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath05', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath06', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath07', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath08', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath09', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath13', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath14', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath15', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath16', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath17', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath18', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath19', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath20', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath21', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath22', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath23', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath24', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath25', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_1', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_10', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_11', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_12', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_2', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_3', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_4', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_5', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_6', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_7', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_8', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperC_9', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path10_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path11_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path12_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path1_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path2_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path3_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path4_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path5_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path6_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path7_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path8_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('Path9_C', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PayrollPath', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_1', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_10', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_11', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_12', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_2', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_3', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_4', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_5', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_6', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_7', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_8', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('PerforatedC_9', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_1', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_10', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_11', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_12', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_2', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_3', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_4', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_5', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_6', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_7', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_8', 'bit', 'bit');
INSERT INTO RPPreferencesCollections (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledC_9', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter10_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter11_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter2_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter3_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter4_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter5_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter6_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter7_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter8_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter9_J', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('cboJ9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('CopiesJ9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter10_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter10_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter10J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter11_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter11_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter11J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter12J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter2_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter2_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter2J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter3_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter3_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter3J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter4_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter4_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter4J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter5_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter5_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter5J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter6_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter6_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter6J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter7_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter7_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter7J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter8_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter8_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter8J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter9_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter9_JAmount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Letter9J_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath01', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath02', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath03', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath04', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath05', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath06', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath07', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath08', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath09', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath13', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath14', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath15', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath16', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath17', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath18', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath19', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath20', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath21', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath22', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath23', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath24', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('MailMergePath25', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_1', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_10', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_11', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_12', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_2', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_3', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_4', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_5', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_6', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_7', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_8', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperJ_9', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path10_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path11_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path12_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path1_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path2_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path3_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path4_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path5_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path6_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path7_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path8_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('Path9_J', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PayrollPath', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_1', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_10', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_11', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_12', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_2', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_3', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_4', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_5', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_6', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_7', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_8', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('PerforatedJ_9', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_1', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_10', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_11', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_12', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_2', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_3', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_4', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_5', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_6', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_7', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_8', 'bit', 'bit');
INSERT INTO RPPreferencesJudgments (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledJ_9', 'bit', 'bit');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('AccountClosed', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('AccountPurged', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('AssignDefault', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('AssignDeleted', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboGarnisheeMonthly', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJCMonthlyStatement', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJCPayments', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJCStatementOfAccount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJCStatusReport', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJDMonthly', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboJDStatementOfAccount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('cboPayAsYouGo', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('ColCaseNumberPrefix', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('CollectionSOL', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('CompanyUser', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('County', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('County_Postfix', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('County_Prefix', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('Court', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('DefaultColor', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('DefaultList', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('DontVerify', 'bit', 'bit');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('EmailPassword', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('ExpiringAgreement', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('ExpiringSOL', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('FontColor', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('GarnisheeMonthly', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCCollectionFee', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCJudgmentFee', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCMonthlyStatement', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCPayments', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCStatementOfAccount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JCStatusReport', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JDMonthly', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JDPurged', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JDStatementOfAccount', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('JudgmentSOL', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('MoveColor', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('MyCollectionFee', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('MyJudgmentFee', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('NextColCaseNumber', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('OutEmail', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('OutMail', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('PayAsYouGo', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('ReplyTo', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('Settlement', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('SMPTPort', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('State', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('State1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('State2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('State3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('State4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedName1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedName2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedName3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedType1', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedType2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('UserDefinedType3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesOther (FieldName, FieldType, FieldDesign) VALUES ('VerifyDays', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('ActiveExecution15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('AddressKnown15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Collection15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('IsDeadEnd15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Judgment15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('OnWelfare15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade01', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade02', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade03', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade04', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade05', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade06', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade07', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade08', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade09', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade10', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade11', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade12', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade13', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade14', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('PaymentsMade15', 'bit', 'bit');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search02', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search02_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search03', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search03_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search04', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search04_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search05', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search05_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search06', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search06_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search07', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search07_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search08', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search08_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search09', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search09_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search10_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search11_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search12', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search12_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search13', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search13_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search14', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search14_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search15', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('Search15_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSearches (FieldName, FieldType, FieldDesign) VALUES ('SkipTrace_Days', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter10_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter11_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter2_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter3_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter4_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter5_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter6_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter7_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter8_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('ActivateLetter9_S', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('cboS9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS10', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS11', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS2', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS3', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS4', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS5', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS6', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS7', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS8', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('CopiesS9', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter10_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter11_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter2_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter3_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter4_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter5_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter6_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter7_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter8_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Letter9_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_10', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_11', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_2', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_3', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_4', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_5', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_6', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_7', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_8', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('OtherPaperS_9', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path10_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path11_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path2_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path3_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path4_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path5_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path6_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path7_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path8_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('Path9_S', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_10', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_11', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_2', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_3', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_4', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_5', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_6', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_7', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_8', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('PerforatedS_9', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_10', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_11', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_2', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_3', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_4', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_5', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_6', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_7', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_8', 'bit', 'bit');
INSERT INTO RPPreferencesSolicitations (FieldName, FieldType, FieldDesign) VALUES ('UnScheduledS_9', 'bit', 'bit');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('DeleteDate', 'datetime', 'datetime');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('HistoryRemark', 'text', 'varchar(255)');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPPrintHistory (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'datetime', 'datetime');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('AccountNumber', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount1', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount10', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount2', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount3', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount4', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount5', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount6', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount7', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount8', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('PTPAmount9', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('Remarks', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned1', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned10', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned2', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned3', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned4', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned5', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned6', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned7', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned8', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewAssigned9', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate1', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate10', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate2', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate3', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate4', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate5', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate6', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate7', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate8', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDate9', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription1', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription10', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription2', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription3', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription4', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription5', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription6', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription7', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription8', 'text', 'varchar(255)');
INSERT INTO RPReviewsRemarks (FieldName, FieldType, FieldDesign) VALUES ('ReviewDescription9', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('CaseDate', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('CaseNumber', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('CaseType', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('Drugs', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('IDNumber', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('Paid', 'text', 'varchar(255)');
INSERT INTO RPScore (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('IdNumber', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('LocateDate', 'datetime', 'datetime');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('LocateExpireDate', 'datetime', 'datetime');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('LocateRI', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('NextSearchDate', 'datetime', 'datetime');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPSearchDates (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'datetime', 'datetime');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('EnteredDate', 'text', 'varchar(255)');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('NewAPR', 'text', 'varchar(255)');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('StartDate', 'text', 'varchar(255)');
INSERT INTO RPStateAPRHistory (FieldName, FieldType, FieldDesign) VALUES ('StateName', 'text', 'varchar(255)');
INSERT INTO RPStatus (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPStatus (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPStatus (FieldName, FieldType, FieldDesign) VALUES ('StatusName', 'text', 'varchar(255)');
INSERT INTO RPStatus (FieldName, FieldType, FieldDesign) VALUES ('StatusType', 'text', 'varchar(255)');
INSERT INTO RPUserDebtPools (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPUserDebtPools (FieldName, FieldType, FieldDesign) VALUES ('DebtPool', 'text', 'varchar(255)');
INSERT INTO RPUserDebtPools (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPUserDebtPools (FieldName, FieldType, FieldDesign) VALUES ('UserName', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccChangeAssign', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccChangeJCPay', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccChangeJCPer', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccChangeJDPay', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccChangeStatus', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccDeleteAcc', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccDeleteDocs', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccEditNotes', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccRemoveJD', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccRestoreRecords', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccViewAllPay', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccViewJCInfo', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccViewJCPay', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccViewJDPay', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AccViewRestDocs', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('AdminGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('CourtAdd', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('CourtDelete', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('CourtEdit', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('CourtGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('CurrentSigned', 'datetime', 'datetime');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ExportSearchesGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('FindGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('FindSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('GarnisheesAdd', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('GarnisheesDelete', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('GarnisheesEdit', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('GarnisheesGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ImportGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('LastSignedIn', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('LicensingGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('LoggedIn', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('MaintenanceGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('MaintenanceSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('MenuAddAcc', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('MenuFind', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('MenuSeeAll', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OtherAddressesAdd', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OtherAddressesDelete', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OtherAddressesEdit', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OtherAddressesGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OwedCreditorGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('OwedCreditorShowNotice', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('PhoneDialerGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('PhoneDialerSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('PrefGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('PrefUsers', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('QuickCollectGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('QuickCollectSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SearchesGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SearchesSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SeeType', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SeeType2', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SeeType3', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SignOutTime', 'datetime', 'datetime');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip1', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip10', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip11', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip2', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip3', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip4', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip5', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip6', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip7', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip8', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('Skip9', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC1', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC2', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC3', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC4', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC5', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC6', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC7', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC8', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('SkipC9', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('StatsGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('TodayDate', 'datetime', 'datetime');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoContractsOut', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoDefault', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoDefault2', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoDefault3', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoDefault4', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoExpiringAgree', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoExpiringSOL', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoGarnishments', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoGen', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoLastDate', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoLatePayments', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoPossGarnishments', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoPrintLetters', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoReviews', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoReviewsFuture', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoSelect', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('ToDoVerifyLetters', 'bit', 'bit');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('UserName', 'text', 'varchar(255)');
INSERT INTO RPUsers (FieldName, FieldType, FieldDesign) VALUES ('UserPassword', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('OnlineID', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('RecordID', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('NeedDelete', 'bit', 'bit');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('POELocatesRI', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('RecordStamp', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('WaterfallLocateName', 'text', 'varchar(255)');
INSERT INTO RPWaterfall (FieldName, FieldType, FieldDesign) VALUES ('WaterfallPOELocatesRI', 'text', 'varchar(255)');
