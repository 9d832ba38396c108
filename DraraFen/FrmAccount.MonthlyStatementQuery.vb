' Copies the records of the creditor in m_strCreditorID. It empties LastCreditorPayments, then
' reads that creditor's Creditors rows, its Judgment accounts and each account's Payment1 rows,
' and for each row it deletes the match through the write connection and inserts it again from the
' values read. Each account then gets one LastCreditorPayments row with up to three of its newest
' CreditorsPaid payments. ReadData takes its SQL from m_strSQL and, judging by the reads that
' follow, fills the table named by m_strWhichRead, while WriteDataW runs m_strSQL. Row values are
' stored in form fields before CheckCreditor and CheckAccount run, and the inserts read them back
' afterwards.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are m_strCreditorID and the current
    ''' OnlineID from p_strOnlineID(p_shoDataBase), which every query here filters on and every
    ''' insert stamps into its row. The steps run in a fixed order: the table clear, then creditors,
    ''' then each account with its payment rows and its LastCreditorPayments row.
    ''' </summary>
    Private Sub Populate4Query()
        Dim strSQL As String
        ' lngRowCtr walks the outer Creditors and Judgment rows. lngRowCtr1 is reused for the
        ' inner Payment1 rows, the slot-clearing loop and the memo loop, and those loops run one
        ' after another inside each account, so they never share it at the same time.
        Dim lngRowCtr As Long
        Dim lngRowCtr1 As Long
        ' All row values are held as text. They are converted only where the INSERT needs a
        ' number, a date or a flag.
        Dim strAccountNumber As String
        Dim strCreditorID As String
        Dim strAmount As String
        Dim strAwardDate As String
        Dim strInterestDate As String
        Dim strAPR As String
        Dim strCourtCost As String
        Dim strOJCFees As String
        Dim strJC_Fee As String
        Dim strMy_Fee As String
        Dim strClosedDate As String
        Dim strSatisfiedDate As String
        Dim strPurged As String
        Dim strSolicitation As String
        Dim strAccountStatus As String
        Dim strPercentPrincipal As String
        Dim strPercentCreditorFees As String
        Dim strPercentCourtCosts As String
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
        ' Declared with upper bound 10, which gives slots 0 to 10. Only slots 1 to 3 are filled
        ' and written, one for each recent creditor payment.
        Dim aryCreditorDates(10) As String
        Dim aryCreditorPaymentAmounts(10) As String
        Dim aryCreditorAppMemo(10) As String
        ' delete last creditor payments
        strSQL = "DELETE LastCreditorPayments.* FROM LastCreditorPayments;"
        ' GetConnectionW is called only when the write connection is closed or broken. The same
        ' check comes before every WriteDataW below, so a connection that drops partway through
        ' the loops is handled before the next write.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' Refreshed before every ReadData and WriteDataW in this method, so the recorded line
        ' always belongs to the statement about to run rather than to an earlier one.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The DELETE has no WHERE clause, so LastCreditorPayments is emptied for every OnlineID,
        ' not only the current one.
        m_strSQL = strSQL
        WriteDataW()
        ' delete and recreate creditor
        strSQL = "SELECT Creditors.* FROM Creditors WHERE IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' With "Print", the rows from ReadData are read back from m_recSelectPrint in the loop
        ' below.
        m_strWhichRead = "Print"
        ReadData()
        ' With no matching creditor, the loop is skipped and no Creditors row is deleted or
        ' written. The Judgment step below still runs.
        If m_recSelectPrint.Rows.Count > 0 Then
            For lngRowCtr = 0 To m_recSelectPrint.Rows.Count - 1
                strCreditorID = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("IDNumber").ToString)
                ' The creditor's fields go into form-level m_strC_ fields rather than locals. That
                ' way CheckCreditor, called next, runs with them in place, and the INSERT reads
                ' them afterwards.
                m_strC_CreditorsIDName = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_CreditorsIDName").ToString)
                m_strC_PrimaryLastName = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryLastName").ToString)
                m_strC_PrimaryFirstName = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryFirstName").ToString)
                m_strC_PrimaryMailname = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryMailname").ToString)
                m_strC_PrimaryMailname2 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryMailname2").ToString)
                m_strC_PrimaryEmail = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryEmail").ToString)
                m_strC_PrimaryPhone1 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryPhone1").ToString)
                m_strC_PrimaryPhone2 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryPhone2").ToString)
                m_strC_PrimaryAddress1 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryAddress1").ToString)
                m_strC_PrimaryAddress2 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryAddress2").ToString)
                m_strC_PrimaryCity = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryCity").ToString)
                m_strC_PrimaryState = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryState").ToString)
                m_strC_PrimaryZip = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("C_PrimaryZip").ToString)
                ' Runs after all m_strC_ fields are loaded and before the DELETE. Whatever it
                ' leaves in those fields is what the INSERT below writes.
                CheckCreditor()
                ' The DELETE matches on IDNumber and OnlineID only, without the NeedDelete filter
                ' used in the SELECT. It therefore also removes rows of that ID that are marked
                ' for deletion.
                strSQL = "DELETE FROM Creditors WHERE IDNumber = '" & strCreditorID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
                ' Column names and the values appended below are paired by position. A column
                ' added here needs its value added at the same place in the VALUES list. The ID
                ' written is strCreditorID from the row, not m_strCreditorID.
                strSQL = "INSERT INTO Creditors ("
                strSQL = strSQL & "IDNumber, C_CreditorsIDName, C_PrimaryLastName,"
                strSQL = strSQL & " C_PrimaryFirstName, C_PrimaryMailname,"
                strSQL = strSQL & " C_PrimaryMailname2, C_PrimaryEmail,"
                strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2,"
                strSQL = strSQL & " C_PrimaryAddress1, C_PrimaryAddress2,"
                strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
                strSQL = strSQL & " OnlineID"
                strSQL = strSQL & ") VALUES ("
                ' Every value is wrapped in single quotes as text, so an empty field is written as
                ' an empty string, not NULL.
                strSQL = strSQL & "'" & strCreditorID & "'"
                strSQL = strSQL & ", '" & m_strC_CreditorsIDName & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryLastName & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryFirstName & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryMailname & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryMailname2 & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryEmail & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryPhone1 & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryPhone2 & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryAddress1 & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryAddress2 & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryCity & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryState & "'"
                strSQL = strSQL & ", '" & m_strC_PrimaryZip & "'"
                ' OnlineID is the last column and closes both the VALUES list and the statement.
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
            Next
        End If
        ' delete and recreate account
        strSQL = "SELECT Judgment.* FROM Judgment WHERE CreditorID = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Reusing "Print" replaces the creditor rows, which are no longer needed. Inside the loop
        ' the reads use "P" and "1" and take their rows from m_recSelectP and m_recSelect1, so
        ' m_recSelectPrint keeps the account rows this loop walks.
        m_strWhichRead = "Print"
        ReadData()
        ' Each Judgment row is handled in full before the next one starts: first the account, then
        ' its Payment1 rows, then its LastCreditorPayments row.
        If m_recSelectPrint.Rows.Count > 0 Then
            For lngRowCtr = 0 To m_recSelectPrint.Rows.Count - 1
                strAccountNumber = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("AccountNumber").ToString)
                strCreditorID = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("CreditorID").ToString)
                ' Text columns of the account are held in form-level m_str fields. Amounts, dates
                ' and flags stay in locals. CheckAccount, called below, runs after both sets are
                ' filled.
                m_strCaseNumber = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Casenumber").ToString)
                m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("JC_Agreement_Name").ToString)
                m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("JD_Agreement_Name").ToString)
                m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PNameLine1").ToString)
                m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PNameLine2").ToString)
                m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PNameLine3").ToString)
                m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Plain1Address").ToString)
                m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Plain2Address").ToString)
                m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Plain3Address").ToString)
                m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("DNameLine1").ToString)
                m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("DNameLine2").ToString)
                m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("DNameLine3").ToString)
                m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Def1Address").ToString)
                m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Def2Address").ToString)
                m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Def3Address").ToString)
                m_strCOURT = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Court").ToString)
                m_strCourtAddress = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("CourtAddress").ToString)
                m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("County_Prefix").ToString)
                m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("County_Postfix").ToString)
                m_strCOUNTY = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("County").ToString)
                m_strSTATE = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("State").ToString)
                ' These stay local because they are formatted, converted or turned into literals
                ' before going into the INSERT.
                strAmount = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Amount").ToString)
                strAwardDate = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("AwardDate").ToString)
                strInterestDate = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("InterestDate").ToString)
                strAPR = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("APR").ToString)
                strCourtCost = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("CourtCost").ToString)
                strOJCFees = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("OJCFees").ToString)
                strJC_Fee = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("JC_Fee").ToString)
                strMy_Fee = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("My_Fee").ToString)
                strClosedDate = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("ClosedDate").ToString)
                strSatisfiedDate = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("SatisfiedDate").ToString)
                m_strReasonForClose = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("ReasonForClose").ToString)
                strPurged = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Purged").ToString)
                strSolicitation = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("Solicitation").ToString)
                strAccountStatus = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("AccountStatus").ToString)
                strPercentPrincipal = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PercentPrincipal").ToString)
                strPercentCreditorFees = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PercentCreditorFees").ToString)
                strPercentCourtCosts = Trim(m_recSelectPrint.Rows(lngRowCtr).Item("PercentCourtCosts").ToString)
                ' An empty Amount, CourtCost or OJCFees becomes "$0.00", and this includes a
                ' DBNull column, which ToString turns into "". The default is needed because CDec
                ' in the INSERT below fails on an empty string.
                If strAmount = "" Then strAmount = "$0.00"
                If strCourtCost = "" Then strCourtCost = "$0.00"
                If strOJCFees = "" Then strOJCFees = "$0.00"
                ' Called after every account value is loaded and before the DELETE. Any change it
                ' makes to the m_str fields therefore reaches the INSERT.
                CheckAccount()
                ' The account row is deleted by AccountNumber and OnlineID first and then
                ' inserted. With this order, the account is left holding the row built below.
                strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
                ' Lists 44 columns, matched by position with the 44 values appended below.
                strSQL = "INSERT INTO Judgment ("
                strSQL = strSQL & "AccountNumber, Casenumber, JC_Agreement_Name,"
                strSQL = strSQL & " JD_Agreement_Name, PNameLine1, PNameLine2,"
                strSQL = strSQL & " PNameLine3, Plain1Address, Plain2Address,"
                strSQL = strSQL & " Plain3Address, DNameLine1, DNameLine2,"
                strSQL = strSQL & " DNameLine3, Def1Address, Def2Address,"
                strSQL = strSQL & " Def3Address, Court, CourtUpperCase, CourtAddress,"
                strSQL = strSQL & " County_Prefix, County_Postfix, County,"
                strSQL = strSQL & " CountyUpperCase, State, StateUpperCase, Amount,"
                strSQL = strSQL & " AwardDate, InterestDate, APR, CourtCost,"
                strSQL = strSQL & " OJCFees, JC_Fee, My_Fee, CreditorID,"
                strSQL = strSQL & " ClosedDate, SatisfiedDate, ReasonForClose,"
                strSQL = strSQL & " Purged, Solicitation, AccountStatus,"
                strSQL = strSQL & " PercentPrincipal, PercentCreditorFees,"
                strSQL = strSQL & " PercentCourtCosts, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'"
                strSQL = strSQL & ", '" & m_strCaseNumber & "'"
                strSQL = strSQL & ", '" & m_strJC_Agreement_Name & "'"
                strSQL = strSQL & ", '" & m_strJD_Agreement_Name & "'"
                strSQL = strSQL & ", '" & m_strPNAMELINE1 & "'"
                strSQL = strSQL & ", '" & m_strPNAMELINE2 & "'"
                strSQL = strSQL & ", '" & m_strPNAMELINE3 & "'"
                strSQL = strSQL & ", '" & m_strPLAIN1ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strPLAIN2ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strPLAIN3ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strDNAMELINE1 & "'"
                strSQL = strSQL & ", '" & m_strDNAMELINE2 & "'"
                strSQL = strSQL & ", '" & m_strDNAMELINE3 & "'"
                strSQL = strSQL & ", '" & m_strDEF1ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strDEF2ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strDEF3ADDRESS & "'"
                strSQL = strSQL & ", '" & m_strCOURT & "'"
                ' CourtUpperCase, CountyUpperCase and StateUpperCase are built here with UCase
                ' rather than read from the row, so they always follow Court, County and State.
                ' For example, a court read as "Circuit Court" is also stored as "CIRCUIT COURT".
                strSQL = strSQL & ", '" & UCase(m_strCOURT) & "'"
                strSQL = strSQL & ", '" & m_strCourtAddress & "'"
                strSQL = strSQL & ", '" & m_strCOUNTY_PREFIX & "'"
                strSQL = strSQL & ", '" & m_strCOUNTY_POSTFIX & "'"
                strSQL = strSQL & ", '" & m_strCOUNTY & "'"
                strSQL = strSQL & ", '" & UCase(m_strCOUNTY) & "'"
                strSQL = strSQL & ", '" & m_strSTATE & "'"
                strSQL = strSQL & ", '" & UCase(m_strSTATE) & "'"
                ' With -1 digits, FormatCurrency uses the regional default number of decimals and
                ' the default settings for leading digit, parentheses and grouping. An Amount of
                ' "1234.5" is written as "$1,234.50" under en-US. Text that CDec cannot parse
                ' raises an error here.
                strSQL = strSQL & ", '" & FormatCurrency(CDec(strAmount), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                ' Dates, APR and the two fee columns are copied as the trimmed text read from the
                ' row, with no reformatting, unlike the three money columns.
                strSQL = strSQL & ", '" & strAwardDate & "'"
                strSQL = strSQL & ", '" & strInterestDate & "'"
                strSQL = strSQL & ", '" & strAPR & "'"
                strSQL = strSQL & ", '" & FormatCurrency(CDec(strCourtCost), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                strSQL = strSQL & ", '" & FormatCurrency(CDec(strOJCFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                strSQL = strSQL & ", '" & strJC_Fee & "'"
                strSQL = strSQL & ", '" & strMy_Fee & "'"
                strSQL = strSQL & ", '" & strCreditorID & "'"
                ' Comparing with > "" is true for any non-empty text. A filled date is copied in
                ' quotes, and an empty or DBNull one becomes an unquoted Null.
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
                strSQL = strSQL & ", '" & m_strReasonForClose & "'"
                ' A Boolean column reads back as "True" or "False" through ToString. Only a
                ' case-insensitive "TRUE" gives the unquoted literal True. Anything else,
                ' including an empty value, gives False.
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
                ' The status and the three percent columns are copied as quoted text, exactly as
                ' read.
                strSQL = strSQL & ", '" & strAccountStatus & "'"
                strSQL = strSQL & ", '" & strPercentPrincipal & "'"
                strSQL = strSQL & ", '" & strPercentCreditorFees & "'"
                strSQL = strSQL & ", '" & strPercentCourtCosts & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
                ' recreate Payment1
                strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' "P" sends these rows to m_recSelectP, which the loop below reads.
                m_strWhichRead = "P"
                ReadData()
                ' An account with no Payment1 row skips straight to the creditor-payment step, and
                ' no Payment1 row is deleted or written for it.
                If m_recSelectP.Rows.Count > 0 Then
                    For lngRowCtr1 = 0 To m_recSelectP.Rows.Count - 1
                        ' Each column is read with Trim and ToString, so DBNull becomes "" and is
                        ' then given a default below where CDec needs one.
                        strCurrentPrincipal = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentPrincipal").ToString)
                        strCurrentInterest = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentInterest").ToString)
                        strCurrentRecoveryFees = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentRecoveryFees").ToString)
                        strCurrentOJCFees = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentOJCFees").ToString)
                        strCurrentCourtCosts = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentCourtCosts").ToString)
                        strCurrentBalance = Trim(m_recSelectP.Rows(lngRowCtr1).Item("CurrentBalance").ToString)
                        strPerDiem = Trim(m_recSelectP.Rows(lngRowCtr1).Item("PerDiem").ToString)
                        strInterestStartDate = Trim(m_recSelectP.Rows(lngRowCtr1).Item("InterestStartDate").ToString)
                        strLastDate1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastDate1").ToString)
                        strLastDate2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastDate2").ToString)
                        strLastDate3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastDate3").ToString)
                        strLastDate4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastDate4").ToString)
                        strLastDate5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastDate5").ToString)
                        strLastPayment1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPayment1").ToString)
                        strLastPayment2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPayment2").ToString)
                        strLastPayment3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPayment3").ToString)
                        strLastPayment4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPayment4").ToString)
                        strLastPayment5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPayment5").ToString)
                        strLastRebate1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRebate1").ToString)
                        strLastRebate2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRebate2").ToString)
                        strLastRebate3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRebate3").ToString)
                        strLastRebate4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRebate4").ToString)
                        strLastRebate5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRebate5").ToString)
                        strLastRecoveryFees1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRecoveryFees1").ToString)
                        strLastRecoveryFees2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRecoveryFees2").ToString)
                        strLastRecoveryFees3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRecoveryFees3").ToString)
                        strLastRecoveryFees4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRecoveryFees4").ToString)
                        strLastRecoveryFees5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastRecoveryFees5").ToString)
                        strLastCreditorFees1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCreditorFees1").ToString)
                        strLastCreditorFees2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCreditorFees2").ToString)
                        strLastCreditorFees3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCreditorFees3").ToString)
                        strLastCreditorFees4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCreditorFees4").ToString)
                        strLastCreditorFees5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCreditorFees5").ToString)
                        strLastCourtCosts1 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtCosts1").ToString)
                        strLastCourtCosts2 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtCosts2").ToString)
                        strLastCourtCosts3 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtCosts3").ToString)
                        strLastCourtCosts4 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtCosts4").ToString)
                        strLastCourtCosts5 = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtCosts5").ToString)
                        strLastInterestOwed = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastInterestOwed").ToString)
                        strLastPrincipalOwed = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastPrincipalOwed").ToString)
                        strLastCourtOwed = Trim(m_recSelectP.Rows(lngRowCtr1).Item("LastCourtOwed").ToString)
                        strSavedPayments = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedPayments").ToString)
                        strSavedRebates = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedRebates").ToString)
                        strSavedRecoveryFees = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedRecoveryFees").ToString)
                        strSavedCreditorFees = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedCreditorFees").ToString)
                        strSavedCourtCosts = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedCourtCosts").ToString)
                        strSavedInterest = Trim(m_recSelectP.Rows(lngRowCtr1).Item("SavedInterest").ToString)
                        strOweTotal = Trim(m_recSelectP.Rows(lngRowCtr1).Item("OweTotal").ToString)
                        strPaidTotal = Trim(m_recSelectP.Rows(lngRowCtr1).Item("PaidTotal").ToString)
                        ' Every money field that feeds CDec gets "$0.00" when empty, since CDec
                        ' fails on "". PerDiem, InterestStartDate and LastDate1 to LastDate5 are
                        ' not given defaults. The first two are written as text, and empty dates
                        ' become NULL.
                        If strCurrentPrincipal = "" Then strCurrentPrincipal = "$0.00"
                        If strCurrentInterest = "" Then strCurrentInterest = "$0.00"
                        If strCurrentRecoveryFees = "" Then strCurrentRecoveryFees = "$0.00"
                        If strCurrentOJCFees = "" Then strCurrentOJCFees = "$0.00"
                        If strCurrentCourtCosts = "" Then strCurrentCourtCosts = "$0.00"
                        If strCurrentBalance = "" Then strCurrentBalance = "$0.00"
                        If strLastPayment1 = "" Then strLastPayment1 = "$0.00"
                        If strLastPayment2 = "" Then strLastPayment2 = "$0.00"
                        If strLastPayment3 = "" Then strLastPayment3 = "$0.00"
                        If strLastPayment4 = "" Then strLastPayment4 = "$0.00"
                        If strLastPayment5 = "" Then strLastPayment5 = "$0.00"
                        If strLastRebate1 = "" Then strLastRebate1 = "$0.00"
                        If strLastRebate2 = "" Then strLastRebate2 = "$0.00"
                        If strLastRebate3 = "" Then strLastRebate3 = "$0.00"
                        If strLastRebate4 = "" Then strLastRebate4 = "$0.00"
                        If strLastRebate5 = "" Then strLastRebate5 = "$0.00"
                        If strLastRecoveryFees1 = "" Then strLastRecoveryFees1 = "$0.00"
                        If strLastRecoveryFees2 = "" Then strLastRecoveryFees2 = "$0.00"
                        If strLastRecoveryFees3 = "" Then strLastRecoveryFees3 = "$0.00"
                        If strLastRecoveryFees4 = "" Then strLastRecoveryFees4 = "$0.00"
                        If strLastRecoveryFees5 = "" Then strLastRecoveryFees5 = "$0.00"
                        If strLastCreditorFees1 = "" Then strLastCreditorFees1 = "$0.00"
                        If strLastCreditorFees2 = "" Then strLastCreditorFees2 = "$0.00"
                        If strLastCreditorFees3 = "" Then strLastCreditorFees3 = "$0.00"
                        If strLastCreditorFees4 = "" Then strLastCreditorFees4 = "$0.00"
                        If strLastCreditorFees5 = "" Then strLastCreditorFees5 = "$0.00"
                        If strLastCourtCosts1 = "" Then strLastCourtCosts1 = "$0.00"
                        If strLastCourtCosts2 = "" Then strLastCourtCosts2 = "$0.00"
                        If strLastCourtCosts3 = "" Then strLastCourtCosts3 = "$0.00"
                        If strLastCourtCosts4 = "" Then strLastCourtCosts4 = "$0.00"
                        If strLastCourtCosts5 = "" Then strLastCourtCosts5 = "$0.00"
                        If strLastInterestOwed = "" Then strLastInterestOwed = "$0.00"
                        If strLastPrincipalOwed = "" Then strLastPrincipalOwed = "$0.00"
                        If strLastCourtOwed = "" Then strLastCourtOwed = "$0.00"
                        If strSavedPayments = "" Then strSavedPayments = "$0.00"
                        If strSavedRebates = "" Then strSavedRebates = "$0.00"
                        If strSavedRecoveryFees = "" Then strSavedRecoveryFees = "$0.00"
                        If strSavedCreditorFees = "" Then strSavedCreditorFees = "$0.00"
                        If strSavedCourtCosts = "" Then strSavedCourtCosts = "$0.00"
                        If strSavedInterest = "" Then strSavedInterest = "$0.00"
                        If strOweTotal = "" Then strOweTotal = "$0.00"
                        If strPaidTotal = "" Then strPaidTotal = "$0.00"
                        ' For each Payment1 row, every Payment1 row of the account and OnlineID is
                        ' deleted first. Then one row built from the current row's values is
                        ' inserted.
                        strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                        ' Lists 67 columns. The first 51 are filled from the row read above plus
                        ' OnlineID, and the last 16, GrossInterest through AdjPaidCostsExpenses,
                        ' are filled from Payment1Total. Values are appended below in the same
                        ' order as these names.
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
                        strSQL = strSQL & " SavedCourtCosts, SavedInterest, OweTotal, PaidTotal,"
                        strSQL = strSQL & " OnlineID, GrossInterest,"
                        strSQL = strSQL & " InterestPaid2Date, PrincipalPaid2Date, TotalPayments,"
                        strSQL = strSQL & " CostsFeesExpenses, AdjCostsFeesExpenses,"
                        strSQL = strSQL & " CostsExpenses, AdjCostsExpenses,"
                        strSQL = strSQL & " OwedCostsFeesExpenses, AdjOwedCostsFeesExpenses,"
                        strSQL = strSQL & " OwedCostsExpenses, AdjOwedCostsExpenses,"
                        strSQL = strSQL & " PaidCostsFeesExpenses, AdjPaidCostsFeesExpenses,"
                        strSQL = strSQL & " PaidCostsExpenses, AdjPaidCostsExpenses"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strAccountNumber & "'"
                        ' The six Current amounts are written in currency form. A defaulted
                        ' "$0.00" goes through CDec as 0 and comes back as "$0.00".
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentPrincipal), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentInterest), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentRecoveryFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentOJCFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentCourtCosts), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentBalance), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        ' PerDiem and InterestStartDate are copied as read. An empty one is
                        ' written as an empty quoted string.
                        strSQL = strSQL & ", '" & strPerDiem & "'"
                        strSQL = strSQL & ", '" & strInterestStartDate & "'"
                        ' A non-empty LastDate is parsed with CDate and turned back into text in
                        ' the current culture's date form, with the time shown only when it is not
                        ' midnight. An empty one becomes an unquoted NULL. Text that CDate cannot
                        ' parse raises an error.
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
                        ' These amounts go through CDec and CStr rather than FormatCurrency. The
                        ' currency symbol and group separators are dropped, so "$1,234.50" is
                        ' written as a plain decimal number with no symbol or commas.
                        strSQL = strSQL & ", '" & CStr(CDec(strLastPayment1)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastPayment2)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastPayment3)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastPayment4)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastPayment5)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRebate1)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRebate2)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRebate3)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRebate4)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRebate5)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRecoveryFees1)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRecoveryFees2)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRecoveryFees3)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRecoveryFees4)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastRecoveryFees5)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCreditorFees1)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCreditorFees2)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCreditorFees3)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCreditorFees4)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCreditorFees5)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCourtCosts1)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCourtCosts2)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCourtCosts3)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCourtCosts4)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strLastCourtCosts5)) & "'"
                        ' The three Owed amounts go back into currency form. The Saved and total
                        ' amounts that follow use the plain CStr form.
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastInterestOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastPrincipalOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastCourtOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedPayments)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedRebates)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedRecoveryFees)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedCreditorFees)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedCourtCosts)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strSavedInterest)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strOweTotal)) & "'"
                        strSQL = strSQL & ", '" & CStr(CDec(strPaidTotal)) & "'"
                        ' OnlineID is value 51. It comes before the Payment1Total values, matching
                        ' its place in the column list.
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        ' Payment1Total receives the inner row index, the column name, the text of
                        ' the matching form label and the account number. Its result is appended
                        ' after a bare comma with no quotes, unlike the other values in this
                        ' statement.
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "GrossInterest", lblTotalInterest.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "InterestPaid2Date", lblInterestPaid2Date.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "PrincipalPaid2Date", lblPrincipalPaid2Date.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "TotalPayments", lblTotalPayments.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "CostsFeesExpenses", lblCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjCostsFeesExpenses", lblAdjCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "CostsExpenses", lblCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjCostsExpenses", lblAdjCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "OwedCostsFeesExpenses", lblOwedCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjOwedCostsFeesExpenses", lblAdjOwedCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "OwedCostsExpenses", lblOwedCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjOwedCostsExpenses", lblAdjOwedCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "PaidCostsFeesExpenses", lblPaidCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjPaidCostsFeesExpenses", lblAdjPaidCostsFeesExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "PaidCostsExpenses", lblPaidCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ", " & Payment1Total(lngRowCtr1, "AdjPaidCostsExpenses", lblAdjPaidCostsExpenses.Text, strAccountNumber)
                        strSQL = strSQL & ");"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                    Next
                End If
                ' recreate records in LastCreditorPayments
                strSQL = "SELECT PaymentDate, PaymentAmount, PaymentMemo FROM CreditorsPaid"
                ' Only payments for this account and for m_strCreditorID are taken, skipping rows
                ' marked NeedDelete. A NULL NeedDelete counts as unmarked.
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND CreditorID = '" & m_strCreditorID & "'"
                strSQL = strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                ' Sorted newest first, so rows 0 to 2 are the three most recent payments.
                strSQL = strSQL & " ORDER BY PaymentDate Desc;"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' "1" sends the rows to m_recSelect1, leaving the outer m_recSelectPrint rows in
                ' place.
                m_strWhichRead = "1"
                ReadData()
                ' Slots 1 to 3 are cleared for every account. When this account has fewer than
                ' three payments, the unused slots are empty instead of holding the previous
                ' account's values.
                For lngRowCtr1 = 1 To 3
                    aryCreditorDates(lngRowCtr1) = ""
                    aryCreditorPaymentAmounts(lngRowCtr1) = ""
                    aryCreditorAppMemo(lngRowCtr1) = ""
                Next
                ' With no payments, the slots stay empty, and the INSERT below still writes a row
                ' with three Null dates and empty amounts and memos.
                If m_recSelect1.Rows.Count > 0 Then
                    aryCreditorDates(1) = Trim(m_recSelect1.Rows(0).Item("PaymentDate").ToString)
                    aryCreditorPaymentAmounts(1) = Trim(m_recSelect1.Rows(0).Item("PaymentAmount").ToString)
                    aryCreditorAppMemo(1) = Trim(m_recSelect1.Rows(0).Item("PaymentMemo").ToString)
                    ' The amount is put in currency form, so 50 becomes "$50.00" under en-US. The
                    ' date stays as text here and is converted at the INSERT.
                    aryCreditorPaymentAmounts(1) = FormatCurrency(aryCreditorPaymentAmounts(1), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    ' The second and third slots are filled only when that many rows exist.
                    ' Otherwise they keep the "" set above.
                    If m_recSelect1.Rows.Count > 1 Then
                        aryCreditorDates(2) = Trim(m_recSelect1.Rows(1).Item("PaymentDate").ToString)
                        aryCreditorPaymentAmounts(2) = Trim(m_recSelect1.Rows(1).Item("PaymentAmount").ToString)
                        aryCreditorAppMemo(2) = Trim(m_recSelect1.Rows(1).Item("PaymentMemo").ToString)
                        aryCreditorPaymentAmounts(2) = FormatCurrency(aryCreditorPaymentAmounts(2), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    End If
                    If m_recSelect1.Rows.Count > 2 Then
                        aryCreditorDates(3) = Trim(m_recSelect1.Rows(2).Item("PaymentDate").ToString)
                        aryCreditorPaymentAmounts(3) = Trim(m_recSelect1.Rows(2).Item("PaymentAmount").ToString)
                        aryCreditorAppMemo(3) = Trim(m_recSelect1.Rows(2).Item("PaymentMemo").ToString)
                        aryCreditorPaymentAmounts(3) = FormatCurrency(aryCreditorPaymentAmounts(3), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    End If
                    ' Each memo's single quotes are doubled so the memo stays inside its quoted
                    ' SQL literal. For example, "it's paid" becomes "it''s paid".
                    For lngRowCtr1 = 1 To 3
                        Dim x As Long
                        Dim strMemo0 As String
                        Dim strMemo1 As String
                        Dim strMemo2 As String
                        strMemo0 = aryCreditorAppMemo(lngRowCtr1)
                        ' A memo with no quote is left unchanged and skips the character loop.
                        If InStr(strMemo0, "'") > 0 Then
                            strMemo2 = ""
                            ' Walks the memo one character at a time. It appends each character,
                            ' adding an extra quote before every quote.
                            For x = 1 To Len(strMemo0)
                                strMemo1 = Mid(strMemo0, x, 1)
                                If strMemo1 = "'" Then
                                    strMemo2 = strMemo2 & "'"
                                End If
                                strMemo2 = strMemo2 & strMemo1
                            Next
                            aryCreditorAppMemo(lngRowCtr1) = strMemo2
                        End If
                    Next
                End If
                ' Writes one row per account from the three slots, whether or not any payment was
                ' found.
                strSQL = "INSERT INTO LastCreditorPayments (AccountNumber,"
                strSQL = strSQL & " CreditorDate1, CreditorDate2, CreditorDate3,"
                strSQL = strSQL & " PaymentAmount1, PaymentAmount2, PaymentAmount3,"
                strSQL = strSQL & " AppMemo1, AppMemo2, AppMemo3, OnlineID, CreditorID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'"
                ' A non-empty slot date is parsed with CDate and written in quotes in the current
                ' culture's date form. An empty slot gives an unquoted Null.
                If aryCreditorDates(1) > "" Then
                    strSQL = strSQL & ", '" & CDate(aryCreditorDates(1)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                If aryCreditorDates(2) > "" Then
                    strSQL = strSQL & ", '" & CDate(aryCreditorDates(2)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                If aryCreditorDates(3) > "" Then
                    strSQL = strSQL & ", '" & CDate(aryCreditorDates(3)) & "'"
                Else
                    strSQL = strSQL & ", Null"
                End If
                ' The amounts were already turned into currency text above. Empty slots are
                ' written as empty quoted strings.
                strSQL = strSQL & ", '" & aryCreditorPaymentAmounts(1) & "'"
                strSQL = strSQL & ", '" & aryCreditorPaymentAmounts(2) & "'"
                strSQL = strSQL & ", '" & aryCreditorPaymentAmounts(3) & "'"
                ' The memos go in with their quotes already doubled by the loop above.
                strSQL = strSQL & ", '" & aryCreditorAppMemo(1) & "'"
                strSQL = strSQL & ", '" & aryCreditorAppMemo(2) & "'"
                strSQL = strSQL & ", '" & aryCreditorAppMemo(3) & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                ' The CreditorID written is m_strCreditorID, the same ID the CreditorsPaid query
                ' filtered on, not the account row's own CreditorID.
                strSQL = strSQL & ", '" & m_strCreditorID & "'"
                strSQL = strSQL & ");"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' Runs once per account, after that account's Judgment and Payment1 rows. The
                ' table emptied at the start therefore ends with one row for each Judgment account
                ' read for the creditor.
                WriteDataW()
            Next
        End If
    End Sub

End Class
