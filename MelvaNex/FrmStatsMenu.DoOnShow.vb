' Builds the statistics screen for the selected online ID by running a series of SQL reads and
' writing totals, counts and averages into the form's labels. Every read uses the same steps:
' build strSQL, copy it to m_strSQL, record the current source line in m_strErrorLine, set
' m_strWhichRead to "1", call ReadData, then read m_recSelect1. Each later query replaces
' m_recSelect1, so every result is used up before the next read. The first read totals balances by
' a single status code per account. The middle reads only count rows. The last read buckets
' account values and satisfactions into the current year and the nine years before it. Both
' buttons stay disabled and the wait cursor shows until CloseConnections has run at the end.
Imports System.Math

Partial Public Class FrmStatsMenu
    Inherits Form

    ''' <summary>
    ''' Reads p_strOnlineName and p_strOnlineID at index p_shoDataBase, so that index must already
    ''' be set. The method takes no input, returns nothing, and only writes to the form's labels,
    ''' title and buttons.
    ''' </summary>
    Private Sub DoOnShow()

        ' Set back to Cursors.Default near the end, after CloseConnections.
        Cursor.Current = Cursors.WaitCursor

        ' Both buttons stay disabled until the last step re-enables them, so neither can be
        ' clicked while the reads run.
        cmdExit.Enabled = False
        cmdGrossIncome.Enabled = False

        ' Appends to the existing title rather than replacing it, so a second call would add a
        ' second " - name" suffix.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)
        ' Lets the form repaint the new title, cursor and disabled buttons before the long run of
        ' blocking queries starts.
        Application.DoEvents()

        Dim strSQL As String
        Dim strTemp As String
        ' Despite its prefix this is a String, holding the trimmed AccountSubStatus of the current
        ' row in the first loop.
        Dim sngTemp2 As String
        ' Only indexes 1 to 10 of the year arrays are used: index 1 is the current year and each
        ' higher index is one year earlier. intYears holds the years as text, and lngYear holds
        ' the same years as numbers.
        Dim intYears(15) As String
        Dim lngYear(15) As Long
        Dim decJudgmentValue(15) As Decimal
        Dim decCollectionValue(15) As Decimal
        ' Indexed by the status code picked in the first loop (0 to 10). Index 0 collects accounts
        ' with no matching status and is never shown, and index 7 is never assigned.
        Dim decExpenses(15) As Decimal
        Dim decAmount As Decimal

        Dim strAgmtRecd As String
        Dim strSatDate As String

        Dim lngYearTemp As Long
        Dim lngWhichYear As Long
        Dim intWhichAccountStatus As Short

        Dim strTemp1 As String

        Dim lngActiveCreditors As Long
        Dim lngInActiveCreditors As Long
        Dim lngActiveDebtors As Long
        Dim lngInActiveDebtors As Long
        Dim lngTotalJudgments As Long
        Dim lngTotalCollections As Long
        Dim lngTotalSolicitations As Long
        Dim lngTotalContractsOut As Long
        Dim lngTotalPendingBK As Long
        Dim lngTotalPendingJudgments As Long
        Dim lngTotalSatisfied As Long
        Dim lngTotalPurged As Long
        Dim lngTotalClosed As Long
        Dim lngTemp As Long

        Dim lngJudgmentNo(15) As Long
        Dim lngCollectionNo(15) As Long
        Dim lngJudgmentSat(15) As Long
        Dim lngCollectionSat(15) As Long

        Dim decBalance As Decimal
        Dim decTotalExp As Decimal
        Dim decTotalOwed2 As Decimal
        Dim decTotalPayments As Decimal

        Dim decCurTotalExp As Decimal = 0
        Dim decCurTotalOwed As Decimal = 0

        ' Single quotes are doubled so the ID can sit inside the quoted literal of every query
        ' below; all queries use this escaped value.
        Dim strOnlineID As String = Replace(p_strOnlineID(p_shoDataBase), "'", "''")

        ' Joins each Judgment row to its Payment1 row on both account number and online ID, so
        ' only accounts that have a payment record are totalled here.
        strSQL =
            "SELECT Payment1.CurrentBalance, Payment1.AdjustedTotalExpenses, Payment1.AdjustedOwed, Payment1.TotalPayments,"
        strSQL = strSQL &
                 " Payment1.PaidPreAssignment, Judgment.Collection, Judgment.Judgment,"
        strSQL = strSQL &
                 " Judgment.Solicitation, Judgment.Purged, Judgment.Closed, Judgment.Satisfied, Judgment.AccountSubStatus"
        strSQL = strSQL & " FROM Judgment INNER JOIN Payment1 ON ((Judgment.AccountNumber = Payment1.AccountNumber)"
        strSQL = strSQL & " AND (Judgment.OnlineID = Payment1.OnlineID))"
        strSQL = strSQL & " WHERE Payment1.OnlineID = '" & strOnlineID & "';"

        ' ReadData takes its query text from m_strSQL, not from strSQL.
        m_strSQL = strSQL

        ' StackFrame(True) asks for file information, so this records the number of the current
        ' source line as text. If no line information is available, GetFileLineNumber returns 0
        ' and the text is "0".
        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        ' After ReadData returns, the rows are read from m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngRow = 0 To m_recSelect1.Rows.Count - 1
                ' An empty or null column gives "" after ToString, and Val("") is 0, so missing
                ' amounts count as zero. Val also stops at the first non-numeric character.
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("CurrentBalance").ToString)
                decBalance = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("AdjustedTotalExpenses").ToString)
                decTotalExp = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("AdjustedOwed").ToString)
                decTotalOwed2 = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("TotalPayments").ToString)
                decTotalPayments = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("PaidPreAssignment").ToString)
                ' Net payments are TotalPayments minus PaidPreAssignment. For example, 500 minus
                ' 100 gives 400. This value is only used when the account ends up with status 8.
                decTotalPayments = decTotalPayments - Val(strTemp)

                sngTemp2 = Trim(m_recSelect1.Rows(lngRow).Item("AccountSubStatus").ToString)

                ' These two running totals include every joined row, whatever status code the row
                ' gets.
                decCurTotalExp = decCurTotalExp + decTotalExp
                decCurTotalOwed = decCurTotalOwed + decTotalOwed2

                ' The checks below run in order and each match overwrites the code, so the last
                ' match wins. The priority is Closed 10, then Purged 9, Satisfied 8, Pending
                ' Judgment-C 6, Pending BK 5, Contract Out-S 4, Solicitation 3, Collection 2,
                ' Judgment 1. For example, a row with Collection and Satisfied both true ends with
                ' code 8.
                intWhichAccountStatus = 0

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("judgment").ToString)
                ' A Boolean column's ToString gives "True", and comparing both sides in upper case
                ' makes the test case-insensitive.
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 1

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Collection").ToString)
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 2

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Solicitation").ToString)
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 3

                ' The sub-status must equal the whole text after trimming. Only the case may
                ' differ.
                If UCase(sngTemp2) = UCase("Contract Out-S") Then intWhichAccountStatus = 4

                If UCase(sngTemp2) = UCase("Pending BK-C") Or
                   UCase(sngTemp2) = UCase("Pending BK-J") Then intWhichAccountStatus = 5

                If UCase(sngTemp2) = UCase("Pending Judgment-C") Then intWhichAccountStatus = 6

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Satisfied").ToString)
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 8

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Purged").ToString)
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 9

                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Closed").ToString)
                If UCase(strTemp) = UCase("True") Then intWhichAccountStatus = 10

                ' Adds the account's CurrentBalance to the bucket for its status code.
                decExpenses(intWhichAccountStatus) = decExpenses(intWhichAccountStatus) + decBalance

                ' Satisfied accounts also add their net payments. For example, a balance of 0 with
                ' net payments of 400 adds 400 to bucket 8.
                If intWhichAccountStatus = 8 Then
                    decExpenses(intWhichAccountStatus) = decExpenses(intWhichAccountStatus) + decTotalPayments
                End If
            Next
        End If

        ' Buckets 0 and 7 are not displayed, so their amounts appear in no per-status label.
        lblCurJudgments.Text = FormatCurrency(decExpenses(1))
        lblCurCollections.Text = FormatCurrency(decExpenses(2))
        lblCurSolicitations.Text = FormatCurrency(decExpenses(3))
        lblCurContractsOut.Text = FormatCurrency(decExpenses(4))
        lblCurPendingBK.Text = FormatCurrency(decExpenses(5))
        lblCurPendingJudgments.Text = FormatCurrency(decExpenses(6))
        lblCurSatisfied.Text = FormatCurrency(decExpenses(8))
        lblCurPurged.Text = FormatCurrency(decExpenses(9))
        lblCurClosed.Text = FormatCurrency(decExpenses(10))

        ' These sums cover all joined rows, including rows whose status code is 0.
        lblTotalExpenses.Text = FormatCurrency(decCurTotalExp)
        lblTotalOwed.Text = FormatCurrency(decCurTotalOwed)

        ' Recovered is total adjusted expenses minus total adjusted owed. For example, 1000 minus
        ' 600 shows 400.
        lblRecovered.Text = FormatCurrency((decCurTotalExp - decCurTotalOwed))

        ' The count queries read the Judgment table alone, without the Payment1 join, so a count
        ' can include accounts that add nothing to the money buckets above. The IS NULL branch
        ' keeps rows with no sub-status, because a <> comparison against NULL is never true in
        ' SQL.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " Judgment = TRUE"
        strSQL = strSQL & " AND ((AccountSubStatus <> 'Pending BK-J'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Satisfied-J'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Purged-J'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Closed-J') OR AccountSubStatus IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        ' Only the number of returned rows is used; the selected casenumber values are not read.
        lngTotalJudgments = lngTotalJudgments + m_recSelect1.Rows.Count

        lblTotalJudgments.Text = Trim(Str(lngTotalJudgments))

        ' Collections count excludes these five -C sub-statuses, but a null sub-status still
        ' counts.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " Collection = TRUE"
        strSQL = strSQL & " AND ((AccountSubStatus <> 'Pending BK-C'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Satisfied-C'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Purged-C'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Closed-C'"
        strSQL = strSQL & " AND AccountSubStatus <> 'Pending Judgment-C') OR AccountSubStatus IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalCollections = lngTotalCollections + m_recSelect1.Rows.Count

        lblTotalCollections.Text = Trim(Str(lngTotalCollections))

        ' Solicitations count every solicitation row except those marked Contract Out-S, again
        ' keeping null sub-statuses.
        strSQL = "SELECT casenumber FROM Judgment WHERE Solicitation = TRUE"
        strSQL = strSQL & " AND (AccountSubStatus <> 'Contract Out-S' OR AccountSubStatus IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalSolicitations = lngTotalSolicitations + m_recSelect1.Rows.Count

        lblTotalSolicitations.Text = Trim(Str(lngTotalSolicitations))

        ' An exact match on the sub-status text, with no flag test.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " AccountSubStatus = 'Contract Out-S'"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalContractsOut = lngTotalContractsOut + m_recSelect1.Rows.Count

        lblTotalContractsOut.Text = Trim(Str(lngTotalContractsOut))

        ' This count uses the PendingBK flag column, while the money loop above assigns code 5
        ' from the sub-status text. The two can disagree for the same account.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " PendingBK = TRUE"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalPendingBK = lngTotalPendingBK + m_recSelect1.Rows.Count

        lblTotalPendingBK.Text = Trim(Str(lngTotalPendingBK))

        ' Counted by the same exact sub-status that gives code 6 in the money loop.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " AccountSubStatus = 'Pending Judgment-C'"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalPendingJudgments = lngTotalPendingJudgments + m_recSelect1.Rows.Count

        lblTotalPendingJudgments.Text = Trim(Str(lngTotalPendingJudgments))

        ' Counted by flag alone, so an account that is also Purged or Closed still counts here. In
        ' the money loop such an account goes to code 9 or 10 instead.
        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " Satisfied = TRUE"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalSatisfied = lngTotalSatisfied + m_recSelect1.Rows.Count

        lblTotalSatisfied.Text = Trim(Str(lngTotalSatisfied))

        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " Purged = TRUE"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalPurged = lngTotalPurged + m_recSelect1.Rows.Count

        lblTotalPurged.Text = Trim(Str(lngTotalPurged))

        strSQL = "SELECT casenumber FROM Judgment WHERE"
        strSQL = strSQL & " Closed = TRUE"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngTotalClosed = lngTotalClosed + m_recSelect1.Rows.Count

        lblTotalClosed.Text = Trim(Str(lngTotalClosed))

        ' Rows flagged NeedDelete are left out; a null NeedDelete is treated as not flagged.
        strSQL = "SELECT Active_Creditor FROM Creditors WHERE"
        strSQL = strSQL & " Active_Creditor = TRUE"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngActiveCreditors = lngActiveCreditors + m_recSelect1.Rows.Count

        lblActiveCreditors.Text = Trim(Str(lngActiveCreditors))

        ' A null Active_Creditor counts as inactive, so active plus inactive covers every creditor
        ' not flagged for deletion.
        strSQL = "SELECT Active_Creditor FROM Creditors WHERE"
        strSQL = strSQL & " (Active_Creditor = FALSE OR Active_Creditor IS NULL)"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngInActiveCreditors = lngInActiveCreditors + m_recSelect1.Rows.Count

        lblInActiveCreditors.Text = Trim(Str(lngInActiveCreditors))

        ' Debtors are split the same way as creditors: active, or false or null, with NeedDelete
        ' rows removed from both.
        strSQL = "SELECT Active_Debtor FROM Debtors WHERE"
        strSQL = strSQL & " Active_Debtor = TRUE"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngActiveDebtors = lngActiveDebtors + m_recSelect1.Rows.Count

        lblActiveDebtors.Text = Trim(Str(lngActiveDebtors))

        strSQL = "SELECT Active_Debtor FROM Debtors WHERE"
        strSQL = strSQL & " (Active_Debtor = FALSE OR Active_Debtor IS NULL)"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        lngInActiveDebtors = lngInActiveDebtors + m_recSelect1.Rows.Count

        lblInActiveDebtors.Text = Trim(Str(lngInActiveDebtors))

        ' The count is read back from the label text. This round trips because the label holds
        ' Trim(Str(count)).
        lngTemp = Val(lblTotalJudgments.Text)

        ' With a zero count the label shows a plain "0" rather than a currency amount, which
        ' avoids dividing by zero.
        lblAvgJudgments.Text = "0"
        If lngTemp > 0 Then
            ' Average = bucket balance / count. For example, 1500 over 3 judgments shows 500.00 in
            ' currency format.
            lblAvgJudgments.Text = FormatCurrency(CDec(decExpenses(1) / lngTemp))
        End If

        lngTemp = Val(lblTotalCollections.Text)

        lblAvgCollections.Text = "0"
        If lngTemp > 0 Then
            lblAvgCollections.Text = FormatCurrency(CDec(decExpenses(2) / lngTemp))
        End If

        lngTemp = Val(lblTotalSolicitations.Text)

        lblAvgSolicitations.Text = "0"
        If lngTemp > 0 Then
            lblAvgSolicitations.Text = FormatCurrency(CDec(decExpenses(3) / lngTemp))
        End If

        ' No averages are shown for contracts out, satisfied, purged or closed; only these five
        ' statuses get one.
        lngTemp = Val(lblTotalPendingBK.Text)

        lblAvgPendingBK.Text = "0"
        If lngTemp > 0 Then
            lblAvgPendingBK.Text = FormatCurrency(CDec(decExpenses(5) / lngTemp))
        End If

        lngTemp = Val(lblTotalPendingJudgments.Text)

        lblAvgPendingJudgments.Text = "0"
        If lngTemp > 0 Then
            lblAvgPendingJudgments.Text = FormatCurrency(CDec(decExpenses(6) / lngTemp))
        End If

        ' Takes the last four characters of the default string form of Today. This gives the year
        ' only when the current culture's short date ends in a four-digit year.
        intYears(1) = Strings.Right(Today, 4)

        ' Each entry is one less than the previous, so index 10 holds the year nine before index
        ' 1.
        For lngYearTemp = 2 To 10
            intYears(lngYearTemp) = Trim(Str(Val(intYears(lngYearTemp - 1)) - 1))
        Next

        lblYear1.Text = intYears(1)
        lblYear2.Text = intYears(2)
        lblYear3.Text = intYears(3)
        lblYear4.Text = intYears(4)
        lblYear5.Text = intYears(5)
        lblYear6.Text = intYears(6)
        lblYear7.Text = intYears(7)
        lblYear8.Text = intYears(8)
        lblYear9.Text = intYears(9)
        lblYear10.Text = intYears(10)

        ' Numeric copies so the row loop below can compare years as numbers.
        lngYear(1) = Val(intYears(1))
        lngYear(2) = Val(intYears(2))
        lngYear(3) = Val(intYears(3))
        lngYear(4) = Val(intYears(4))
        lngYear(5) = Val(intYears(5))
        lngYear(6) = Val(intYears(6))
        lngYear(7) = Val(intYears(7))
        lngYear(8) = Val(intYears(8))
        lngYear(9) = Val(intYears(9))
        lngYear(10) = Val(intYears(10))

        ' Only rows with the Judgment or Collection flag feed the yearly tables.
        strSQL = "SELECT AccountValue, AgreementReceived, SatisfiedDate, Judgment, Collection"
        strSQL = strSQL & " FROM Judgment WHERE (Judgment = True OR Collection = True)"
        strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"

        m_strSQL = strSQL

        m_strErrorLine =
            Trim(Str((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()))
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngRow = 0 To m_recSelect1.Rows.Count - 1
                strAgmtRecd = Trim(m_recSelect1.Rows(lngRow).Item("AgreementReceived").ToString)
                strSatDate = Trim(m_recSelect1.Rows(lngRow).Item("SatisfiedDate").ToString)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("AccountValue").ToString)
                ' An empty AccountValue becomes "0" before Val.
                If strTemp = "" Then strTemp = "0"
                decAmount = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(lngRow).Item("Judgment").ToString)
                ' The Judgment flag decides the type, so a row with both flags set counts only as
                ' a judgment.
                If UCase(strTemp) = UCase("TRUE") Then
                    strTemp1 = "J"
                Else
                    strTemp1 = "C"
                End If
                ' A non-empty AgreementReceived is parsed with CDate, then assigned back to a
                ' String, which formats it in the current culture. The last four characters are
                ' taken as the year, as with Today above.
                If strAgmtRecd > "" Then
                    strAgmtRecd = CDate(strAgmtRecd)
                    strAgmtRecd = Strings.Right(strAgmtRecd, 4)
                    lngYearTemp = CLng(Val(strAgmtRecd))
                    ' A year outside the ten shown matches no entry, so that row adds nothing to
                    ' the value tables.
                    For lngWhichYear = 1 To 10
                        If lngYear(lngWhichYear) = lngYearTemp Then
                            If strTemp1 = "J" Then
                                decJudgmentValue(lngWhichYear) = decJudgmentValue(lngWhichYear) + decAmount
                                ' The value is always added but the count only rises for positive
                                ' amounts. As a result, zero or negative values do not raise the
                                ' divisor of the yearly average.
                                If decAmount > 0 Then
                                    lngJudgmentNo(lngWhichYear) = lngJudgmentNo(lngWhichYear) + 1
                                End If
                            End If
                            If strTemp1 = "C" Then
                                decCollectionValue(lngWhichYear) = decCollectionValue(lngWhichYear) + decAmount
                                If decAmount > 0 Then
                                    lngCollectionNo(lngWhichYear) = lngCollectionNo(lngWhichYear) + 1
                                End If
                            End If
                        End If
                    Next lngWhichYear
                End If
                ' Satisfactions are bucketed by the year of SatisfiedDate, independently of the
                ' agreement year. One row can therefore add to two different years.
                If strSatDate > "" Then
                    strSatDate = CDate(strSatDate)
                    strSatDate = Strings.Right(strSatDate, 4)
                    lngYearTemp = CLng(Val(strSatDate))
                    For lngWhichYear = 1 To 10
                        If lngYear(lngWhichYear) = lngYearTemp Then
                            If strTemp1 = "J" Then
                                ' Satisfactions are counted whatever the account value, including
                                ' zero.
                                lngJudgmentSat(lngWhichYear) = lngJudgmentSat(lngWhichYear) + 1
                            End If
                            If strTemp1 = "C" Then
                                lngCollectionSat(lngWhichYear) = lngCollectionSat(lngWhichYear) + 1
                            End If
                        End If
                    Next lngWhichYear
                End If
            Next
        End If

        ' Each label shows that year's summed account value; the value is turned into text with
        ' Str before FormatCurrency.
        lblJudgmentValue1.Text = FormatCurrency(Str(decJudgmentValue(1)))
        lblJudgmentValue2.Text = FormatCurrency(Str(decJudgmentValue(2)))
        lblJudgmentValue3.Text = FormatCurrency(Str(decJudgmentValue(3)))
        lblJudgmentValue4.Text = FormatCurrency(Str(decJudgmentValue(4)))
        lblJudgmentValue5.Text = FormatCurrency(Str(decJudgmentValue(5)))
        lblJudgmentValue6.Text = FormatCurrency(Str(decJudgmentValue(6)))
        lblJudgmentValue7.Text = FormatCurrency(Str(decJudgmentValue(7)))
        lblJudgmentValue8.Text = FormatCurrency(Str(decJudgmentValue(8)))
        lblJudgmentValue9.Text = FormatCurrency(Str(decJudgmentValue(9)))
        lblJudgmentValue10.Text = FormatCurrency(Str(decJudgmentValue(10)))

        lblCollectionValue1.Text = FormatCurrency(Str(decCollectionValue(1)))
        lblCollectionValue2.Text = FormatCurrency(Str(decCollectionValue(2)))
        lblCollectionValue3.Text = FormatCurrency(Str(decCollectionValue(3)))
        lblCollectionValue4.Text = FormatCurrency(Str(decCollectionValue(4)))
        lblCollectionValue5.Text = FormatCurrency(Str(decCollectionValue(5)))
        lblCollectionValue6.Text = FormatCurrency(Str(decCollectionValue(6)))
        lblCollectionValue7.Text = FormatCurrency(Str(decCollectionValue(7)))
        lblCollectionValue8.Text = FormatCurrency(Str(decCollectionValue(8)))
        lblCollectionValue9.Text = FormatCurrency(Str(decCollectionValue(9)))
        lblCollectionValue10.Text = FormatCurrency(Str(decCollectionValue(10)))

        ' Each label shows the count of positive-valued agreements for that year and type.
        lblJudgmentNo1.Text = Trim(Str(lngJudgmentNo(1)))
        lblJudgmentNo2.Text = Trim(Str(lngJudgmentNo(2)))
        lblJudgmentNo3.Text = Trim(Str(lngJudgmentNo(3)))
        lblJudgmentNo4.Text = Trim(Str(lngJudgmentNo(4)))
        lblJudgmentNo5.Text = Trim(Str(lngJudgmentNo(5)))
        lblJudgmentNo6.Text = Trim(Str(lngJudgmentNo(6)))
        lblJudgmentNo7.Text = Trim(Str(lngJudgmentNo(7)))
        lblJudgmentNo8.Text = Trim(Str(lngJudgmentNo(8)))
        lblJudgmentNo9.Text = Trim(Str(lngJudgmentNo(9)))
        lblJudgmentNo10.Text = Trim(Str(lngJudgmentNo(10)))

        lblCollectionNo1.Text = Trim(Str(lngCollectionNo(1)))
        lblCollectionNo2.Text = Trim(Str(lngCollectionNo(2)))
        lblCollectionNo3.Text = Trim(Str(lngCollectionNo(3)))
        lblCollectionNo4.Text = Trim(Str(lngCollectionNo(4)))
        lblCollectionNo5.Text = Trim(Str(lngCollectionNo(5)))
        lblCollectionNo6.Text = Trim(Str(lngCollectionNo(6)))
        lblCollectionNo7.Text = Trim(Str(lngCollectionNo(7)))
        lblCollectionNo8.Text = Trim(Str(lngCollectionNo(8)))
        lblCollectionNo9.Text = Trim(Str(lngCollectionNo(9)))
        lblCollectionNo10.Text = Trim(Str(lngCollectionNo(10)))

        ' Satisfaction counts per year, taken from SatisfiedDate rather than AgreementReceived.
        lblJudgmentSat1.Text = Trim(Str(lngJudgmentSat(1)))
        lblJudgmentSat2.Text = Trim(Str(lngJudgmentSat(2)))
        lblJudgmentSat3.Text = Trim(Str(lngJudgmentSat(3)))
        lblJudgmentSat4.Text = Trim(Str(lngJudgmentSat(4)))
        lblJudgmentSat5.Text = Trim(Str(lngJudgmentSat(5)))
        lblJudgmentSat6.Text = Trim(Str(lngJudgmentSat(6)))
        lblJudgmentSat7.Text = Trim(Str(lngJudgmentSat(7)))
        lblJudgmentSat8.Text = Trim(Str(lngJudgmentSat(8)))
        lblJudgmentSat9.Text = Trim(Str(lngJudgmentSat(9)))
        lblJudgmentSat10.Text = Trim(Str(lngJudgmentSat(10)))

        lblCollectionSat1.Text = Trim(Str(lngCollectionSat(1)))
        lblCollectionSat2.Text = Trim(Str(lngCollectionSat(2)))
        lblCollectionSat3.Text = Trim(Str(lngCollectionSat(3)))
        lblCollectionSat4.Text = Trim(Str(lngCollectionSat(4)))
        lblCollectionSat5.Text = Trim(Str(lngCollectionSat(5)))
        lblCollectionSat6.Text = Trim(Str(lngCollectionSat(6)))
        lblCollectionSat7.Text = Trim(Str(lngCollectionSat(7)))
        lblCollectionSat8.Text = Trim(Str(lngCollectionSat(8)))
        lblCollectionSat9.Text = Trim(Str(lngCollectionSat(9)))
        lblCollectionSat10.Text = Trim(Str(lngCollectionSat(10)))

        ' Yearly average = summed value / positive-valued count. For example, 900 over 3 shows
        ' 300.00. With a zero count the label keeps the text it already had.
        If lngJudgmentNo(1) > 0 Then
            lblJudgmentAvg1.Text = FormatCurrency(CDec(decJudgmentValue(1) / lngJudgmentNo(1)))
        End If

        If lngJudgmentNo(2) > 0 Then
            lblJudgmentAvg2.Text = FormatCurrency(CDec(decJudgmentValue(2) / lngJudgmentNo(2)))
        End If

        If lngJudgmentNo(3) > 0 Then
            lblJudgmentAvg3.Text = FormatCurrency(CDec(decJudgmentValue(3) / lngJudgmentNo(3)))
        End If

        If lngJudgmentNo(4) > 0 Then
            lblJudgmentAvg4.Text = FormatCurrency(CDec(decJudgmentValue(4) / lngJudgmentNo(4)))
        End If

        If lngJudgmentNo(5) > 0 Then
            lblJudgmentAvg5.Text = FormatCurrency(CDec(decJudgmentValue(5) / lngJudgmentNo(5)))
        End If

        If lngJudgmentNo(6) > 0 Then
            lblJudgmentAvg6.Text = FormatCurrency(CDec(decJudgmentValue(6) / lngJudgmentNo(6)))
        End If

        If lngJudgmentNo(7) > 0 Then
            lblJudgmentAvg7.Text = FormatCurrency(CDec(decJudgmentValue(7) / lngJudgmentNo(7)))
        End If

        If lngJudgmentNo(8) > 0 Then
            lblJudgmentAvg8.Text = FormatCurrency(CDec(decJudgmentValue(8) / lngJudgmentNo(8)))
        End If

        If lngJudgmentNo(9) > 0 Then
            lblJudgmentAvg9.Text = FormatCurrency(CDec(decJudgmentValue(9) / lngJudgmentNo(9)))
        End If

        If lngJudgmentNo(10) > 0 Then
            lblJudgmentAvg10.Text = FormatCurrency(CDec(decJudgmentValue(10) / lngJudgmentNo(10)))
        End If

        ' Collection averages follow the same rule as judgment averages, again leaving the label
        ' unchanged when the count is zero.
        If lngCollectionNo(1) > 0 Then
            lblCollectionAvg1.Text = FormatCurrency(CDec(decCollectionValue(1) / lngCollectionNo(1)))
        End If

        If lngCollectionNo(2) > 0 Then
            lblCollectionAvg2.Text = FormatCurrency(CDec(decCollectionValue(2) / lngCollectionNo(2)))
        End If

        If lngCollectionNo(3) > 0 Then
            lblCollectionAvg3.Text = FormatCurrency(CDec(decCollectionValue(3) / lngCollectionNo(3)))
        End If

        If lngCollectionNo(4) > 0 Then
            lblCollectionAvg4.Text = FormatCurrency(CDec(decCollectionValue(4) / lngCollectionNo(4)))
        End If

        If lngCollectionNo(5) > 0 Then
            lblCollectionAvg5.Text = FormatCurrency(CDec(decCollectionValue(5) / lngCollectionNo(5)))
        End If

        If lngCollectionNo(6) > 0 Then
            lblCollectionAvg6.Text = FormatCurrency(CDec(decCollectionValue(6) / lngCollectionNo(6)))
        End If

        If lngCollectionNo(7) > 0 Then
            lblCollectionAvg7.Text = FormatCurrency(CDec(decCollectionValue(7) / lngCollectionNo(7)))
        End If

        If lngCollectionNo(8) > 0 Then
            lblCollectionAvg8.Text = FormatCurrency(CDec(decCollectionValue(8) / lngCollectionNo(8)))
        End If

        If lngCollectionNo(9) > 0 Then
            lblCollectionAvg9.Text = FormatCurrency(CDec(decCollectionValue(9) / lngCollectionNo(9)))
        End If

        If lngCollectionNo(10) > 0 Then
            lblCollectionAvg10.Text = FormatCurrency(CDec(decCollectionValue(10) / lngCollectionNo(10)))
        End If

        ' Runs only after the last ReadData, since every read above relies on the data access that
        ' ReadData uses.
        CloseConnections()

        Cursor.Current = Cursors.Default

        ' Resets the buttons to the shared default colours before they are enabled again.
        cmdExit.BackColor = p_clrBackColorDefault
        cmdGrossIncome.BackColor = p_clrBackColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdGrossIncome.ForeColor = p_clrFontColorDefault

        ' Re-enabled only here, after every label has been filled.
        cmdExit.Enabled = True
        cmdGrossIncome.Enabled = True

    End Sub

End Class
