' Saves the judgment shown on the account form to several data stores, and each save opens a new
' history generation. A single UTC timestamp is the key for every step. The current Judgment row
' is restamped with it, a new Judgment row is inserted under it, and JudgmentH rows are inserted
' for each online user. Two passes of four UPDATE statements then fill those rows, plus the M and
' W stores, from the form's controls. Every statement goes through the shared m_strSQL and
' m_strErrorLine fields before a Write or Read routine is called. Read results come back in
' m_recSelectGar, m_recSelectM or m_recSelect2, according to m_strWhichRead. If the account is
' pending bankruptcy, satisfied, closed or purged, its letter schedules are cleared and each
' online user is queued a DranoRenRI row.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Save"
    ''' <summary>
    ''' The order of the steps matters. The history rows keyed by datHistory must exist before the
    ''' two update passes, because passes 1 to 3 target them with a HistoryDate filter. The Marked
    ''' check must run before pass 4 so that the M store has a row to update.
    ''' </summary>
    Private Sub SaveJudgment()
        Dim decOriginalAmount As Decimal
        Dim decOriginalPreInterest As Decimal

        ' A locked record ends the save here, before the wait cursor is set, so nothing is written
        ' and the cursor is left unchanged.
        If m_shoIsLockedJ = 1 Then
            MsgBox("This record is locked by: " & m_strWhoOpenedJ & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The wait cursor stays on until the last line of the method restores the default.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim strSQL$ = ""
        Dim shoYears As Short
        Dim datToday, datStart As Date
        Dim i As Long
        Dim j As Long
        Dim strTextIn$
        Dim strTextChar$
        Dim strTextOut$

        ' The timestamp is taken once, so every history insert and every HistoryDate filter below
        ' refers to the same instant and the same rows.
        Dim datHistory As Date = Date.UtcNow
        Dim strArr(200) As String

        ' Trim on a Date converts it implicitly to its string form in the current culture, so the
        ' restore ID is the same text as the history key.
        m_strJudgmentRestoreID = Trim(datHistory)
        ' The three cases must run in this order. Case 1 moves the existing Judgment row to the
        ' new HistoryDate through WriteData. Case 2 inserts a fresh Judgment row with that date
        ' through WriteLocalHistory. Case 3 inserts one JudgmentH row per online user.
        For i = 1 To 3
            Select Case i
                Case 1
                    strSQL = "UPDATE Judgment SET HistoryDate = '" & datHistory & "'"
                    strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' StackFrame(True) captures file information, so the current source line
                    ' number is stored next to the statement. The number is 0 when no symbol file
                    ' is available.
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    strSQL = "INSERT INTO Judgment ("
                    strSQL &= "AccountNumber, HistoryDate, OnlineID"
                    strSQL &= ") VALUES ("
                    strSQL &= "'" & m_strAccountNumber & "'"
                    strSQL &= ", '" & datHistory & "'"
                    strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL &= ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    ' shoYears is used here as a 1-based index into the online-user table. With a
                    ' user count of 0 the loop body never runs.
                    For shoYears = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO JudgmentH ("
                        strSQL &= "AccountNumber, HistoryDate, OnlineID, WhoFor"
                        strSQL &= ") VALUES ("
                        strSQL &= "'" & m_strAccountNumber & "'"
                        strSQL &= ", '" & datHistory & "'"
                        strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL &= ", '" & p_strOnlineUsers(p_shoDataBase, shoYears) & "'"
                        strSQL &= ");"
                        ' The statement is built for every user, but it is only written for users
                        ' other than the company ID, and only while p_shoStopWriteH is 0.
                        If p_strOnlineUsers(p_shoDataBase, shoYears) <> p_strCompanyID Then
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            If p_shoStopWriteH = 0 Then WriteMain()
                        End If
                    Next shoYears
            End Select
        Next i

        ' WithReview becomes True if the account has a live letter with a review date. Failing
        ' that, it becomes True if any linked debtor still has an unverified address. The second
        ' update pass stores the result.
        Dim blnWithReview As Boolean = False

        strSQL = "SELECT AutoNumber FROM DebtorLetters WHERE AccountNumber = '" & m_strAccountNumber & "'"
        ' Comparing with an empty string matches any non-empty review date. NULL dates never
        ' satisfy the comparison, so they do not count.
        strSQL &= " AND LetterReviewDate > ''"
        strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Setting "Gar" before ReadData is followed by reading m_recSelectGar, which holds the
        ' result rows of this query.
        m_strWhichRead = "Gar"
        ReadData()
        If m_recSelectGar.Rows.Count > 0 Then
            blnWithReview = True
        End If

        ' This query runs only when no reviewed letter was found. The join must match both
        ' IDNumber and OnlineID, so debtors from another OnlineID are not counted.
        If blnWithReview = False Then
            strSQL = "SELECT Debtors.AutoNumber"
            strSQL &= " FROM (Debtors INNER JOIN DebtorIndex ON"
            strSQL &= " (Debtors.IDNumber = DebtorIndex.IDNumber)"
            strSQL &= " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
            strSQL &= " WHERE DebtorIndex.AccountNumber = '" & m_strAccountNumber & "'"
            strSQL &= " AND (Debtors.VerifiedAddress = False OR Debtors.VerifiedAddress IS NULL)"
            strSQL &= " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
            strSQL &= " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
            strSQL &= " AND DebtorIndex.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "Gar"
            ReadData()
            If m_recSelectGar.Rows.Count > 0 Then
                blnWithReview = True
            End If
        End If

        ' Blank money boxes are filled with $0.00 in the form itself, so the CDec and
        ' FormatCurrency calls below receive text instead of an empty string. Text that still
        ' cannot be converted raises an exception after the history rows above have been written.
        If txtAmount.Text = "" Then txtAmount.Text = "$0.00"
        If txtCollected.Text = "" Then txtCollected.Text = "$0.00"
        If txtCourtCost.Text = "" Then txtCourtCost.Text = "$0.00"
        If txtOJCFees.Text = "" Then txtOJCFees.Text = "$0.00"
        If txtAccountValue.Text = "" Then txtAccountValue.Text = "$0.00"
        If txtCreditorFees.Text = "" Then txtCreditorFees.Text = "$0.00"
        If txtAttorneyFees.Text = "" Then txtAttorneyFees.Text = "$0.00"
        If txtPreJudgmentInterest.Text = "" Then txtPreJudgmentInterest.Text = "$0.00"
        If txtCourtOrderedPayment.Text = "" Then txtCourtOrderedPayment.Text = "$0.00"

        ' These Decimal values are the amounts written to the passes that do not go to M and W.
        ' Concatenating them yields plain numeric text, for example 1234.5.
        Dim decAmount1 As Decimal = CDec(txtAmount.Text)
        Dim decCollected1 As Decimal = CDec(txtCollected.Text)
        Dim decCourtCost1 As Decimal = CDec(txtCourtCost.Text)
        Dim decOJCFees1 As Decimal = CDec(txtOJCFees.Text)
        Dim decAccountValue1 As Decimal = CDec(txtAccountValue.Text)
        Dim decCreditorFees1 As Decimal = CDec(txtCreditorFees.Text)
        Dim decAttorneyFees1 As Decimal = CDec(txtAttorneyFees.Text)
        Dim decPreJudgmentInterest1 As Decimal = CDec(txtPreJudgmentInterest.Text)
        Dim decCourtOrderedPayment1 As Decimal = CDec(txtCourtOrderedPayment.Text)

        ' The original amounts are parsed only when their labels hold text. Otherwise they stay at
        ' the Decimal default of 0 and are still written as '0'.
        If lblOriginalAmount.Text > "" Then decOriginalAmount = CDec(lblOriginalAmount.Text)
        If lblOriginalPreInterest.Text > "" Then decOriginalPreInterest = CDec(lblOriginalPreInterest.Text)

        ' The currency-formatted copies are used only in pass 4. For example, 1234.5 becomes
        ' $1,234.50 under a US culture. Account value and court-ordered payment have no formatted
        ' copy and use their Decimal values in every pass.
        Dim strAmount2 As String = FormatCurrency(txtAmount.Text)
        Dim strCollected2 As String = FormatCurrency(txtCollected.Text)
        Dim strCourtCost2 As String = FormatCurrency(txtCourtCost.Text)
        Dim strOJCFees2 As String = FormatCurrency(txtOJCFees.Text)
        Dim strCreditorFees2 As String = FormatCurrency(txtCreditorFees.Text)
        Dim strAttorneyFees2 As String = FormatCurrency(txtAttorneyFees.Text)
        Dim strPreJudgmentInterest2 As String = FormatCurrency(txtPreJudgmentInterest.Text)

        ' A blank SOL start date is seeded from the award date, so the SOL date calculation below
        ' can run.
        If txtAwardDate.Text > "" And txtSOLStartDate.Text = "" Then
            txtSOLStartDate.Text = txtAwardDate.Text
        End If

        ' The SOL date is derived only when it is blank and a start date exists. Val reads the
        ' leading number of txtSOL, so a start of 3/15/2010 with "10" gives 3/15/2020. An empty
        ' SOL box gives 0 years, so the SOL date equals the start date. shoYears is reused here as
        ' the year count.
        If txtSOLStartDate.Text > "" And txtSOLDate.Text = "" Then
            shoYears = Val(txtSOL.Text)
            datStart = CDate(txtSOLStartDate.Text)
            datToday = DateAdd(DateInterval.Year, shoYears, datStart)
            ' Assigning the Date to Text stores its culture-formatted string. That text is what
            ' the SOLDate column receives below.
            txtSOLDate.Text = datToday
        End If

        ' Closed and Purged share the ClosedDate box, and either of them stamps today's date when
        ' the box is empty. An existing date is never overwritten.
        If rdoClosed.Checked = True And Trim(txtClosedDate.Text) = "" Then
            txtClosedDate.Text = Today
        End If

        If rdoPurged.Checked = True And Trim(txtClosedDate.Text) = "" Then
            txtClosedDate.Text = Today
        End If
        ' Satisfied has its own date box and is stamped only when that box is blank.
        If rdoSatisfied.Checked = True And Trim(txtSatisfiedDate.Text) = "" Then
            txtSatisfiedDate.Text = Today
        End If

        ' When any of the three marked flags is set, this step makes sure the M store has a
        ' judgment row for the account. Without that row, the pass 4 UPDATE, and with it the
        ' MARKED value, would match no rows there.
        If chkMarked.Checked = True Or m_shoIsGarnishMarked = 1 Or m_shoIsMarked = 1 Then
            strSQL = "SELECT Marked FROM judgment WHERE AccountNumber = '" & m_strAccountNumber & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' The M connection is reopened when it is Closed or Broken. The same check precedes
            ' every later M or W access, because a dropped connection may be found at any of these
            ' points.
            If m_ConnectionM.State = ConnectionState.Closed Or
                   m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "M"
            ReadDataM()
            ' The row is inserted with only its key columns. The UPDATE passes below fill in all
            ' the other fields.
            If m_recSelectM.Rows.Count = 0 Then
                strSQL = "INSERT INTO judgment (AccountNumber, OnlineID) VALUES"
                strSQL &= " ('" & m_strAccountNumber & "'"
                strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "');"

                If m_ConnectionM.State = ConnectionState.Closed Or
                   m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataM()
            End If

        End If

        ' The 26 free-text fields are collected into slots 1 to 26 so one loop can escape them.
        ' Slot 0 and slots 27 to 200 are never used.
        strArr(1) = Trim(txtJCAgreementName.Text)
        strArr(2) = Trim(txtJDAgreementName.Text)
        strArr(3) = Trim(cboPNameLine1.Text)
        strArr(4) = Trim(cboPNameLine2.Text)
        strArr(5) = Trim(cboPNameLine3.Text)
        strArr(6) = Trim(cboPlain1Address.Text)
        strArr(7) = Trim(cboPlain2Address.Text)
        strArr(8) = Trim(cboPlain3Address.Text)
        strArr(9) = Trim(cboDNameLine1.Text)
        strArr(10) = Trim(cboDNameLine2.Text)
        strArr(11) = Trim(cboDNameLine3.Text)
        strArr(12) = Trim(cboDef1Address.Text)
        strArr(13) = Trim(cboDef2Address.Text)
        strArr(14) = Trim(cboDef3Address.Text)
        strArr(15) = Trim(cboCourt.Text)
        strArr(16) = Trim(txtCourtAddress.Text)
        strArr(17) = Trim(txtCountyPrefix.Text)
        strArr(18) = Trim(txtCountyPostfix.Text)
        strArr(19) = Trim(txtCounty.Text)
        strArr(20) = Trim(txtState.Text)
        strArr(21) = Trim(txtAttorneyPhone.Text)
        strArr(22) = Trim(txtClientNotes.Text)
        strArr(23) = Trim(txtReasonForClose.Text)
        strArr(24) = Trim(txtCreditorsIDName1.Text)
        strArr(25) = Trim(txtAttorney.Text)
        strArr(26) = Trim(txtAttorneyAddress.Text)

        ' Every apostrophe is doubled so the value stays inside its SQL string literal, for
        ' example O'Brien becomes O''Brien. Strings without an apostrophe are left as they are.
        For j = 1 To 26
            strTextIn = strArr(j)
            If InStr(strTextIn, "'") > 0 Then
                strTextOut = ""
                For i = 1 To Len(strTextIn)
                    strTextChar = Mid(strTextIn, i, 1)
                    If strTextChar = "'" Then
                        strTextOut &= "'"
                    End If
                    strTextOut &= strTextChar
                Next i
                strArr(j) = strTextOut
            End If
        Next j

        ' The escaped values are copied to named variables, and the two update passes below splice
        ' these into every statement.
        Dim strJC_AGREEMENT_NAME As String = strArr(1)
        Dim strJD_AGREEMENT_NAME As String = strArr(2)
        Dim strPNAMELINE1 As String = strArr(3)
        Dim strPNAMELINE2 As String = strArr(4)
        Dim strPNAMELINE3 As String = strArr(5)
        Dim strPLAIN1ADDRESS As String = strArr(6)
        Dim strPLAIN2ADDRESS As String = strArr(7)
        Dim strPLAIN3ADDRESS As String = strArr(8)
        Dim strDNAMELINE1 As String = strArr(9)
        Dim strDNAMELINE2 As String = strArr(10)
        Dim strDNAMELINE3 As String = strArr(11)
        Dim strDEF1ADDRESS As String = strArr(12)
        Dim strDEF2ADDRESS As String = strArr(13)
        Dim strDEF3ADDRESS As String = strArr(14)
        Dim strCOURT As String = strArr(15)
        Dim strCourtAddress As String = strArr(16)
        Dim strCOUNTY_PREFIX As String = strArr(17)
        Dim strCOUNTY_POSTFIX As String = strArr(18)
        Dim strCOUNTY As String = strArr(19)
        Dim strSTATE As String = strArr(20)
        Dim strAttorneyPhone As String = strArr(21)
        Dim strClientNotes As String = strArr(22)
        Dim strReasonForClose As String = strArr(23)
        Dim strCreditorsIDName As String = strArr(24)
        Dim strAttorney As String = strArr(25)
        Dim strAttorneyAddress As String = strArr(26)

        ' The first update pass. Pass 1 targets judgment through WriteData, pass 2 targets
        ' judgment through WriteLocalHistory, and pass 3 targets judgmentH through WriteMain, all
        ' filtered by the new HistoryDate. Pass 4 targets judgment in the M store and then the W
        ' store, with no HistoryDate filter.
        For i = 1 To 4
            Select Case i
                Case 1
                    strSQL = "UPDATE judgment SET"
                Case 2
                    strSQL = "UPDATE judgment SET"
                Case 3
                    strSQL = "UPDATE judgmentH SET"
                Case 4
                    strSQL = "UPDATE judgment SET"
            End Select

            ' Fields that are not in strArr are escaped inline with Replace, which has the same
            ' effect as the character loop above.
            strSQL &= " CaseNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'"
            strSQL &= ", JC_AGREEMENT_NAME = '" & strJC_AGREEMENT_NAME & "'"
            strSQL &= ", JD_AGREEMENT_NAME = '" & strJD_AGREEMENT_NAME & "'"
            strSQL &= ", PNAMELINE1 = '" & strPNAMELINE1 & "'"
            strSQL &= ", PNAMELINE2 = '" & strPNAMELINE2 & "'"
            strSQL &= ", PNAMELINE3 = '" & strPNAMELINE3 & "'"
            strSQL &= ", PLAIN1ADDRESS = '" & strPLAIN1ADDRESS & "'"
            strSQL &= ", PLAIN2ADDRESS = '" & strPLAIN2ADDRESS & "'"
            strSQL &= ", PLAIN3ADDRESS = '" & strPLAIN3ADDRESS & "'"
            strSQL &= ", DNAMELINE1 = '" & strDNAMELINE1 & "'"
            strSQL &= ", DNAMELINE2 = '" & strDNAMELINE2 & "'"
            strSQL &= ", DNAMELINE3 = '" & strDNAMELINE3 & "'"
            strSQL &= ", DEF1ADDRESS = '" & strDEF1ADDRESS & "'"
            strSQL &= ", DEF2ADDRESS = '" & strDEF2ADDRESS & "'"
            strSQL &= ", DEF3ADDRESS = '" & strDEF3ADDRESS & "'"
            strSQL &= ", COURT = '" & strCOURT & "'"
            ' The upper-case copies of court, county and state are stored next to the originals
            ' and are built from the already escaped text.
            strSQL &= ", CourtUpperCase = '" & UCase(strCOURT) & "'"
            strSQL &= ", CourtAddress = '" & strCourtAddress & "'"
            strSQL &= ", COUNTY_PREFIX = '" & strCOUNTY_PREFIX & "'"
            strSQL &= ", COUNTY_POSTFIX = '" & strCOUNTY_POSTFIX & "'"
            strSQL &= ", COUNTY = '" & strCOUNTY & "'"
            strSQL &= ", CountyUpperCase = '" & UCase(strCOUNTY) & "'"
            strSQL &= ", STATE = '" & strSTATE & "'"
            strSQL &= ", StateUpperCase = '" & UCase(strSTATE) & "'"
            strSQL &= ", AWARDDATE = '" & Replace(txtAwardDate.Text, "'", "''") & "'"
            strSQL &= ", INTERESTDATE = '" & Replace(txtInterestDate.Text, "'", "''") & "'"
            strSQL &= ", APR = '" & Replace(txtAPR.Text, "'", "''") & "'"
            ' Concatenating a Boolean produces the text True or False, which the SQL reads as a
            ' boolean literal without quotes.
            strSQL &= ", CompoundAPR = " & chkCompoundAPR.Checked
            strSQL &= ", CourtCostInterest = " & chkCourtCostInterest.Checked

            ' Pass 4 writes the currency-formatted text and leaves out OriginalAmount and
            ' OriginalPreInterest. The other passes write plain Decimal text and include the
            ' originals.
            If i = 4 Then
                strSQL &= ", AMOUNT = '" & strAmount2 & "'"
                strSQL &= ", COURTCOST = '" & strCourtCost2 & "'"
                strSQL &= ", OJCFees = '" & strOJCFees2 & "'"
                strSQL &= ", CreditorFees = '" & strCreditorFees2 & "'"
                strSQL &= ", AttorneyFees = '" & strAttorneyFees2 & "'"
                strSQL &= ", PreJudgmentInterest = '" & strPreJudgmentInterest2 & "'"
                strSQL &= ", COLLECTED = '" & strCollected2 & "'"
            Else
                strSQL &= ", AMOUNT = '" & decAmount1 & "'"
                strSQL &= ", COURTCOST = '" & decCourtCost1 & "'"
                strSQL &= ", OJCFees = '" & decOJCFees1 & "'"
                strSQL &= ", CreditorFees = '" & decCreditorFees1 & "'"
                strSQL &= ", AttorneyFees = '" & decAttorneyFees1 & "'"
                strSQL &= ", PreJudgmentInterest = '" & decPreJudgmentInterest1 & "'"
                strSQL &= ", OriginalAmount = '" & decOriginalAmount & "'"
                strSQL &= ", OriginalPreInterest = '" & decOriginalPreInterest & "'"
                strSQL &= ", COLLECTED = '" & decCollected1 & "'"

            End If

            strSQL &= ", JudgeType = '" & Replace(cboJudgeType.Text, "'", "''") & "'"
            ' SOL is stored as the number that Val reads from the box, so an empty box is written
            ' as '0'.
            strSQL &= ", SOL = '" & Val(txtSOL.Text) & "'"
            ' Each optional date follows the same pattern: quoted text when the box has a value,
            ' NULL when it is empty. The two tests cannot both be true.
            If txtSOLDate.Text > "" Then
                strSQL &= ", SOLDate = '" & Replace(txtSOLDate.Text, "'", "''") & "'"
            End If
            If txtSOLDate.Text = "" Then
                strSQL &= ", SOLDate = NULL"
            End If

            If txtSOLStartDate.Text > "" Then
                strSQL &= ", SOLStartDate = '" & Replace(txtSOLStartDate.Text, "'", "''") & "'"
            End If
            If txtSOLStartDate.Text = "" Then
                strSQL &= ", SOLStartDate = NULL"
            End If

            strSQL &= ", CourtOrderedPayment = '" & decCourtOrderedPayment1 & "'"
            strSQL &= ", ClientNotes = '" & strClientNotes & "'"
            If txtAgreementSent.Text > "" Then
                strSQL &= ", AGREEMENTSENT = '" & Replace(txtAgreementSent.Text, "'", "''") & "'"
            Else
                strSQL &= ", AGREEMENTSENT = NULL"
            End If

            If txtFollowUp1.Text > "" Then
                strSQL &= ", FollowUp1 = '" & Replace(txtFollowUp1.Text, "'", "''") & "'"
            Else
                strSQL &= ", FollowUp1 = NULL"
            End If

            If txtFollowUp2.Text > "" Then
                strSQL &= ", FollowUp2 = '" & Replace(txtFollowUp2.Text, "'", "''") & "'"
            Else
                strSQL &= ", FollowUp2 = NULL"
            End If

            ' AGREEMENTRECEIVED is always written as quoted text, so an empty box stores an empty
            ' string instead of NULL.
            strSQL &= ", AGREEMENTRECEIVED = '" & Replace(txtAgreementReceived.Text, "'", "''") & "'"

            If txtAgreementExpires.Text > "" Then
                strSQL &= ", AGREEMENT_EXPIRES = '" & Replace(txtAgreementExpires.Text, "'", "''") & "'"
            End If
            If txtAgreementExpires.Text = "" Then
                strSQL &= ", AGREEMENT_EXPIRES = NULL"
            End If

            If txtClosedDate.Text > "" Then
                strSQL &= ", ClosedDate = '" & Replace(txtClosedDate.Text, "'", "''") & "'"
            End If
            If txtClosedDate.Text = "" Then
                strSQL &= ", ClosedDate = NULL"
            End If
            strSQL &= ", ReasonForClose = '" & strReasonForClose & "'"
            If txtSatisfiedDate.Text > "" Then
                strSQL &= ", SATISFIEDDate = '" & Replace(txtSatisfiedDate.Text, "'", "''") & "'"
            End If
            If txtSatisfiedDate.Text = "" Then
                strSQL &= ", SATISFIEDDate = NULL"
            End If
            ' Each check box and status radio button is written as its own boolean column from its
            ' Checked state.
            strSQL &= ", Active_Execution = " & chkActiveExecution.Checked
            strSQL &= ", ActiveMotion = " & chkActiveMotion.Checked
            strSQL &= ", ActivePayments = " & chkActivePayments.Checked

            strSQL &= ", MARKED = " & chkMarked.Checked
            strSQL &= ", Collection = " & RdoCollection.Checked
            strSQL &= ", Satisfied = " & rdoSatisfied.Checked
            strSQL &= ", Closed = " & rdoClosed.Checked
            strSQL &= ", Judgment = " & rdoJudgment.Checked
            strSQL &= ", PendingBK = " & rdoPendingBK.Checked
            strSQL &= ", Purged = " & rdoPurged.Checked
            strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"

            ' Pass 1 wraps the date in # delimiters when either local-online flag is 1 and in
            ' quotes otherwise. Passes 2 and 3 always use #. Pass 4 adds no HistoryDate condition,
            ' so it updates every judgment row for the account and OnlineID in the M and W stores.
            Select Case i
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL &= " AND HistoryDate = #" & datHistory & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL &= " AND HistoryDate = #" & datHistory & "#"
                        Else
                            strSQL &= " AND HistoryDate = '" & datHistory & "'"
                        End If
                    End If
                Case 2
                    strSQL &= " AND HistoryDate = #" & datHistory & "#"
                Case 3
                    strSQL &= " AND HistoryDate = #" & datHistory & "#"

            End Select
            ' Every pass also filters on OnlineID, so rows that share the account number under
            ' another OnlineID are not changed.
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            Select Case i
                Case 1
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteMain()
                ' The same statement is sent first to M and then to W, and each connection is
                ' reopened first if needed.
                Case 4
                    If m_ConnectionM.State = ConnectionState.Closed Or
                            m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataM()

                    If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()

            End Select
        Next i

        ' The second pass repeats the four targets and the same HistoryDate filters, this time
        ' writing status, fee, attorney, review and record-stamp fields.
        For i = 1 To 4
            Select Case i
                Case 1
                    strSQL = "UPDATE judgment SET"
                Case 2
                    strSQL = "UPDATE judgment SET"
                Case 3
                    strSQL = "UPDATE judgmentH SET"
                Case 4
                    strSQL = "UPDATE judgment SET"
            End Select

            strSQL &= " CaseNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'"
            strSQL &= ", Solicitation = " & rdoSolicitation.Checked
            ' Solicitation, Satisfied, Purged and Closed make the account InActive. Every other
            ' choice, including PendingBK, makes it Active.
            If rdoSolicitation.Checked = True Or
                    rdoSatisfied.Checked = True Or
                    rdoPurged.Checked = True Or
                    rdoClosed.Checked = True Then
                strSQL &= ", AccountStatus = 'InActive'"
            Else
                strSQL &= ", AccountStatus = 'Active'"
            End If

            ' The sub-status is taken from the header label's current text, not from a separate
            ' field.
            strSQL &= ", AccountSubStatus = '" & Replace(lblHeader.Text, "'", "''") & "'"
            strSQL &= ", CreditorsIDName = '" & strCreditorsIDName & "'"
            strSQL &= ", CreditorID = '" & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
            strSQL &= ", JC_FEE = '" & Replace(txtJC_Fee.Text, "'", "''") & "'"
            strSQL &= ", My_FEE = '" & Replace(txtMy_Fee.Text, "'", "''") & "'"

            strSQL &= ", PercentPrincipal = '" & Replace(txtPrincipalPerC1.Text, "'", "''") & "'"
            strSQL &= ", PercentCreditorFees = '" & Replace(txtOJCFeesPerC1.Text, "'", "''") & "'"
            strSQL &= ", PercentCourtCosts = '" & Replace(txtCostsPerC1.Text, "'", "''") & "'"
            strSQL &= ", attorney = '" & strAttorney & "'"
            strSQL &= ", attorneyaddress = '" & strAttorneyAddress & "'"
            strSQL &= ", attorneyphone = '" & strAttorneyPhone & "'"

            strSQL &= ", CollectionType = '" & Replace(cboCollectionType.Text, "'", "''") & "'"
            strSQL &= ", WhoAssigned = '" & Replace(lblWhoAssigned.Text, "'", "''") & "'"
            strSQL &= ", AccountValue = '" & decAccountValue1 & "'"
            strSQL &= ", Settlement = '" & Replace(txtSettlement.Text, "'", "''") & "'"
            ' WhoOpened is set to empty text on every save.
            strSQL &= ", WhoOpened = ''"
            ' The flag worked out from the two review queries near the top of the method is stored
            ' here.
            strSQL &= ", WithReview = " & blnWithReview
            strSQL &= ", OtherStatus = '" & Replace(CboAccountStatus.Text, "'", "''") & "'"
            strSQL &= ", DebtPool = '" & Replace(m_strDebtPool, "'", "''") & "'"

            ' Now is evaluated separately in each pass, so RecordStamp can differ slightly between
            ' passes and from datHistory.
            strSQL &= ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"

            Select Case i
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL &= " AND HistoryDate = #" & datHistory & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL &= " AND HistoryDate = #" & datHistory & "#"
                        Else
                            strSQL &= " AND HistoryDate = '" & datHistory & "'"
                        End If
                    End If
                Case 2
                    strSQL &= " AND HistoryDate = #" & datHistory & "#"
                Case 3
                    strSQL &= " AND HistoryDate = #" & datHistory & "#"

            End Select
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            Select Case i
                Case 1
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteMain()
                Case 4
                    If m_ConnectionM.State = ConnectionState.Closed Or
                            m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataM()

                    If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()

            End Select
        Next i

        Dim strWhichTable As String
        Dim strRecordID As String
        ' The letter cleanup runs for PendingBK, Satisfied, Closed or Purged. This set is not the
        ' same as the InActive set above: it includes PendingBK and leaves out Solicitation.
        If rdoPendingBK.Checked = True Or
                rdoSatisfied.Checked = True Or
                rdoClosed.Checked = True Or
                rdoPurged.Checked = True Then

            strSQL = "SELECT RecordID FROM DebtorLetters"
            strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' A read marked "2" is followed by reading m_recSelect2. This later overwrites the
            ' DebtorLetters result with the LetterTable result.
            m_strWhichRead = "2"
            ReadData()

            If m_recSelect2.Rows.Count > 0 Then
                ' i is reused here as a 0-based row index. The 1-based loops that used it earlier
                ' have already finished.
                For i = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(i).Item("RecordID").ToString)

                    ' All twelve letter and payroll slots are reset: their print and due dates are
                    ' emptied and their flags are set to False. Emptying LetterReviewDate also
                    ' means the first review query at the top of this method will no longer match
                    ' this row.
                    strSQL = "UPDATE DebtorLetters SET"
                    strSQL &= " ToPrintDateLetter1 = '',"
                    strSQL &= " ToPrintDateLetter2 = '',"
                    strSQL &= " ToPrintDateLetter3 = '',"
                    strSQL &= " ToPrintDateLetter4 = '',"
                    strSQL &= " ToPrintDateLetter5 = '',"
                    strSQL &= " ToPrintDateLetter6 = '',"
                    strSQL &= " ToPrintDateLetter7 = '',"
                    strSQL &= " ToPrintDateLetter8 = '',"
                    strSQL &= " ToPrintDateLetter9 = '',"
                    strSQL &= " ToPrintDateLetter10 = '',"
                    strSQL &= " ToPrintDateLetter11 = '',"
                    strSQL &= " ToPrintDateLetter12 = '',"

                    strSQL &= " DueDateLetter1 = '',"
                    strSQL &= " DueDateLetter2 = '',"
                    strSQL &= " DueDateLetter3 = '',"
                    strSQL &= " DueDateLetter4 = '',"
                    strSQL &= " DueDateLetter5 = '',"
                    strSQL &= " DueDateLetter6 = '',"
                    strSQL &= " DueDateLetter7 = '',"
                    strSQL &= " DueDateLetter8 = '',"
                    strSQL &= " DueDateLetter9 = '',"
                    strSQL &= " DueDateLetter10 = '',"
                    strSQL &= " DueDateLetter11 = '',"
                    strSQL &= " DueDateLetter12 = '',"

                    strSQL &= " Letter1 = False,"
                    strSQL &= " Letter2 = False,"
                    strSQL &= " Letter3 = False,"
                    strSQL &= " Letter4 = False,"
                    strSQL &= " Letter5 = False,"
                    strSQL &= " Letter6 = False,"
                    strSQL &= " Letter7 = False,"
                    strSQL &= " Letter8 = False,"
                    strSQL &= " Letter9 = False,"
                    strSQL &= " Letter10 = False,"
                    strSQL &= " Letter11 = False,"
                    strSQL &= " Letter12 = False,"

                    strSQL &= " PayrollPrint1 = '',"
                    strSQL &= " PayrollPrint2 = '',"
                    strSQL &= " PayrollPrint3 = '',"
                    strSQL &= " PayrollPrint4 = '',"
                    strSQL &= " PayrollPrint5 = '',"
                    strSQL &= " PayrollPrint6 = '',"
                    strSQL &= " PayrollPrint7 = '',"
                    strSQL &= " PayrollPrint8 = '',"
                    strSQL &= " PayrollPrint9 = '',"
                    strSQL &= " PayrollPrint10 = '',"
                    strSQL &= " PayrollPrint11 = '',"
                    strSQL &= " PayrollPrint12 = '',"

                    strSQL &= " PayrollDue1 = '',"
                    strSQL &= " PayrollDue2 = '',"
                    strSQL &= " PayrollDue3 = '',"
                    strSQL &= " PayrollDue4 = '',"
                    strSQL &= " PayrollDue5 = '',"
                    strSQL &= " PayrollDue6 = '',"
                    strSQL &= " PayrollDue7 = '',"
                    strSQL &= " PayrollDue8 = '',"
                    strSQL &= " PayrollDue9 = '',"
                    strSQL &= " PayrollDue10 = '',"
                    strSQL &= " PayrollDue11 = '',"
                    strSQL &= " PayrollDue12 = '',"

                    strSQL &= " Payroll1 = False,"
                    strSQL &= " Payroll2 = False,"
                    strSQL &= " Payroll3 = False,"
                    strSQL &= " Payroll4 = False,"
                    strSQL &= " Payroll5 = False,"
                    strSQL &= " Payroll6 = False,"
                    strSQL &= " Payroll7 = False,"
                    strSQL &= " Payroll8 = False,"
                    strSQL &= " Payroll9 = False,"
                    strSQL &= " Payroll10 = False,"
                    strSQL &= " Payroll11 = False,"
                    strSQL &= " Payroll12 = False,"

                    strSQL &= " LastDueDate = '',"
                    strSQL &= " LetterReviewDate = '',"
                    strSQL &= " Neither = False"

                    strSQL &= ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL &= " WHERE RecordID = '" & strRecordID & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    'to all users
                    strWhichTable = "DebtorLetters"
                    ' Untagged notification rows for this record and table are deleted before new
                    ' ones are inserted, so repeated saves do not pile up untagged rows. Tagged
                    ' rows are kept, so a user can end up with both a tagged row and a new one.
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL &= " WHERE RecordID = '" & strRecordID & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL &= " AND WhichTable = '" & strWhichTable & "'"
                    strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()


                    ' One notification row is inserted per online user. Unlike the JudgmentH
                    ' inserts, this loop does not skip the company ID.
                    For shoYears = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL &= ") VALUES ("
                        strSQL &= "'" & strRecordID & "'"
                        strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL &= ", '" & p_strOnlineUsers(p_shoDataBase, shoYears) & "'"
                        strSQL &= ", '" & strWhichTable & "'"
                        strSQL &= ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteData()

                    Next shoYears
                Next i
            End If

            ' Live LetterTable rows are flagged with NeedDelete instead of being removed. Each one
            ' gets the same per-user notification, with WhichTable set to LetterTable.
            strSQL = "SELECT RecordID FROM LetterTable"
            strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"
            strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()

            If m_recSelect2.Rows.Count > 0 Then
                For i = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(i).Item("RecordID").ToString)

                    ' The row stays in the table. Setting NeedDelete to True removes it from every
                    ' query above that filters on NeedDelete being False or NULL.
                    strSQL = "UPDATE LetterTable SET NeedDelete = True"
                    strSQL &= ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL &= " WHERE RecordID = '" & strRecordID & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    'to all users
                    strWhichTable = "LetterTable"
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL &= " WHERE RecordID = '" & strRecordID & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL &= " AND WhichTable = '" & strWhichTable & "'"
                    strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()


                    For shoYears = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL &= ") VALUES ("
                        strSQL &= "'" & strRecordID & "'"
                        strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL &= ", '" & p_strOnlineUsers(p_shoDataBase, shoYears) & "'"
                        strSQL &= ", '" & strWhichTable & "'"
                        strSQL &= ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteData()

                    Next shoYears
                Next i
            End If
        End If

        ' The change flag is cleared only after every write has been issued.
        m_shoJudgmentChanged = 0

        ' The default cursor is restored here. The locked-record exit near the top never changed
        ' it.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

#End Region
 End Class
