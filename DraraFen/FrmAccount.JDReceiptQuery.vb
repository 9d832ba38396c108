' Rewrites one creditor's stored records by reading each one and putting it back as a delete
' followed by an insert. It covers the Name4Court entry, the Debtors address row and, for every
' account the assignment query returns, that account's DebtorIndex, Judgment and Payment1 rows.
' All database access goes through shared form fields: the SQL text goes in m_strSQL, a source
' position goes in m_strErrorLine, and m_strWhichRead picks which result table ReadData fills,
' while writes go through WriteDataW after the write connection is reopened if it is closed or
' broken. Values are normalized on the way through: empty amounts become "0" and are reformatted
' as currency, empty closing, satisfaction and payment dates become NULL, flags become bare True
' or False, and Judgment gains upper-case copies of court, county and state. Every statement is
' limited to the current OnlineID.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters because results land in shared tables. The Name4Court and Debtors
    ''' reads both fill m_recSelectPrint, so the Name4Court values are copied out before the Debtors
    ''' read replaces them. The account list is read into m_recSelectR and walked while the reads
    ''' inside the loop select Print and P, so the list being iterated is not the target of those
    ''' reads. Only the first row of each per-record read is used; any further rows are ignored.
    ''' </summary>
    Private Sub Populate4Query5()

        ' Row index into m_recSelectPrint; it is only ever set to 0, so the first returned row is
        ' the one copied.
        Dim RS As Long
        Dim i As Long
        ' Row index into m_recSelectP, held at 0 and also passed to Payment1Total, so the first
        ' Payment1 row is the one both read here and totalled there.
        Dim I2 As Long
        ' Starts empty so that, when no Name4Court row is found, the later delete and insert run
        ' with RecordID '' rather than an unassigned value.
        Dim strNameRecordID As String = ""
        Dim strSQL As String
        Dim strAccountNumber As String
        Dim strJudgmentAmount As String
        Dim strAwardDate As String
        Dim strInterestDate As String
        Dim strAPR As String
        Dim strCourtCost As String
        Dim strOJCFees As String
        Dim strJCFees As String
        Dim strMYFees As String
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
        Dim strCreditorID As String
        Dim strClosedDate As String
        Dim strSatisfiedDate As String
        Dim strPurged As String
        Dim strSolicitation As String
        Dim strAccountStatus As String
        Dim strCollected As String
        Dim strCourtOrderedPayment As String

        ' Looks up the court name for this creditor and account, skipping rows flagged NeedDelete;
        ' a NULL flag counts as not deleted.
        strSQL = "SELECT D_Name4Court, RecordID FROM Name4Court" &
            " WHERE IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' ReadData takes no arguments, so the query text, the source position and the target
        ' selector must all be placed in these fields before each call.
        m_strSQL = strSQL
        ' Captures the position of this statement from a StackFrame built with file information,
        ' kept in m_strErrorLine for the read or write that follows; GetFileLineNumber returns 0
        ' when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "Print" directs ReadData to fill m_recSelectPrint, which the next lines read.
        m_strWhichRead = "Print"
        ReadData()

        ' Cleared first so that a court name left over from an earlier account does not carry into
        ' this one when the lookup returns no rows.
        m_strD_Name4Court = ""
        If m_recSelectPrint.Rows.Count > 0 Then
            ' Both values are copied now because the Debtors read just below reuses
            ' m_recSelectPrint and would replace this row.
            m_strD_Name4Court = Trim(m_recSelectPrint.Rows(0)("D_Name4Court").ToString)
            strNameRecordID = Trim(m_recSelectPrint.Rows(0)("RecordID").ToString)
        End If

        ' Unlike the Name4Court lookup, this filters on creditor ID only, with no account number,
        ' so it selects the creditor's debtor address rows.
        strSQL = "SELECT Debtors.* FROM Debtors" &
            " WHERE IDNumber = '" & m_strCreditorID & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Print"
        ReadData()
        ' The Name4Court and Debtors rewrites happen only when a debtor row exists; with none,
        ' both tables are left as they are and processing moves on to the account list.
        If m_recSelectPrint.Rows.Count > 0 Then
            ' Only the first debtor row is copied; the delete below removes all matching rows, so
            ' several debtor rows for one creditor end up as a single row.
            RS = 0
            m_strD_MAILNAME = Trim(m_recSelectPrint.Rows(RS)("D_MAILNAME").ToString)
            m_strD_ADDRESS = Trim(m_recSelectPrint.Rows(RS)("D_ADDRESS").ToString)
            m_strD_CITY = Trim(m_recSelectPrint.Rows(RS)("D_CITY").ToString)
            m_strD_State = Trim(m_recSelectPrint.Rows(RS)("D_State").ToString)
            m_strD_Zip = Trim(m_recSelectPrint.Rows(RS)("D_Zip").ToString)
            ' Runs after the address fields are loaded and before they are written back, so the
            ' insert below stores whatever values the fields hold once it returns.
            CheckDebtors()

            ' Removes the Name4Court entry by the RecordID captured earlier so it can be
            ' re-inserted with the same ID and a new stamp.
            strSQL = "DELETE FROM Name4Court WHERE RecordID = '" & strNameRecordID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' Each write checks the shared write connection first and reopens it when it is Closed
            ' or Broken, so a dropped connection between statements does not fail the write.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' Records the position of this write for the same error-reporting field that ReadData
            ' uses.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' Re-creates the Name4Court row from the values read above; if no row was found, the
            ' court name and RecordID written are both empty.
            strSQL = "INSERT INTO Name4Court (IdNumber, D_Name4Court, RecordID, AccountNumber, RecordStamp, OnlineID)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & m_strCreditorID & "'"
            strSQL = strSQL & ", '" & m_strD_Name4Court & "'"
            strSQL = strSQL & ", '" & strNameRecordID & "'"
            strSQL = strSQL & ", '" & m_strAccountNumber & "'"
            ' RecordStamp is the current UTC time, turned into text by string concatenation and
            ' therefore in the current culture's date format.
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' Deletes every Debtors row for the creditor in this OnlineID, not just the one that
            ' was read.
            strSQL = "DELETE FROM Debtors WHERE IDNumber = '" & m_strCreditorID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' Only the mailing name, address, city, state and zip are written back with the ID and
            ' OnlineID, so any other Debtors columns in the deleted rows are not carried into the
            ' new row.
            strSQL = "INSERT INTO Debtors ("
            strSQL = strSQL & "IDNumber, D_MAILNAME, D_ADDRESS, D_CITY, D_State, D_Zip,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & m_strCreditorID & "'"
            strSQL = strSQL & ", '" & m_strD_MAILNAME & "'"
            strSQL = strSQL & ", '" & m_strD_ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strD_CITY & "'"
            strSQL = strSQL & ", '" & m_strD_State & "'"
            strSQL = strSQL & ", '" & m_strD_Zip & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If

        'Assigned Accounts
        strSQL = "SELECT DebtorIndex.AccountNumber"
        ' Joins each index entry to its judgment on both OnlineID and AccountNumber, so an account
        ' number shared across OnlineIDs does not match a judgment from another one.
        strSQL = strSQL & " FROM DebtorIndex INNER JOIN Judgment ON"
        strSQL = strSQL & " (DebtorIndex.OnlineID = Judgment.OnlineID) AND"
        strSQL = strSQL & " (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
        ' Returns the accounts that are in collection, at judgment, or closed or satisfied where
        ' TodayDate is past the closing or satisfaction date or that date is NULL.
        strSQL = strSQL & " WHERE IDNumber ='" & m_strCreditorID & "'"
        strSQL = strSQL & " AND (Judgment.Collection = True"
        strSQL = strSQL & " OR Judgment.Judgment = True"
        ' A closed account is included only once TodayDate is past ClosedDate; a closed account
        ' with no ClosedDate is always included. The satisfied case below follows the same rule.
        strSQL = strSQL & " OR (Judgment.Closed = True AND (Judgment.TodayDate > Judgment.ClosedDate Or Judgment.ClosedDate Is Null))"
        strSQL = strSQL & " OR (Judgment.Satisfied = True AND (Judgment.TodayDate > Judgment.SatisfiedDate Or Judgment.SatisfiedDate Is Null)))"
        strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        ' The NeedDelete and OnlineID filters apply to the DebtorIndex side of the join.
        strSQL = strSQL & " AND DebtorIndex.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "R" sends this result to m_recSelectR, which the loop below walks while the other reads
        ' fill other tables.
        m_strWhichRead = "R"
        ReadData()

        ' For each account found, the DebtorIndex entry is written first, then the Judgment
        ' rewrite and then the Payment1 rewrite; each of those rewrites runs only when its source
        ' row exists.
        If m_recSelectR.Rows.Count > 0 Then
            For i = 0 To m_recSelectR.Rows.Count - 1
                ' The account number from the join drives every Judgment and Payment1 statement in
                ' this pass.
                strAccountNumber = Trim(m_recSelectR.Rows(i)("AccountNumber").ToString)

                ' This insert is not preceded by a delete, unlike the Judgment and Payment1 rows
                ' below, so each pass adds a DebtorIndex row for the account.
                strSQL = "INSERT INTO DebtorIndex ("
                strSQL = strSQL & "AccountNumber, IdNumber, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strAccountNumber & "'"
                strSQL = strSQL & ", '" & m_strCreditorID & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()

                'Read the Judgment file
                strSQL = "SELECT Judgment.* FROM Judgment"
                ' The Judgment row is fetched by account and OnlineID with no NeedDelete filter.
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Reuses m_recSelectPrint; the creditor's debtor data read earlier is no longer
                ' needed at this point.
                m_strWhichRead = "Print"
                ReadData()

                ' When the account has no Judgment row, no delete or insert is issued for Judgment
                ' and processing goes on to Payment1.
                If m_recSelectPrint.Rows.Count > 0 Then
                    RS = 0
                    ' CreditorID is taken from the Judgment row itself and written back unchanged;
                    ' it is kept separate from m_strCreditorID, which scopes the queries.
                    strCreditorID = Trim(m_recSelectPrint.Rows(RS)("CreditorID").ToString)
                    m_strCaseNumber = Trim(m_recSelectPrint.Rows(RS)("Casenumber").ToString)
                    m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(RS)("JC_Agreement_Name").ToString)
                    m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(RS)("JD_Agreement_Name").ToString)
                    m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(RS)("PNameLine1").ToString)
                    m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(RS)("PNameLine2").ToString)
                    m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(RS)("PNameLine3").ToString)
                    m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Plain1Address").ToString)
                    m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Plain2Address").ToString)
                    m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Plain3Address").ToString)
                    m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(RS)("DNameLine1").ToString)
                    m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(RS)("DNameLine2").ToString)
                    m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(RS)("DNameLine3").ToString)
                    m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Def1Address").ToString)
                    m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Def2Address").ToString)
                    m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(RS)("Def3Address").ToString)
                    m_strCOURT = Trim(m_recSelectPrint.Rows(RS)("Court").ToString)
                    m_strCourtAddress = Trim(m_recSelectPrint.Rows(RS)("CourtAddress").ToString)
                    m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(RS)("County_Prefix").ToString)
                    m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(RS)("County_Postfix").ToString)
                    m_strCOUNTY = Trim(m_recSelectPrint.Rows(RS)("County").ToString)
                    m_strSTATE = Trim(m_recSelectPrint.Rows(RS)("State").ToString)
                    ' Amounts, dates and flags stay as trimmed text; numeric columns are converted
                    ' only when the INSERT is built.
                    strJudgmentAmount = Trim(m_recSelectPrint.Rows(RS)("Amount").ToString)
                    strAwardDate = Trim(m_recSelectPrint.Rows(RS)("AwardDate").ToString)
                    strInterestDate = Trim(m_recSelectPrint.Rows(RS)("InterestDate").ToString)
                    strAPR = Trim(m_recSelectPrint.Rows(RS)("APR").ToString)
                    strCourtCost = Trim(m_recSelectPrint.Rows(RS)("CourtCost").ToString)
                    strOJCFees = Trim(m_recSelectPrint.Rows(RS)("OJCFees").ToString)
                    strJCFees = Trim(m_recSelectPrint.Rows(RS)("JC_Fee").ToString)
                    strMYFees = Trim(m_recSelectPrint.Rows(RS)("My_Fee").ToString)
                    strClosedDate = Trim(m_recSelectPrint.Rows(RS)("ClosedDate").ToString)
                    strSatisfiedDate = Trim(m_recSelectPrint.Rows(RS)("SatisfiedDate").ToString)
                    m_strReasonForClose = Trim(m_recSelectPrint.Rows(RS)("ReasonForClose").ToString)
                    strPurged = Trim(m_recSelectPrint.Rows(RS)("Purged").ToString)
                    strSolicitation = Trim(m_recSelectPrint.Rows(RS)("Solicitation").ToString)
                    strAccountStatus = Trim(m_recSelectPrint.Rows(RS)("AccountStatus").ToString)
                    strCollected = Trim(m_recSelectPrint.Rows(RS)("Collected").ToString)
                    strCourtOrderedPayment = Trim(m_recSelectPrint.Rows(RS)("CourtOrderedPayment").ToString)
                    ' Empty amounts become "0" because CDec would throw on an empty string further
                    ' down. APR, JC_Fee and My_Fee are not defaulted because they are written as
                    ' raw text.
                    If strJudgmentAmount = "" Then strJudgmentAmount = "0"
                    If strCourtCost = "" Then strCourtCost = "0"
                    If strOJCFees = "" Then strOJCFees = "0"
                    If strCollected = "" Then strCollected = "0"
                    If strCourtOrderedPayment = "" Then strCourtOrderedPayment = "0"

                    ' Runs after every Judgment field is loaded and before the rewrite, so the
                    ' INSERT stores the field values as they stand when it returns.
                    CheckAccount()

                    ' Deletes all Judgment rows for this account and OnlineID before the single
                    ' row is re-inserted.
                    strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()

                    ' The column list has 43 names matched by position to the 43 values appended
                    ' below, so adding or moving a column means editing both lists in the same
                    ' order.
                    strSQL = "INSERT INTO Judgment ("

                    strSQL = strSQL & "AccountNumber, Casenumber, JC_Agreement_Name,"
                    strSQL = strSQL & " JD_Agreement_Name, PNameLine1, PNameLine2,"
                    strSQL = strSQL & " PNameLine3, Plain1Address, Plain2Address,"
                    strSQL = strSQL & " Plain3Address, DNameLine1, DNameLine2,"
                    strSQL = strSQL & " DNameLine3, Def1Address, Def2Address,"
                    strSQL = strSQL & " Def3Address, Court, CourtUpperCase, CourtAddress,"
                    strSQL = strSQL & " County_Prefix, County_Postfix,"
                    strSQL = strSQL & " County, CountyUpperCase, State, StateUpperCase, Amount,"
                    strSQL = strSQL & " AwardDate, InterestDate, APR, CourtCost,"
                    strSQL = strSQL & " OJCFees, JC_Fee, My_Fee, CreditorID,"
                    strSQL = strSQL & " ClosedDate, SatisfiedDate, ReasonForClose,"
                    strSQL = strSQL & " Purged, Solicitation, AccountStatus,"
                    strSQL = strSQL & " Collected, CourtOrderedPayment, OnlineID"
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
                    ' Upper-case copies of court, county and state are stored next to the
                    ' originals in their own columns and are recomputed on each rewrite.
                    strSQL = strSQL & ", '" & UCase(m_strCOURT) & "'"
                    ' Court address is the only text value here with apostrophes doubled, so an
                    ' address such as O'Hare Ave is stored as a valid SQL literal.
                    strSQL = strSQL & ", '" & Replace(m_strCourtAddress, "'", "''") & "'"
                    strSQL = strSQL & ", '" & m_strCOUNTY_PREFIX & "'"
                    strSQL = strSQL & ", '" & m_strCOUNTY_POSTFIX & "'"
                    strSQL = strSQL & ", '" & m_strCOUNTY & "'"
                    strSQL = strSQL & ", '" & UCase(m_strCOUNTY) & "'"
                    strSQL = strSQL & ", '" & m_strSTATE & "'"
                    strSQL = strSQL & ", '" & UCase(m_strSTATE) & "'"
                    ' Converts the text to Decimal and back to a currency string in the current
                    ' culture; under a US culture, "1250" becomes "$1,250.00" and the "0" default
                    ' becomes "$0.00".
                    strSQL = strSQL & ", '" & FormatCurrency(CDec(strJudgmentAmount)) & "'" 'Amount
                    ' Award and interest dates are copied as read, with no NULL substitution, so
                    ' an empty value is stored as ''.
                    strSQL = strSQL & ", '" & strAwardDate & "'" 'AwardDate
                    strSQL = strSQL & ", '" & strInterestDate & "'" 'InterestDate
                    strSQL = strSQL & ", '" & strAPR & "'" 'APR
                    strSQL = strSQL & ", '" & FormatCurrency(CDec(strCourtCost)) & "'" 'CourtCost
                    strSQL = strSQL & ", '" & FormatCurrency(CDec(strOJCFees)) & "'" 'OJCFees
                    ' The two fee columns are written as read, without the currency formatting
                    ' given to the other amounts.
                    strSQL = strSQL & ", '" & strJCFees & "'" 'JC_Fee
                    strSQL = strSQL & ", '" & strMYFees & "'" 'My_Fee
                    strSQL = strSQL & ", '" & strCreditorID & "'" 'CreditorID
                    ' A non-empty string always compares greater than "", so any closing date is
                    ' quoted and an empty one becomes SQL NULL.
                    If strClosedDate > "" Then
                        strSQL = strSQL & ", '" & strClosedDate & "'"
                    Else
                        strSQL = strSQL & ", Null" 'ClosedDate
                    End If
                    If strSatisfiedDate > "" Then
                        strSQL = strSQL & ", '" & strSatisfiedDate & "'"
                    Else
                        strSQL = strSQL & ", Null" 'SatisfiedDate
                    End If
                    strSQL = strSQL & ", '" & m_strReasonForClose & "'"
                    ' A Boolean read through ToString gives "True" or "False"; anything other than
                    ' "TRUE" after upper-casing, including an empty value from NULL, is written as
                    ' False.
                    If UCase(strPurged) = "TRUE" Then
                        strSQL = strSQL & ", True"
                    Else
                        strSQL = strSQL & ", False" 'Purged
                    End If
                    If UCase(strSolicitation) = "TRUE" Then
                        strSQL = strSQL & ", True"
                    Else
                        strSQL = strSQL & ", False" 'Solicitation
                    End If
                    ' Account status and the two amounts after it fill the last data columns
                    ' before OnlineID.
                    strSQL = strSQL & ", '" & strAccountStatus & "'"
                    strSQL = strSQL & ", '" & FormatCurrency(CDec(strCollected)) & "'" 'Collected
                    strSQL = strSQL & ", '" & FormatCurrency(CDec(strCourtOrderedPayment)) & "'" 'CourtOrderedPayment
                    ' OnlineID is the 43rd and last value, matching the last name in the column
                    ' list.
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"

                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                End If

                'Read the Payment1 file
                strSQL = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                ' The payment summary is fetched by account and OnlineID, with no NeedDelete
                ' filter.
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' "P" sends the result to m_recSelectP, so neither the account list nor the
                ' Judgment row is overwritten.
                m_strWhichRead = "P"
                ReadData()

                ' With no Payment1 row, nothing is rewritten for this account and the loop moves
                ' on to the next one.
                If m_recSelectP.Rows.Count > 0 Then
                    I2 = 0

                    ' Every column is read as trimmed text from the first Payment1 row.
                    strCurrentPrincipal = Trim(m_recSelectP.Rows(I2)("CurrentPrincipal").ToString)
                    strCurrentInterest = Trim(m_recSelectP.Rows(I2)("CurrentInterest").ToString)
                    strCurrentRecoveryFees = Trim(m_recSelectP.Rows(I2)("CurrentRecoveryFees").ToString)
                    strCurrentOJCFees = Trim(m_recSelectP.Rows(I2)("CurrentOJCFees").ToString)
                    strCurrentCourtCosts = Trim(m_recSelectP.Rows(I2)("CurrentCourtCosts").ToString)
                    strCurrentBalance = Trim(m_recSelectP.Rows(I2)("CurrentBalance").ToString)
                    ' PerDiem and InterestStartDate are neither defaulted nor formatted; they are
                    ' stored exactly as read.
                    strPerDiem = Trim(m_recSelectP.Rows(I2)("PerDiem").ToString)
                    strInterestStartDate = Trim(m_recSelectP.Rows(I2)("InterestStartDate").ToString)
                    ' The five LastDate values are kept raw here; empty ones become NULL when the
                    ' INSERT is built.
                    strLastDate1 = Trim(m_recSelectP.Rows(I2)("LastDate1").ToString)
                    strLastDate2 = Trim(m_recSelectP.Rows(I2)("LastDate2").ToString)
                    strLastDate3 = Trim(m_recSelectP.Rows(I2)("LastDate3").ToString)
                    strLastDate4 = Trim(m_recSelectP.Rows(I2)("LastDate4").ToString)
                    strLastDate5 = Trim(m_recSelectP.Rows(I2)("LastDate5").ToString)
                    strLastPayment1 = Trim(m_recSelectP.Rows(I2)("LastPayment1").ToString)
                    strLastPayment2 = Trim(m_recSelectP.Rows(I2)("LastPayment2").ToString)
                    strLastPayment3 = Trim(m_recSelectP.Rows(I2)("LastPayment3").ToString)
                    strLastPayment4 = Trim(m_recSelectP.Rows(I2)("LastPayment4").ToString)
                    strLastPayment5 = Trim(m_recSelectP.Rows(I2)("LastPayment5").ToString)
                    strLastRebate1 = Trim(m_recSelectP.Rows(I2)("LastRebate1").ToString)
                    strLastRebate2 = Trim(m_recSelectP.Rows(I2)("LastRebate2").ToString)
                    strLastRebate3 = Trim(m_recSelectP.Rows(I2)("LastRebate3").ToString)
                    strLastRebate4 = Trim(m_recSelectP.Rows(I2)("LastRebate4").ToString)
                    strLastRebate5 = Trim(m_recSelectP.Rows(I2)("LastRebate5").ToString)
                    strLastRecoveryFees1 = Trim(m_recSelectP.Rows(I2)("LastRecoveryFees1").ToString)
                    strLastRecoveryFees2 = Trim(m_recSelectP.Rows(I2)("LastRecoveryFees2").ToString)
                    strLastRecoveryFees3 = Trim(m_recSelectP.Rows(I2)("LastRecoveryFees3").ToString)
                    strLastRecoveryFees4 = Trim(m_recSelectP.Rows(I2)("LastRecoveryFees4").ToString)
                    strLastRecoveryFees5 = Trim(m_recSelectP.Rows(I2)("LastRecoveryFees5").ToString)
                    strLastCreditorFees1 = Trim(m_recSelectP.Rows(I2)("LastCreditorFees1").ToString)
                    strLastCreditorFees2 = Trim(m_recSelectP.Rows(I2)("LastCreditorFees2").ToString)
                    strLastCreditorFees3 = Trim(m_recSelectP.Rows(I2)("LastCreditorFees3").ToString)
                    strLastCreditorFees4 = Trim(m_recSelectP.Rows(I2)("LastCreditorFees4").ToString)
                    strLastCreditorFees5 = Trim(m_recSelectP.Rows(I2)("LastCreditorFees5").ToString)
                    strLastCourtCosts1 = Trim(m_recSelectP.Rows(I2)("LastCourtCosts1").ToString)
                    strLastCourtCosts2 = Trim(m_recSelectP.Rows(I2)("LastCourtCosts2").ToString)
                    strLastCourtCosts3 = Trim(m_recSelectP.Rows(I2)("LastCourtCosts3").ToString)
                    strLastCourtCosts4 = Trim(m_recSelectP.Rows(I2)("LastCourtCosts4").ToString)
                    strLastCourtCosts5 = Trim(m_recSelectP.Rows(I2)("LastCourtCosts5").ToString)
                    strLastInterestOwed = Trim(m_recSelectP.Rows(I2)("LastInterestOwed").ToString)
                    strLastPrincipalOwed = Trim(m_recSelectP.Rows(I2)("LastPrincipalOwed").ToString)
                    strLastCourtOwed = Trim(m_recSelectP.Rows(I2)("LastCourtOwed").ToString)
                    strSavedPayments = Trim(m_recSelectP.Rows(I2)("SavedPayments").ToString)
                    strSavedRebates = Trim(m_recSelectP.Rows(I2)("SavedRebates").ToString)
                    strSavedRecoveryFees = Trim(m_recSelectP.Rows(I2)("SavedRecoveryFees").ToString)
                    strSavedCreditorFees = Trim(m_recSelectP.Rows(I2)("SavedCreditorFees").ToString)
                    strSavedCourtCosts = Trim(m_recSelectP.Rows(I2)("SavedCourtCosts").ToString)
                    strSavedInterest = Trim(m_recSelectP.Rows(I2)("SavedInterest").ToString)
                    strOweTotal = Trim(m_recSelectP.Rows(I2)("OweTotal").ToString)
                    strPaidTotal = Trim(m_recSelectP.Rows(I2)("PaidTotal").ToString)
                    ' Each amount that gets formatted is defaulted to "0" first, because
                    ' FormatCurrency cannot convert an empty string to a number.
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
                    If strOweTotal = "" Then strOweTotal = "0"
                    If strPaidTotal = "" Then strPaidTotal = "0"

                    ' Every amount is rewritten as a culture-formatted currency string; a stored
                    ' 87.5 becomes "$87.50" under a US culture, and "0" becomes "$0.00".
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

                    ' Removes all Payment1 rows for the account before the single row is
                    ' re-inserted.
                    strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()

                    ' 67 column names are matched by position to the 67 values below: 50 data
                    ' columns, then OnlineID, then 16 totals from Payment1Total.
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
                    strSQL = strSQL & ", '" & strCurrentPrincipal & "'"
                    strSQL = strSQL & ", '" & strCurrentInterest & "'"
                    strSQL = strSQL & ", '" & strCurrentRecoveryFees & "'"
                    strSQL = strSQL & ", '" & strCurrentOJCFees & "'"
                    strSQL = strSQL & ", '" & strCurrentCourtCosts & "'"
                    strSQL = strSQL & ", '" & strCurrentBalance & "'"
                    strSQL = strSQL & ", '" & strPerDiem & "'"
                    strSQL = strSQL & ", '" & strInterestStartDate & "'"
                    ' A non-empty date is parsed with CDate and turned back into text by
                    ' concatenation in the current culture's date format; an empty one becomes
                    ' NULL. The same applies to LastDate2 to LastDate5.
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
                    ' The payment, rebate, fee and cost amounts are all quoted currency strings
                    ' produced by the formatting above.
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
                    strSQL = strSQL & ", '" & strOweTotal & "'"
                    strSQL = strSQL & ", '" & strPaidTotal & "'"
                    ' OnlineID is placed after the 50 data values, matching its position in the
                    ' column list.
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    ' Each total is appended without surrounding quotes, so the text Payment1Total
                    ' returns becomes the SQL value exactly as it stands. Each call receives the
                    ' row index, the column name, the text of the matching on-form label and the
                    ' account number.
                    strSQL = strSQL & ", " & Payment1Total(I2, "GrossInterest", lblTotalInterest.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "InterestPaid2Date", lblInterestPaid2Date.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "PrincipalPaid2Date", lblPrincipalPaid2Date.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "TotalPayments", lblTotalPayments.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "CostsFeesExpenses", lblCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjCostsFeesExpenses", lblAdjCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "CostsExpenses", lblCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjCostsExpenses", lblAdjCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "OwedCostsFeesExpenses", lblOwedCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjOwedCostsFeesExpenses", lblAdjOwedCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "OwedCostsExpenses", lblOwedCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjOwedCostsExpenses", lblAdjOwedCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "PaidCostsFeesExpenses", lblPaidCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjPaidCostsFeesExpenses", lblAdjPaidCostsFeesExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "PaidCostsExpenses", lblPaidCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ", " & Payment1Total(I2, "AdjPaidCostsExpenses", lblAdjPaidCostsExpenses.Text, strAccountNumber)
                    strSQL = strSQL & ");"

                    ' The connection is checked again here because the Payment1Total calls come
                    ' between the delete and this insert.
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                End If


            Next
        End If

    End Sub

End Class
