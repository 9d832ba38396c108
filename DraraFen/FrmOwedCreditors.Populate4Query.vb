' Rebuilds a set of working rows for one creditor, chosen by m_strCreditorID, inside the OnlineID
' given by p_strOnlineID(p_shoDataBase). It first empties LastCreditorPayments and rewrites the
' creditor's Creditors row. It then copies that creditor's accounts with a non-zero OweTotal into
' Accounts2Print. For each Accounts2Print row it rewrites the account's Judgment and Payment1
' rows, with amounts passed through FormatCurrency, and adds one LastCreditorPayments row holding
' up to three of the newest CreditorsPaid entries. Each statement is built as text, placed in
' m_strSQL with the current source line in m_strErrorLine, and run by WriteDataW or read by
' ReadData or ReadDataW, whose rows are then taken from the m_recSelect table that matches
' m_strWhichRead. The Creditors, Judgment and Payment1 rows are each rewritten by a DELETE
' followed by an INSERT, and Accounts2Print is filled before it is read back.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes its input from form state: m_strCreditorID picks the creditor, m_strWhichID picks
    ''' where the account balances come from, and p_strOnlineID(p_shoDataBase) is added to every
    ''' statement after the first DELETE. Besides the database writes, it leaves several fields set.
    ''' The creditor's fields stay in the m_strC_ members. The Judgment fields of the last account
    ''' that had a Judgment row stay in the other m_str members. m_shoHasAcc is 1 when
    ''' Accounts2Print holds at least one row for the creditor and 0 otherwise.
    ''' </summary>
    Private Sub Populate4Query()
        Dim strSQL As String
        ' l walks the creditor row and the OtherCreditors or Payment1 join rows, and then the
        ' Accounts2Print rows. k walks the Payment1 rows of one account and the three payment
        ' slots. j walks the characters of a memo.
        Dim l, k As Long
        Dim j As Long
        Dim strCreditorID As String
        Dim strCasenumber(5) As String
        Dim strAmounts(5) As String
        Dim strAwardDates(5) As String
        Dim strInterestDates(5) As String
        Dim strAPRs(5) As String
        Dim strCourtCosts(5) As String
        Dim strAccountNumber As String
        Dim strAmount As String
        Dim strAwardDate As String
        Dim strInterestDate As String
        Dim strAPR As String
        Dim strCourtCost As String
        Dim strOJCFees As String
        Dim strJC_Fee As String
        Dim strMy_Fee As String
        Dim strCurrentPrincipal As String
        Dim strCurrentInterest As String
        Dim strCurrentRecoveryFees As String
        Dim strCurrentOJCFees As String
        Dim strCurrentCourtCosts As String
        Dim strCurrentBalance As String
        Dim strPerDiem As String
        Dim strInterestStartDate As String
        Dim strLastDate1 As String
        Dim strLastDate2 As String
        Dim strLastDate3 As String
        Dim strLastDate4 As String
        Dim strLastDate5 As String
        Dim strLastPayment1 As String
        Dim strLastPayment2 As String
        Dim strLastPayment3 As String
        Dim strLastPayment4 As String
        Dim strLastPayment5 As String
        Dim strLastRebate1 As String
        Dim strLastRebate2 As String
        Dim strLastRebate3 As String
        Dim strLastRebate4 As String
        Dim strLastRebate5 As String
        Dim strLastRecoveryFees1 As String
        Dim strLastRecoveryFees2 As String
        Dim strLastRecoveryFees3 As String
        Dim strLastRecoveryFees4 As String
        Dim strLastRecoveryFees5 As String
        Dim strLastCreditorFees1 As String
        Dim strLastCreditorFees2 As String
        Dim strLastCreditorFees3 As String
        Dim strLastCreditorFees4 As String
        Dim strLastCreditorFees5 As String
        Dim strLastCourtCosts1 As String
        Dim strLastCourtCosts2 As String
        Dim strLastCourtCosts3 As String
        Dim strLastCourtCosts4 As String
        Dim strLastCourtCosts5 As String
        Dim strLastInterestOwed As String
        Dim strLastPrincipalOwed As String
        Dim strLastCourtOwed As String
        Dim strSavedPayments As String
        Dim strSavedRebates As String
        Dim strSavedRecoveryFees As String
        Dim strSavedCreditorFees As String
        Dim strSavedCourtCosts As String
        Dim strSavedInterest As String
        Dim strOweTotal As String
        Dim strPaidTotal As String
        Dim strGrossInterest As String
        Dim strInterestPaid2Date As String
        Dim strPrincipalPaid2Date As String
        Dim strTotalPayments As String
        Dim strCostsFeesExpenses As String
        Dim strAdjCostsFeesExpenses As String
        Dim strCostsExpenses As String
        Dim strAdjCostsExpenses As String
        Dim strOwedCostsFeesExpenses As String
        Dim strAdjOwedCostsFeesExpenses As String
        Dim strOwedCostsExpenses As String
        Dim strAdjOwedCostsExpenses As String
        Dim strPaidCostsFeesExpenses As String
        Dim strAdjPaidCostsFeesExpenses As String
        Dim strPaidCostsExpenses As String
        Dim strAdjPaidCostsExpenses As String
        Dim strJAccountSubStatus As String
        Dim strClosedDate As String
        Dim strPurged As String
        Dim strSolicitation As String
        Dim strSatisfiedDate As String
        Dim strJAccountStatus As String
        ' These three arrays have upper bound 3, so they hold slots 0 to 3. The code below uses
        ' only slots 1 to 3, one for each of the three newest CreditorsPaid rows, and never
        ' touches slot 0.
        Dim strDate(3) As String
        Dim strAmount1(3) As String
        Dim strMemo1(3) As String
        Dim strMemo As String
        Dim strNewMemo As String = ""
        Dim strField As String
        ' The statement has no WHERE clause, so every LastCreditorPayments row is removed,
        ' whatever its OnlineID or CreditorID. The per-account inserts near the end of the method
        ' then add this creditor's rows back.
        strSQL = "DELETE LastCreditorPayments.* FROM LastCreditorPayments;"
        ' The write connection m_ConnectionW is reopened through GetConnectionW when its state is
        ' Closed or Broken, before the first WriteDataW call.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' A StackFrame built with True captures file information, so GetFileLineNumber returns the
        ' line of this statement, or 0 when no symbol file is available. m_strErrorLine is set
        ' next to m_strSQL before each read or write, so the pair always describes the statement
        ' about to run.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' Rows flagged NeedDelete are skipped. The explicit IS NULL test lets rows with an unset
        ' flag through, which a plain NeedDelete = FALSE would not match.
        strSQL = "SELECT Creditors.* FROM Creditors WHERE "
        strSQL = strSQL & "IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The tag "Print" pairs with m_recSelectPrint, which is read just below. The same tag and
        ' table are reused for the Judgment read inside the account loop, and that read replaces
        ' these creditor rows.
        m_strWhichRead = "Print"
        ReadData()
        ' With no matching creditor the Creditors rewrite is skipped entirely, and the method
        ' carries on with the account steps.
        If m_recSelectPrint.Rows.Count > 0 Then
            l = 0
            ' Only the first matching row is used, through l = 0. The ID is escaped once here
            ' because it goes straight into the DELETE and INSERT text below. The m_strC_ fields
            ' are stored only trimmed and are escaped when the INSERT is built.
            strCreditorID = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(l).Item("IDNumber").ToString())))
            m_strC_CreditorsIDName = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_CreditorsIDName").ToString()))
            m_strC_PrimaryLastName = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryLastName").ToString()))
            m_strC_PrimaryFirstName = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryFirstName").ToString()))
            m_strC_PrimaryMailname = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryMailname").ToString()))
            m_strC_PrimaryMailname2 = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryMailname2").ToString()))
            m_strC_PrimaryEmail = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryEmail").ToString()))
            m_strC_PrimaryPhone1 = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryPhone1").ToString()))
            m_strC_PrimaryPhone2 = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryPhone2").ToString()))
            m_strC_PrimaryAddress1 = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryAddress1").ToString()))
            m_strC_PrimaryAddress2 = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryAddress2").ToString()))
            m_strC_PrimaryCity = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryCity").ToString()))
            m_strC_PrimaryState = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryState").ToString()))
            m_strC_PrimaryZip = Trim(CStr(m_recSelectPrint.Rows(l).Item("C_PrimaryZip").ToString()))
            ' CheckCreditor runs after the m_strC_ fields are loaded and before the rewrite, so
            ' the INSERT below writes these fields as they stand once it returns.
            CheckCreditor()
            ' The DELETE matches on IDNumber and OnlineID only, without the NeedDelete test of the
            ' SELECT above. It therefore removes every row with this ID in this OnlineID.
            strSQL = "DELETE FROM Creditors WHERE IDNumber = '" & strCreditorID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            ' The row is written back from the fifteen listed columns only, and no other Creditors
            ' column of the deleted row is carried over. A new column must be added both to this
            ' list and to the VALUES below, in the same position.
            strSQL = "INSERT INTO Creditors ("
            strSQL = strSQL & "IDNumber, C_CreditorsIDName, C_PrimaryLastName,"
            strSQL = strSQL & " C_PrimaryFirstName, C_PrimaryMailname,"
            strSQL = strSQL & " C_PrimaryMailname2, C_PrimaryEmail,"
            strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2,"
            strSQL = strSQL & " C_PrimaryAddress1, C_PrimaryAddress2,"
            strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strCreditorID & "'"
            ' EscapeQuotes doubles apostrophes so a value keeps to its single-quoted literal; for
            ' example it's becomes it''s.
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_CreditorsIDName) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryLastName) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryFirstName) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryMailname) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryMailname2) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryEmail) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryPhone1) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryPhone2) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryAddress1) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryAddress2) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryCity) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryState) & "'"
            strSQL = strSQL & ", '" & EscapeQuotes(m_strC_PrimaryZip) & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If

        ' m_strWhichID chooses the source of the balances. "1" joins Judgment to Payment1 and
        ' filters on Judgment.CreditorID. "2" reads OtherCreditors directly by its own CreditorID.
        ' Only these two values start a read here; for any other value m_recSelectOC is not
        ' refreshed in this method.
        If m_strWhichID = "1" Then
            strSQL = "SELECT Payment1.AccountNumber, Payment1.OweTotal"
            ' Joining on both OnlineID and AccountNumber stops an account from pairing with a
            ' Payment1 row that has the same number under another OnlineID.
            strSQL = strSQL & " FROM Judgment"
            strSQL = strSQL & " INNER JOIN Payment1"
            strSQL = strSQL & " ON ((Judgment.OnlineID = Payment1.OnlineID)"
            strSQL = strSQL & " AND (Judgment.AccountNumber = Payment1.AccountNumber))"
            ' Testing > 0 OR < 0 keeps only non-zero balances. A zero OweTotal fails both tests,
            ' and a NULL one makes both comparisons unknown, so neither case reaches the loop
            ' below.
            strSQL = strSQL & " WHERE (Payment1.OweTotal > 0 OR Payment1.OweTotal < 0)"
            strSQL = strSQL & " AND Judgment.CreditorID = '" & m_strCreditorID & "'"
            strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' The tag "OC" pairs with m_recSelectOC, which the loop below walks.
            m_strWhichRead = "OC"
            ReadData()
        ElseIf m_strWhichID = "2" Then
            strSQL = "SELECT AccountNumber, OweTotal FROM OtherCreditors"
            strSQL = strSQL & " WHERE (OweTotal > 0 OR OweTotal < 0)"
            strSQL = strSQL & " AND CreditorID = '" & m_strCreditorID & "'"
            ' As with Creditors, OtherCreditors rows flagged NeedDelete are left out, and a NULL
            ' flag is treated as unflagged.
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "OC"
            ReadData()
        End If
        ' Each returned account becomes one Accounts2Print row tagged with m_strCreditorID, which
        ' is the key the read-back below filters on.
        If m_recSelectOC.Rows.Count > 0 Then
            For l = 0 To m_recSelectOC.Rows.Count - 1
                strAccountNumber = EscapeQuotes(Trim(CStr(m_recSelectOC.Rows(l).Item("AccountNumber").ToString())))
                strOweTotal = Trim(CStr(m_recSelectOC.Rows(l).Item("OweTotal").ToString()))
                strSQL = "INSERT INTO Accounts2Print ("
                strSQL = strSQL & "AccountNumber, OnlineID, OweTotal, CreditorID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                ' The balance filter above keeps NULL and zero balances out, so CDec receives a
                ' number to convert. The Decimal is then turned back into text by concatenation
                ' and written inside quotes.
                strSQL = strSQL & ", '" & CDec(strOweTotal) & "'"
                strSQL = strSQL & ", '" & m_strCreditorID & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            Next
        End If
        ' The read returns every Accounts2Print row with this CreditorID and OnlineID, including
        ' the rows inserted just above. Its "Printo" tag pairs with m_recSelectPrintO, and it goes
        ' through ReadDataW rather than ReadData.
        strSQL = "SELECT Accounts2Print.* FROM Accounts2Print"
        strSQL = strSQL & " WHERE CreditorID = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Printo"
        ReadDataW()
        ' m_shoHasAcc is cleared first, so a value from an earlier call cannot survive when the
        ' creditor has no Accounts2Print rows.
        m_shoHasAcc = 0
        If m_recSelectPrintO.Rows.Count > 0 Then
            m_shoHasAcc = 1
            For l = 0 To m_recSelectPrintO.Rows.Count - 1
                ' strOweTotal read here is the balance copied into Accounts2Print. It is also the
                ' OweTotal written back to Payment1 for this account further down.
                strAccountNumber = EscapeQuotes(Trim(CStr(m_recSelectPrintO.Rows(l).Item("AccountNumber").ToString())))
                strOweTotal = Trim(CStr(m_recSelectPrintO.Rows(l).Item("OweTotal").ToString()))
                ' The lookup filters on AccountNumber and OnlineID only. The INSERT below writes
                ' m_strCreditorID into the CreditorID column of the rewritten row.
                strSQL = "SELECT Judgment.* FROM Judgment WHERE"
                strSQL = strSQL & " AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Print"
                ReadData()
                ' Without a Judgment row the Judgment rewrite is skipped, but the Payment1 and
                ' CreditorsPaid steps below still run for the account.
                If m_recSelectPrint.Rows.Count > 0 Then
                    ' Only Rows(0) is used. The m_str fields set here keep their values until the
                    ' next account with a Judgment row replaces them.
                    m_strCasenumber = Trim(m_recSelectPrint.Rows(0).Item("Casenumber").ToString())
                    m_strJC_Agreement_Name = Trim(CStr(m_recSelectPrint.Rows(0).Item("JC_Agreement_Name").ToString()))
                    m_strJD_Agreement_Name = Trim(CStr(m_recSelectPrint.Rows(0).Item("JD_Agreement_Name").ToString()))
                    m_strPNameLine1 = Trim(CStr(m_recSelectPrint.Rows(0).Item("PNameLine1").ToString()))
                    m_strPNameLine2 = Trim(CStr(m_recSelectPrint.Rows(0).Item("PNameLine2").ToString()))
                    m_strPNameLine3 = Trim(CStr(m_recSelectPrint.Rows(0).Item("PNameLine3").ToString()))
                    m_strPlain1Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Plain1Address").ToString()))
                    m_strPlain2Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Plain2Address").ToString()))
                    m_strPlain3Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Plain3Address").ToString()))
                    m_strDNameLine1 = Trim(CStr(m_recSelectPrint.Rows(0).Item("DNameLine1").ToString()))
                    m_strDNameLine2 = Trim(CStr(m_recSelectPrint.Rows(0).Item("DNameLine2").ToString()))
                    m_strDNameLine3 = Trim(CStr(m_recSelectPrint.Rows(0).Item("DNameLine3").ToString()))
                    m_strDef1Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Def1Address").ToString()))
                    m_strDef2Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Def2Address").ToString()))
                    m_strDef3Address = Trim(CStr(m_recSelectPrint.Rows(0).Item("Def3Address").ToString()))
                    m_strCourt = Trim(CStr(m_recSelectPrint.Rows(0).Item("Court").ToString()))
                    m_strCounty_Prefix = Trim(CStr(m_recSelectPrint.Rows(0).Item("County_Prefix").ToString()))
                    m_strCounty_Postfix = Trim(CStr(m_recSelectPrint.Rows(0).Item("County_Postfix").ToString()))
                    m_strCounty = Trim(CStr(m_recSelectPrint.Rows(0).Item("County").ToString()))
                    m_strCountyUpperCase = Trim(CStr(m_recSelectPrint.Rows(0).Item("CountyUpperCase").ToString()))
                    m_strState = Trim(CStr(m_recSelectPrint.Rows(0).Item("State").ToString()))
                    strAmount = Trim(CStr(m_recSelectPrint.Rows(0).Item("Amount").ToString()))
                    ' Fields that go into the INSERT directly are escaped as they are read, while
                    ' the m_str fields are stored trimmed and escaped when the INSERT is built, so
                    ' no value is escaped twice.
                    strAwardDate = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("AwardDate").ToString())))
                    strInterestDate = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("InterestDate").ToString())))
                    strAPR = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("APR").ToString())))
                    strCourtCost = Trim(CStr(m_recSelectPrint.Rows(0).Item("CourtCost").ToString()))
                    strOJCFees = Trim(CStr(m_recSelectPrint.Rows(0).Item("OJCFees").ToString()))
                    strJC_Fee = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("JC_Fee").ToString())))
                    strMy_Fee = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("My_Fee").ToString())))
                    strClosedDate = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("ClosedDate").ToString())))
                    strSatisfiedDate = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("SatisfiedDate").ToString())))
                    m_strReasonForClose = Trim(CStr(m_recSelectPrint.Rows(0).Item("ReasonForClose").ToString()))
                    strPurged = Trim(CStr(m_recSelectPrint.Rows(0).Item("Purged").ToString()))
                    strSolicitation = Trim(CStr(m_recSelectPrint.Rows(0).Item("Solicitation").ToString()))
                    strJAccountStatus = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("AccountStatus").ToString())))
                    strJAccountSubStatus = EscapeQuotes(Trim(CStr(m_recSelectPrint.Rows(0).Item("AccountSubStatus").ToString())))
                    ' An empty Amount, CourtCost or OJCFees, which is what a NULL column renders
                    ' through ToString, becomes "0" so that FormatCurrency below has a number to
                    ' format.
                    If strAmount = "" Then strAmount = "0"
                    If strCourtCost = "" Then strCourtCost = "0"
                    If strOJCFees = "" Then strOJCFees = "0"
                    ' FormatCurrency uses the current culture. Under en-US a stored 1500 becomes
                    ' "$1,500.00" and the default "0" becomes "$0.00", and that formatted text is
                    ' what the INSERT writes.
                    strAmount = FormatCurrency(strAmount)
                    strCourtCost = FormatCurrency(strCourtCost)
                    strOJCFees = FormatCurrency(strOJCFees)
                    ' CheckAccount runs after the Judgment fields are loaded and before the
                    ' DELETE, so the INSERT writes the m_str fields as they stand once it returns.
                    CheckAccount()
                    ' The DELETE matches every Judgment row of the account in this OnlineID, and
                    ' the INSERT then writes a single row back.
                    strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                    ' The 39 columns listed here, from AccountNumber to OnlineID, must match the
                    ' VALUES that follow one for one and in order. Any Judgment column not named
                    ' here is not carried over from the deleted row.
                    strSQL = "INSERT INTO Judgment ("
                    strSQL = strSQL & "AccountNumber, Casenumber, JC_Agreement_Name,"
                    strSQL = strSQL & " JD_Agreement_Name, PNameLine1, PNameLine2,"
                    strSQL = strSQL & " PNameLine3, Plain1Address, Plain2Address,"
                    strSQL = strSQL & " Plain3Address, DNameLine1, DNameLine2,"
                    strSQL = strSQL & " DNameLine3, Def1Address, Def2Address,"
                    strSQL = strSQL & " Def3Address, Court, County_Prefix, County_Postfix,"
                    strSQL = strSQL & " County, CountyUpperCase, State, Amount,"
                    strSQL = strSQL & " AwardDate, InterestDate, APR, CourtCost,"
                    strSQL = strSQL & " OJCFees, JC_Fee, My_Fee, CreditorID,"
                    strSQL = strSQL & " ClosedDate, SatisfiedDate, ReasonForClose,"
                    strSQL = strSQL & " Purged, Solicitation, AccountStatus,"
                    strSQL = strSQL & " AccountSubStatus, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strAccountNumber & "'"
                    ' Each m_str field passes through EscapeQuotes here, because they were stored
                    ' only trimmed when read.
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCasenumber) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strJC_Agreement_Name) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strJD_Agreement_Name) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPNameLine1) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPNameLine2) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPNameLine3) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPlain1Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPlain2Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strPlain3Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDNameLine1) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDNameLine2) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDNameLine3) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDef1Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDef2Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strDef3Address) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCourt) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCounty_Prefix) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCounty_Postfix) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCounty) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strCountyUpperCase) & "'"
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strState) & "'"
                    ' Amount, CourtCost and OJCFees go in as quoted currency text from
                    ' FormatCurrency. AwardDate, InterestDate, APR and the two fee fields go in as
                    ' read: escaped, but not formatted.
                    strSQL = strSQL & ", '" & strAmount & "'"
                    strSQL = strSQL & ", '" & strAwardDate & "'"
                    strSQL = strSQL & ", '" & strInterestDate & "'"
                    strSQL = strSQL & ", '" & strAPR & "'"
                    strSQL = strSQL & ", '" & strCourtCost & "'"
                    strSQL = strSQL & ", '" & strOJCFees & "'"
                    strSQL = strSQL & ", '" & strJC_Fee & "'"
                    strSQL = strSQL & ", '" & strMy_Fee & "'"
                    strSQL = strSQL & ", '" & m_strCreditorID & "'"
                    ' Comparing with > "" is true for any non-empty string. A blank ClosedDate is
                    ' therefore written as the keyword Null rather than an empty quoted literal,
                    ' and SatisfiedDate below follows the same rule. AwardDate and InterestDate
                    ' have no such test.
                    If strClosedDate > "" Then
                        strSQL = strSQL & ", '" & strClosedDate & "'"
                    Else
                        strSQL = strSQL & ", Null"
                    End If
                    If strSatisfiedDate > "" Then
                        strSQL = strSQL & ", '" & strSatisfiedDate & "'"
                    Else
                        strSQL = strSQL & ", Null"
                    End If
                    strSQL = strSQL & ", '" & EscapeQuotes(m_strReasonForClose) & "'"
                    ' Purged and Solicitation are written as unquoted True or False. If the column
                    ' holds a Boolean, its ToString gives "True", which UCase turns into "TRUE"
                    ' for the match. Anything else, including the empty text of a NULL, is written
                    ' as False.
                    If UCase(strPurged) = "TRUE" Then
                        strSQL = strSQL & ", True"
                    Else
                        strSQL = strSQL & ", False"
                    End If
                    If UCase(strSolicitation) = "TRUE" Then
                        strSQL = strSQL & ", True"
                    Else
                        strSQL = strSQL & ", False"
                    End If
                    ' AccountStatus and AccountSubStatus were escaped when read, so they are
                    ' concatenated as they are.
                    strSQL = strSQL & ", '" & strJAccountStatus & "'"
                    strSQL = strSQL & ", '" & strJAccountSubStatus & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                End If

                ' Update accounts with current Balance
                strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "P"
                ' The tag "P" pairs with m_recSelectP, and every Payment1 row found for the
                ' account is handled in the loop below.
                ReadData()
                ' Each pass deletes all Payment1 rows of the account and inserts the row read at
                ' index k. The values come from the m_recSelectP rows read before the loop
                ' started.
                If m_recSelectP.Rows.Count > 0 Then
                    For k = 0 To m_recSelectP.Rows.Count - 1
                        strCurrentPrincipal = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentPrincipal").ToString()))
                        strCurrentInterest = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentInterest").ToString()))
                        strCurrentRecoveryFees = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentRecoveryFees").ToString()))
                        strCurrentOJCFees = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentOJCFees").ToString()))
                        strCurrentCourtCosts = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentCourtCosts").ToString()))
                        strCurrentBalance = Trim(CStr(m_recSelectP.Rows(k).Item("CurrentBalance").ToString()))
                        ' PerDiem and InterestStartDate are escaped and written as quoted text as
                        ' they are, with no zero default, so an empty value reaches the INSERT as
                        ' ''.
                        strPerDiem = EscapeQuotes(Trim(CStr(m_recSelectP.Rows(k).Item("PerDiem").ToString())))
                        strInterestStartDate = EscapeQuotes(Trim(CStr(m_recSelectP.Rows(k).Item("InterestStartDate").ToString())))
                        ' The LastDate fields stay unescaped text here. They are parsed with CDate
                        ' only when non-empty, at insert time.
                        strLastDate1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastDate1").ToString()))
                        strLastDate2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastDate2").ToString()))
                        strLastDate3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastDate3").ToString()))
                        strLastDate4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastDate4").ToString()))
                        strLastDate5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastDate5").ToString()))
                        strLastPayment1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastPayment1").ToString()))
                        strLastPayment2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastPayment2").ToString()))
                        strLastPayment3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastPayment3").ToString()))
                        strLastPayment4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastPayment4").ToString()))
                        strLastPayment5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastPayment5").ToString()))
                        strLastRebate1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRebate1").ToString()))
                        strLastRebate2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRebate2").ToString()))
                        strLastRebate3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRebate3").ToString()))
                        strLastRebate4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRebate4").ToString()))
                        strLastRebate5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRebate5").ToString()))
                        strLastRecoveryFees1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRecoveryFees1").ToString()))
                        strLastRecoveryFees2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRecoveryFees2").ToString()))
                        strLastRecoveryFees3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRecoveryFees3").ToString()))
                        strLastRecoveryFees4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRecoveryFees4").ToString()))
                        strLastRecoveryFees5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastRecoveryFees5").ToString()))
                        strLastCreditorFees1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCreditorFees1").ToString()))
                        strLastCreditorFees2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCreditorFees2").ToString()))
                        strLastCreditorFees3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCreditorFees3").ToString()))
                        strLastCreditorFees4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCreditorFees4").ToString()))
                        strLastCreditorFees5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCreditorFees5").ToString()))
                        strLastCourtCosts1 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtCosts1").ToString()))
                        strLastCourtCosts2 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtCosts2").ToString()))
                        strLastCourtCosts3 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtCosts3").ToString()))
                        strLastCourtCosts4 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtCosts4").ToString()))
                        strLastCourtCosts5 = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtCosts5").ToString()))
                        strLastInterestOwed = Trim(CStr(m_recSelectP.Rows(k).Item("LastInterestOwed").ToString()))
                        strLastPrincipalOwed = Trim(CStr(m_recSelectP.Rows(k).Item("LastPrincipalOwed").ToString()))
                        strLastCourtOwed = Trim(CStr(m_recSelectP.Rows(k).Item("LastCourtOwed").ToString()))
                        strSavedPayments = Trim(CStr(m_recSelectP.Rows(k).Item("SavedPayments").ToString()))
                        strSavedRebates = Trim(CStr(m_recSelectP.Rows(k).Item("SavedRebates").ToString()))
                        strSavedRecoveryFees = Trim(CStr(m_recSelectP.Rows(k).Item("SavedRecoveryFees").ToString()))
                        strSavedCreditorFees = Trim(CStr(m_recSelectP.Rows(k).Item("SavedCreditorFees").ToString()))
                        strSavedCourtCosts = Trim(CStr(m_recSelectP.Rows(k).Item("SavedCourtCosts").ToString()))
                        strSavedInterest = Trim(CStr(m_recSelectP.Rows(k).Item("SavedInterest").ToString()))
                        strPaidTotal = Trim(CStr(m_recSelectP.Rows(k).Item("PaidTotal").ToString()))
                        strGrossInterest = Trim(CStr(m_recSelectP.Rows(k).Item("GrossInterest").ToString()))
                        strInterestPaid2Date = Trim(CStr(m_recSelectP.Rows(k).Item("InterestPaid2Date").ToString()))
                        strPrincipalPaid2Date = Trim(CStr(m_recSelectP.Rows(k).Item("PrincipalPaid2Date").ToString()))
                        strTotalPayments = Trim(CStr(m_recSelectP.Rows(k).Item("TotalPayments").ToString()))
                        strCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("CostsFeesExpenses").ToString()))
                        strAdjCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjCostsFeesExpenses").ToString()))
                        strCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("CostsExpenses").ToString()))
                        strAdjCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjCostsExpenses").ToString()))
                        strOwedCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("OwedCostsFeesExpenses").ToString()))
                        strAdjOwedCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjOwedCostsFeesExpenses").ToString()))
                        strOwedCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("OwedCostsExpenses").ToString()))
                        strAdjOwedCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjOwedCostsExpenses").ToString()))
                        strPaidCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("PaidCostsFeesExpenses").ToString()))
                        strAdjPaidCostsFeesExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjPaidCostsFeesExpenses").ToString()))
                        strPaidCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("PaidCostsExpenses").ToString()))
                        strAdjPaidCostsExpenses = Trim(CStr(m_recSelectP.Rows(k).Item("AdjPaidCostsExpenses").ToString()))
                        ' Each amount field that is empty, as a NULL column renders, is set to "0"
                        ' so that FormatCurrency below receives a number. The LastDate, PerDiem
                        ' and InterestStartDate fields are not in this list.
                        If strCurrentPrincipal = "" Then strCurrentPrincipal = "0"
                        If strCurrentInterest = "" Then strCurrentInterest = "0"
                        If strCurrentRecoveryFees = "" Then strCurrentRecoveryFees = "0"
                        If strCurrentOJCFees = "" Then strCurrentOJCFees = "0"
                        If strCurrentCourtCosts = "" Then strCurrentCourtCosts = "0"
                        If strCurrentBalance = "" Then strCurrentBalance = "0"
                        If strLastPayment1 = "" Then strLastPayment1 = "0"
                        If strLastPayment2 = "" Then strLastPayment2 = "0"
                        If strLastPayment3 = "" Then strLastPayment3 = "0"
                        If strLastPayment4 = "" Then strLastPayment4 = "0"
                        If strLastPayment5 = "" Then strLastPayment5 = "0"
                        If strLastRebate1 = "" Then strLastRebate1 = "0"
                        If strLastRebate2 = "" Then strLastRebate2 = "0"
                        If strLastRebate3 = "" Then strLastRebate3 = "0"
                        If strLastRebate4 = "" Then strLastRebate4 = "0"
                        If strLastRebate5 = "" Then strLastRebate5 = "0"
                        If strLastRecoveryFees1 = "" Then strLastRecoveryFees1 = "0"
                        If strLastRecoveryFees2 = "" Then strLastRecoveryFees2 = "0"
                        If strLastRecoveryFees3 = "" Then strLastRecoveryFees3 = "0"
                        If strLastRecoveryFees4 = "" Then strLastRecoveryFees4 = "0"
                        If strLastRecoveryFees5 = "" Then strLastRecoveryFees5 = "0"
                        If strLastCreditorFees1 = "" Then strLastCreditorFees1 = "0"
                        If strLastCreditorFees2 = "" Then strLastCreditorFees2 = "0"
                        If strLastCreditorFees3 = "" Then strLastCreditorFees3 = "0"
                        If strLastCreditorFees4 = "" Then strLastCreditorFees4 = "0"
                        If strLastCreditorFees5 = "" Then strLastCreditorFees5 = "0"
                        If strLastCourtCosts1 = "" Then strLastCourtCosts1 = "0"
                        If strLastCourtCosts2 = "" Then strLastCourtCosts2 = "0"
                        If strLastCourtCosts3 = "" Then strLastCourtCosts3 = "0"
                        If strLastCourtCosts4 = "" Then strLastCourtCosts4 = "0"
                        If strLastCourtCosts5 = "" Then strLastCourtCosts5 = "0"
                        If strLastInterestOwed = "" Then strLastInterestOwed = "0"
                        If strLastPrincipalOwed = "" Then strLastPrincipalOwed = "0"
                        If strLastCourtOwed = "" Then strLastCourtOwed = "0"
                        If strSavedPayments = "" Then strSavedPayments = "0"
                        If strSavedRebates = "" Then strSavedRebates = "0"
                        If strSavedRecoveryFees = "" Then strSavedRecoveryFees = "0"
                        If strSavedCreditorFees = "" Then strSavedCreditorFees = "0"
                        If strSavedCourtCosts = "" Then strSavedCourtCosts = "0"
                        If strSavedInterest = "" Then strSavedInterest = "0"
                        ' strOweTotal is not read from the Payment1 row. It holds the value taken
                        ' from the current Accounts2Print row, so Payment1.OweTotal is written
                        ' from that copy.
                        If strOweTotal = "" Then strOweTotal = "0"
                        If strPaidTotal = "" Then strPaidTotal = "0"
                        If strGrossInterest = "" Then strGrossInterest = "0"
                        If strInterestPaid2Date = "" Then strInterestPaid2Date = "0"
                        If strPrincipalPaid2Date = "" Then strPrincipalPaid2Date = "0"
                        If strTotalPayments = "" Then strTotalPayments = "0"
                        If strCostsFeesExpenses = "" Then strCostsFeesExpenses = "0"
                        If strAdjCostsFeesExpenses = "" Then strAdjCostsFeesExpenses = "0"
                        If strCostsExpenses = "" Then strCostsExpenses = "0"
                        If strAdjCostsExpenses = "" Then strAdjCostsExpenses = "0"
                        If strOwedCostsFeesExpenses = "" Then strOwedCostsFeesExpenses = "0"
                        If strAdjOwedCostsFeesExpenses = "" Then strAdjOwedCostsFeesExpenses = "0"
                        If strOwedCostsExpenses = "" Then strOwedCostsExpenses = "0"
                        If strAdjOwedCostsExpenses = "" Then strAdjOwedCostsExpenses = "0"
                        If strPaidCostsFeesExpenses = "" Then strPaidCostsFeesExpenses = "0"
                        If strAdjPaidCostsFeesExpenses = "" Then strAdjPaidCostsFeesExpenses = "0"
                        If strPaidCostsExpenses = "" Then strPaidCostsExpenses = "0"
                        If strAdjPaidCostsExpenses = "" Then strAdjPaidCostsExpenses = "0"
                        ' Each amount becomes culture-formatted currency text, for example 12.5
                        ' becomes "$12.50" under en-US, and that text is what the INSERT writes
                        ' inside each quoted value.
                        strCurrentPrincipal = FormatCurrency(strCurrentPrincipal)
                        strCurrentInterest = FormatCurrency(strCurrentInterest)
                        strCurrentRecoveryFees = FormatCurrency(strCurrentRecoveryFees)
                        strCurrentOJCFees = FormatCurrency(strCurrentOJCFees)
                        strCurrentCourtCosts = FormatCurrency(strCurrentCourtCosts)
                        strCurrentBalance = FormatCurrency(strCurrentBalance)
                        strLastPayment1 = FormatCurrency(strLastPayment1)
                        strLastPayment2 = FormatCurrency(strLastPayment2)
                        strLastPayment3 = FormatCurrency(strLastPayment3)
                        strLastPayment4 = FormatCurrency(strLastPayment4)
                        strLastPayment5 = FormatCurrency(strLastPayment5)
                        strLastRebate1 = FormatCurrency(strLastRebate1)
                        strLastRebate2 = FormatCurrency(strLastRebate2)
                        strLastRebate3 = FormatCurrency(strLastRebate3)
                        strLastRebate4 = FormatCurrency(strLastRebate4)
                        strLastRebate5 = FormatCurrency(strLastRebate5)
                        strLastRecoveryFees1 = FormatCurrency(strLastRecoveryFees1)
                        strLastRecoveryFees2 = FormatCurrency(strLastRecoveryFees2)
                        strLastRecoveryFees3 = FormatCurrency(strLastRecoveryFees3)
                        strLastRecoveryFees4 = FormatCurrency(strLastRecoveryFees4)
                        strLastRecoveryFees5 = FormatCurrency(strLastRecoveryFees5)
                        strLastCreditorFees1 = FormatCurrency(strLastCreditorFees1)
                        strLastCreditorFees2 = FormatCurrency(strLastCreditorFees2)
                        strLastCreditorFees3 = FormatCurrency(strLastCreditorFees3)
                        strLastCreditorFees4 = FormatCurrency(strLastCreditorFees4)
                        strLastCreditorFees5 = FormatCurrency(strLastCreditorFees5)
                        strLastCourtCosts1 = FormatCurrency(strLastCourtCosts1)
                        strLastCourtCosts2 = FormatCurrency(strLastCourtCosts2)
                        strLastCourtCosts3 = FormatCurrency(strLastCourtCosts3)
                        strLastCourtCosts4 = FormatCurrency(strLastCourtCosts4)
                        strLastCourtCosts5 = FormatCurrency(strLastCourtCosts5)
                        strLastInterestOwed = FormatCurrency(strLastInterestOwed)
                        strLastPrincipalOwed = FormatCurrency(strLastPrincipalOwed)
                        strLastCourtOwed = FormatCurrency(strLastCourtOwed)
                        strSavedPayments = FormatCurrency(strSavedPayments)
                        strSavedRebates = FormatCurrency(strSavedRebates)
                        strSavedRecoveryFees = FormatCurrency(strSavedRecoveryFees)
                        strSavedCreditorFees = FormatCurrency(strSavedCreditorFees)
                        strSavedCourtCosts = FormatCurrency(strSavedCourtCosts)
                        strSavedInterest = FormatCurrency(strSavedInterest)
                        strOweTotal = FormatCurrency(strOweTotal)
                        strPaidTotal = FormatCurrency(strPaidTotal)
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
                        ' The DELETE matches on AccountNumber and OnlineID, so every Payment1 row
                        ' of the account in this OnlineID goes before the single INSERT below.
                        strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteDataW()
                        ' The 68 columns named here must match the VALUES below one for one and in
                        ' order. OnlineID sits between PaidTotal and GrossInterest, and CreditorID
                        ' comes last. Any Payment1 column not named here is not carried over from
                        ' the deleted row.
                        strSQL = "INSERT INTO Payment1 ("
                        strSQL = strSQL & "AccountNumber, CurrentPrincipal,"
                        strSQL = strSQL & " CurrentInterest, CurrentRecoveryFees,"
                        strSQL = strSQL & " CurrentOJCFees, CurrentCourtCosts,"
                        strSQL = strSQL & " CurrentBalance, PerDiem, InterestStartDate,"
                        strSQL = strSQL & " LastDate1, LastDate2, LastDate3, LastDate4,"
                        strSQL = strSQL & " LastDate5, LastPayment1, LastPayment2,"
                        strSQL = strSQL & " LastPayment3, LastPayment4, LastPayment5,"
                        strSQL = strSQL & " LastRebate1, LastRebate2, LastRebate3,"
                        strSQL = strSQL & " LastRebate4, LastRebate5, LastRecoveryFees1,"
                        strSQL = strSQL & " LastRecoveryFees2, LastRecoveryFees3, LastRecoveryFees4,"
                        strSQL = strSQL & " LastRecoveryFees5, LastCreditorFees1, LastCreditorFees2,"
                        strSQL = strSQL & " LastCreditorFees3, LastCreditorFees4, LastCreditorFees5,"
                        strSQL = strSQL & " LastCourtCosts1, LastCourtCosts2, LastCourtCosts3,"
                        strSQL = strSQL & " LastCourtCosts4, LastCourtCosts5, LastInterestOwed,"
                        strSQL = strSQL & " LastPrincipalOwed, LastCourtOwed, SavedPayments,"
                        strSQL = strSQL & " SavedRebates, SavedRecoveryFees, SavedCreditorFees,"
                        strSQL = strSQL & " SavedCourtCosts, SavedInterest,"
                        strSQL = strSQL & " OweTotal, PaidTotal,"
                        strSQL = strSQL & " OnlineID, GrossInterest,"
                        strSQL = strSQL & " InterestPaid2Date, PrincipalPaid2Date, TotalPayments,"
                        strSQL = strSQL & " CostsFeesExpenses, AdjCostsFeesExpenses,"
                        strSQL = strSQL & " CostsExpenses, AdjCostsExpenses,"
                        strSQL = strSQL & " OwedCostsFeesExpenses, AdjOwedCostsFeesExpenses,"
                        strSQL = strSQL & " OwedCostsExpenses, AdjOwedCostsExpenses,"
                        strSQL = strSQL & " PaidCostsFeesExpenses, AdjPaidCostsFeesExpenses,"
                        strSQL = strSQL & " PaidCostsExpenses, AdjPaidCostsExpenses, CreditorID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strAccountNumber & "'"
                        strSQL = strSQL & ", '" & strCurrentPrincipal & "'"
                        strSQL = strSQL & ", '" & strCurrentInterest & "'"
                        strSQL = strSQL & ", '" & strCurrentRecoveryFees & "'"
                        strSQL = strSQL & ", '" & strCurrentOJCFees & "'"
                        strSQL = strSQL & ", '" & strCurrentCourtCosts & "'"
                        strSQL = strSQL & ", '" & strCurrentBalance & "'"
                        strSQL = strSQL & ", '" & strPerDiem & "'"
                        strSQL = strSQL & ", '" & strInterestStartDate & "'"
                        ' A non-empty LastDate is parsed with CDate and concatenated back as text
                        ' in the current culture's date format, while an empty one is written as
                        ' the keyword NULL. The same pattern repeats for LastDate2 to LastDate5.
                        If strLastDate1 > "" Then
                            strSQL = strSQL & ", '" & CDate(strLastDate1) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If strLastDate2 > "" Then
                            strSQL = strSQL & ", '" & CDate(strLastDate2) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If strLastDate3 > "" Then
                            strSQL = strSQL & ", '" & CDate(strLastDate3) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If strLastDate4 > "" Then
                            strSQL = strSQL & ", '" & CDate(strLastDate4) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        If strLastDate5 > "" Then
                            strSQL = strSQL & ", '" & CDate(strLastDate5) & "'"
                        Else
                            strSQL = strSQL & ", NULL"
                        End If
                        strSQL = strSQL & ", '" & strLastPayment1 & "'"
                        strSQL = strSQL & ", '" & strLastPayment2 & "'"
                        strSQL = strSQL & ", '" & strLastPayment3 & "'"
                        strSQL = strSQL & ", '" & strLastPayment4 & "'"
                        strSQL = strSQL & ", '" & strLastPayment5 & "'"
                        strSQL = strSQL & ", '" & strLastRebate1 & "'"
                        strSQL = strSQL & ", '" & strLastRebate2 & "'"
                        strSQL = strSQL & ", '" & strLastRebate3 & "'"
                        strSQL = strSQL & ", '" & strLastRebate4 & "'"
                        strSQL = strSQL & ", '" & strLastRebate5 & "'"
                        strSQL = strSQL & ", '" & strLastRecoveryFees1 & "'"
                        strSQL = strSQL & ", '" & strLastRecoveryFees2 & "'"
                        strSQL = strSQL & ", '" & strLastRecoveryFees3 & "'"
                        strSQL = strSQL & ", '" & strLastRecoveryFees4 & "'"
                        strSQL = strSQL & ", '" & strLastRecoveryFees5 & "'"
                        strSQL = strSQL & ", '" & strLastCreditorFees1 & "'"
                        strSQL = strSQL & ", '" & strLastCreditorFees2 & "'"
                        strSQL = strSQL & ", '" & strLastCreditorFees3 & "'"
                        strSQL = strSQL & ", '" & strLastCreditorFees4 & "'"
                        strSQL = strSQL & ", '" & strLastCreditorFees5 & "'"
                        strSQL = strSQL & ", '" & strLastCourtCosts1 & "'"
                        strSQL = strSQL & ", '" & strLastCourtCosts2 & "'"
                        strSQL = strSQL & ", '" & strLastCourtCosts3 & "'"
                        strSQL = strSQL & ", '" & strLastCourtCosts4 & "'"
                        strSQL = strSQL & ", '" & strLastCourtCosts5 & "'"
                        strSQL = strSQL & ", '" & strLastInterestOwed & "'"
                        strSQL = strSQL & ", '" & strLastPrincipalOwed & "'"
                        strSQL = strSQL & ", '" & strLastCourtOwed & "'"
                        strSQL = strSQL & ", '" & strSavedPayments & "'"
                        strSQL = strSQL & ", '" & strSavedRebates & "'"
                        strSQL = strSQL & ", '" & strSavedRecoveryFees & "'"
                        strSQL = strSQL & ", '" & strSavedCreditorFees & "'"
                        strSQL = strSQL & ", '" & strSavedCourtCosts & "'"
                        strSQL = strSQL & ", '" & strSavedInterest & "'"
                        ' The OweTotal value here is the Accounts2Print copy held in strOweTotal,
                        ' after the currency formatting above.
                        strSQL = strSQL & ", '" & strOweTotal & "'"
                        strSQL = strSQL & ", '" & strPaidTotal & "'"
                        ' OnlineID is placed here, not at the end, to match its position between
                        ' PaidTotal and GrossInterest in the column list.
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & strGrossInterest & "'"
                        strSQL = strSQL & ", '" & strInterestPaid2Date & "'"
                        strSQL = strSQL & ", '" & strPrincipalPaid2Date & "'"
                        strSQL = strSQL & ", '" & strTotalPayments & "'"
                        strSQL = strSQL & ", '" & strCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strCostsExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjCostsExpenses & "'"
                        strSQL = strSQL & ", '" & strOwedCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjOwedCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strOwedCostsExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjOwedCostsExpenses & "'"
                        strSQL = strSQL & ", '" & strPaidCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjPaidCostsFeesExpenses & "'"
                        strSQL = strSQL & ", '" & strPaidCostsExpenses & "'"
                        strSQL = strSQL & ", '" & strAdjPaidCostsExpenses & "'"
                        ' CreditorID takes m_strCreditorID, so the rewritten Payment1 row carries
                        ' the creditor this method was run for.
                        strSQL = strSQL & ", '" & m_strCreditorID & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteDataW()
                    Next
                End If

                ' Don't get ones marked for delete
                strSQL = "SELECT PaymentDate, PaymentAmount, PaymentMemo FROM CreditorsPaid"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND CreditorID = '" & m_strCreditorID & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                ' Newest payments come first, so rows 0, 1 and 2 below are the three most recent
                ' for this account and creditor. Older rows are not used.
                strSQL = strSQL & " ORDER BY PaymentDate Desc;"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' The tag "1" pairs with m_recSelect1, which is read just below.
                m_strWhichRead = "1"
                ReadData()
                ' The three slots are cleared for each account. Otherwise values from a previous
                ' account could reach this account's insert when it has fewer than three payments.
                For k = 1 To 3
                    strDate(k) = ""
                    strAmount1(k) = ""
                    strMemo1(k) = ""
                Next k
                ' Slot k takes row k - 1 of the result only when that row exists. With two
                ' payments, slot 3 stays empty and is later written as a Null date, an empty
                ' amount and an empty memo.
                If m_recSelect1.Rows.Count > 0 Then
                    strDate(1) = Trim(CStr(m_recSelect1.Rows(0).Item("PaymentDate").ToString()))
                    strAmount1(1) = Trim(CStr(m_recSelect1.Rows(0).Item("PaymentAmount").ToString()))
                    strMemo1(1) = Trim(CStr(m_recSelect1.Rows(0).Item("PaymentMemo").ToString()))
                    ' Only the amount is formatted here. The date stays text until CDate parses it
                    ' for the insert, and the memo stays raw until the apostrophe pass below.
                    strAmount1(1) = FormatCurrency(strAmount1(1))
                    If m_recSelect1.Rows.Count > 1 Then
                        strDate(2) = Trim(CStr(m_recSelect1.Rows(1).Item("PaymentDate").ToString()))
                        strAmount1(2) = Trim(CStr(m_recSelect1.Rows(1).Item("PaymentAmount").ToString()))
                        strMemo1(2) = Trim(CStr(m_recSelect1.Rows(1).Item("PaymentMemo").ToString()))
                        strAmount1(2) = FormatCurrency(strAmount1(2))
                    End If
                    If m_recSelect1.Rows.Count > 2 Then
                        strDate(3) = Trim(CStr(m_recSelect1.Rows(2).Item("PaymentDate").ToString()))
                        strAmount1(3) = Trim(CStr(m_recSelect1.Rows(2).Item("PaymentAmount").ToString()))
                        strMemo1(3) = Trim(CStr(m_recSelect1.Rows(2).Item("PaymentMemo").ToString()))
                        strAmount1(3) = FormatCurrency(strAmount1(3))
                    End If
                    ' Memos are escaped here by hand rather than with EscapeQuotes: each
                    ' apostrophe is emitted twice. For example, "Rec'd" is walked one character at
                    ' a time, the apostrophe adds an extra one, and the result is "Rec''d". A memo
                    ' without an apostrophe, including an empty slot, is left unchanged.
                    For k = 1 To 3
                        strMemo = strMemo1(k)
                        If InStr(strMemo, "'") > 0 Then
                            ' strNewMemo is reset before each memo that contains an apostrophe, so
                            ' text from one memo never carries into the next.
                            strNewMemo = ""
                            For j = 1 To Len(strMemo)
                                strField = Mid(strMemo, j, 1)
                                If strField = "'" Then strNewMemo = strNewMemo & "'"
                                strNewMemo = strNewMemo & strField
                            Next
                            strMemo1(k) = strNewMemo
                        End If
                    Next k
                End If

                ' One row is added for each account, holding up to three payment dates, amounts
                ' and memos in slots 1 to 3, plus the OnlineID and CreditorID that scope it.
                strSQL = "INSERT INTO LastCreditorPayments (AccountNumber,"
                strSQL = strSQL & " CreditorDate1, CreditorDate2, CreditorDate3,"
                strSQL = strSQL & " PaymentAmount1, PaymentAmount2, PaymentAmount3,"
                strSQL = strSQL & " AppMemo1, AppMemo2, AppMemo3, OnlineID, CreditorID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'"
                ' A blank date slot becomes Null, and a filled one is parsed by CDate and written
                ' as text in the current culture's date format.
                If strDate(1) > "" Then
                    strSQL = strSQL & ", '" & CDate(strDate(1)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                If strDate(2) > "" Then
                    strSQL = strSQL & ", '" & CDate(strDate(2)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                If strDate(3) > "" Then
                    strSQL = strSQL & ", '" & CDate(strDate(3)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                ' The amounts were formatted as currency above, and empty slots are written as ''.
                ' The memos were escaped above, so they are inserted without another pass.
                strSQL = strSQL & ", '" & strAmount1(1) & "'"
                strSQL = strSQL & ", '" & strAmount1(2) & "'"
                strSQL = strSQL & ", '" & strAmount1(3) & "'"
                strSQL = strSQL & ", '" & strMemo1(1) & "'"
                strSQL = strSQL & ", '" & strMemo1(2) & "'"
                strSQL = strSQL & ", '" & strMemo1(3) & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & m_strCreditorID & "'"
                strSQL = strSQL & ");"
                ' The write connection is checked again before each per-account insert. A Closed
                ' or Broken state triggers GetConnectionW before WriteDataW runs the statement.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Doubles every apostrophe with Replace so that the value can sit inside a single-quoted SQL
    ''' literal. For example, it's becomes it''s, and a string without apostrophes comes back
    ''' unchanged. Each caller above escapes a given value once; running it twice would turn one
    ''' apostrophe into four.
    ''' </summary>
    Private Shared Function EscapeQuotes(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function
End Class
