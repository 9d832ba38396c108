' Moves one case's data between tables through the W or M connection, in a fixed order with
' Judgment first. The order matters because values read from Judgment feed the blocks that follow:
' CaseNumber, CreditorID, County, AgreementReceived, AttorneyFees, PreJudgmentInterest and the
' agreement flag are used by the Creditors, DefinedFields, Payment1 and Garnishments blocks. The
' method passes no arguments to its helpers and relies on shared fields instead: m_strSQL carries
' each statement, m_strWhichRead the read mode and m_strErrorLine the source line, and results
' come back in m_recSelectW, m_recSelect2 and m_recSelect6. The case keys m_strAccountNumber,
' m_strIDNumber, m_strGarnishmentID and the online ID picked by p_shoDataBase are fields, not
' parameters, so they have to hold the target case when this runs. m_shoIsW and m_strWhichEnvelope
' decide which tables and envelope rows are written.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class FrmToDoList
    Inherits Form

    ''' <summary>
    ''' Copies one case's rows into the target tables: Judgment, Debtors, Name4Court, Creditors,
    ''' DefinedFields, Payment1 and DebtorLetters, plus Garnishments when m_shoIsW is 2. Each table
    ''' follows the same order. First it checks for an existing row through the W or M connection.
    ''' Then it reads m_recSelect2 (or m_recSelect6) with the same SQL. Then it inserts a key-only
    ''' row if none existed. Finally it updates every field from what was read. Text is
    ''' quote-doubled before it is placed in SQL.
    ''' </summary>
    Private Sub PopulateMWDatabase()

        ' Starts as "" so the Garnishments update, which writes it into Casenumber, still has a
        ' value when the Judgment block finds no row. When a row is found, it ends up holding the
        ' quote-doubled case number.
        Dim strCaseNumber As String = ""
        ' strSQL is rebuilt from scratch for each statement. strWhichTable only names the table at
        ' the head of the Judgment, Debtors, Name4Court and Creditors UPDATE statements.
        Dim strSQL As String, strWhichTable As String
        ' A scratch array shared by every block. Each block fills and reads back only its own
        ' slots, and higher slots keep stale values from earlier blocks.
        Dim strData(50) As String
        ' Loop index for every quote-doubling pass and for the DefinedFields column and prefix
        ' loops. Each loop sets it from its own start value, so nothing carries over between
        ' blocks.
        Dim lngCounter As Long
        ' strLetterContinued holds the value a quote-doubling loop is scanning. It is also reused
        ' for DefinedFields column names and for four-character account prefixes. strLetter builds
        ' the escaped copy one character at a time. intInsert is the per-table flag that becomes 1
        ' when the existence check returns no rows.
        Dim lngLetter As Long, strLetterContinued As String, strLetter As String, intInsert As Short
        Dim strJC_Agreement_Name As String, strJD_Agreement_Name As String
        Dim strPNameLine1 As String, strPNameLine2 As String, strPNameLine3 As String, strPlain1Address As String, strPlain2Address As String, strPlain3Address As String
        Dim strDNameLine1 As String, strDNameLine2 As String, strDNameLine3 As String, strDef1Address As String, strDef2Address As String, strDef3Address As String
        Dim strCourt As String, strCourtUpperCase As String, strCourtAddress As String, strCounty_Prefix As String, strCounty_Postfix As String
        ' Given "" here because the DefinedFields block compares it against county names even when
        ' no Judgment row was read. In that case this block never assigns it.
        Dim strCounty As String = ""
        Dim strCountyUpperCase As String, strState As String, strStateUpperCase As String
        Dim strAmount As String, strOriginalAmount As String, strAwardDate As String, strInterestDate As String, strAPR As String
        Dim strCourtCost As String, strOJCFees As String
        Dim strCollected As String, strCourtOrderedPayment As String, strCreditorFees As String
        Dim strAttorneyFees As String = "$0.00"
        Dim strPreJudgmentInterest As String = "$0.00"
        Dim strOriginalPreInterest As String
        Dim strRemarks As String, strJC_Fee As String, strMy_Fee As String, strAttorney As String, strAttorneyAddress As String, strAttorneyPhone As String
        ' Starts as "" and is cleared again just before the Judgment block. Whatever it holds
        ' afterwards becomes the IdNumber key for the Creditors lookup, insert and update.
        Dim strCreditorID As String = ""
        Dim strD_MAILNAME As String, strD_ADDRESS As String, strD_CITY As String, strD_State As String, strD_Zip As String, strD_LAST_NAME As String, strD_FIRST_NAME As String, strAKA As String = ""
        Dim strD_SSN As String, strLast4SSN As String, strD_DOB As String, strD_GENDER As String, strD_DL As String, strD_DL_STATE As String
        Dim strUserDefinedD1 As String, strUserDefinedD2 As String, strUserDefinedD3 As String, strUserDefinedD4 As String, strUserDefinedD5 As String, strUserDefinedD6 As String, strUserDefinedD7 As String, strUserDefinedD8 As String, strUserDefinedD9 As String, strUserDefinedD10 As String
        Dim strD_Name4Court As String
        Dim strC_PrimaryMailname As String, strC_PrimaryMailname2 As String, strC_PrimaryAddress1 As String, strC_PrimaryAddress2 As String, strC_PrimaryCity As String, strC_PrimaryState As String, strC_PrimaryZip As String, strC_PrimaryLastName As String, strC_PrimaryFirstName As String

        ' Text copies of the Payment1 columns, read and written only in the payment block. Only
        ' the money columns among them get "$0.00" defaults and currency formatting.
        Dim strCurrentPrincipal As String, strCurrentInterest As String, strCurrentRecoveryFees As String, strCurrentOJCFees As String, strCurrentCourtCosts As String, strCurrentBalance As String, strPerDiem As String, strInterestStartDate As String, strLastDate2 As String, strLastPayment2 As String, strAppInterest2 As String, strLastRebate2 As String, strLastRecoveryFees2 As String, strLastCreditorFees2 As String, strLastCourtCosts2 As String, strLastAPR2 As String, strGrossInterest As String, strInterestPaid2Date As String, strPrincipalPaid2Date As String, strTotalPayments As String, strTotalExpenses As String, strAdjustedTotalExpenses As String, strCostsFeesExpenses As String, strAdjCostsFeesExpenses As String, strCostsExpenses As String, strAdjCostsExpenses As String, strOwedCostsFeesExpenses As String, strAdjOwedCostsFeesExpenses As String, strOwedCostsExpenses As String, strAdjOwedCostsExpenses As String, strPaidCostsFeesExpenses As String, strAdjPaidCostsFeesExpenses As String, strPaidCostsExpenses As String, strAdjPaidCostsExpenses As String

        ' Letter columns read from m_recSelect6 in the DebtorLetters block. PaymentAmount is the
        ' only one given a default before it is written.
        Dim strPrintedDateLetter1 As String, strPrintedDateLetter2 As String, strPrintedDateLetter3 As String, strPrintedDateLetter4 As String, strPrintedDateLetter5 As String, strPrintedDateLetter6 As String, strPrintedDateLetter7 As String, strPrintedDateLetter8 As String, strPrintedDateLetter9 As String, strPrintedDateLetter10 As String, strPrintedDateLetter11 As String, strPrintedDateLetter12 As String, strDueDateLetter1 As String, strDueDateLetter2 As String, strDueDateLetter3 As String, strDueDateLetter4 As String, strDueDateLetter5 As String, strDueDateLetter6 As String, strDueDateLetter7 As String, strDueDateLetter8 As String, strDueDateLetter9 As String, strDueDateLetter10 As String, strDueDateLetter11 As String, strDueDateLetter12 As String, strLetterSettle As String, strPaymentAmount As String

        ' Garnishment fields hold up to four debtors per garnishment row, plus the garnishee
        ' details and eight free-text extras.
        Dim strDebtorName1 As String, strDebtorName2 As String, strDebtorName3 As String, strDebtorName4 As String, strDebtorAddress1 As String, strDebtorAddress2 As String, strDebtorAddress3 As String, strDebtorAddress4 As String, strDebtorSSN1 As String, strDebtorSSN2 As String, strDebtorSSN3 As String, strDebtorSSN4 As String, strLast4SSN1 As String, strLast4SSN2 As String, strLast4SSN3 As String, strLast4SSN4 As String, strDOB1 As String, strDOB2 As String, strDOB3 As String, strDOB4 As String, strGarnisheeName As String, strGarnisheeAddress1 As String, strGarnisheeAddress2 As String, strGarnishmentCounty As String, strType As String, strGarnishmentDescription As String, strServeDate As String, strGarnOther1 As String, strGarnOther2 As String, strGarnOther3 As String, strGarnOther4 As String, strGarnOther5 As String, strGarnOther6 As String, strGarnOther7 As String, strGarnOther8 As String, strGarnisheePhone As String, strGarnisheeContact As String

        ' Starts as "", so when no Judgment row is read the agreement-date tests in the
        ' DefinedFields block are skipped and the default entity name stands.
        Dim strAgreementReceived As String = ""
        ' strCategory also holds the current character in every quote-doubling loop. arrCategory
        ' holds account prefixes first and county names after.
        Dim shoJDDoNotCheck As Short, arrCategory(5) As String, strCategory As String

        ' Stays 0 unless the Judgment block swaps in the original amounts. The payment block reads
        ' it when computing AdjCostMinusIntAttorney.
        Dim shoAgreement As Short

        '---Set up the Judgment table with enough information for insertion into all three MW databases.
        strSQL = "SELECT Judgment.* FROM Judgment"
        ' Every read, insert and update for a table in this method uses the same key values and
        ' OnlineID. That is what lets the update land on the row that was checked or inserted, so
        ' a key change must be made in all of them together.
        strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        ' Every statement in this method indexes p_strOnlineID with p_shoDataBase the same way, so
        ' all tables are written under one online ID for the whole call.
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

        ' When m_shoIsW is 1, reads and writes go through the W connection; any other value uses
        ' M. A value of 2 also skips the debtor and creditor work and turns on the garnishment
        ' block at the end.
        If m_shoIsW = 1 Then
            ' Only a Closed or Broken connection is reopened. An open connection is reused as is.
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            ' The statement reaches the helper through the shared m_strSQL field rather than as an
            ' argument. That is why it is assigned before every ReadDataW, ReadDataM, ReadData,
            ' WriteDataW and WriteDataM call in this method.
            m_strSQL = strSQL
            ' Recorded before each read or write so the stored line points at the statement that
            ' issued m_strSQL. GetFileLineNumber returns 0 when no debug symbols are available.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" '--- Get blank data set.
            ' ReadDataW is paired with the W connection checked above. In the Else branch,
            ' ReadDataM is paired with the M connection, so a branch and its helper have to be
            ' changed together.
            Call ReadDataW()
        Else
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" '--- Get blank data set.
            ' The M branch sets the same mode "W" as the W branch, so in both cases the existence
            ' result is taken from m_recSelectW just below.
            Call ReadDataM()
        End If
        ' Reset to 0 for each table, so a flag left by the previous table's check cannot trigger
        ' an insert here.
        intInsert = 0
        ' The mode "W" read only decides whether a row already exists. An empty result adds a
        ' key-only row, so the UPDATE below, which filters on the same keys, has a row to change.
        If m_recSelectW.Rows.Count = 0 Then intInsert = 1

        ' strSQL is still the Judgment SELECT built above, so this second read runs the identical
        ' query under a different mode.
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Unlike the existence check, this read calls ReadData with no W or M suffix, whichever
        ' connection mode is active.
        m_strWhichRead = "2"
        ' The mode "2" read fills m_recSelect2 with the same SQL. Its first row supplies every
        ' value the update below writes, and its row count gates that update. It runs before the
        ' insert, so the key-only row added below does not change what this read returned.
        Call ReadData()

        ' Only a key-only row is inserted, holding AccountNumber and the online ID. Every other
        ' Judgment column is left for the UPDATE further down, and stays unset if that UPDATE is
        ' skipped.
        If intInsert = 1 Then
            '------Insert the new record.
            strSQL = "INSERT INTO Judgment (AccountNumber, OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' The account number goes through SqlText here, exactly as in the SELECT. This keeps
            ' the inserted key identical to the one the existence check and the UPDATE filter on.
            strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "',"
            strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
            strSQL = strSQL & ");"

            ' The insert follows the same connection rule as the read, so the new row lands in the
            ' store the existence check looked at.
            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        '----Insert (if necessary) the Court information into Judgment.  If it exists, update the information.
        strCreditorID = ""
        ' With no row in m_recSelect2 this whole block is skipped. strCaseNumber and strCreditorID
        ' stay "", shoAgreement stays 0, and the two fee strings keep "$0.00". Every later block
        ' still runs with those values.
        If m_recSelect2.Rows.Count > 0 Then
            ' Only row 0 is used. If the key pair matches more than one row, the others are
            ' ignored, yet the UPDATE below rewrites every matching row with row 0's values.
            strCaseNumber = Trim(m_recSelect2.Rows(0)("CaseNumber").ToString)
            strJC_Agreement_Name = Trim(m_recSelect2.Rows(0)("JC_Agreement_Name").ToString)
            strJD_Agreement_Name = Trim(m_recSelect2.Rows(0)("JD_Agreement_Name").ToString)
            strPNameLine1 = Trim(m_recSelect2.Rows(0)("PNameLine1").ToString)
            strPNameLine2 = Trim(m_recSelect2.Rows(0)("PNameLine2").ToString)
            strPNameLine3 = Trim(m_recSelect2.Rows(0)("PNameLine3").ToString)
            strPlain1Address = Trim(m_recSelect2.Rows(0)("Plain1Address").ToString)
            strPlain2Address = Trim(m_recSelect2.Rows(0)("Plain2Address").ToString)
            strPlain3Address = Trim(m_recSelect2.Rows(0)("Plain3Address").ToString)
            strDNameLine1 = Trim(m_recSelect2.Rows(0)("DNameLine1").ToString)
            strDNameLine2 = Trim(m_recSelect2.Rows(0)("DNameLine2").ToString)
            strDNameLine3 = Trim(m_recSelect2.Rows(0)("DNameLine3").ToString)
            strDef1Address = Trim(m_recSelect2.Rows(0)("Def1Address").ToString)
            strDef2Address = Trim(m_recSelect2.Rows(0)("Def2Address").ToString)
            strDef3Address = Trim(m_recSelect2.Rows(0)("Def3Address").ToString)
            ' Court, County and State are kept in mixed case here. Their upper-case copies are
            ' made after escaping and written to their own columns.
            strCourt = Trim(m_recSelect2.Rows(0)("Court").ToString)
            strCourtAddress = Trim(m_recSelect2.Rows(0)("CourtAddress").ToString)
            strCounty_Prefix = Trim(m_recSelect2.Rows(0)("County_Prefix").ToString)
            strCounty_Postfix = Trim(m_recSelect2.Rows(0)("County_Postfix").ToString)
            strCounty = Trim(m_recSelect2.Rows(0)("County").ToString)
            strState = Trim(m_recSelect2.Rows(0)("State").ToString)
            ' Both Amount and OriginalAmount are read, so the online-ID test below can choose
            ' which one is written as Amount.
            strAmount = Trim(m_recSelect2.Rows(0)("Amount").ToString)
            strOriginalAmount = Trim(m_recSelect2.Rows(0)("OriginalAmount").ToString)
            ' AwardDate and InterestDate are carried as plain text. They are escaped with the
            ' other strings but never parsed, so whatever text the column's ToString produced is
            ' written back.
            strAwardDate = Trim(m_recSelect2.Rows(0)("AwardDate").ToString)
            strInterestDate = Trim(m_recSelect2.Rows(0)("InterestDate").ToString)
            strAPR = Trim(m_recSelect2.Rows(0)("APR").ToString)
            strCourtCost = Trim(m_recSelect2.Rows(0)("CourtCost").ToString)
            strOJCFees = Trim(m_recSelect2.Rows(0)("OJCFees").ToString)
            strCollected = Trim(m_recSelect2.Rows(0)("Collected").ToString)
            strCourtOrderedPayment = Trim(m_recSelect2.Rows(0)("CourtOrderedPayment").ToString)
            strCreditorFees = Trim(m_recSelect2.Rows(0)("CreditorFees").ToString)
            ' AttorneyFees and PreJudgmentInterest replace the "$0.00" they were given at
            ' declaration. If the column is empty, the default block below puts "$0.00" back.
            strAttorneyFees = Trim(m_recSelect2.Rows(0)("AttorneyFees").ToString)
            strPreJudgmentInterest = Trim(m_recSelect2.Rows(0)("PreJudgmentInterest").ToString)
            strOriginalPreInterest = Trim(m_recSelect2.Rows(0)("OriginalPreInterest").ToString)
            If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1

            ' Remarks, the two fee fields and the attorney details are free text. They go through
            ' quote doubling below but are never formatted as currency.
            strRemarks = Trim(m_recSelect2.Rows(0)("Remarks").ToString)
            strJC_Fee = Trim(m_recSelect2.Rows(0)("JC_Fee").ToString)
            strMy_Fee = Trim(m_recSelect2.Rows(0)("My_Fee").ToString)
            strAttorney = Trim(m_recSelect2.Rows(0)("Attorney").ToString)
            strAttorneyAddress = Trim(m_recSelect2.Rows(0)("AttorneyAddress").ToString)
            strAttorneyPhone = Trim(m_recSelect2.Rows(0)("AttorneyPhone").ToString)
            ' Trimmed like the others but not placed in strData. Wherever it appears in SQL, it is
            ' escaped with SqlText instead.
            strCreditorID = Trim(m_recSelect2.Rows(0)("CreditorID").ToString)
            ' Kept as read. It is never written back here; it is only tested for emptiness and
            ' parsed with CDate in the DefinedFields block.
            strAgreementReceived = Trim(m_recSelect2.Rows(0)("AgreementReceived").ToString)

            ' Empty money fields become "$0.00" so that CDec and FormatCurrency below never
            ' receive an empty string, which would make them throw.
            If strAmount = "" Then strAmount = "$0.00"
            If strCourtCost = "" Then strCourtCost = "$0.00"
            If strOJCFees = "" Then strOJCFees = "$0.00"
            If strCollected = "" Then strCollected = "$0.00"
            If strCourtOrderedPayment = "" Then strCourtOrderedPayment = "$0.00"
            If strCreditorFees = "" Then strCreditorFees = "$0.00"
            If strAttorneyFees = "" Then strAttorneyFees = "$0.00"
            If strPreJudgmentInterest = "" Then strPreJudgmentInterest = "$0.00"
            ' OriginalAmount and OriginalPreInterest also get defaults because either may be
            ' copied into Amount or PreJudgmentInterest by the swap below.
            If strOriginalAmount = "" Then strOriginalAmount = "$0.00"
            If strOriginalPreInterest = "" Then strOriginalPreInterest = "$0.00"

            ' Cleared on every pass through this block, so only the online-ID test below can set
            ' it to 1.
            shoAgreement = 0
            ' For the two online IDs tested here, a positive OriginalAmount replaces Amount and
            ' OriginalPreInterest replaces PreJudgmentInterest. shoAgreement records that swap so
            ' the payment block can use it. OriginalAmount was defaulted to "$0.00" above, so CDec
            ' never sees an empty string here.
            If p_strOnlineID(p_shoDataBase) = p_strHankID Or
                    p_strOnlineID(p_shoDataBase) = p_strFensabexID Then
                ' Example: under one of the two IDs, an OriginalAmount of $2,000.00 with an Amount
                ' of $1,500.00 makes Amount $2,000.00, and PreJudgmentInterest takes
                ' OriginalPreInterest. An OriginalAmount of $0.00 leaves both as read.
                If CDec(strOriginalAmount) > 0 Then
                    strAmount = strOriginalAmount
                    strPreJudgmentInterest = strOriginalPreInterest
                    shoAgreement = 1
                End If
            End If

            ' FormatCurrency uses the current culture, e.g. 1234.5 becomes $1,234.50 under en-US.
            ' The stored text therefore depends on the machine's regional settings. OriginalAmount
            ' is not formatted because it is never written.
            strAmount = FormatCurrency(strAmount)
            strCourtCost = FormatCurrency(strCourtCost)
            strOJCFees = FormatCurrency(strOJCFees)
            strCollected = FormatCurrency(strCollected)
            strCourtOrderedPayment = FormatCurrency(strCourtOrderedPayment)
            strCreditorFees = FormatCurrency(strCreditorFees)
            strAttorneyFees = FormatCurrency(strAttorneyFees)
            ' These eight formatted money values are not put through the quote-doubling loop. They
            ' go into the UPDATE as FormatCurrency returned them.
            strPreJudgmentInterest = FormatCurrency(strPreJudgmentInterest)

            '---Handle quotation marks.
            '--- 11/6/19. Include JC_Name, JD_Name, and the two lines from the intro.
            strData(1) = strCaseNumber
            ' Every Judgment text column is routed through this array, except the formatted money
            ' values and CreditorID. Each field keeps a fixed slot from the fill through to the
            ' read-back.
            strData(2) = strJC_Agreement_Name
            strData(3) = strJD_Agreement_Name
            strData(4) = strPNameLine1
            strData(5) = strPNameLine2
            strData(6) = strPNameLine3
            strData(7) = strPlain1Address
            strData(8) = strPlain2Address
            strData(9) = strPlain3Address
            strData(10) = strDNameLine1
            strData(11) = strDNameLine2
            strData(12) = strDNameLine3
            strData(13) = strDef1Address
            strData(14) = strDef2Address
            strData(15) = strDef3Address
            strData(16) = strCourt
            strData(17) = strCourtAddress
            strData(18) = strCounty_Prefix
            strData(19) = strCounty_Postfix
            strData(20) = strCounty
            strData(21) = strState
            strData(22) = strAwardDate
            strData(23) = strInterestDate
            strData(24) = strAPR
            strData(25) = strRemarks
            strData(26) = strJC_Fee
            strData(27) = strMy_Fee
            strData(28) = strAttorney
            strData(29) = strAttorneyAddress
            strData(30) = strAttorneyPhone
            ' Doubles each single quote so the value can sit inside a '...' SQL literal, e.g.
            ' O'Brien becomes O''Brien. This is the same doubling SqlText does. Values escaped
            ' here are concatenated below without SqlText; running them through SqlText as well
            ' would double the quotes twice.
            For lngCounter = 1 To 30
                strLetterContinued = strData(lngCounter)
                ' InStr returns 0 when the value has no quote, so quote-free values skip the
                ' rebuild and keep their slot unchanged.
                If InStr(strLetterContinued, "'") > 0 Then
                    strLetter = ""
                    ' The rebuild walks the value one character at a time from position 1. A value
                    ' consisting of a single quote, ', comes out as two quotes, '', which SQL
                    ' reads back as one.
                    For lngLetter = 1 To Len(strLetterContinued)
                        strCategory = Mid(strLetterContinued, lngLetter, 1)
                        If strCategory = "'" Then strLetter = strLetter & "'"
                        strLetter = strLetter & strCategory
                    Next lngLetter
                    ' The escaped copy replaces the slot in place. Running the loop over the same
                    ' slot a second time would double the quotes again.
                    strData(lngCounter) = strLetter
                End If
            Next lngCounter

            ' The range above must match the slots filled. A field added to the array needs both a
            ' wider loop and a matching read-back here. strCaseNumber keeps its escaped form, and
            ' the Garnishments update later reuses it as is.
            strCaseNumber = strData(1)
            strJC_Agreement_Name = strData(2)
            strJD_Agreement_Name = strData(3)
            strPNameLine1 = strData(4)
            strPNameLine2 = strData(5)
            strPNameLine3 = strData(6)
            strPlain1Address = strData(7)
            strPlain2Address = strData(8)
            strPlain3Address = strData(9)
            strDNameLine1 = strData(10)
            strDNameLine2 = strData(11)
            strDNameLine3 = strData(12)
            strDef1Address = strData(13)
            strDef2Address = strData(14)
            strDef3Address = strData(15)
            strCourt = strData(16)
            ' UCase is applied after escaping and leaves the doubled quotes as they are, so the
            ' upper-case copy can go straight into a literal.
            strCourtUpperCase = UCase(strCourt)
            strCourtAddress = strData(17)
            strCounty_Prefix = strData(18)
            strCounty_Postfix = strData(19)
            strCounty = strData(20)
            strCountyUpperCase = UCase(strCounty)
            strState = strData(21)
            strStateUpperCase = UCase(strState)
            strAwardDate = strData(22)
            strInterestDate = strData(23)
            strAPR = strData(24)
            strRemarks = strData(25)
            strJC_Fee = strData(26)
            strMy_Fee = strData(27)
            strAttorney = strData(28)
            strAttorneyAddress = strData(29)
            strAttorneyPhone = strData(30)

            '------Update the Court record.
            strWhichTable = "Judgment"
            ' The UPDATE writes every Judgment column read above. A key-only row inserted earlier
            ' in this call therefore ends up complete, provided a row was read.
            strSQL = "UPDATE " & strWhichTable & " SET"
            strSQL = strSQL & " Casenumber = '" & strCaseNumber & "'"
            strSQL = strSQL & ", JC_Agreement_Name = '" & strJC_Agreement_Name & "'"
            strSQL = strSQL & ", JD_Agreement_Name = '" & strJD_Agreement_Name & "'"
            strSQL = strSQL & ", PNameLine1 = '" & strPNameLine1 & "'"
            strSQL = strSQL & ", PNameLine2 = '" & strPNameLine2 & "'"
            strSQL = strSQL & ", PNameLine3 = '" & strPNameLine3 & "'"
            strSQL = strSQL & ", Plain1Address = '" & strPlain1Address & "'"
            strSQL = strSQL & ", Plain2Address = '" & strPlain2Address & "'"
            strSQL = strSQL & ", Plain3Address = '" & strPlain3Address & "'"
            strSQL = strSQL & ", DNameLine1 = '" & strDNameLine1 & "'"
            strSQL = strSQL & ", DNameLine2 = '" & strDNameLine2 & "'"
            strSQL = strSQL & ", DNameLine3 = '" & strDNameLine3 & "'"
            strSQL = strSQL & ", Def1Address = '" & strDef1Address & "'"
            strSQL = strSQL & ", Def2Address = '" & strDef2Address & "'"
            strSQL = strSQL & ", Def3Address = '" & strDef3Address & "'"
            strSQL = strSQL & ", Court = '" & strCourt & "'"
            strSQL = strSQL & ", CourtUpperCase = '" & strCourtUpperCase & "'"
            strSQL = strSQL & ", CourtAddress = '" & strCourtAddress & "'"
            strSQL = strSQL & ", County_Prefix = '" & strCounty_Prefix & "'"
            strSQL = strSQL & ", County_Postfix = '" & strCounty_Postfix & "'"
            strSQL = strSQL & ", County = '" & strCounty & "'"
            strSQL = strSQL & ", CountyUpperCase = '" & strCountyUpperCase & "'"
            strSQL = strSQL & ", State = '" & strState & "'"
            strSQL = strSQL & ", StateUpperCase = '" & strStateUpperCase & "'"
            strSQL = strSQL & ", AwardDate = '" & strAwardDate & "'"
            strSQL = strSQL & ", InterestDate = '" & strInterestDate & "'"
            strSQL = strSQL & ", APR = '" & strAPR & "'"
            If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
            strSQL = strSQL & ", Remarks = '" & strRemarks & "'"
            strSQL = strSQL & ", JC_Fee = '" & strJC_Fee & "'"
            strSQL = strSQL & ", My_Fee = '" & strMy_Fee & "'"
            strSQL = strSQL & ", Attorney = '" & strAttorney & "'"
            strSQL = strSQL & ", AttorneyAddress = '" & strAttorneyAddress & "'"
            strSQL = strSQL & ", AttorneyPhone = '" & strAttorneyPhone & "'"
            ' Amount here is either the read Amount or OriginalAmount, depending on the online-ID
            ' test, and is already formatted as currency.
            strSQL = strSQL & ", Amount = '" & strAmount & "'"
            strSQL = strSQL & ", CourtCost = '" & strCourtCost & "'"
            strSQL = strSQL & ", OJCFees = '" & strOJCFees & "'"
            strSQL = strSQL & ", Collected = '" & strCollected & "'"
            strSQL = strSQL & ", CourtOrderedPayment = '" & strCourtOrderedPayment & "'"
            strSQL = strSQL & ", CreditorFees = '" & strCreditorFees & "'"
            strSQL = strSQL & ", AttorneyFees = '" & strAttorneyFees & "'"
            ' PreJudgmentInterest follows the same swap as Amount. The pair written therefore
            ' always comes from the same source: Amount with PreJudgmentInterest, or
            ' OriginalAmount with OriginalPreInterest.
            strSQL = strSQL & ", PreJudgmentInterest = '" & strPreJudgmentInterest & "'"
            ' CreditorID is not in the escape array, so it takes SqlText here instead. It is also
            ' the key for the Creditors lookup further down, and it stays "" when no Judgment row
            ' was read.
            strSQL = strSQL & ", CreditorID = '" & SqlText(strCreditorID) & "'"
            strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' The write is sent over the same connection as the existence check, chosen again from
            ' m_shoIsW.
            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If

        End If

        ' When m_shoIsW is 2, Debtors, Name4Court, Creditors and both envelope inserts are skipped
        ' entirely.
        If m_shoIsW <> 2 Then
            '------Set up the Debtor record.
            '-----Insert (if necessary) the Debtor information into Debtors.
            strSQL = "SELECT Debtors.* FROM Debtors"
            ' Debtors is keyed by the debtor IdNumber in m_strIDNumber, not by account number. Any
            ' account with this debtor therefore reads and rewrites the same row.
            strSQL = strSQL & " WHERE IdNumber = '" & SqlText(m_strIDNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "W" '--- Get blank data set.
                Call ReadDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "W"
                Call ReadDataM() '--- Get blank data set.
            End If
            intInsert = 0
            ' A missing Debtors row, keyed by IdNumber and OnlineID, is inserted with its keys
            ' only; the update below then fills it.
            If m_recSelectW.Rows.Count = 0 Then intInsert = 1

            '--- Need to get the recordset.
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ' This read replaces the Judgment data in m_recSelect2 with the Debtors result. From
            ' here on, the Judgment values survive only in the local strings set earlier.
            Call ReadData()

            If intInsert = 1 Then
                '------Insert the new record.
                strSQL = "INSERT INTO Debtors (IdNumber, OnlineID"
                strSQL = strSQL & ") VALUES ("
                ' IdNumber goes through SqlText as in the SELECT, so the inserted key matches the
                ' one the UPDATE filters on.
                strSQL = strSQL & "'" & SqlText(m_strIDNumber) & "',"
                strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
                strSQL = strSQL & ");"

                If m_shoIsW = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                Else
                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        Call GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataM()
                End If
            End If

            ' Name4Court and the debtor envelope are handled only when a Debtors row was read.
            ' Otherwise both are skipped.
            If m_recSelect2.Rows.Count > 0 Then
                ' D_SSN and Last4SSN are read and written as separate columns. Nothing here
                ' derives one from the other.
                strD_MAILNAME = Trim(m_recSelect2.Rows(0)("D_MAILNAME").ToString)
                strD_ADDRESS = Trim(m_recSelect2.Rows(0)("D_ADDRESS").ToString)
                strD_CITY = Trim(m_recSelect2.Rows(0)("D_CITY").ToString)
                strD_State = Trim(m_recSelect2.Rows(0)("D_State").ToString)
                strD_Zip = Trim(m_recSelect2.Rows(0)("D_Zip").ToString)
                strD_LAST_NAME = Trim(m_recSelect2.Rows(0)("D_LAST_NAME").ToString)
                strD_FIRST_NAME = Trim(m_recSelect2.Rows(0)("D_FIRST_NAME").ToString)
                strAKA = Trim(m_recSelect2.Rows(0)("AKA").ToString)
                strD_SSN = Trim(m_recSelect2.Rows(0)("D_SSN").ToString)
                strLast4SSN = Trim(m_recSelect2.Rows(0)("Last4SSN").ToString)
                strD_DOB = Trim(m_recSelect2.Rows(0)("D_DOB").ToString)
                strD_GENDER = Trim(m_recSelect2.Rows(0)("D_GENDER").ToString)
                strD_DL = Trim(m_recSelect2.Rows(0)("D_DL").ToString)
                strD_DL_STATE = Trim(m_recSelect2.Rows(0)("D_DL_STATE").ToString)
                strUserDefinedD1 = Trim(m_recSelect2.Rows(0)("UserDefinedD1").ToString)
                strUserDefinedD2 = Trim(m_recSelect2.Rows(0)("UserDefinedD2").ToString)
                strUserDefinedD3 = Trim(m_recSelect2.Rows(0)("UserDefinedD3").ToString)
                strUserDefinedD4 = Trim(m_recSelect2.Rows(0)("UserDefinedD4").ToString)
                strUserDefinedD5 = Trim(m_recSelect2.Rows(0)("UserDefinedD5").ToString)
                strUserDefinedD6 = Trim(m_recSelect2.Rows(0)("UserDefinedD6").ToString)
                strUserDefinedD7 = Trim(m_recSelect2.Rows(0)("UserDefinedD7").ToString)
                strUserDefinedD8 = Trim(m_recSelect2.Rows(0)("UserDefinedD8").ToString)
                strUserDefinedD9 = Trim(m_recSelect2.Rows(0)("UserDefinedD9").ToString)
                strUserDefinedD10 = Trim(m_recSelect2.Rows(0)("UserDefinedD10").ToString)

                '---Handle quotation marks.
                strData(1) = strD_MAILNAME
                ' Slots 1 to 24 are overwritten here. Slots 25 to 30 still hold Judgment values,
                ' but this block does not read them.
                strData(2) = strD_ADDRESS
                strData(3) = strD_CITY
                strData(4) = strD_State
                strData(5) = strD_Zip
                strData(6) = strD_LAST_NAME
                strData(7) = strD_FIRST_NAME
                strData(8) = strD_SSN
                strData(9) = strD_DOB
                strData(10) = strD_GENDER
                strData(11) = strD_DL
                strData(12) = strD_DL_STATE
                strData(13) = strUserDefinedD1
                strData(14) = strUserDefinedD2
                strData(15) = strUserDefinedD3
                strData(16) = strUserDefinedD4
                strData(17) = strUserDefinedD5
                strData(18) = strUserDefinedD6
                strData(19) = strUserDefinedD7
                strData(20) = strUserDefinedD8
                strData(21) = strUserDefinedD9
                strData(22) = strUserDefinedD10
                strData(23) = strAKA
                strData(24) = strLast4SSN
                ' Slots 1 to 24 here. AKA sits at 23 and Last4SSN at 24, after the ten
                ' user-defined fields, and the read-back below must use the same positions.
                For lngCounter = 1 To 24
                    strLetterContinued = strData(lngCounter)
                    If InStr(strLetterContinued, "'") > 0 Then
                        strLetter = ""
                        For lngLetter = 1 To Len(strLetterContinued)
                            strCategory = Mid(strLetterContinued, lngLetter, 1)
                            If strCategory = "'" Then strLetter = strLetter & "'"
                            strLetter = strLetter & strCategory
                        Next lngLetter
                        strData(lngCounter) = strLetter
                    End If
                Next lngCounter
                ' The read-back mirrors the fill order, not the order of the UPDATE's columns.
                ' Only the slot numbers need to match.
                strD_MAILNAME = strData(1)
                strD_ADDRESS = strData(2)
                strD_CITY = strData(3)
                strD_State = strData(4)
                strD_Zip = strData(5)
                strD_LAST_NAME = strData(6)
                strD_FIRST_NAME = strData(7)
                strD_SSN = strData(8)
                strD_DOB = strData(9)
                strD_GENDER = strData(10)
                strD_DL = strData(11)
                strD_DL_STATE = strData(12)
                strUserDefinedD1 = strData(13)
                strUserDefinedD2 = strData(14)
                strUserDefinedD3 = strData(15)
                strUserDefinedD4 = strData(16)
                strUserDefinedD5 = strData(17)
                strUserDefinedD6 = strData(18)
                strUserDefinedD7 = strData(19)
                strUserDefinedD8 = strData(20)
                strUserDefinedD9 = strData(21)
                strUserDefinedD10 = strData(22)
                strAKA = strData(23)
                strLast4SSN = strData(24)

'------Update the Debtor record.
                strWhichTable = "Debtors"
                ' Only the listed Debtors columns are written. IdNumber and OnlineID stay as they
                ' were inserted or found.
                strSQL = "UPDATE " & strWhichTable & " SET"
                strSQL = strSQL & " D_MAILNAME = '" & strD_MAILNAME & "'"
                strSQL = strSQL & ", D_ADDRESS = '" & strD_ADDRESS & "'"
                strSQL = strSQL & ", D_CITY = '" & strD_CITY & "'"
                strSQL = strSQL & ", D_State = '" & strD_State & "'"
                strSQL = strSQL & ", D_Zip = '" & strD_Zip & "'"
                strSQL = strSQL & ", D_LAST_NAME = '" & strD_LAST_NAME & "'"
                strSQL = strSQL & ", D_FIRST_NAME = '" & strD_FIRST_NAME & "'"
                strSQL = strSQL & ", AKA = '" & strAKA & "'"
                strSQL = strSQL & ", D_SSN = '" & strD_SSN & "'"
                strSQL = strSQL & ", Last4SSN = '" & strLast4SSN & "'"
                strSQL = strSQL & ", D_DOB = '" & strD_DOB & "'"
                strSQL = strSQL & ", D_GENDER = '" & strD_GENDER & "'"
                strSQL = strSQL & ", D_DL = '" & strD_DL & "'"
                strSQL = strSQL & ", D_DL_STATE = '" & strD_DL_STATE & "'"
                strSQL = strSQL & ", UserDefinedD1 = '" & strUserDefinedD1 & "'"
                strSQL = strSQL & ", UserDefinedD2 = '" & strUserDefinedD2 & "'"
                strSQL = strSQL & ", UserDefinedD3 = '" & strUserDefinedD3 & "'"
                strSQL = strSQL & ", UserDefinedD4 = '" & strUserDefinedD4 & "'"
                strSQL = strSQL & ", UserDefinedD5 = '" & strUserDefinedD5 & "'"
                strSQL = strSQL & ", UserDefinedD6 = '" & strUserDefinedD6 & "'"
                strSQL = strSQL & ", UserDefinedD7 = '" & strUserDefinedD7 & "'"
                strSQL = strSQL & ", UserDefinedD8 = '" & strUserDefinedD8 & "'"
                strSQL = strSQL & ", UserDefinedD9 = '" & strUserDefinedD9 & "'"
                strSQL = strSQL & ", UserDefinedD10 = '" & strUserDefinedD10 & "'"
                ' Filtered by IdNumber and online ID only, the same pair the existence check and
                ' insert used for this table.
                strSQL = strSQL & " WHERE IdNumber = '" & SqlText(m_strIDNumber) & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                If m_shoIsW = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                Else
                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        Call GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataM()
                End If

                ' Envelope rows always go through the W connection whatever m_shoIsW is. Each run
                ' appends a new row, and nothing here checks for an existing one, so repeated runs
                ' add repeated envelopes.
                If m_strWhichEnvelope = "D" Then
                    '-----Insert the Mail Merge Envelopes information into the New Envelope file.
                    strSQL = "INSERT INTO MailMergeEnvelopes (MailName1, MailName2, Address1, Address2, City, State, Zip"
                    strSQL = strSQL & ") VALUES ("
                    ' strD_MAILNAME and the other debtor values were quote-doubled for the Debtors
                    ' UPDATE, so they go into the envelope literals directly without SqlText.
                    strSQL = strSQL & "'" & strD_MAILNAME & "'"
                    ' Debtors supplies one name and one address line, so MailName2 and Address2
                    ' are written blank.
                    strSQL = strSQL & ", '" & "" & "'" '---Mail Name 2
                    strSQL = strSQL & ", '" & strD_ADDRESS & "'" '---Address 1
                    strSQL = strSQL & ", '" & "" & "'" '--- Address 2
                    strSQL = strSQL & ", '" & strD_CITY & "'" '--- City
                    strSQL = strSQL & ", '" & strD_State & "'" '--- State
                    strSQL = strSQL & ", '" & strD_Zip & "'" '--- Zip
                    strSQL = strSQL & ");"

                    ' When m_shoIsW is neither 1 nor 2, this check is the only place in the
                    ' Debtors block that touches m_ConnectionW.
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                End If

                '------Handle the Name4Court Table.
                strSQL = "SELECT Name4Court.* FROM Name4Court"
                ' Name4Court is keyed by both the debtor IdNumber and the AccountNumber, so each
                ' debtor-account pair gets its own court-name row.
                strSQL = strSQL & " WHERE IdNumber = '" & SqlText(m_strIDNumber) & "'"
                strSQL = strSQL & " AND Accountnumber = '" & SqlText(m_strAccountNumber) & "'"
                ' Rows flagged NeedDelete are ignored, both for the existence check and for the
                ' mode "2" read, which reuses this SQL. NULL counts as not flagged.
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

                If m_shoIsW = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "W" '--- Get blank data set.
                    Call ReadDataW()
                Else
                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        Call GetConnectionM()
                    End If
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "W"
                    Call ReadDataM() '--- Get blank data set.
                End If
                ' Flagged rows are filtered out of this check. A pair whose only rows are flagged
                ' NeedDelete is therefore treated as missing and gets a fresh key-only row.
                intInsert = 0
                If m_recSelectW.Rows.Count = 0 Then intInsert = 1

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "2"
                Call ReadData()

                ' This insert does not set NeedDelete. If the column ends up NULL, the row still
                ' passes the filter used above.
                If intInsert = 1 Then
                    '------Insert the new record.
                    strSQL = "INSERT INTO Name4Court (IdNumber, Accountnumber, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & SqlText(m_strIDNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "',"
                    strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
                    strSQL = strSQL & ");"

                    If m_shoIsW = 1 Then
                        If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                            Call GetConnectionW()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        Call WriteDataW()
                    Else
                        If m_ConnectionM.State = ConnectionState.Closed Or
                            m_ConnectionM.State = ConnectionState.Broken Then
                            Call GetConnectionM()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        Call WriteDataM()
                    End If
                End If

                ' m_recSelect2 now holds the Name4Court read, excluding flagged rows. With no row,
                ' the court name is not written, even if a key-only row was just inserted.
                If m_recSelect2.Rows.Count > 0 Then
                    ' Only D_Name4Court is taken from the row; the keys are not copied.
                    strD_Name4Court = Trim(m_recSelect2.Rows(0)("D_Name4Court").ToString)

                    strData(1) = strD_Name4Court
                    ' The same quote-doubling loop over a single slot. Only strData(1) is read
                    ' back.
                    For lngCounter = 1 To 1
                        strLetterContinued = strData(lngCounter)
                        If InStr(strLetterContinued, "'") > 0 Then
                            strLetter = ""
                            For lngLetter = 1 To Len(strLetterContinued)
                                strCategory = Mid(strLetterContinued, lngLetter, 1)
                                If strCategory = "'" Then strLetter = strLetter & "'"
                                strLetter = strLetter & strCategory
                            Next lngLetter
                            strData(lngCounter) = strLetter
                        End If
                    Next lngCounter
                    strD_Name4Court = strData(1)

'------Update the Name4Court record.
                    strWhichTable = "Name4Court"
                    strSQL = "UPDATE " & strWhichTable & " SET"
                    strSQL = strSQL & " D_Name4Court = '" & strD_Name4Court & "'"
                    ' The update filter leaves out NeedDelete, so it also rewrites flagged rows
                    ' that share the same IdNumber, account and online ID.
                    strSQL = strSQL & " WHERE IdNumber = '" & SqlText(m_strIDNumber) & "'"
                    strSQL = strSQL & " AND Accountnumber = '" & SqlText(m_strAccountNumber) & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    If m_shoIsW = 1 Then
                        If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                            Call GetConnectionW()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        Call WriteDataW()
                    Else
                        If m_ConnectionM.State = ConnectionState.Closed Or
                            m_ConnectionM.State = ConnectionState.Broken Then
                            Call GetConnectionM()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        Call WriteDataM()
                    End If
                End If
            End If

            '-----Insert (if necessary) the Creditor information into Creditors.
            strSQL = "SELECT Creditors.* FROM Creditors"
            ' Keyed by the CreditorID read from the Judgment row. When none was read, the lookup
            ' and any insert use an empty IdNumber.
            strSQL = strSQL & " WHERE IdNumber = '" & SqlText(strCreditorID) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "W" '--- Get blank data set.
                Call ReadDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "W"
                Call ReadDataM() '--- Get blank data set.
            End If
            intInsert = 0
            If m_recSelectW.Rows.Count = 0 Then intInsert = 1

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ' m_recSelect2 is refilled with the Creditors result, replacing the Debtors and
            ' Name4Court data read before.
            Call ReadData()

            If intInsert = 1 Then
                '------Insert the new record.
                strSQL = "INSERT INTO Creditors (IdNumber, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & SqlText(strCreditorID) & "',"
                strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
                strSQL = strSQL & ");"

                If m_shoIsW = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                Else
                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        Call GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataM()
                End If
            End If

            ' Creditor names and address are written only when the read found a row. Otherwise any
            ' key-only row stays blank and no creditor envelope is added.
            If m_recSelect2.Rows.Count > 0 Then
                strC_PrimaryLastName = Trim(m_recSelect2.Rows(0)("C_PrimaryLastName").ToString)
                strC_PrimaryFirstName = Trim(m_recSelect2.Rows(0)("C_PrimaryFirstName").ToString)
                strC_PrimaryMailname = Trim(m_recSelect2.Rows(0)("C_PrimaryMailname").ToString)
                strC_PrimaryMailname2 = Trim(m_recSelect2.Rows(0)("C_PrimaryMailname2").ToString)
                strC_PrimaryAddress1 = Trim(m_recSelect2.Rows(0)("C_PrimaryAddress1").ToString)
                strC_PrimaryAddress2 = Trim(m_recSelect2.Rows(0)("C_PrimaryAddress2").ToString)
                strC_PrimaryCity = Trim(m_recSelect2.Rows(0)("C_PrimaryCity").ToString)
                strC_PrimaryState = Trim(m_recSelect2.Rows(0)("C_PrimaryState").ToString)
                strC_PrimaryZip = Trim(m_recSelect2.Rows(0)("C_PrimaryZip").ToString)

                '---Handle quotation marks.
                strData(1) = strC_PrimaryMailname
                ' Nine slots are used here. Slot 10 and above keep values from earlier blocks, but
                ' this block does not read them.
                strData(2) = strC_PrimaryMailname2
                strData(3) = strC_PrimaryAddress1
                strData(4) = strC_PrimaryAddress2
                strData(5) = strC_PrimaryCity
                strData(6) = strC_PrimaryState
                strData(7) = strC_PrimaryZip
                strData(8) = strC_PrimaryLastName
                strData(9) = strC_PrimaryFirstName
                ' Example: a mail name of Smith's Co. becomes Smith''s Co., and both the UPDATE
                ' and the envelope insert use that escaped form.
                For lngCounter = 1 To 9
                    strLetterContinued = strData(lngCounter)
                    If InStr(strLetterContinued, "'") > 0 Then
                        strLetter = ""
                        For lngLetter = 1 To Len(strLetterContinued)
                            strCategory = Mid(strLetterContinued, lngLetter, 1)
                            If strCategory = "'" Then strLetter = strLetter & "'"
                            strLetter = strLetter & strCategory
                        Next lngLetter
                        strData(lngCounter) = strLetter
                    End If
                Next lngCounter
                strC_PrimaryMailname = strData(1)
                strC_PrimaryMailname2 = strData(2)
                strC_PrimaryAddress1 = strData(3)
                strC_PrimaryAddress2 = strData(4)
                strC_PrimaryCity = strData(5)
                strC_PrimaryState = strData(6)
                strC_PrimaryZip = strData(7)
                strC_PrimaryLastName = strData(8)
                strC_PrimaryFirstName = strData(9)

'------Update the Creditor record.
                strWhichTable = "Creditors"
                ' The envelope insert further down uses these same escaped copies, so it must stay
                ' after the escaping loop.
                strSQL = "UPDATE " & strWhichTable & " SET"
                strSQL = strSQL & " C_PrimaryMailname = '" & strC_PrimaryMailname & "'"
                strSQL = strSQL & ", C_PrimaryMailname2 = '" & strC_PrimaryMailname2 & "'"
                strSQL = strSQL & ", C_PrimaryAddress1 = '" & strC_PrimaryAddress1 & "'"
                strSQL = strSQL & ", C_PrimaryAddress2 = '" & strC_PrimaryAddress2 & "'"
                strSQL = strSQL & ", C_PrimaryCity = '" & strC_PrimaryCity & "'"
                strSQL = strSQL & ", C_PrimaryState = '" & strC_PrimaryState & "'"
                strSQL = strSQL & ", C_PrimaryZip = '" & strC_PrimaryZip & "'"
                strSQL = strSQL & ", C_PrimaryLastName = '" & strC_PrimaryLastName & "'"
                strSQL = strSQL & ", C_PrimaryFirstName = '" & strC_PrimaryFirstName & "'"
                strSQL = strSQL & " WHERE IdNumber = '" & SqlText(strCreditorID) & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                If m_shoIsW = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                Else
                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        Call GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataM()
                End If

                ' Creditor envelope rows, like the debtor ones, go through the W connection and
                ' are appended on every run.
                If m_strWhichEnvelope = "C" Then
                    '-----Insert the Mail Merge Envelopes information into the New Envelope file.
                    strSQL = "INSERT INTO MailMergeEnvelopes (MailName1, MailName2, Address1, Address2, City, State, Zip"
                    strSQL = strSQL & ") VALUES ("
                    ' Unlike the debtor envelope, both name lines and both address lines here come
                    ' from the creditor row.
                    strSQL = strSQL & "'" & strC_PrimaryMailname & "'" '---Mail Name 1
                    strSQL = strSQL & ", '" & strC_PrimaryMailname2 & "'" '---Mail Name 2
                    strSQL = strSQL & ", '" & strC_PrimaryAddress1 & "'" '---Address 1
                    strSQL = strSQL & ", '" & strC_PrimaryAddress2 & "'" '--- Address 2
                    strSQL = strSQL & ", '" & strC_PrimaryCity & "'" '--- City
                    strSQL = strSQL & ", '" & strC_PrimaryState & "'" '--- State
                    strSQL = strSQL & ", '" & strC_PrimaryZip & "'" '--- Zip
                    strSQL = strSQL & ");"

                    ' As with the debtor envelope, this write uses m_ConnectionW even when the
                    ' creditor row itself was written through M.
                    If m_ConnectionW.State = ConnectionState.Closed Or
                        m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteDataW()
                End If
            End If
        End If

        '------Handle defined fields.
        strSQL = "SELECT DefinedFields.* FROM DefinedFields"
        ' DefinedFields runs for every value of m_shoIsW, keyed by account number and online ID.
        strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.
        If m_shoIsW = 1 Then
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" '--- Get blank data set.
            Call ReadDataW()
        Else
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W"
            Call ReadDataM() '--- Get blank data set.
        End If
        intInsert = 0
        If m_recSelectW.Rows.Count = 0 Then intInsert = 1

        '--- Need to get the recordset.
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ' m_recSelect2 now holds the DefinedFields row that the 30-column loop below reads.
        Call ReadData()

        If intInsert = 1 Then
            '------Insert the new record.
            strSQL = "INSERT INTO DefinedFields (AccountNumber, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "',"
            strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
            strSQL = strSQL & ");"

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        ' Nothing is written to DefinedFields unless this read found a row. The online-ID
        ' overrides for fields 14, 15 and 30 depend on it as well.
        If m_recSelect2.Rows.Count > 0 Then

            '---Set up the data and strip single parenthesis.
            For lngCounter = 1 To 30
                ' Trim turns the Long counter into text, giving column names UserDefinedDF1 to
                ' UserDefinedDF30. Each column must exist in the row that was read, or the indexer
                ' throws.
                strLetterContinued = "UserDefinedDF" & Trim(lngCounter)
                ' All 30 slots are overwritten here, so no stale value from an earlier block can
                ' reach the DefinedFields UPDATE.
                strData(lngCounter) = Trim(m_recSelect2.Rows(0)(strLetterContinued).ToString)
            Next lngCounter

            ' Only for these two online IDs is field 30 replaced by an entity name, and fields 14
            ' and 15 by signatures. For other IDs all 30 fields pass through unchanged apart from
            ' quote doubling.
            If p_strOnlineID(p_shoDataBase) = p_strHankID Or
                    p_strOnlineID(p_shoDataBase) = p_strFensabexID Then
                ' The default entity name. The agreement-date tests below may replace it, and the
                ' prefix and county test may restore it.
                strData(30) = "Example Holdings, Inc. dba Sample Claims Office"
                ' Without an agreement date, the default name stands, and neither the date
                ' overrides nor the prefix and county reset run.
                If strAgreementReceived > "" Then
                    ' The older cutoff is tested after the newer one, so an agreement received
                    ' before both cutoffs ends up with the second override. Reversing the two
                    ' tests would let the newer cutoff win. A non-empty value that is not a date
                    ' makes CDate throw. The cutoff strings are also parsed by CDate with the
                    ' current culture.
                    If CDate(strAgreementReceived) < CDate("1/1/2018") Then
                        strData(30) = "Sample Claims Office"
                    End If
                    If CDate(strAgreementReceived) < CDate("1/1/2017") Then
                        strData(30) = "Sample Claims Office II"
                    End If

                    ' An account number starting with 0601 or 0602, or a County equal to
                    ' Montgomery County, resets field 30 to the default name whatever the
                    ' agreement date. This runs only when an agreement date is present. strCounty
                    ' here is the quote-doubled copy from the Judgment block, or "" when no
                    ' Judgment row was found.
                    strLetterContinued = Strings.Left(Trim(m_strAccountNumber), 4)
                    If strLetterContinued = "0601" Or strLetterContinued = "0602" Or
                            UCase(Trim(strCounty)) = UCase("Montgomery County") Then
                        strData(30) = "Example Holdings, Inc. dba Sample Claims Office"
                    End If
                End If

                ' Signatures go into fields 14 and 15 only when shoJDDoNotCheck stays 1. That
                ' happens when neither the account prefix nor the county is in the lists below.
                ' Example: an account starting with 0501, or the county Baltimore City, leaves
                ' both fields blank. An account starting with 0301 in any other county gets both
                ' signatures.
                shoJDDoNotCheck = 1
                ' Both fields are cleared before the test, so a listed prefix or county writes
                ' blanks rather than the stored custom values. For other online IDs, fields 14 and
                ' 15 keep their DefinedFields values.
                strData(14) = ""
                strData(15) = ""
                ' The five prefixes are compared with the first four characters of the trimmed
                ' account number. Example: an account beginning 0101 matches the first entry.
                arrCategory(1) = "0101"
                arrCategory(2) = "0601"
                arrCategory(3) = "0602"
                arrCategory(4) = "0501"
                arrCategory(5) = "0502"
                ' Example: a trimmed account number of 0502123 gives the prefix 0502. That prefix
                ' is in the list, so shoJDDoNotCheck becomes 0 and the signatures stay blank.
                strLetterContinued = Strings.Left(Trim(m_strAccountNumber), 4)
                ' Any single match sets the flag to 0. The loop does not stop early, and later
                ' entries never set it back to 1.
                For lngCounter = 1 To 5
                    If UCase(arrCategory(lngCounter)) = UCase(strLetterContinued) Then shoJDDoNotCheck = 0
                Next lngCounter
                ' arrCategory is reused here. Slots 4 and 5 still hold account prefixes, but the
                ' loop below only reads slots 1 to 3.
                arrCategory(1) = "Baltimore City"
                arrCategory(2) = "Montgomery County"
                arrCategory(3) = "Prince Georges County"
                ' The comparison is trimmed and case-insensitive, so a county stored in lower case
                ' still matches the list.
                strLetterContinued = Trim(strCounty)
                For lngCounter = 1 To 3
                    If UCase(arrCategory(lngCounter)) = UCase(strLetterContinued) Then shoJDDoNotCheck = 0
                Next lngCounter

                ' Both signatures are placed before the quote-doubling loop below, so any quote in
                ' them is escaped along with the other fields.
                If shoJDDoNotCheck = 1 Then
                    strData(14) = p_strHankSignature
                    strData(15) = p_strFensabexSignature
                End If
            End If

            '---Handle single quote character.
            For lngCounter = 1 To 30
                ' Each of the 30 slots is scanned, including the entity name and signatures set
                ' above, so those values are escaped too.
                strLetterContinued = strData(lngCounter)
                If InStr(strLetterContinued, "'") > 0 Then
                    strLetter = ""
                    For lngLetter = 1 To Len(strLetterContinued)
                        strCategory = Mid(strLetterContinued, lngLetter, 1)
                        If strCategory = "'" Then strLetter = strLetter & "'"
                        strLetter = strLetter & strCategory
                    Next lngLetter
                    strData(lngCounter) = strLetter
                End If
            Next lngCounter

            strSQL = "UPDATE DefinedFields SET"
            ' The first column is written outside the loop so the SET list starts without a comma.
            ' The loop appends DF2 to DF30, matching the 30 slots filled above.
            strSQL = strSQL & " UserDefinedDF1 = '" & strData(1) & "'"
            For lngCounter = 2 To 30
                ' Each pass appends one comma-led assignment. With the first column written before
                ' the loop, the finished SET list has 30 assignments.
                strSQL = strSQL & ", UserDefinedDF" & Trim(lngCounter) & " = '" & strData(lngCounter) & "'"
            Next lngCounter
            strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        '------Handle payment1 table.
        strSQL = "SELECT Payment1.* FROM Payment1"
        ' Payment1 also runs for every value of m_shoIsW, keyed by account number and online ID.
        strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.
        If m_shoIsW = 1 Then
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" '--- Get blank data set.
            Call ReadDataW()
        Else
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W"
            Call ReadDataM() '--- Get blank data set.
        End If
        intInsert = 0
        If m_recSelectW.Rows.Count = 0 Then intInsert = 1

        '--- Need to get the recordset.
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ' m_recSelect2 now holds the Payment1 row that supplies the balances below.
        Call ReadData()

        If intInsert = 1 Then
            '------Insert the new record.
            strSQL = "INSERT INTO Payment1 (AccountNumber, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "',"
            strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
            strSQL = strSQL & ");"

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        '----Insert (if necessary) the extra fields.
        If m_recSelect2.Rows.Count > 0 Then
            ' These are read as text and only defaulted and reformatted. AdjCostMinusIntAttorney
            ' is the one Payment1 value this block computes rather than copies.
            strCurrentPrincipal = Trim(m_recSelect2.Rows(0)("CurrentPrincipal").ToString)
            strCurrentInterest = Trim(m_recSelect2.Rows(0)("CurrentInterest").ToString)
            strCurrentRecoveryFees = Trim(m_recSelect2.Rows(0)("CurrentRecoveryFees").ToString)
            strCurrentOJCFees = Trim(m_recSelect2.Rows(0)("CurrentOJCFees").ToString)
            strCurrentCourtCosts = Trim(m_recSelect2.Rows(0)("CurrentCourtCosts").ToString)
            strCurrentBalance = Trim(m_recSelect2.Rows(0)("CurrentBalance").ToString)
            strPerDiem = Trim(m_recSelect2.Rows(0)("PerDiem").ToString)
            strInterestStartDate = Trim(m_recSelect2.Rows(0)("InterestStartDate").ToString)
            strLastDate2 = Trim(m_recSelect2.Rows(0)("LastDate2").ToString)
            strLastPayment2 = Trim(m_recSelect2.Rows(0)("LastPayment2").ToString)
            strAppInterest2 = Trim(m_recSelect2.Rows(0)("AppInterest2").ToString)
            strLastRebate2 = Trim(m_recSelect2.Rows(0)("LastRebate2").ToString)
            strLastRecoveryFees2 = Trim(m_recSelect2.Rows(0)("LastRecoveryFees2").ToString)
            strLastCreditorFees2 = Trim(m_recSelect2.Rows(0)("LastCreditorFees2").ToString)
            strLastCourtCosts2 = Trim(m_recSelect2.Rows(0)("LastCourtCosts2").ToString)
            strLastAPR2 = Trim(m_recSelect2.Rows(0)("LastAPR2").ToString)
            strGrossInterest = Trim(m_recSelect2.Rows(0)("GrossInterest").ToString)
            strInterestPaid2Date = Trim(m_recSelect2.Rows(0)("InterestPaid2Date").ToString)
            strPrincipalPaid2Date = Trim(m_recSelect2.Rows(0)("PrincipalPaid2Date").ToString)
            strTotalPayments = Trim(m_recSelect2.Rows(0)("TotalPayments").ToString)
            strTotalExpenses = Trim(m_recSelect2.Rows(0)("TotalExpenses").ToString)
            strAdjustedTotalExpenses = Trim(m_recSelect2.Rows(0)("AdjustedTotalExpenses").ToString)
            strCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("CostsFeesExpenses").ToString)
            strAdjCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("AdjCostsFeesExpenses").ToString)
            strCostsExpenses = Trim(m_recSelect2.Rows(0)("CostsExpenses").ToString)
            strAdjCostsExpenses = Trim(m_recSelect2.Rows(0)("AdjCostsExpenses").ToString)
            strOwedCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("OwedCostsFeesExpenses").ToString)
            strAdjOwedCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("AdjOwedCostsFeesExpenses").ToString)
            strOwedCostsExpenses = Trim(m_recSelect2.Rows(0)("OwedCostsExpenses").ToString)
            strAdjOwedCostsExpenses = Trim(m_recSelect2.Rows(0)("AdjOwedCostsExpenses").ToString)
            strPaidCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("PaidCostsFeesExpenses").ToString)
            strAdjPaidCostsFeesExpenses = Trim(m_recSelect2.Rows(0)("AdjPaidCostsFeesExpenses").ToString)
            strPaidCostsExpenses = Trim(m_recSelect2.Rows(0)("PaidCostsExpenses").ToString)
            strAdjPaidCostsExpenses = Trim(m_recSelect2.Rows(0)("AdjPaidCostsExpenses").ToString)

            ' Only money fields are defaulted and formatted. PerDiem, InterestStartDate, LastAPR2
            ' and LastDate2 pass through as text, empty or not.
            If strCurrentPrincipal = "" Then strCurrentPrincipal = "$0.00"
            If strCurrentInterest = "" Then strCurrentInterest = "$0.00"
            If strCurrentRecoveryFees = "" Then strCurrentRecoveryFees = "$0.00"
            If strCurrentOJCFees = "" Then strCurrentOJCFees = "$0.00"
            If strCurrentCourtCosts = "" Then strCurrentCourtCosts = "$0.00"
            If strCurrentBalance = "" Then strCurrentBalance = "$0.00"
            ' The last-payment figures are defaulted too, so a row with no recorded payment still
            ' writes $0.00 in each money column.
            If strLastPayment2 = "" Then strLastPayment2 = "$0.00"
            If strAppInterest2 = "" Then strAppInterest2 = "$0.00"
            If strLastRebate2 = "" Then strLastRebate2 = "$0.00"
            If strLastRecoveryFees2 = "" Then strLastRecoveryFees2 = "$0.00"
            If strLastCreditorFees2 = "" Then strLastCreditorFees2 = "$0.00"
            If strLastCourtCosts2 = "" Then strLastCourtCosts2 = "$0.00"
            If strTotalExpenses = "" Then strTotalExpenses = "$0.00"
            If strAdjustedTotalExpenses = "" Then strAdjustedTotalExpenses = "$0.00"
            If strGrossInterest = "" Then strGrossInterest = "$0.00"
            If strInterestPaid2Date = "" Then strInterestPaid2Date = "$0.00"
            If strPrincipalPaid2Date = "" Then strPrincipalPaid2Date = "$0.00"
            If strTotalPayments = "" Then strTotalPayments = "$0.00"
            If strCostsFeesExpenses = "" Then strCostsFeesExpenses = "$0.00"
            If strAdjCostsFeesExpenses = "" Then strAdjCostsFeesExpenses = "$0.00"
            If strCostsExpenses = "" Then strCostsExpenses = "$0.00"
            If strAdjCostsExpenses = "" Then strAdjCostsExpenses = "$0.00"
            If strOwedCostsFeesExpenses = "" Then strOwedCostsFeesExpenses = "$0.00"
            If strAdjOwedCostsFeesExpenses = "" Then strAdjOwedCostsFeesExpenses = "$0.00"
            If strOwedCostsExpenses = "" Then strOwedCostsExpenses = "$0.00"
            If strAdjOwedCostsExpenses = "" Then strAdjOwedCostsExpenses = "$0.00"
            If strPaidCostsFeesExpenses = "" Then strPaidCostsFeesExpenses = "$0.00"
            If strAdjPaidCostsFeesExpenses = "" Then strAdjPaidCostsFeesExpenses = "$0.00"
            If strPaidCostsExpenses = "" Then strPaidCostsExpenses = "$0.00"
            If strAdjPaidCostsExpenses = "" Then strAdjPaidCostsExpenses = "$0.00"

            ' These values are stored as formatted currency text. AdjOwedCostsFeesExpenses is read
            ' back with CDec below, so its format must stay parseable.
            strCurrentPrincipal = FormatCurrency(strCurrentPrincipal)
            strCurrentInterest = FormatCurrency(strCurrentInterest)
            strCurrentRecoveryFees = FormatCurrency(strCurrentRecoveryFees)
            strCurrentOJCFees = FormatCurrency(strCurrentOJCFees)
            strCurrentCourtCosts = FormatCurrency(strCurrentCourtCosts)
            strCurrentBalance = FormatCurrency(strCurrentBalance)
            strLastPayment2 = FormatCurrency(strLastPayment2)
            strAppInterest2 = FormatCurrency(strAppInterest2)
            strLastRebate2 = FormatCurrency(strLastRebate2)
            strLastRecoveryFees2 = FormatCurrency(strLastRecoveryFees2)
            strLastCreditorFees2 = FormatCurrency(strLastCreditorFees2)
            strLastCourtCosts2 = FormatCurrency(strLastCourtCosts2)
            strTotalExpenses = FormatCurrency(strTotalExpenses)
            strAdjustedTotalExpenses = FormatCurrency(strAdjustedTotalExpenses)
            strGrossInterest = FormatCurrency(strGrossInterest)
            strInterestPaid2Date = FormatCurrency(strInterestPaid2Date)
            strPrincipalPaid2Date = FormatCurrency(strPrincipalPaid2Date)
            strTotalPayments = FormatCurrency(strTotalPayments)
            strCostsFeesExpenses = FormatCurrency(strCostsFeesExpenses)
            strAdjCostsFeesExpenses = FormatCurrency(strAdjCostsFeesExpenses)
            strCostsExpenses = FormatCurrency(strCostsExpenses)
            strAdjCostsExpenses = FormatCurrency(strAdjCostsExpenses)
            strOwedCostsFeesExpenses = FormatCurrency(strOwedCostsFeesExpenses)
            strAdjOwedCostsFeesExpenses = FormatCurrency(strAdjOwedCostsFeesExpenses)
            strOwedCostsExpenses = FormatCurrency(strOwedCostsExpenses)
            strAdjOwedCostsExpenses = FormatCurrency(strAdjOwedCostsExpenses)
            strPaidCostsFeesExpenses = FormatCurrency(strPaidCostsFeesExpenses)
            strAdjPaidCostsFeesExpenses = FormatCurrency(strAdjPaidCostsFeesExpenses)
            strPaidCostsExpenses = FormatCurrency(strPaidCostsExpenses)
            strAdjPaidCostsExpenses = FormatCurrency(strAdjPaidCostsExpenses)
            ' Declared inside the If block, so both variables exist only when a Payment1 row was
            ' read.
            Dim decAdjCostMinusIntAttorney As Decimal, strAdjCostMinusIntAttorney As String
            ' Worked number: with AdjOwedCostsFeesExpenses at $1,500.00, AttorneyFees at $200.00
            ' and PreJudgmentInterest at $100.00, the result is $1,200.00. When shoAgreement is 1
            ' the result is $1,300.00, because the interest is added back before it is subtracted.
            ' CDec reads back text that FormatCurrency just produced, so that text must parse in
            ' the current culture.
            decAdjCostMinusIntAttorney = CDec(strAdjOwedCostsFeesExpenses)
            ' strAttorneyFees and strPreJudgmentInterest come from the Judgment block. When no
            ' Judgment row was read, they keep the "$0.00" they were given at declaration, so CDec
            ' still receives a number.
            decAdjCostMinusIntAttorney -= CDec(strAttorneyFees)
            ' Keep this add directly before the subtraction on the next line. When shoAgreement is
            ' 1 the two cancel, so only attorney fees come off the owed figure.
            If shoAgreement = 1 Then decAdjCostMinusIntAttorney += CDec(strPreJudgmentInterest)
            decAdjCostMinusIntAttorney -= CDec(strPreJudgmentInterest)
            ' A negative result is possible when the subtracted fees exceed the owed figure. It is
            ' formatted like any other amount.
            strAdjCostMinusIntAttorney = FormatCurrency(decAdjCostMinusIntAttorney)

            ' Slots 1 to 3 are reloaded here, replacing whatever the DefinedFields block left in
            ' them.
            strData(1) = strPerDiem
            strData(2) = strInterestStartDate
            strData(3) = strLastAPR2
            ' Only these three free-text fields are escaped here. LastDate2 takes SqlText where it
            ' is written.
            For lngCounter = 1 To 3
                strLetterContinued = strData(lngCounter)
                If InStr(strLetterContinued, "'") > 0 Then
                    strLetter = ""
                    For lngLetter = 1 To Len(strLetterContinued)
                        strCategory = Mid(strLetterContinued, lngLetter, 1)
                        If strCategory = "'" Then strLetter = strLetter & "'"
                        strLetter = strLetter & strCategory
                    Next lngLetter
                    strData(lngCounter) = strLetter
                End If
            Next lngCounter
            strPerDiem = strData(1)
            strInterestStartDate = strData(2)
            strLastAPR2 = strData(3)

            ' Every money column is written as formatted text in single quotes. None of them goes
            ' through the quote-doubling loop.
            strSQL = "UPDATE Payment1 SET"
            strSQL = strSQL & " CurrentPrincipal = '" & strCurrentPrincipal & "'"
            strSQL = strSQL & ", CurrentInterest = '" & strCurrentInterest & "'"
            strSQL = strSQL & ", CurrentRecoveryFees = '" & strCurrentRecoveryFees & "'"
            strSQL = strSQL & ", CurrentOJCFees = '" & strCurrentOJCFees & "'"
            strSQL = strSQL & ", CurrentCourtCosts = '" & strCurrentCourtCosts & "'"
            strSQL = strSQL & ", CurrentBalance = '" & strCurrentBalance & "'"
            strSQL = strSQL & ", PerDiem = '" & strPerDiem & "'"
            strSQL = strSQL & ", InterestStartDate = '" & strInterestStartDate & "'"
            ' An empty LastDate2 is written as Null instead of an empty literal.
            If strLastDate2 = "" Then
                strSQL = strSQL & ", LastDate2 = Null"
            Else
                ' A non-empty LastDate2 is written as quoted text, not as a date literal.
                strSQL = strSQL & ", LastDate2 = '" & SqlText(strLastDate2) & "'"
            End If
            strSQL = strSQL & ", LastPayment2 = '" & strLastPayment2 & "'"
            strSQL = strSQL & ", AppInterest2 = '" & strAppInterest2 & "'"
            strSQL = strSQL & ", LastRebate2 = '" & strLastRebate2 & "'"
            strSQL = strSQL & ", LastRecoveryFees2 = '" & strLastRecoveryFees2 & "'"
            strSQL = strSQL & ", LastCreditorFees2 = '" & strLastCreditorFees2 & "'"
            strSQL = strSQL & ", LastCourtCosts2 = '" & strLastCourtCosts2 & "'"
            strSQL = strSQL & ", LastAPR2 = '" & strLastAPR2 & "'"
            strSQL = strSQL & ", GrossInterest = '" & strGrossInterest & "'"
            strSQL = strSQL & ", InterestPaid2Date = '" & strInterestPaid2Date & "'"
            strSQL = strSQL & ", PrincipalPaid2Date = '" & strPrincipalPaid2Date & "'"
            strSQL = strSQL & ", TotalPayments = '" & strTotalPayments & "'"
            strSQL = strSQL & ", TotalExpenses = '" & strTotalExpenses & "'"
            strSQL = strSQL & ", AdjustedTotalExpenses = '" & strAdjustedTotalExpenses & "'"
            strSQL = strSQL & ", CostsFeesExpenses = '" & strCostsFeesExpenses & "'"
            strSQL = strSQL & ", AdjCostsFeesExpenses = '" & strAdjCostsFeesExpenses & "'"
            strSQL = strSQL & ", CostsExpenses = '" & strCostsExpenses & "'"
            strSQL = strSQL & ", AdjCostsExpenses = '" & strAdjCostsExpenses & "'"
            strSQL = strSQL & ", OwedCostsFeesExpenses = '" & strOwedCostsFeesExpenses & "'"
            strSQL = strSQL & ", AdjOwedCostsFeesExpenses = '" & strAdjOwedCostsFeesExpenses & "'"
            ' Computed above from owed costs, attorney fees and prejudgment interest, not read
            ' from m_recSelect2.
            strSQL = strSQL & ", AdjCostMinusIntAttorney = '" & strAdjCostMinusIntAttorney & "'"
            strSQL = strSQL & ", OwedCostsExpenses = '" & strOwedCostsExpenses & "'"
            strSQL = strSQL & ", AdjOwedCostsExpenses = '" & strAdjOwedCostsExpenses & "'"
            strSQL = strSQL & ", PaidCostsFeesExpenses = '" & strPaidCostsFeesExpenses & "'"
            strSQL = strSQL & ", AdjPaidCostsFeesExpenses = '" & strAdjPaidCostsFeesExpenses & "'"
            strSQL = strSQL & ", PaidCostsExpenses = '" & strPaidCostsExpenses & "'"
            strSQL = strSQL & ", AdjPaidCostsExpenses = '" & strAdjPaidCostsExpenses & "'"
            strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        '------Handle the DebtorLetters Table.
        strSQL = "SELECT DebtorLetters.* FROM DebtorLetters"
        ' DebtorLetters is keyed by account number, debtor IdNumber and online ID together.
        strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
        ' Letters flagged NeedDelete are ignored by both reads. NULL counts as not flagged.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND IdNumber = '" & SqlText(m_strIDNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

        If m_shoIsW = 1 Then
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W" '--- Get blank data set.
            Call ReadDataW()
        Else
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W"
            Call ReadDataM() '--- Get blank data set.
        End If
        intInsert = 0
        ' Letters flagged NeedDelete are not counted. An account and debtor whose letters are all
        ' flagged gets a new key-only row.
        If m_recSelectW.Rows.Count = 0 Then intInsert = 1

        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Mode "6" fills m_recSelect6, which is what the letters block below reads. Changing the
        ' mode here means changing the table read there as well.
        m_strWhichRead = "6"  '--- Done for the & as in smith & sons & company.
        Call ReadData()

        If intInsert = 1 Then
            '------Insert the new record.
            strSQL = "INSERT INTO DebtorLetters (AccountNumber, OnlineID, IdNumber"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
            strSQL = strSQL & ", '" & SqlText(m_strIDNumber) & "'"
            strSQL = strSQL & ");"

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        ' Gated on m_recSelect6, not m_recSelect2, because of the mode "6" read above.
        If m_recSelect6.Rows.Count > 0 Then
            ' The twelve printed dates, twelve due dates and LetterSettle are read as text and
            ' escaped with SqlText when written, so this block uses no array loop.
            strPrintedDateLetter1 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter1").ToString)
            strPrintedDateLetter2 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter2").ToString)
            strPrintedDateLetter3 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter3").ToString)
            strPrintedDateLetter4 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter4").ToString)
            strPrintedDateLetter5 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter5").ToString)
            strPrintedDateLetter6 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter6").ToString)
            strPrintedDateLetter7 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter7").ToString)
            strPrintedDateLetter8 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter8").ToString)
            strPrintedDateLetter9 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter9").ToString)
            strPrintedDateLetter10 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter10").ToString)
            strPrintedDateLetter11 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter11").ToString)
            strPrintedDateLetter12 = Trim(m_recSelect6.Rows(0)("PrintedDateLetter12").ToString)
            strDueDateLetter1 = Trim(m_recSelect6.Rows(0)("DueDateLetter1").ToString)
            strDueDateLetter2 = Trim(m_recSelect6.Rows(0)("DueDateLetter2").ToString)
            strDueDateLetter3 = Trim(m_recSelect6.Rows(0)("DueDateLetter3").ToString)
            strDueDateLetter4 = Trim(m_recSelect6.Rows(0)("DueDateLetter4").ToString)
            strDueDateLetter5 = Trim(m_recSelect6.Rows(0)("DueDateLetter5").ToString)
            strDueDateLetter6 = Trim(m_recSelect6.Rows(0)("DueDateLetter6").ToString)
            strDueDateLetter7 = Trim(m_recSelect6.Rows(0)("DueDateLetter7").ToString)
            strDueDateLetter8 = Trim(m_recSelect6.Rows(0)("DueDateLetter8").ToString)
            strDueDateLetter9 = Trim(m_recSelect6.Rows(0)("DueDateLetter9").ToString)
            strDueDateLetter10 = Trim(m_recSelect6.Rows(0)("DueDateLetter10").ToString)
            strDueDateLetter11 = Trim(m_recSelect6.Rows(0)("DueDateLetter11").ToString)
            strDueDateLetter12 = Trim(m_recSelect6.Rows(0)("DueDateLetter12").ToString)
            strLetterSettle = Trim(m_recSelect6.Rows(0)("LetterSettle").ToString)
            strPaymentAmount = Trim(m_recSelect6.Rows(0)("PaymentAmount").ToString)
            ' An empty PaymentAmount becomes "0" so CDec does not throw. The decimal is then
            ' turned back into text using the current culture's decimal separator.
            If strPaymentAmount = "" Then strPaymentAmount = "0"

            strSQL = "UPDATE DebtorLetters SET"
            strSQL = strSQL & " LetterSettle = '" & SqlText(strLetterSettle) & "'"
            ' Example: an empty PaymentAmount is written as '0'. A stored 125.5 is parsed by CDec
            ' and written back as '125.5' where the current culture uses a point.
            strSQL = strSQL & ", PaymentAmount = '" & CDec(strPaymentAmount) & "'"
            strSQL = strSQL & ", PrintedDateLetter1 = '" & SqlText(strPrintedDateLetter1) & "'"
            strSQL = strSQL & ", PrintedDateLetter2 = '" & SqlText(strPrintedDateLetter2) & "'"
            strSQL = strSQL & ", PrintedDateLetter3 = '" & SqlText(strPrintedDateLetter3) & "'"
            strSQL = strSQL & ", PrintedDateLetter4 = '" & SqlText(strPrintedDateLetter4) & "'"
            strSQL = strSQL & ", PrintedDateLetter5 = '" & SqlText(strPrintedDateLetter5) & "'"
            strSQL = strSQL & ", PrintedDateLetter6 = '" & SqlText(strPrintedDateLetter6) & "'"
            strSQL = strSQL & ", PrintedDateLetter7 = '" & SqlText(strPrintedDateLetter7) & "'"
            strSQL = strSQL & ", PrintedDateLetter8 = '" & SqlText(strPrintedDateLetter8) & "'"
            strSQL = strSQL & ", PrintedDateLetter9 = '" & SqlText(strPrintedDateLetter9) & "'"
            strSQL = strSQL & ", PrintedDateLetter10 = '" & SqlText(strPrintedDateLetter10) & "'"
            strSQL = strSQL & ", PrintedDateLetter11 = '" & SqlText(strPrintedDateLetter11) & "'"
            strSQL = strSQL & ", PrintedDateLetter12 = '" & SqlText(strPrintedDateLetter12) & "'"
            strSQL = strSQL & ", DueDateLetter1 = '" & SqlText(strDueDateLetter1) & "'"
            strSQL = strSQL & ", DueDateLetter2 = '" & SqlText(strDueDateLetter2) & "'"
            strSQL = strSQL & ", DueDateLetter3 = '" & SqlText(strDueDateLetter3) & "'"
            strSQL = strSQL & ", DueDateLetter4 = '" & SqlText(strDueDateLetter4) & "'"
            strSQL = strSQL & ", DueDateLetter5 = '" & SqlText(strDueDateLetter5) & "'"
            strSQL = strSQL & ", DueDateLetter6 = '" & SqlText(strDueDateLetter6) & "'"
            strSQL = strSQL & ", DueDateLetter7 = '" & SqlText(strDueDateLetter7) & "'"
            strSQL = strSQL & ", DueDateLetter8 = '" & SqlText(strDueDateLetter8) & "'"
            strSQL = strSQL & ", DueDateLetter9 = '" & SqlText(strDueDateLetter9) & "'"
            strSQL = strSQL & ", DueDateLetter10 = '" & SqlText(strDueDateLetter10) & "'"
            strSQL = strSQL & ", DueDateLetter11 = '" & SqlText(strDueDateLetter11) & "'"
            strSQL = strSQL & ", DueDateLetter12 = '" & SqlText(strDueDateLetter12) & "'"
            ' Unlike the SELECT, this filter leaves out NeedDelete, so flagged letters with the
            ' same three keys are rewritten as well.
            strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
            strSQL = strSQL & " AND IdNumber = '" & SqlText(m_strIDNumber) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_shoIsW = 1 Then
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataW()
            Else
                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If

        ' Runs only when m_shoIsW is 2, and uses the M connection alone.
        If m_shoIsW = 2 Then
            '------Handle the Garnishment Table.
            strSQL = "SELECT Garnishments.* FROM Garnishments"
            ' Existence is checked by garnishment IdNumber and OnlineID, but the insert also
            ' stores AccountNumber, and the update filters on all three keys.
            strSQL = strSQL & " WHERE IdNumber = '" & SqlText(m_strGarnishmentID) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

            If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W"
            ' Even here, the existence result is taken from m_recSelectW, the table that mode "W"
            ' fills, although the connection is M.
            Call ReadDataM() '--- Get blank data set.
            intInsert = 0
            If m_recSelectW.Rows.Count = 0 Then intInsert = 1

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ' m_recSelect2 is refilled with the garnishment row. Of the earlier data, only
            ' strCaseNumber from the Judgment block is still used after this point.
            Call ReadData()
            If intInsert = 1 Then
                '------Insert the new record.
                strSQL = "INSERT INTO Garnishments (AccountNumber, OnlineID, IdNumber"
                strSQL = strSQL & ") VALUES ("
                ' AccountNumber is part of the key-only row so that the later three-key UPDATE can
                ' find it.
                strSQL = strSQL & "'" & SqlText(m_strAccountNumber) & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'" '--- OnlineID is A or B.
                strSQL = strSQL & ", '" & SqlText(m_strGarnishmentID) & "'"
                strSQL = strSQL & ");"

                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                Call WriteDataM()
            End If

            ' The garnishment row supplies up to four debtors, each with name, address, SSN, last
            ' four digits and date of birth.
            If m_recSelect2.Rows.Count > 0 Then
                strDebtorName1 = Trim(m_recSelect2.Rows(0)("DebtorName1").ToString)
                strDebtorName2 = Trim(m_recSelect2.Rows(0)("DebtorName2").ToString)
                strDebtorName3 = Trim(m_recSelect2.Rows(0)("DebtorName3").ToString)
                strDebtorName4 = Trim(m_recSelect2.Rows(0)("DebtorName4").ToString)
                strDebtorAddress1 = Trim(m_recSelect2.Rows(0)("DebtorAddress1").ToString)
                strDebtorAddress2 = Trim(m_recSelect2.Rows(0)("DebtorAddress2").ToString)
                strDebtorAddress3 = Trim(m_recSelect2.Rows(0)("DebtorAddress3").ToString)
                strDebtorAddress4 = Trim(m_recSelect2.Rows(0)("DebtorAddress4").ToString)
                strDebtorSSN1 = Trim(m_recSelect2.Rows(0)("DebtorSSN1").ToString)
                strDebtorSSN2 = Trim(m_recSelect2.Rows(0)("DebtorSSN2").ToString)
                strDebtorSSN3 = Trim(m_recSelect2.Rows(0)("DebtorSSN3").ToString)
                strDebtorSSN4 = Trim(m_recSelect2.Rows(0)("DebtorSSN4").ToString)
                strLast4SSN1 = Trim(m_recSelect2.Rows(0)("Last4SSN1").ToString)
                strLast4SSN2 = Trim(m_recSelect2.Rows(0)("Last4SSN2").ToString)
                strLast4SSN3 = Trim(m_recSelect2.Rows(0)("Last4SSN3").ToString)
                strLast4SSN4 = Trim(m_recSelect2.Rows(0)("Last4SSN4").ToString)
                strDOB1 = Trim(m_recSelect2.Rows(0)("DOB1").ToString)
                strDOB2 = Trim(m_recSelect2.Rows(0)("DOB2").ToString)
                strDOB3 = Trim(m_recSelect2.Rows(0)("DOB3").ToString)
                strDOB4 = Trim(m_recSelect2.Rows(0)("DOB4").ToString)
                strGarnisheeName = Trim(m_recSelect2.Rows(0)("GarnisheeName").ToString)
                strGarnisheeAddress1 = Trim(m_recSelect2.Rows(0)("GarnisheeAddress1").ToString)
                strGarnisheeAddress2 = Trim(m_recSelect2.Rows(0)("GarnisheeAddress2").ToString)
                strGarnishmentCounty = Trim(m_recSelect2.Rows(0)("GarnishmentCounty").ToString)
                strType = Trim(m_recSelect2.Rows(0)("Type").ToString)
                strGarnishmentDescription = Trim(m_recSelect2.Rows(0)("GarnishmentDescription").ToString)
                ' ServeDate is kept out of the escaping array. When written, it is either parsed
                ' with CDate or replaced by NULL.
                strServeDate = Trim(m_recSelect2.Rows(0)("ServeDate").ToString)
                strGarnOther1 = Trim(m_recSelect2.Rows(0)("GarnOther1").ToString)
                strGarnOther2 = Trim(m_recSelect2.Rows(0)("GarnOther2").ToString)
                strGarnOther3 = Trim(m_recSelect2.Rows(0)("GarnOther3").ToString)
                strGarnOther4 = Trim(m_recSelect2.Rows(0)("GarnOther4").ToString)
                strGarnOther5 = Trim(m_recSelect2.Rows(0)("GarnOther5").ToString)
                strGarnOther6 = Trim(m_recSelect2.Rows(0)("GarnOther6").ToString)
                strGarnOther7 = Trim(m_recSelect2.Rows(0)("GarnOther7").ToString)
                strGarnOther8 = Trim(m_recSelect2.Rows(0)("GarnOther8").ToString)
                strGarnisheePhone = Trim(m_recSelect2.Rows(0)("GarnisheePhone").ToString)
                strGarnisheeContact = Trim(m_recSelect2.Rows(0)("GarnisheeContact").ToString)

                '---Handle quotation marks.
                strData(2) = strDebtorName1
                ' Slot 1 is left out of this block and keeps whatever the last block stored. The
                ' loop below starts at 2, so that slot is neither escaped nor read.
                strData(3) = strDebtorName2
                strData(4) = strDebtorName3
                strData(5) = strDebtorName4
                strData(6) = strDebtorAddress1
                strData(7) = strDebtorAddress2
                strData(8) = strDebtorAddress3
                strData(9) = strDebtorAddress4
                strData(10) = strDebtorSSN1
                strData(11) = strDebtorSSN2
                strData(12) = strDebtorSSN3
                strData(13) = strDebtorSSN4
                strData(14) = strDOB1
                strData(15) = strDOB2
                strData(16) = strDOB3
                strData(17) = strDOB4
                strData(18) = strGarnisheeName
                strData(19) = strGarnisheeAddress1
                strData(20) = strGarnisheeAddress2
                strData(21) = strGarnishmentCounty
                strData(22) = strType
                strData(23) = strGarnishmentDescription
                strData(24) = strGarnOther1
                strData(25) = strGarnOther2
                strData(26) = strGarnOther3
                strData(27) = strGarnOther4
                strData(28) = strGarnOther5
                strData(29) = strGarnOther6
                strData(30) = strGarnOther7
                strData(31) = strGarnOther8
                strData(32) = strGarnisheePhone
                strData(33) = strGarnisheeContact
                strData(34) = strLast4SSN1
                strData(35) = strLast4SSN2
                strData(36) = strLast4SSN3
                strData(37) = strLast4SSN4
                ' Covers slots 2 to 37, matching the 36 fields placed above. Adding a field means
                ' widening this range and the read-back together.
                For lngCounter = 2 To 37
                    strLetterContinued = strData(lngCounter)
                    If InStr(strLetterContinued, "'") > 0 Then
                        strLetter = ""
                        For lngLetter = 1 To Len(strLetterContinued)
                            strCategory = Mid(strLetterContinued, lngLetter, 1)
                            If strCategory = "'" Then strLetter = strLetter & "'"
                            strLetter = strLetter & strCategory
                        Next lngLetter
                        strData(lngCounter) = strLetter
                    End If
                Next lngCounter
                strDebtorName1 = strData(2)
                strDebtorName2 = strData(3)
                strDebtorName3 = strData(4)
                strDebtorName4 = strData(5)
                strDebtorAddress1 = strData(6)
                strDebtorAddress2 = strData(7)
                strDebtorAddress3 = strData(8)
                strDebtorAddress4 = strData(9)
                strDebtorSSN1 = strData(10)
                strDebtorSSN2 = strData(11)
                strDebtorSSN3 = strData(12)
                strDebtorSSN4 = strData(13)
                strDOB1 = strData(14)
                strDOB2 = strData(15)
                strDOB3 = strData(16)
                strDOB4 = strData(17)
                strGarnisheeName = strData(18)
                strGarnisheeAddress1 = strData(19)
                strGarnisheeAddress2 = strData(20)
                strGarnishmentCounty = strData(21)
                strType = strData(22)
                strGarnishmentDescription = strData(23)
                strGarnOther1 = strData(24)
                strGarnOther2 = strData(25)
                strGarnOther3 = strData(26)
                strGarnOther4 = strData(27)
                strGarnOther5 = strData(28)
                strGarnOther6 = strData(29)
                strGarnOther7 = strData(30)
                strGarnOther8 = strData(31)
                strGarnisheePhone = strData(32)
                strGarnisheeContact = strData(33)
                strLast4SSN1 = strData(34)
                strLast4SSN2 = strData(35)
                strLast4SSN3 = strData(36)
                strLast4SSN4 = strData(37)

                '------Update the Garnishment record.
                strSQL = "UPDATE Garnishments SET"
                ' strCaseNumber was quote-doubled in the Judgment block, and is "" when no
                ' Judgment row was read, so it is concatenated without SqlText.
                strSQL = strSQL & " Casenumber = '" & strCaseNumber & "'"
                strSQL = strSQL & ", DebtorName1 = '" & strDebtorName1 & "'"
                strSQL = strSQL & ", DebtorName2 = '" & strDebtorName2 & "'"
                strSQL = strSQL & ", DebtorName3 = '" & strDebtorName3 & "'"
                strSQL = strSQL & ", DebtorName4 = '" & strDebtorName4 & "'"
                strSQL = strSQL & ", DebtorAddress1 = '" & strDebtorAddress1 & "'"
                strSQL = strSQL & ", DebtorAddress2 = '" & strDebtorAddress2 & "'"
                strSQL = strSQL & ", DebtorAddress3 = '" & strDebtorAddress3 & "'"
                strSQL = strSQL & ", DebtorAddress4 = '" & strDebtorAddress4 & "'"
                strSQL = strSQL & ", DebtorSSN1 = '" & strDebtorSSN1 & "'"
                strSQL = strSQL & ", DebtorSSN2 = '" & strDebtorSSN2 & "'"
                strSQL = strSQL & ", DebtorSSN3 = '" & strDebtorSSN3 & "'"
                strSQL = strSQL & ", DebtorSSN4 = '" & strDebtorSSN4 & "'"
                strSQL = strSQL & ", Last4SSN1 = '" & strLast4SSN1 & "'"
                strSQL = strSQL & ", Last4SSN2 = '" & strLast4SSN2 & "'"
                strSQL = strSQL & ", Last4SSN3 = '" & strLast4SSN3 & "'"
                strSQL = strSQL & ", Last4SSN4 = '" & strLast4SSN4 & "'"
                strSQL = strSQL & ", DOB1 = '" & strDOB1 & "'"
                strSQL = strSQL & ", DOB2 = '" & strDOB2 & "'"
                strSQL = strSQL & ", DOB3 = '" & strDOB3 & "'"
                strSQL = strSQL & ", DOB4 = '" & strDOB4 & "'"
                strSQL = strSQL & ", GarnisheeName = '" & strGarnisheeName & "'"
                strSQL = strSQL & ", GarnisheeAddress1 = '" & strGarnisheeAddress1 & "'"
                strSQL = strSQL & ", GarnisheeAddress2 = '" & strGarnisheeAddress2 & "'"
                strSQL = strSQL & ", GarnishmentCounty = '" & strGarnishmentCounty & "'"
                strSQL = strSQL & ", Type = '" & strType & "'"
                strSQL = strSQL & ", GarnishmentDescription = '" & strGarnishmentDescription & "'"
                ' Any non-empty text compares greater than "", so this is an emptiness test. CDate
                ' throws on text that is not a date, and the date is written back as text in the
                ' current culture's format.
                If strServeDate > "" Then
                    strSQL = strSQL & ", ServeDate = '" & CDate(strServeDate) & "'"
                Else
                    strSQL = strSQL & ", ServeDate = NULL"
                End If
                strSQL = strSQL & ", GarnOther1 = '" & strGarnOther1 & "'"
                strSQL = strSQL & ", GarnOther2 = '" & strGarnOther2 & "'"
                strSQL = strSQL & ", GarnOther3 = '" & strGarnOther3 & "'"
                strSQL = strSQL & ", GarnOther4 = '" & strGarnOther4 & "'"
                strSQL = strSQL & ", GarnOther5 = '" & strGarnOther5 & "'"
                strSQL = strSQL & ", GarnOther6 = '" & strGarnOther6 & "'"
                strSQL = strSQL & ", GarnOther7 = '" & strGarnOther7 & "'"
                strSQL = strSQL & ", GarnOther8 = '" & strGarnOther8 & "'"
                strSQL = strSQL & ", GarnisheePhone = '" & strGarnisheePhone & "'"
                strSQL = strSQL & ", GarnisheeContact = '" & strGarnisheeContact & "'"

                ' The filter uses three keys against the check's two. The update therefore reaches
                ' a found row only if its AccountNumber equals m_strAccountNumber.
                strSQL = strSQL & " WHERE AccountNumber = '" & SqlText(m_strAccountNumber) & "'"
                strSQL = strSQL & " AND IdNumber = '" & SqlText(m_strGarnishmentID) & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" '--- OnlineID is A or B.

                If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' This is the last write in the method. The Sub returns nothing, so its results
                ' exist only as the rows written along the way.
                Call WriteDataM()
            End If
        End If
    End Sub

End Class
