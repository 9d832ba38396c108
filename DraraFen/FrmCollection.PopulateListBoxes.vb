' Rebuilds FrmCollection's work-queue list boxes from the database and shows how many entries each
' queue holds. For each queue it builds a SQL string from the shared filters: the assignee radios,
' lblAccountStatus, the status radios with their sub-status combos, and the current online ID. It
' stores that string in m_strSQL, sets m_strWhichRead to "1", calls ReadData and walks the rows in
' m_recSelect1. Some queues take every returned row, while others first test row dates against
' today, the garnishment age boxes, or fields such as m_lngVerifyDays. Every row read also
' advances the shared m_shoStatusBar2 counter on ProgressBar2, and PopReviewWIP runs between the
' late-payment and garnishment sections. At the end, each list's count goes into its label, and
' the radio button of every non-empty queue is enabled.
Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the work-queue lists for the chosen assignee, status and sub-status filters, then
    ''' shows each count and enables the matching choices. A section runs only when its p_shoToDo
    ''' flag for p_shoDataBase is 1 and, where one exists, its skip box is unchecked.
    ''' </summary>
    Private Sub PopulateListBoxes()

        Dim strPrevAcctNo As String = ""
        Dim strPrevAssigned As String = ""
        Dim strWorkDate2 As String
        Dim strAccount As String
        Dim strAdjustedDate As String
        Dim dteNewDate As Date
        Dim dteNewDate2 As Date
        Dim strYear As String
        Dim strMonth As String
        Dim strDay As String
        Dim lngVar As Long
        Dim lngDifference As Long
        Dim lngDifference2 As Long
        Dim strSQL As String
        Dim strLastDueDate As String
        Dim strNextDueDate As String
        Dim datToday As Date
        Dim strNextSend As String
        Dim intGarnAge As Short
        Dim intLPDAge As Short
        Dim dteServed As Date
        Dim strServeDate As String
        Dim dteLPD As Date
        Dim dteLastPayDate As Date
        Dim dteLC As Date
        Dim intUseLP As Short
        Dim intContinue As Short
        Dim strLPD As String
        Dim strLC As String
        Dim intCountThem As Short
        Dim strIDNumber As String
        Dim strLastName As String
        Dim strFirstName As String
        Dim strDAddress As String
        Dim strCity As String
        Dim strState As String
        Dim strZip As String
        Dim strMailName As String
        Dim strTempData As String
        Dim intJudgment As Short
        Dim dteCardServed As Date
        Dim strDateServed As String
        Dim strDateRecd As String
        Dim intAcctClosed As Short
        Dim strNextDueDate2 As String
        Dim strLastResend As String
        Dim dteLetterReview As Date
        Dim strLetterReviewDate As String
        Dim intSkip As Short
        Dim strToday As String
        Dim dteWorkDate As Date
        Dim intIsGood As Short

        ' Each run starts the lists empty so a refresh never doubles entries. lstWIP and lstReview
        ' are counted below but are not cleared here.
        lstLatePayments.Items.Clear()
        lstGarnishments.Items.Clear()
        lstPossGarnishments.Items.Clear()
        lstExpiringAgreements.Items.Clear()
        lstVerifyAddresses.Items.Clear()
        lstContractsOut.Items.Clear()
        lstTempContractsOut.Items.Clear()
        lstExpiringSOL.Items.Clear()
        lstReviewLetters.Items.Clear()

        ' Label2 gets a fixed step number before each major section. This method writes only steps
        ' 2, 4, 5, 6, 7 and 8, so the displayed step can jump between updates, and nothing here
        ' shows the final step.
        Label2.Text = "Processing Step 2 of 9"
        ' DoEvents repaints the step label, but it also lets other queued UI events run before
        ' this method finishes.
        System.Windows.Forms.Application.DoEvents()

        'PAYMENT NOT MADE
        If ChkSkipC6.Checked = False Then
            ' p_shoDataBase indexes every per-database array used in this method: the to-do flags,
            ' p_strUserID, p_strOnlineID, m_shoUseLO and p_shoUseLocalOnline. A single call
            ' therefore works against one selected database, and changing p_shoDataBase in the
            ' middle of a run would mix settings from two databases.
            If p_shoToDoLatePayments(p_shoDataBase) = 1 Then
                ' The join on both OnlineID and AccountNumber lets the assignee and status filters
                ' test Judgment columns while the due date comes from DebtorLetters. There is no
                ' DISTINCT, so an account with several matching letter rows can be added once per
                ' row.
                strSQL = "SELECT DebtorLetters.AccountNumber, DebtorLetters.JCAgreementName,"
                strSQL = strSQL & " DebtorLetters.JDAgreementName, DebtorLetters.LastPaymentDate,"
                strSQL = strSQL & " DebtorLetters.LastDate2, DebtorLetters.LastDueDate"
                strSQL = strSQL & " FROM DebtorLetters INNER JOIN Judgment ON"
                strSQL = strSQL & " (Judgment.OnlineID = DebtorLetters.OnlineID) AND"
                strSQL = strSQL & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                ' Only rows where Letter12 is set and Letters 1 to 11 are not. A NULL letter flag
                ' counts as not set.
                strSQL = strSQL & " WHERE (DebtorLetters.Letter1 = FALSE OR DebtorLetters.Letter1 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter2 = FALSE OR DebtorLetters.Letter2 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter3 = FALSE OR DebtorLetters.Letter3 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter4 = FALSE OR DebtorLetters.Letter4 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter5 = FALSE OR DebtorLetters.Letter5 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter6 = FALSE OR DebtorLetters.Letter6 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter7 = FALSE OR DebtorLetters.Letter7 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter8 = FALSE OR DebtorLetters.Letter8 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter9 = FALSE OR DebtorLetters.Letter9 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter10 = FALSE OR DebtorLetters.Letter10 IS NULL) AND"
                strSQL = strSQL & " (DebtorLetters.Letter11 = FALSE OR DebtorLetters.Letter11 IS NULL) AND"
                strSQL = strSQL & " DebtorLetters.Letter12 = TRUE"
                ' Rows marked NeedDelete are left out, and a NULL flag counts as not marked. Every
                ' NeedDelete test in this method uses the same rule.
                strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                ' When neither rdoMyAccounts nor rdoSelect is checked, no WhoAssigned condition is
                ' added and rows for every assignee match. Each section below repeats this
                ' pattern, so the three choices behave the same across all queues.
                If rdoMyAccounts.Checked = True Then
                    ' Single quotes are doubled so the value stays inside its SQL string literal.
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    ' The assignee is the trimmed text of lstWhoAssigned. With nothing selected it
                    ' becomes WhoAssigned = '', which matches only rows whose assignee is an empty
                    ' string. Rows with a NULL assignee do not match.
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                ' A non-empty status label narrows every section to that OtherStatus value. An
                ' empty label leaves it unfiltered.
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                ' Every statement in this method limits rows to the current p_strOnlineID, so
                ' accounts under other online IDs never reach the lists or the counts.
                strSQL = strSQL & " AND Judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                ' m_strSQL and m_strWhichRead are set before each ReadData call in this method.
                ' The returned rows are then read from m_recSelect1, so each section has to finish
                ' its loop before the next section calls ReadData.
                m_strSQL = strSQL
                ' The frame is built with file info, so this records the current source line.
                ' Without debug symbols GetFileLineNumber returns 0.
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                intCountThem = 0
                ' With no rows the loop is skipped, and the list stays empty from the clear at the
                ' top of the method.
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        ' m_shoStatusBar2 gets no starting value in this method. The bar therefore
                        ' continues from whatever value the counter held before the call, rather
                        ' than starting at zero for each section.
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        ' The shared progress counter wraps to 0 after m_shoBarMax2, so the bar
                        ' cycles instead of growing past its limit.
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ' Setting ProgressBar2.Value outside the bar's Minimum to Maximum range
                        ' throws. The wrap only keeps the counter at or below m_shoBarMax2, so
                        ' m_shoBarMax2 must not exceed the bar's Maximum.
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        ' ToString on a DBNull column returns an empty string. A NULL account
                        ' number or date therefore reads as empty text instead of raising an
                        ' error, and the empty-string tests that follow handle it.
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        strLastDueDate = Trim(m_recSelect1.Rows(lngVar).Item("LastDueDate").ToString)
                        datToday = Today
                        ' An empty LastDueDate falls back to today, so the account is not counted
                        ' late. Text that is not a date makes CDate throw.
                        If strLastDueDate > "" Then datToday = CDate(strLastDueDate)
                        ' Only due dates strictly before today are late. A due date of today is
                        ' not.
                        If datToday < Today And strPrevAcctNo = strPrevAssigned Then
                            intCountThem = intCountThem + 1
                            ' The list holds bare account numbers in the order the database
                            ' returns them, because this query has no ORDER BY.
                            lstLatePayments.Items.Add(strAccount)
                        End If
                    Next lngVar
                End If
            End If
        End If

        ' Label15 shows the source line just reached, so the form reports how far processing got
        ' even when nothing fails.
        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' PopReviewWIP is called with no skip box or p_shoToDo check in this method, and it always
        ' runs after the late-payment section and before the garnishment section.
        PopReviewWIP()

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        'UPDATE TODAY'S DATE WHEN PROGRESS TO LETTERS IS DONE
        strToday = Today
        strSQL = "UPDATE LetterTable SET TodayDate = '" & strToday & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL

        Label2.Text = "Processing Step 4 of 9"
        System.Windows.Forms.Application.DoEvents()

        'GARNISHMENTS
        If ChkSkipC7.Checked = False Then
            If p_shoToDoGarnishments(p_shoDataBase) = 1 Then
                ' Val gives 0 for text that does not start with a number, which puts the cutoff at
                ' today. A value beyond the Short range fails on assignment.
                intGarnAge = Val(txtLastWorkedNum.Text)
                ' txtLastPayNum gives the last-payment age in days the same way. The two cutoffs
                ' can therefore be set independently, and the contact cutoff does not limit the
                ' payment cutoff.
                intLPDAge = Val(txtLastPayNum.Text)
                ' x - x - x equals -x. For example, 30 becomes -30, so dteNewDate is 30 days
                ' before today.
                intGarnAge = intGarnAge - intGarnAge - intGarnAge
                intLPDAge = intLPDAge - intLPDAge - intLPDAge
                ' AddDays with a negative count moves back in time. For example, with
                ' txtLastWorkedNum at 45 and txtLastPayNum at 90, dteNewDate is 45 days before
                ' today and dteNewDate2 is 90 days before today. Both cutoffs include today's date
                ' only, with no time part.
                dteNewDate = Today.AddDays(intGarnAge)
                dteNewDate2 = Today.AddDays(intLPDAge)
                strSQL = "SELECT Garnishments.AccountNumber,"
                strSQL = strSQL & " Garnishments.ServeDate,"
                strSQL = strSQL & " Garnishments.LastPayDate,"
                strSQL = strSQL & " Garnishments.LastContact"
                strSQL = strSQL & " FROM Garnishments INNER JOIN Judgment ON"
                strSQL = strSQL & " (Judgment.OnlineID = Garnishments.OnlineID) AND"
                strSQL = strSQL & " (Garnishments.AccountNumber = Judgment.AccountNumber)"
                ' A garnishment qualifies when it is active or flagged for a search, is not in
                ' show cause, and its judgment is not satisfied. NULL show-cause and satisfied
                ' flags count as false.
                strSQL = strSQL & " WHERE (Garnishments.ActiveGarnishment = TRUE OR Garnishments.GarnDoSearch = TRUE)"
                ' Judgment.Judgment must itself be True. Unlike the NULL-tolerant flags around it,
                ' a NULL here fails the test.
                strSQL = strSQL & " AND Judgment.Judgment = True"
                strSQL = strSQL & " AND (Garnishments.ShowCause = FALSE OR Garnishments.ShowCause IS NULL)"
                strSQL = strSQL & " AND (judgment.satisfied = FALSE OR judgment.satisfied IS NULL)"
                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                ' This OnlineID test is on Garnishments, and the join already requires Judgment to
                ' carry the same OnlineID, so both tables are held to the current online ID.
                strSQL = strSQL & " AND Garnishments.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & " AND (Garnishments.NeedDelete = FALSE OR Garnishments.NeedDelete IS NULL)"
                ' Rows are ordered by last contact, newest first when rdoNew is checked and oldest
                ' first otherwise. The list keeps that order.
                strSQL = strSQL & " ORDER BY Garnishments.LastContact"

                If rdoNew.Checked = True Then
                    strSQL = strSQL & " DESC"
                Else
                    strSQL = strSQL & " ASC"
                End If

                strSQL = strSQL & ";"
                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        strServeDate = Trim(m_recSelect1.Rows(lngVar).Item("ServeDate").ToString)
                        strLPD = Trim(m_recSelect1.Rows(lngVar).Item("LastPayDate").ToString)
                        ' CDate reads the text in the current culture and throws on anything that
                        ' is not a date, so one malformed LastPayDate stops this section.
                        If strLPD > "" Then
                            ' A missing last-pay date becomes 1/1/2000, so it always counts as
                            ' older than any recent cutoff.
                            dteLPD = CDate(strLPD)
                        Else
                            dteLPD = CDate("1/1/2000")
                        End If
                        ' Both decision flags are reset for every row, so one row's result cannot
                        ' carry over to the next.
                        intUseLP = 0
                        intContinue = 0

                        'FIGURE LAST CONTACT DATE
                        strLC = Trim(m_recSelect1.Rows(lngVar).Item("LastContact").ToString)
                        If strLC > "" Then
                            dteLC = CDate(strLC)
                        Else
                            ' A missing last-contact date likewise becomes 1/1/2000 and passes the
                            ' last-contact age test.
                            dteLC = CDate("1/1/2000")
                        End If
                        ' Without a serve date, intUseLP stays 0 and only the last-contact age
                        ' decides.
                        If strServeDate > "" Then
                            ' The serve date only decides which age test applies. It does not
                            ' itself have to be older than any cutoff, and like the other dates it
                            ' throws in CDate if it is not a date.
                            dteServed = CDate(strServeDate)
                            ' A payment made after service means the payment age is judged as
                            ' well.
                            If dteLPD > dteServed Then intUseLP = 1
                        End If
                        ' Example with 30 and 60: a garnishment served on 1 March, last paid after
                        ' that date 40 days ago, and last contacted 100 days ago gets intUseLP =
                        ' 1. The payment is not older than 60 days, so intContinue stays 0 and the
                        ' row is skipped even though contact is old.
                        If intUseLP = 1 Then
                            If dteLPD < dteNewDate2 Then intContinue = 1
                        Else
                            ' With no payment after service, the last-contact cutoff alone sets
                            ' intContinue, and the check below gives the same result.
                            If dteLC < dteNewDate Then intContinue = 1
                        End If
                        ' The last-contact test applies in both branches, so a row is listed only
                        ' if contact is older than dteNewDate. When intUseLP is 1, the payment
                        ' must also be older than dteNewDate2. For example, with 30 and 60, a
                        ' garnishment paid after service needs no contact for 30 days and no
                        ' payment for 60.
                        If dteLC < dteNewDate Then
                        Else
                            intContinue = 0
                        End If
                        If intContinue = 1 Then
                            lstGarnishments.Items.Add(strAccount)
                        End If
                    Next lngVar
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        Label2.Text = "Processing Step 5 of 9"
        System.Windows.Forms.Application.DoEvents()

        'POSSIBLE GARNISHMENTS
        If ChkSkipC8.Checked = False Then
            If p_shoToDoPossGarnishments(p_shoDataBase) = 1 Then
                ' There is no DISTINCT, so a debtor linked to several matching judgments through
                ' DebtorIndex appears once per judgment.
                strSQL = "SELECT Debtors.IDNumber"
                ' Debtors links to DebtorIndex by IDNumber and OnlineID, and DebtorIndex links to
                ' Judgment by AccountNumber and OnlineID. Each debtor is therefore paired with
                ' each account indexed to it, which lets the assignee and status filters test
                ' Judgment columns.
                strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
                strSQL = strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strSQL = strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                strSQL = strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                strSQL = strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                strSQL = strSQL & " Judgment.OnlineID)"
                ' A possible garnishment is an active debtor marked Poss_Execution and Judgment
                ' that has neither an active payment nor an active execution. NULL payment and
                ' execution flags count as not active.
                strSQL = strSQL & " WHERE (Debtors.Active_Payment = FALSE OR Debtors.Active_Payment IS NULL)"
                strSQL = strSQL & " AND (Debtors.Active_Execution = FALSE OR Debtors.Active_Execution IS NULL)"
                strSQL = strSQL & " AND Debtors.Active_Debtor = TRUE"
                strSQL = strSQL & " AND Debtors.Poss_Execution = TRUE"
                ' The debtor's own Judgment flag and the account's Judgment flag are tested
                ' separately. Both must be True, and a NULL fails either test.
                strSQL = strSQL & " AND Debtors.Judgment = True"
                strSQL = strSQL & " AND Judgment.Judgment = True"
                strSQL = strSQL & " AND (DebtorIndex.NeedDelete = False OR DebtorIndex.NeedDelete Is NULL)"
                strSQL = strSQL & " AND (Debtors.NeedDelete = False OR Debtors.NeedDelete Is NULL)"
                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " And Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                strSQL = strSQL & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' Rows are sorted by debtor last name, but the list shows only the ID number.
                strSQL = strSQL & " ORDER BY Debtors.D_LAST_NAME;"
                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        strIDNumber = Trim(m_recSelect1.Rows(lngVar).Item("IDNumber").ToString)
                        ' This list receives the debtor IDNumber, not an account number as the
                        ' late-payment and garnishment lists do, so code that opens an entry from
                        ' this list has to look it up by debtor.
                        lstPossGarnishments.Items.Add(strIDNumber)
                    Next lngVar
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        Label2.Text = "Processing Step 6 of 9"
        System.Windows.Forms.Application.DoEvents()

        'AGREEMENTS NEED MONITORING
        If ChkSkipC5.Checked = False Then
            If p_shoToDoExpiringAgree(p_shoDataBase) = 1 Then
                ' Each status radio below appends its own WHERE, and every later condition starts
                ' with AND. The statement is therefore well formed only when exactly one status
                ' branch fires.
                strSQL = "SELECT AccountNumber FROM Judgment"

                'IF THEY CHOOSE ALL ACCOUNT STATUSES
                If rdoAllStatus.Checked = True Then
                    ' Under all statuses, an account qualifies when it is unsatisfied, open and
                    ' unpurged, with NULL flags counting as false. No status flag or sub-status is
                    ' tested in this branch.
                    strSQL = strSQL & " WHERE (Satisfied = FALSE OR Satisfied IS NULL)"
                    strSQL = strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                    strSQL = strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                End If

                ' With no sub-status chosen, the status flag must be set and the sub-status must
                ' be empty, NULL or the status's own name.
                If rdoCollections.Checked = True And cboSubStatusC.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Collection = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Collection')"
                End If

                ' A chosen sub-status replaces the flag test entirely. The Satisfied, Closed and
                ' Purged exclusions apply only under all statuses.
                If rdoCollections.Checked = True And cboSubStatusC.Text > "" Then
                    ' A chosen collection sub-status matches any account that carries that
                    ' sub-status, whether or not its Collection flag is set.
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusC.Text, "'", "''") & "'"
                End If

                ' The judgment and solicitation branches mirror the collection pair. Each has its
                ' own status flag, its own sub-status combo and its own default sub-status name.
                If rdoJudgments.Checked = True And cboSubStatusJ.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Judgment = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Judgment')"
                End If

                If rdoJudgments.Checked = True And cboSubStatusJ.Text > "" Then
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusJ.Text, "'", "''") & "'"
                End If

                If rdoSolicitations.Checked = True And cboSubStatusS.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Solicitation = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Solicitation')"
                End If

                If rdoSolicitations.Checked = True And cboSubStatusS.Text > "" Then
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusS.Text, "'", "''") & "'"
                End If

                ' WhoAssigned and OnlineID are unqualified here. They resolve to Judgment, the
                ' only table in this query, which is why this section can omit the table prefix
                ' that the joined queries need.
                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                ' The OnlineID condition follows the status and assignee conditions, so it always
                ' joins the WHERE chosen above with AND.
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' One engine takes #-delimited date literals and the other takes a quoted string.
                ' Both use the date's default string form, so the current culture's date format
                ' reaches the SQL.
                If m_shoUseLO(p_shoDataBase) = 1 Then
                    ' The #-delimited form is used when either m_shoUseLO or p_shoUseLocalOnline
                    ' is 1. Only when neither is 1 does the quoted form below apply.
                    strSQL = strSQL & " AND Agreement_Expires <= #" & m_dteExpiringAgreement & "#"
                Else
                    If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND Agreement_Expires <= #" & m_dteExpiringAgreement & "#"
                    Else
                        strSQL = strSQL & " AND Agreement_Expires <= '" & m_dteExpiringAgreement & "'"
                    End If
                End If

                ' Agreements expiring soonest come first unless rdoNew reverses the order.
                strSQL = strSQL & " ORDER BY Agreement_Expires"
                If rdoNew.Checked = True Then
                    strSQL = strSQL & " DESC"
                End If
                strSQL = strSQL & ";"
                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        ' The query has already done the filtering and ordering, so this loop only
                        ' copies account numbers in the order received.
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        lstExpiringAgreements.Items.Add(strAccount)
                    Next lngVar
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        'VERIFY ADDRESSES
        If intSkip = 1 Then
            If p_shoToDoVerifyLetters(p_shoDataBase) = 1 Then

                ' The joins match the possible-garnishment query. A debtor indexed to several
                ' accounts can therefore come back once per account, and each matching row adds
                ' the IDNumber again.
                strSQL = "SELECT Debtors.IDNumber, Debtors.Address_Date,"
                strSQL = strSQL & " Debtors.Address_Verified_Date, Debtors.D_Last_Name,"
                strSQL = strSQL & " Debtors.D_First_Name, Debtors.D_Address,"
                strSQL = strSQL & " Debtors.D_City, Debtors.D_State, Debtors.D_Zip,"
                strSQL = strSQL & " Debtors.D_MAILNAME, Debtors.Judgment,"
                strSQL = strSQL & " Debtors.Collection"
                strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
                strSQL = strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strSQL = strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                strSQL = strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                strSQL = strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                strSQL = strSQL & " Judgment.OnlineID)"
                ' A debtor qualifies here when active, marked VerifiedAddress, and not under an
                ' active execution. A NULL execution flag counts as none.
                strSQL = strSQL & " WHERE Debtors.Active_Debtor = TRUE"
                strSQL = strSQL & " AND Debtors.VerifiedAddress = TRUE"
                strSQL = strSQL & " AND (Debtors.Active_Execution = False OR Debtors.Active_Execution Is NULL)"
                strSQL = strSQL & " AND (DebtorIndex.NeedDelete = False OR DebtorIndex.NeedDelete Is NULL)"
                strSQL = strSQL & " AND (Debtors.NeedDelete = False OR Debtors.NeedDelete Is NULL)"
                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " And Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                strSQL = strSQL & " AND Judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                intCountThem = 0
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        ' Both flags are cleared for each row before the column tests below set
                        ' them, so one debtor's result does not carry into the next.
                        intIsGood = 0
                        intJudgment = 0
                        strIDNumber = Trim(m_recSelect1.Rows(lngVar).Item("IDNumber").ToString)
                        strDateServed = Trim(m_recSelect1.Rows(lngVar).Item("Address_Date").ToString)
                        strDateRecd = Trim(m_recSelect1.Rows(lngVar).Item("Address_Verified_Date").ToString)
                        strLastName = Trim(m_recSelect1.Rows(lngVar).Item("D_Last_Name").ToString)
                        strFirstName = Trim(m_recSelect1.Rows(lngVar).Item("D_First_Name").ToString)
                        strDAddress = Trim(m_recSelect1.Rows(lngVar).Item("D_Address").ToString)
                        strCity = Trim(m_recSelect1.Rows(lngVar).Item("D_City").ToString)
                        strState = Trim(m_recSelect1.Rows(lngVar).Item("D_State").ToString)
                        strZip = Trim(m_recSelect1.Rows(lngVar).Item("D_Zip").ToString)
                        strMailName = Trim(m_recSelect1.Rows(lngVar).Item("D_MAILNAME").ToString)
                        strTempData = Trim(m_recSelect1.Rows(lngVar).Item("Judgment").ToString)
                        ' The Judgment and Collection columns are compared as text, so a Boolean
                        ' True reads as TRUE after UCase. Either column sets intJudgment to 1,
                        ' while NULL reads as empty and leaves it at 0.
                        If UCase(strTempData) = "TRUE" Then intJudgment = 1
                        strTempData = Trim(m_recSelect1.Rows(lngVar).Item("Collection").ToString)
                        If UCase(strTempData) = "TRUE" Then intJudgment = 1

                        ' intIsGood becomes 1 when any one of address, city, state or zip is
                        ' empty, and a row with intIsGood at 1 is not listed. Name and mail name
                        ' are read but do not affect the decision.
                        If strDAddress = "" Then intIsGood = 1
                        If strCity = "" Then intIsGood = 1
                        If strState = "" Then intIsGood = 1
                        If strZip = "" Then intIsGood = 1
                        If intIsGood = 0 And intJudgment = 1 Then
                            lngDifference2 = DateDiff(DateInterval.Day, dteCardServed, Today)
                            lngDifference = DateDiff(DateInterval.Day, dteLastPayDate, Today)

                            ' A row is listed only when both day counts are at least
                            ' m_lngVerifyDays, and a count equal to the limit qualifies.
                            If lngDifference2 >= m_lngVerifyDays And lngDifference >= m_lngVerifyDays Then
                                intCountThem = intCountThem + 1
                                lstVerifyAddresses.Items.Add(strIDNumber)
                            End If
                        End If
                    Next lngVar
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        Label2.Text = "Processing Step 7 of 9"
        System.Windows.Forms.Application.DoEvents()

        'CONTRACTS OUT
        If ChkSkipC9.Checked = False Then
            If p_shoToDoContractsOut(p_shoDataBase) = 1 Then
                strSQL = "SELECT AccountNumber, LastWorked, AgreementSent, FollowUp1, FollowUp2"
                ' Only accounts whose sub-status is exactly 'Contract Out-S' qualify. The
                ' assignee, status-label and OnlineID filters apply, but the status radios and
                ' sub-status combos do not.
                strSQL = strSQL & " FROM Judgment WHERE AccountSubStatus = 'Contract Out-S'"
                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                ' These lists are cleared again so a second run of this section cannot append to
                ' the first.
                lstContractsOut.Items.Clear()
                lstTempContractsOut.Items.Clear()
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        ' 1/1/1900 is the fallback work date when none of the four fields holds a
                        ' valid date.
                        dteWorkDate = CDate("1/1/1900")
                        strWorkDate2 = ""
                        ' The four columns are read as text, and each is kept only if IsDate
                        ' accepts it. Empty and malformed values are therefore ignored here
                        ' instead of throwing.
                        strLastResend = Trim(m_recSelect1.Rows(lngVar).Item("LastWorked").ToString)
                        strNextSend = Trim(m_recSelect1.Rows(lngVar).Item("AgreementSent").ToString)
                        strNextDueDate = Trim(m_recSelect1.Rows(lngVar).Item("FollowUp1").ToString)
                        strNextDueDate2 = Trim(m_recSelect1.Rows(lngVar).Item("FollowUp2").ToString)
                        ' The last valid field wins, not the latest date. The priority is
                        ' FollowUp2, then FollowUp1, then AgreementSent, then LastWorked.
                        If IsDate(strLastResend) = True Then strWorkDate2 = strLastResend
                        If IsDate(strNextSend) = True Then strWorkDate2 = strNextSend
                        If IsDate(strNextDueDate) = True Then strWorkDate2 = strNextDueDate
                        If IsDate(strNextDueDate2) = True Then strWorkDate2 = strNextDueDate2
                        ' CDate runs only on text that IsDate accepted. Example: LastWorked
                        ' 1/5/2024, AgreementSent empty, FollowUp1 2/1/2024 and FollowUp2 not a
                        ' date leave strWorkDate2 at 2/1/2024, even if LastWorked were later.
                        If strWorkDate2 > "" Then dteWorkDate = CDate(strWorkDate2)
                        ' The Date turns back into text in the current culture's short form, for
                        ' example "3/7/2024".
                        strWorkDate2 = dteWorkDate
                        If strWorkDate2 > "" Then
                            ' This needs a slash-separated date with the four-digit year last. For
                            ' "3/7/2024", strYear becomes "03", strMonth becomes "07" and strDay
                            ' becomes "2024", giving "2024/03/07". Left 4 also drops any time
                            ' part.
                            strYear = Strings.Left(strWorkDate2, InStr(strWorkDate2, "/") - 1)
                            If Len(strYear) = 1 Then strYear = "0" & strYear
                            strMonth = Mid(strWorkDate2, InStr(strWorkDate2, "/") + 1, 2)
                            ' With a one-digit middle part, Mid also takes the slash after it, as
                            ' in 7/, and this line turns it into 07. A two-digit middle part such
                            ' as 12 passes unchanged.
                            If Strings.Right(strMonth, 1) = "/" Then strMonth = "0" & Strings.Left(strMonth, 1)
                            ' This pass keeps everything after the first slash, and the next pass
                            ' drops the middle part, so only the year and any time part remain.
                            strDay = Strings.Right(strWorkDate2, Len(strWorkDate2) - InStr(strWorkDate2, "/"))
                            strDay = Strings.Right(strDay, Len(strDay) - InStr(strDay, "/"))
                            strDay = Strings.Left(strDay, 4)
                            ' Any date in this slash form gives a ten-character key such as
                            ' 2024/03/07, which exactly fills the padded width below.
                            strWorkDate2 = strDay & "/" & strYear & "/" & strMonth
                        End If
                        ' The key is padded or cut to exactly 10 characters, so the account number
                        ' always starts at character 11.
                        strAdjustedDate = strWorkDate2 & Space(10)
                        strAdjustedDate = Strings.Left(strAdjustedDate, 10)
                        strAdjustedDate = strAdjustedDate & strAccount
                        lstTempContractsOut.Items.Add(strAdjustedDate)
                    Next lngVar
                    ' intAcctClosed holds the number of keyed rows in lstTempContractsOut, and it
                    ' sets the bounds of both copy loops below.
                    intAcctClosed = lstTempContractsOut.Items.Count
                    If intAcctClosed > 0 Then
                        If rdoNew.Checked = True Then
                            ' rdoNew reads the temporary list from the end, which reverses its
                            ' order.
                            For lngVar = intAcctClosed - 1 To 0 Step -1
                                ' Each item comes back as an Object and is assigned to strSQL,
                                ' which serves here only as a scratch string for the keyed entry.
                                strSQL = lstTempContractsOut.Items(lngVar)
                                ' Dropping the 10-character date key leaves only the account
                                ' number.
                                strSQL = Strings.Right(strSQL, Len(strSQL) - 10)
                                lstContractsOut.Items.Add(strSQL)
                            Next lngVar
                        Else
                            ' Without rdoNew, the keyed rows are copied in the temporary list's
                            ' own order, and the same ten-character key is dropped from each.
                            For lngVar = 0 To intAcctClosed - 1
                                strSQL = lstTempContractsOut.Items(lngVar)
                                strSQL = Strings.Right(strSQL, Len(strSQL) - 10)
                                lstContractsOut.Items.Add(strSQL)
                            Next lngVar
                        End If
                    End If
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        Label2.Text = "Processing Step 8 of 9"
        System.Windows.Forms.Application.DoEvents()

        'EXPIRING SOL
        If ChkSkipC4.Checked = False Then
            If p_shoToDoExpiringSOL(p_shoDataBase) = 1 Then
                ' This query is built like the agreement query, so it too is valid only when
                ' exactly one status branch adds its WHERE.
                strSQL = "SELECT AccountNumber FROM Judgment"

                'IF THEY CHOOSE ALL ACCOUNT STATUSES
                If rdoAllStatus.Checked = True Then
                    ' This section also excludes pending bankruptcy under all statuses, which the
                    ' agreement section does not.
                    strSQL = strSQL & " WHERE (Satisfied = FALSE OR Satisfied IS NULL)"
                    strSQL = strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                    strSQL = strSQL & " AND (PendingBK = FALSE OR PendingBK IS NULL)"
                    strSQL = strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                End If

                If rdoCollections.Checked = True And cboSubStatusC.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Collection = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Collection')"
                End If

                If rdoCollections.Checked = True And cboSubStatusC.Text > "" Then
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusC.Text, "'", "''") & "'"
                End If

                If rdoJudgments.Checked = True And cboSubStatusJ.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Judgment = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Judgment')"
                End If

                If rdoJudgments.Checked = True And cboSubStatusJ.Text > "" Then
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusJ.Text, "'", "''") & "'"
                End If

                If rdoSolicitations.Checked = True And cboSubStatusS.Text = "" Then
                    strSQL = strSQL & " WHERE judgment.Solicitation = True"
                    strSQL = strSQL & " AND (judgment.AccountSubStatus = ''"
                    strSQL = strSQL & " OR judgment.AccountSubStatus IS NULL"
                    strSQL = strSQL & " OR judgment.AccountSubStatus = 'Solicitation')"
                End If

                If rdoSolicitations.Checked = True And cboSubStatusS.Text > "" Then
                    strSQL = strSQL & " WHERE judgment.AccountSubStatus = '" & Replace(cboSubStatusS.Text, "'", "''") & "'"
                End If

                If rdoMyAccounts.Checked = True Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                If rdoSelect.Checked = True Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' The same date-literal rule as for agreements applies here, using
                ' m_dteExpiringSOL.
                If m_shoUseLO(p_shoDataBase) = 1 Then
                    strSQL = strSQL & " AND SOLDate <= #" & m_dteExpiringSOL & "#"
                Else
                    If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND SOLDate <= #" & m_dteExpiringSOL & "#"
                    Else
                        strSQL = strSQL & " AND SOLDate <= '" & m_dteExpiringSOL & "'"
                    End If
                End If
                ' Accounts whose SOLDate falls on or before m_dteExpiringSOL are listed soonest
                ' first, or latest first when rdoNew is checked.
                strSQL = strSQL & " ORDER BY SOLDate"
                If rdoNew.Checked = True Then
                    strSQL = strSQL & " DESC"
                End If
                strSQL = strSQL & ";"
                m_strSQL = strSQL
                m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    For lngVar = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1
                        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        lstExpiringSOL.Items.Add(strAccount)
                    Next lngVar
                End If
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        'LETTER REVIEW
        If p_shoToDoReviews(p_shoDataBase) = 1 Then
            ' This section has no skip box, so p_shoToDoReviews alone decides whether it runs.
            strSQL = "SELECT DebtorLetters.LetterReviewDate, DebtorLetters.AccountNumber,"
            strSQL = strSQL & " DebtorLetters.IdNumber"
            strSQL = strSQL & " FROM DebtorLetters INNER JOIN Judgment ON"
            strSQL = strSQL & " (Judgment.OnlineID = DebtorLetters.OnlineID) AND"
            strSQL = strSQL & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
            ' A comparison against '' excludes both NULL and empty review dates.
            strSQL = strSQL & " WHERE DebtorLetters.LetterReviewDate > ''"
            ' This section tests only the status flag. No sub-status filter applies, and all
            ' statuses adds no condition.
            If rdoCollections.Checked = True Then
                ' Unlike the agreement and SOL queries, every condition here starts with AND after
                ' a fixed WHERE, so any combination of radios still yields a valid statement.
                strSQL = strSQL & " AND judgment.Collection = True"
            End If
            If rdoJudgments.Checked = True Then
                strSQL = strSQL & " AND judgment.Judgment = True"
            End If
            If rdoSolicitations.Checked = True Then
                strSQL = strSQL & " AND judgment.Solicitation = True"
            End If
            If rdoMyAccounts.Checked = True Then
                strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            End If
            If rdoSelect.Checked = True Then
                strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
            End If
            If lblAccountStatus.Text > "" Then
                strSQL = strSQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
            End If
            ' Letter rows marked NeedDelete are excluded, with NULL counting as not marked, as in
            ' the late-payment section.
            strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
            strSQL = strSQL & " AND DebtorLetters.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                For lngVar = 0 To m_recSelect1.Rows.Count - 1
                    m_shoStatusBar2 = m_shoStatusBar2 + 1
                    If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
                    ProgressBar2.Value = m_shoStatusBar2
                    ProgressBar2.Refresh()
                    System.Windows.Forms.Application.DoEvents()
                    strLetterReviewDate = Trim(m_recSelect1.Rows(lngVar).Item("LetterReviewDate").ToString)
                    ' CDate reads the review date in the current culture and throws on text that
                    ' is not a date.
                    If strLetterReviewDate > "" Then dteLetterReview = CDate(strLetterReviewDate)
                    ' Review dates on or before today are due.
                    If dteLetterReview <= Today Then
                        ' Because there is no DISTINCT, an account with several due letter rows is
                        ' added once for each of them.
                        strAccount = Trim(m_recSelect1.Rows(lngVar).Item("AccountNumber").ToString)
                        lstReviewLetters.Items.Add(strAccount)
                    End If
                Next lngVar
            End If
        End If

        Label15.Text = "Code Line: " & New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

        ' Counts come from the list contents, so an unchecked skip box or a zero flag shows 0.
        lblLatePayments.Text = CStr(lstLatePayments.Items.Count)
        ' lstWIP and lstReview are counted as they stand at this point, after PopReviewWIP has
        ' run.
        lblWIPDue.Text = CStr(lstWIP.Items.Count)
        lblActiveGarnishments.Text = CStr(lstGarnishments.Items.Count)
        lblPossGarnishments.Text = CStr(lstPossGarnishments.Items.Count)
        lblAgreementsDue.Text = CStr(lstExpiringAgreements.Items.Count)
        lblVerifyAddresses1.Text = CStr(lstVerifyAddresses.Items.Count)
        lblContractsOut.Text = CStr(lstContractsOut.Items.Count)
        lblSOLDue.Text = CStr(lstExpiringSOL.Items.Count)
        ' lblReviewsDue counts lstReview, while lblReviewLettersDue counts lstReviewLetters from
        ' the letter review section. The two labels must not be swapped.
        lblReviewsDue.Text = CStr(lstReview.Items.Count)
        lblReviewLettersDue.Text = CStr(lstReviewLetters.Items.Count)
        ' Options are only ever enabled here, never disabled. A zero count leaves each option as
        ' it already was.
        If Trim(lblReviewsDue.Text) <> "0" Then rdoReviews.Enabled = True
        If Trim(lblReviewLettersDue.Text) <> "0" Then rdoReviewLetters.Enabled = True
        If Trim(lblWIPDue.Text) <> "0" Then
            rdoWIP.Enabled = True
        End If
        If Trim(lblSOLDue.Text) <> "0" Then rdoExpiringSOL.Enabled = True
        If Trim(lblAgreementsDue.Text) <> "0" Then rdoExpiringAgreements.Enabled = True
        If Trim(lblLatePayments.Text) <> "0" Then rdoLatePayments.Enabled = True
        If Trim(lblActiveGarnishments.Text) <> "0" Then rdoGarnishments.Enabled = True
        If Trim(lblPossGarnishments.Text) <> "0" Then rdoPossGarnishments.Enabled = True
        If Trim(lblContractsOut.Text) <> "0" Then rdoContractsOutReview.Enabled = True
        If Trim(lblVerifyAddresses1.Text) <> "0" Then rdoVerifyAddresses.Enabled = True
    End Sub

End Class
