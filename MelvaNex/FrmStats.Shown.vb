' Builds a ten-year statistics screen for judgment and collection accounts belonging to the
' current OnlineID, filled in when the form is first shown. The Shown handler runs five database
' steps in a fixed order: it flags FromApps rows, then reads account values, payments,
' last-payment slots and expenses. Each amount is bucketed into one of ten calendar-year slots,
' where slot 1 is the current year and slot 10 is nine years back. Older-year balances are then
' carried forward into newer years, and currency, percentage, average and month-by-month labels
' are written. Each read replaces the shared m_recSelect1 table, so a step must finish with its
' rows before the next query runs. The work runs on the UI thread, with DoEvents keeping the
' progress bar painting while the exit button stays disabled.
Partial Public Class FrmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does all of its work synchronously when the form first appears. Nothing in this handler is
    ''' repeated later, so the labels reflect the data only as it stood when the form opened.
    ''' </summary>
    Private Sub FrmStats_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The display name and the OnlineID filters below both index their arrays by
        ' p_shoDataBase, so the title names the same database whose rows are counted.
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Me.WindowState = FormWindowState.Maximized
        ' Maximizing and then pumping messages lets the form repaint at full size before the long
        ' blocking work starts.
        Application.DoEvents()

        ' The wait cursor stays up until the end of the handler, where it is set back to the
        ' default.
        Cursor.Current = Cursors.WaitCursor

        ' Because DoEvents is called throughout, the user could click controls mid-run; disabling
        ' exit keeps the form from closing while connections are open and labels are half written.
        cmdExit.Enabled = False

        Dim shoX1 As Short
        Dim longX1 As Long
        Dim longX2 As Long
        Dim longX3 As Long
        Dim strSQL As String
        Dim strDate As String
        Dim strDate2 As String
        Dim curAmountRead2 As Decimal
        Dim curRecoveryFeesRead2 As Decimal
        Dim strAccountType As String
        Dim longRegYear As Long
        Dim longSatYear As Long
        ' Slots 2 to 5 hold one Payment1 row's LastDate, LastPayment, LastRecoveryFees and
        ' LastAccountType columns 2 to 5; slots 0 and 1 are never read.
        Dim ArrayDate(5) As String
        Dim ArrayAmount(5) As Decimal
        Dim ArrayRecoveryFees(5) As Decimal
        Dim ArrayAccountType(5) As String
        ' Slots 1 to 18 take ExpenseAmount1 to ExpenseAmount18, and slots 19 to 32 take
        ' NonExpenseAmount1 to NonExpenseAmount14; slot 0 is unused.
        Dim ArrayExpenseAmount(32) As Decimal
        Dim ArrayExpenseDate(32) As String
        ' Year text for the column headers, where index 1 is the current year and each later index
        ' is one year earlier.
        Dim Ayear(10) As String
        ' Numeric years matched against each record's year to pick a bucket. Index 0 is never
        ' assigned and stays 0, so any record whose date is empty (Val gives 0) lands in bucket 0.
        Dim Alastyear(10) As Long
        ' Gross judgment payments received in each year slot. Bucket 0 is reset before the totals
        ' are built and then reused as the ten-year total.
        Dim Alastjudgment(10) As Decimal
        ' Gross collection payments received in each year slot, with bucket 0 reused for the total
        ' in the same way as for judgments.
        Dim Alastcollection(10) As Decimal
        ' Expense amounts dated in each year. These are later carried forward from older years,
        ' less recovery fees, so by display time each slot holds a running balance.
        Dim Alastexpenses2(10) As Decimal
        ' Counts of accounts satisfied in each year, keyed by SatisfiedDate rather than by the
        ' agreement date.
        Dim AlastjudgmentCount(10) As Long
        Dim AlastcollectionCount(10) As Long
        ' Recovery fees taken from payments of either account type in each year; these are
        ' subtracted for net figures and in the expense carry-forward.
        Dim Alastrecoveryfees(10) As Decimal
        ' Starts as judgment account value by agreement year. After the carry-forward loop, it
        ' holds the outstanding value for that year, which feeds the percentage denominators.
        Dim Alastjudgment2(10) As Decimal
        ' Collection counterpart of Alastjudgment2, with the same meaning before and after the
        ' carry-forward loop.
        Dim Alastcollection2(10) As Decimal
        Dim longJudgmentYears As Long
        Dim longCollectionYears As Long
        Dim longExpenseYears As Long
        Dim strValue As String
        Dim shoSkipCounter As Short
        ' The progress bar cycles between 0 and this value to show activity; it is not a
        ' percentage of work done.
        Dim shoSkipInterval As Short = 1000
        Dim shoDifference As Short
        Dim dtmToday As Date = Today
        ' CStr of a Date with no time part gives date-only text, which the next lines cut up to
        ' get the year.
        Dim strYear As String = CStr(dtmToday)
        strYear = CStr(CDate(strYear))
        ' The year is taken as the last four characters of the date text, so the short date format
        ' must end in a four-digit year. Subtracting one on the next line gives the previous year.
        shoDifference = CShort(Val(Microsoft.VisualBasic.Right(strYear, 4)))
        shoDifference = shoDifference - 1
        ' CDate reads this text under the current culture, which must take month/day/year order
        ' for it to mean the last day of the previous year. That day is the base for the
        ' projection's day count.
        Dim strMaxYearDate As String = "12/31/" & Trim(CStr(Val(shoDifference)))
        Dim dtmMaxYearDate As Date = CDate(strMaxYearDate)
        Dim dblProjectedValue As Decimal
        ' Despite its name, this holds the month number (1 to 12) of a payment date. It is the
        ' column index into ArrayMonth1 and ArrayMonth2.
        Dim shoMaxYear As Short
        ' Net collection payments (payment minus recovery fees) by year slot 1 to 10 and by month
        ' 1 to 12; row 0 and column 0 stay zero and are not displayed.
        Dim ArrayMonth1(12, 12) As Decimal
        ' Net judgment payments laid out in the same year-by-month grid as ArrayMonth1.
        Dim ArrayMonth2(12, 12) As Decimal

        ' The bar is sized to the wrap limit used by every progress step, so Value stays within 0
        ' to 1000.
        ProgressBar2.Maximum = shoSkipInterval
        ProgressBar2.Minimum = 0
        ProgressBar2.Value = 0
        Panel2.Visible = True
        Application.DoEvents()

        ' With the current year written as Y, the loop fills indexes 2 to 10 with Y-1 down to Y-9.
        ' Str adds a leading space for positive numbers, which Trim removes.
        Ayear(1) = Microsoft.VisualBasic.Right(CStr(Today), 4)
        For longX1 = 2 To 10
            Ayear(longX1) = Trim(Str(Val(Ayear(longX1 - 1)) - 1))
        Next longX1
        lblYear1.Text = Ayear(1)
        lblYear2.Text = Ayear(2)
        lblYear3.Text = Ayear(3)
        lblYear4.Text = Ayear(4)
        lblYear5.Text = Ayear(5)
        lblYear6.Text = Ayear(6)
        lblYear7.Text = Ayear(7)
        lblYear8.Text = Ayear(8)
        lblYear9.Text = Ayear(9)
        lblYear10.Text = Ayear(10)

        ' Val turns each year string into a number so it can be compared with the numeric years
        ' parsed from records.
        Alastyear(1) = Val(Ayear(1))
        Alastyear(2) = Val(Ayear(2))
        Alastyear(3) = Val(Ayear(3))
        Alastyear(4) = Val(Ayear(4))
        Alastyear(5) = Val(Ayear(5))
        Alastyear(6) = Val(Ayear(6))
        Alastyear(7) = Val(Ayear(7))
        Alastyear(8) = Val(Ayear(8))
        Alastyear(9) = Val(Ayear(9))
        Alastyear(10) = Val(Ayear(10))

        ' Every FromApps row gets InStats set before any statistics are read; the statement has no
        ' WHERE clause, so it covers the whole table.
        strSQL = "UPDATE FromApps SET InStats = True;"
        ' A closed or broken write connection is reopened before the update is issued.
        If m_ConnectionW.State = ConnectionState.Closed _
        Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' A stack frame built with file info gives the source line of this statement, stored in
        ' m_strErrorLine so an error raised during the next call can point here; it reads 0 when
        ' symbol files are missing. The same two-step setup of m_strErrorLine and m_strSQL comes
        ' before every database call below.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        'Calculate numbers for each year
        strSQL = "SELECT AgreementReceived, SatisfiedDate, AccountValue, Judgment, Collection"
        strSQL = strSQL & " FROM Judgment "
        strSQL = strSQL & " WHERE (Judgment = True OR Collection = True)"
        ' Doubling single quotes keeps an apostrophe inside the SQL string literal; for example,
        ' an ID of AB'1 is sent as 'AB''1'.
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Each read is preceded by m_strWhichRead "1", and its rows are then read from
        ' m_recSelect1, so every query overwrites the previous result set.
        m_strWhichRead = "1"
        ReadData()

        Dim strMonth As String
        Dim curVariance1 As Decimal
        Dim curVariance2 As Decimal
        Dim curGrossExpenses As Decimal
        Dim curRecoveryFeesForAdd As Decimal

        ' An empty result skips the whole step, leaving the year buckets at zero for these
        ' figures.
        If m_recSelect1.Rows.Count > 0 Then

            For longX1 = 0 To m_recSelect1.Rows.Count - 1

                ' The counter advances once per row and per inner iteration, across every step. It
                ' wraps from 1001 to 0 before being assigned, so the bar never gets a value above
                ' its Maximum; DoEvents lets it repaint.
                shoSkipCounter = shoSkipCounter + 1
                If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                ProgressBar2.Value = shoSkipCounter
                Application.DoEvents()

                strDate = Trim(m_recSelect1.Rows(longX1)("AgreementReceived").ToString)
                strDate2 = Trim(m_recSelect1.Rows(longX1)("SatisfiedDate").ToString)

                strValue = Trim(m_recSelect1.Rows(longX1)("AccountValue").ToString)
                ' An empty value becomes "0". Val reads only leading numeric characters, so text
                ' that is not a number also yields 0 rather than an error.
                If strValue = "" Then strValue = "0"
                curAmountRead2 = CDec(Val(strValue))
                strAccountType = ""
                strValue = Trim(m_recSelect1.Rows(longX1)("Judgment").ToString)
                ' Boolean columns render as "True" or "False", and DBNull renders as empty, so
                ' only a true flag sets the type. Collection is tested second, so a row flagged
                ' both ways is counted as "C".
                If UCase(strValue) = UCase("True") Then strAccountType = "J"
                strValue = Trim(m_recSelect1.Rows(longX1)("Collection").ToString)
                If UCase(strValue) = UCase("True") Then strAccountType = "C"

                'Agreement
                If strDate > "" Then
                    ' Going through CDate and back to text drops a midnight time part. For
                    ' example, "3/15/Y 12:00:00 AM" becomes "3/15/Y", and the last four characters
                    ' give the year. The stored value must carry no other time of day for this to
                    ' hold.
                    strDate = CDate(strDate)
                    strDate = Microsoft.VisualBasic.Right(strDate, 4)
                End If
                ' An empty date leaves strDate empty, and Val of that is 0, which matches bucket 0
                ' in the loops below.
                longRegYear = Val(strDate)

                'Satisfied
                If strDate2 > "" Then
                    strDate2 = CDate(strDate2)
                    strDate2 = Microsoft.VisualBasic.Right(strDate2, 4)
                End If
                longSatYear = Val(strDate2)

                ' The loop starts at slot 0, so rows with no satisfied date are counted in bucket
                ' 0 alongside the ten real years.
                For longX2 = 0 To 10
                    shoSkipCounter = shoSkipCounter + 1
                    If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                    ProgressBar2.Value = shoSkipCounter
                    Application.DoEvents()
                    ' At most one slot matches, because the ten years are distinct and slot 0 only
                    ' matches year 0.
                    If Alastyear(longX2) = longSatYear Then
                        If strAccountType = "J" Then AlastjudgmentCount(longX2) = AlastjudgmentCount(longX2) + 1
                        If strAccountType = "C" Then AlastcollectionCount(longX2) = AlastcollectionCount(longX2) + 1
                    End If
                Next longX2
                ' Account value is bucketed by the agreement year, while the counts above use the
                ' satisfied year, so one row can fall into two different years.
                For longX2 = 0 To 10
                    shoSkipCounter = shoSkipCounter + 1
                    If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                    ProgressBar2.Value = shoSkipCounter
                    Application.DoEvents()
                    ' Rows with an empty agreement date add their value to bucket 0, and bucket 0
                    ' of Alastjudgment2 and Alastcollection2 is overwritten before totals are
                    ' built.
                    If Alastyear(longX2) = longRegYear Then
                        If strAccountType = "J" Then Alastjudgment2(longX2) = Alastjudgment2(longX2) + curAmountRead2
                        If strAccountType = "C" Then Alastcollection2(longX2) = Alastcollection2(longX2) + curAmountRead2
                    End If
                Next longX2

            Next longX1

        End If

        'Calculate payments
        strSQL = "SELECT PaymentDate, Payment, Recovery_Fees, AccountType"
        ' Only rows typed J or C are read, which is why the month split below can treat every type
        ' other than J as a collection.
        strSQL = strSQL & " FROM Payment2 WHERE (AccountType = 'J' OR AccountType = 'C')"
        ' Rows marked NeedDelete are excluded, and a NULL NeedDelete counts as not marked.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            For longX1 = 0 To m_recSelect1.Rows.Count - 1

                shoSkipCounter = shoSkipCounter + 1
                If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                ProgressBar2.Value = shoSkipCounter
                Application.DoEvents()

                strDate = Trim(m_recSelect1.Rows(longX1)("PaymentDate").ToString)
                strValue = Trim(m_recSelect1.Rows(longX1)("Payment").ToString)
                ' Val reads a period as the decimal point whatever the culture, and turns empty
                ' text into 0.
                curAmountRead2 = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("Recovery_Fees").ToString)
                curRecoveryFeesRead2 = CDec(Val(strValue))
                strAccountType = Trim(m_recSelect1.Rows(longX1)("AccountType").ToString)
                ' Payments with no date are skipped entirely: they reach no month cell, year
                ' bucket or recovery-fee total.
                If strDate > "" Then
                    strDate = CDate(strDate)
                    ' The month is read from the first two characters of the short date text. Val
                    ' stops at the slash, so "3/05/Y" gives "3/" and then 3, while "11/2/Y" gives
                    ' 11.
                    strMonth = Microsoft.VisualBasic.Left(strDate, 2)
                    strDate = Microsoft.VisualBasic.Right(strDate, 4)
                    longRegYear = Val(strDate)
                    shoMaxYear = CShort(Val(strMonth))

                    ' The type is compared without regard to case here, but the yearly totals
                    ' below compare it exactly, so a lowercase type reaches the month grid and
                    ' recovery fees but not the gross judgment or collection total.
                    If UCase(strAccountType) = UCase("J") Then
                        For shoX1 = 1 To 10
                            If Alastyear(shoX1) = longRegYear Then
                                ' Month cells hold net money. For example, a 500 payment with 50
                                ' in recovery fees adds 450 to that year's cell for its month.
                                ArrayMonth2(shoX1, shoMaxYear) = ArrayMonth2(shoX1, shoMaxYear) + curAmountRead2 - curRecoveryFeesRead2
                            End If
                        Next shoX1
                    Else
                        ' The else branch files every type other than J into the collection grid;
                        ' the query allows only J or C.
                        For shoX1 = 1 To 10
                            If Alastyear(shoX1) = longRegYear Then
                                ArrayMonth1(shoX1, shoMaxYear) = ArrayMonth1(shoX1, shoMaxYear) + curAmountRead2 - curRecoveryFeesRead2
                            End If
                        Next shoX1
                    End If

                    ' Gross payments go to the bucket for their own type, while recovery fees are
                    ' added for every matching payment whatever its type.
                    For longX2 = 0 To 10
                        If Alastyear(longX2) = longRegYear Then
                            If strAccountType = "J" Then Alastjudgment(longX2) = Alastjudgment(longX2) + curAmountRead2
                            If strAccountType = "C" Then Alastcollection(longX2) = Alastcollection(longX2) + curAmountRead2
                            Alastrecoveryfees(longX2) = Alastrecoveryfees(longX2) + curRecoveryFeesRead2
                        End If
                    Next longX2

                End If

            Next longX1

        End If

        'Calculate payments from Payment1
        strSQL = "SELECT Payment1.* FROM Payment1"
        ' Payment1 rows hold up to four further dated payments per account, in columns numbered 2
        ' to 5, which are handled the same way as Payment2 rows.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then

            For longX1 = 0 To m_recSelect1.Rows.Count - 1

                shoSkipCounter = shoSkipCounter + 1
                If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                ProgressBar2.Value = shoSkipCounter
                Application.DoEvents()

                ' All four slots of the date, amount, fee and type arrays are rewritten for every
                ' row, so nothing from the previous row is carried over.
                ArrayDate(2) = Trim(m_recSelect1.Rows(longX1)("LastDate2").ToString)
                ArrayDate(3) = Trim(m_recSelect1.Rows(longX1)("LastDate3").ToString)
                ArrayDate(4) = Trim(m_recSelect1.Rows(longX1)("LastDate4").ToString)
                ArrayDate(5) = Trim(m_recSelect1.Rows(longX1)("LastDate5").ToString)

                strValue = Trim(m_recSelect1.Rows(longX1)("LastPayment2").ToString)
                ArrayAmount(2) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastPayment3").ToString)
                ArrayAmount(3) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastPayment4").ToString)
                ArrayAmount(4) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastPayment5").ToString)
                ArrayAmount(5) = CDec(Val(strValue))

                strValue = Trim(m_recSelect1.Rows(longX1)("LastRecoveryFees2").ToString)
                ArrayRecoveryFees(2) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastRecoveryFees3").ToString)
                ArrayRecoveryFees(3) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastRecoveryFees4").ToString)
                ArrayRecoveryFees(4) = CDec(Val(strValue))
                strValue = Trim(m_recSelect1.Rows(longX1)("LastRecoveryFees5").ToString)
                ArrayRecoveryFees(5) = CDec(Val(strValue))

                ArrayAccountType(2) = Trim(m_recSelect1.Rows(longX1)("LastAccountType2").ToString)
                ArrayAccountType(3) = Trim(m_recSelect1.Rows(longX1)("LastAccountType3").ToString)
                ArrayAccountType(4) = Trim(m_recSelect1.Rows(longX1)("LastAccountType4").ToString)
                ArrayAccountType(5) = Trim(m_recSelect1.Rows(longX1)("LastAccountType5").ToString)

                ' A slot with an empty date is ignored even if its amount is set.
                For longX2 = 2 To 5
                    If ArrayDate(longX2) > "" Then
                        ArrayDate(longX2) = CDate(ArrayDate(longX2))
                        strMonth = Microsoft.VisualBasic.Left(ArrayDate(longX2), 2)
                        ' The slot's date text is replaced in place by its four-character year,
                        ' which Val then compares against each bucket year.
                        ArrayDate(longX2) = Microsoft.VisualBasic.Right(ArrayDate(longX2), 4)
                        shoMaxYear = CShort(Val(strMonth))

                        ' Only J and C reach the month grids; any other type is left out of both
                        ' of them.
                        If UCase(ArrayAccountType(longX2)) = UCase("J") Then
                            For shoX1 = 1 To 10
                                If Alastyear(shoX1) = Val(ArrayDate(longX2)) Then
                                    ArrayMonth2(shoX1, shoMaxYear) = ArrayMonth2(shoX1, shoMaxYear) + ArrayAmount(longX2) - ArrayRecoveryFees(longX2)
                                End If
                            Next shoX1
                        ElseIf UCase(ArrayAccountType(longX2)) = UCase("C") Then
                            For shoX1 = 1 To 10
                                If Alastyear(shoX1) = Val(ArrayDate(longX2)) Then
                                    ArrayMonth1(shoX1, shoMaxYear) = ArrayMonth1(shoX1, shoMaxYear) + ArrayAmount(longX2) - ArrayRecoveryFees(longX2)
                                End If
                            Next shoX1
                        End If

                        ' As with Payment2, gross amounts need an exact "J" or "C", but recovery
                        ' fees are added for a dated slot of any type whose year matches.
                        For longX3 = 0 To 10
                            If Alastyear(longX3) = Val(ArrayDate(longX2)) Then
                                If ArrayAccountType(longX2) = "J" Then Alastjudgment(longX3) = Alastjudgment(longX3) + ArrayAmount(longX2)
                                If ArrayAccountType(longX2) = "C" Then Alastcollection(longX3) = Alastcollection(longX3) + ArrayAmount(longX2)
                                Alastrecoveryfees(longX3) = Alastrecoveryfees(longX3) + ArrayRecoveryFees(longX2)
                            End If
                        Next longX3

                    End If
                Next longX2

            Next longX1

        End If

        'Calculate Expenses and Recovery Fees
        strSQL = "SELECT Expenses.*, Payment1.AddFees"
        ' The inner join pairs each Expenses row with the Payment1 row of the same OnlineID and
        ' AccountNumber to get its AddFees flag. Expenses rows with no matching Payment1 row are
        ' left out.
        strSQL = strSQL & " FROM Expenses INNER JOIN Payment1 ON (Expenses.OnlineID = Payment1.OnlineID) AND (Expenses.AccountNumber = Payment1.AccountNumber)"
        strSQL = strSQL & " WHERE Expenses.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then

            For longX1 = 0 To m_recSelect1.Rows.Count - 1

                shoSkipCounter = shoSkipCounter + 1
                If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
                ProgressBar2.Value = shoSkipCounter
                Application.DoEvents()

                curGrossExpenses = 0
                strValue = Trim(m_recSelect1.Rows(longX1)("TotalChargeExpenses").ToString)
                ' CDec, not Val, converts here, so text that is not a number raises an exception
                ' instead of becoming 0.
                If strValue > "" Then curGrossExpenses = CDec(strValue)

                curRecoveryFeesForAdd = 0
                strValue = Trim(m_recSelect1.Rows(longX1)("TotalChargeExpensesPaid").ToString)
                ' This paid total is summed across rows and later shown as the amount of billed
                ' expenses already paid.
                If strValue > "" Then curRecoveryFeesForAdd = CDec(strValue)

                ' Amount slots are cleared for each row and written only when their column holds
                ' text. Dates are rewritten for every row, and a slot counts only if its date is
                ' non-empty.
                Array.Clear(ArrayExpenseAmount, 0, ArrayExpenseAmount.Length)
                ' The cleared slots mean an empty column leaves 0 rather than the previous row's
                ' amount.
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount1").ToString)
                If strValue > "" Then ArrayExpenseAmount(1) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount2").ToString)
                If strValue > "" Then ArrayExpenseAmount(2) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount3").ToString)
                If strValue > "" Then ArrayExpenseAmount(3) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount4").ToString)
                If strValue > "" Then ArrayExpenseAmount(4) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount5").ToString)
                If strValue > "" Then ArrayExpenseAmount(5) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount6").ToString)
                If strValue > "" Then ArrayExpenseAmount(6) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount7").ToString)
                If strValue > "" Then ArrayExpenseAmount(7) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount8").ToString)
                If strValue > "" Then ArrayExpenseAmount(8) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount9").ToString)
                If strValue > "" Then ArrayExpenseAmount(9) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount10").ToString)
                If strValue > "" Then ArrayExpenseAmount(10) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount11").ToString)
                If strValue > "" Then ArrayExpenseAmount(11) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount12").ToString)
                If strValue > "" Then ArrayExpenseAmount(12) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount13").ToString)
                If strValue > "" Then ArrayExpenseAmount(13) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount14").ToString)
                If strValue > "" Then ArrayExpenseAmount(14) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount15").ToString)
                If strValue > "" Then ArrayExpenseAmount(15) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount16").ToString)
                If strValue > "" Then ArrayExpenseAmount(16) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount17").ToString)
                If strValue > "" Then ArrayExpenseAmount(17) = CDec(strValue)
                strValue = Trim(m_recSelect1.Rows(longX1)("ExpenseAmount18").ToString)
                If strValue > "" Then ArrayExpenseAmount(18) = CDec(strValue)

                ' Dates are read as text; an empty text here is what makes the loop below skip
                ' that slot.
                ArrayExpenseDate(1) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate1").ToString)
                ArrayExpenseDate(2) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate2").ToString)
                ArrayExpenseDate(3) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate3").ToString)
                ArrayExpenseDate(4) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate4").ToString)
                ArrayExpenseDate(5) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate5").ToString)
                ArrayExpenseDate(6) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate6").ToString)
                ArrayExpenseDate(7) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate7").ToString)
                ArrayExpenseDate(8) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate8").ToString)
                ArrayExpenseDate(9) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate9").ToString)
                ArrayExpenseDate(10) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate10").ToString)
                ArrayExpenseDate(11) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate11").ToString)
                ArrayExpenseDate(12) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate12").ToString)
                ArrayExpenseDate(13) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate13").ToString)
                ArrayExpenseDate(14) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate14").ToString)
                ArrayExpenseDate(15) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate15").ToString)
                ArrayExpenseDate(16) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate16").ToString)
                ArrayExpenseDate(17) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate17").ToString)
                ArrayExpenseDate(18) = Trim(m_recSelect1.Rows(longX1)("ExpenseDate18").ToString)

                ' Each dated expense is added to the bucket for its year; a year outside the
                ' ten-year window matches no slot and is dropped.
                For longX2 = 1 To 18
                    If ArrayExpenseDate(longX2) > "" Then
                        ArrayExpenseDate(longX2) = CDate(ArrayExpenseDate(longX2))
                        ArrayExpenseDate(longX2) = Microsoft.VisualBasic.Right(ArrayExpenseDate(longX2), 4)

                        ' Slot 0 is compared too, but only non-empty dates reach this loop.
                        For longX3 = 0 To 10
                            If Alastyear(longX3) = Val(ArrayExpenseDate(longX2)) Then
                                Alastexpenses2(longX3) = Alastexpenses2(longX3) + ArrayExpenseAmount(longX2)
                            End If
                        Next longX3

                    End If
                Next longX2

                ' Only rows whose joined Payment1 flag is true also have their non-expense amounts
                ' counted as expenses.
                strValue = Trim(m_recSelect1.Rows(longX1)("AddFees").ToString)
                If UCase(strValue) = UCase("true") Then

                    ' NonExpenseAmount1 to NonExpenseAmount14 fill slots 19 to 32, which were
                    ' cleared with the rest of the array for this row.
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount1").ToString)
                    If strValue > "" Then ArrayExpenseAmount(19) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount2").ToString)
                    If strValue > "" Then ArrayExpenseAmount(20) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount3").ToString)
                    If strValue > "" Then ArrayExpenseAmount(21) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount4").ToString)
                    If strValue > "" Then ArrayExpenseAmount(22) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount5").ToString)
                    If strValue > "" Then ArrayExpenseAmount(23) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount6").ToString)
                    If strValue > "" Then ArrayExpenseAmount(24) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount7").ToString)
                    If strValue > "" Then ArrayExpenseAmount(25) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount8").ToString)
                    If strValue > "" Then ArrayExpenseAmount(26) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount9").ToString)
                    If strValue > "" Then ArrayExpenseAmount(27) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount10").ToString)
                    If strValue > "" Then ArrayExpenseAmount(28) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount11").ToString)
                    If strValue > "" Then ArrayExpenseAmount(29) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount12").ToString)
                    If strValue > "" Then ArrayExpenseAmount(30) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount13").ToString)
                    If strValue > "" Then ArrayExpenseAmount(31) = CDec(strValue)
                    strValue = Trim(m_recSelect1.Rows(longX1)("NonExpenseAmount14").ToString)
                    If strValue > "" Then ArrayExpenseAmount(32) = CDec(strValue)

                    ' Dates 19 to 32 are rewritten only when AddFees is true, and they are read
                    ' only inside this same branch.
                    ArrayExpenseDate(19) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate1").ToString)
                    ArrayExpenseDate(20) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate2").ToString)
                    ArrayExpenseDate(21) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate3").ToString)
                    ArrayExpenseDate(22) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate4").ToString)
                    ArrayExpenseDate(23) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate5").ToString)
                    ArrayExpenseDate(24) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate6").ToString)
                    ArrayExpenseDate(25) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate7").ToString)
                    ArrayExpenseDate(26) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate8").ToString)
                    ArrayExpenseDate(27) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate9").ToString)
                    ArrayExpenseDate(28) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate10").ToString)
                    ArrayExpenseDate(29) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate11").ToString)
                    ArrayExpenseDate(30) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate12").ToString)
                    ArrayExpenseDate(31) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate13").ToString)
                    ArrayExpenseDate(32) = Trim(m_recSelect1.Rows(longX1)("NonExpenseDate14").ToString)

                    ' The non-expense slots are bucketed by year exactly like the expense slots
                    ' and share the same Alastexpenses2 totals.
                    For longX2 = 19 To 32
                        If ArrayExpenseDate(longX2) > "" Then
                            ArrayExpenseDate(longX2) = CDate(ArrayExpenseDate(longX2))
                            ArrayExpenseDate(longX2) = Microsoft.VisualBasic.Right(ArrayExpenseDate(longX2), 4)

                            For longX3 = 0 To 10
                                If Alastyear(longX3) = Val(ArrayExpenseDate(longX2)) Then
                                    Alastexpenses2(longX3) = Alastexpenses2(longX3) + ArrayExpenseAmount(longX2)
                                End If
                            Next longX3

                        End If
                    Next longX2

                End If

                ' These running sums ignore dates and year buckets, covering every joined row for
                ' the OnlineID.
                curVariance1 = curVariance1 + curGrossExpenses
                curVariance2 = curVariance2 + curRecoveryFeesForAdd

            Next longX1

        End If

        'Calculate totals by year
        For longX3 = 9 To 1 Step -1
            shoSkipCounter = shoSkipCounter + 1
            If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
            ProgressBar2.Value = shoSkipCounter
            Application.DoEvents()
            ' Walking from the oldest slot (10) down to the newest carries each balance forward: a
            ' year's value becomes its own new value plus the older year's carried balance, less
            ' payments received in that older year. For example, with 1,000 placed and 200 paid in
            ' slot 10 and 500 placed in slot 9, slot 9 becomes 1,300. Going upward would only
            ' combine adjacent years, because the older slot would not yet be carried.
            Alastjudgment2(longX3) = Alastjudgment2(longX3) + Alastjudgment2(longX3 + 1)
            Alastjudgment2(longX3) = Alastjudgment2(longX3) - Alastjudgment(longX3 + 1)
            Alastcollection2(longX3) = Alastcollection2(longX3) + Alastcollection2(longX3 + 1)
            Alastcollection2(longX3) = Alastcollection2(longX3) - Alastcollection(longX3 + 1)
            ' Expenses carry forward the same way, less the recovery fees of the older year.
            Alastexpenses2(longX3) = Alastexpenses2(longX3) + Alastexpenses2(longX3 + 1)
            Alastexpenses2(longX3) = Alastexpenses2(longX3) - Alastrecoveryfees(longX3 + 1)
        Next longX3

        ' The owed figure is billed minus paid; for example, 1,200 billed with 450 paid shows 750.
        ' FormatCurrency with -1 uses the regional default number of decimals.
        lblTotalBilled.Text = FormatCurrency(curVariance1, -1)
        lblTotalBilledPaid.Text = FormatCurrency(curVariance2, -1)
        lblTotalBilledOwed.Text = FormatCurrency(curVariance1 - curVariance2, -1)

        'display on form
        lblJudgmentValue1.Text = FormatCurrency(Alastjudgment2(1), -1)
        If lblJudgmentValue1.Text = "$0.00" Then lblJudgmentValue1.Text = ""
        lblJudgmentValue2.Text = FormatCurrency(Alastjudgment2(2), -1)
        If lblJudgmentValue2.Text = "$0.00" Then lblJudgmentValue2.Text = ""
        lblJudgmentValue3.Text = FormatCurrency(Alastjudgment2(3), -1)
        If lblJudgmentValue3.Text = "$0.00" Then lblJudgmentValue3.Text = ""
        lblJudgmentValue4.Text = FormatCurrency(Alastjudgment2(4), -1)
        If lblJudgmentValue4.Text = "$0.00" Then lblJudgmentValue4.Text = ""
        lblJudgmentValue5.Text = FormatCurrency(Alastjudgment2(5), -1)
        If lblJudgmentValue5.Text = "$0.00" Then lblJudgmentValue5.Text = ""
        lblJudgmentValue6.Text = FormatCurrency(Alastjudgment2(6), -1)
        If lblJudgmentValue6.Text = "$0.00" Then lblJudgmentValue6.Text = ""
        lblJudgmentValue7.Text = FormatCurrency(Alastjudgment2(7), -1)
        If lblJudgmentValue7.Text = "$0.00" Then lblJudgmentValue7.Text = ""
        lblJudgmentValue8.Text = FormatCurrency(Alastjudgment2(8), -1)
        If lblJudgmentValue8.Text = "$0.00" Then lblJudgmentValue8.Text = ""
        lblJudgmentValue9.Text = FormatCurrency(Alastjudgment2(9), -1)
        If lblJudgmentValue9.Text = "$0.00" Then lblJudgmentValue9.Text = ""
        lblJudgmentValue10.Text = FormatCurrency(Alastjudgment2(10), -1)
        If lblJudgmentValue10.Text = "$0.00" Then lblJudgmentValue10.Text = ""

        ' These labels show gross judgment payments received in each year, blanked when zero.
        lblJudgment1.Text = FormatCurrency(Alastjudgment(1), -1)
        If lblJudgment1.Text = "$0.00" Then lblJudgment1.Text = ""
        lblJudgment2.Text = FormatCurrency(Alastjudgment(2), -1)
        If lblJudgment2.Text = "$0.00" Then lblJudgment2.Text = ""
        lblJudgment3.Text = FormatCurrency(Alastjudgment(3), -1)
        If lblJudgment3.Text = "$0.00" Then lblJudgment3.Text = ""
        lblJudgment4.Text = FormatCurrency(Alastjudgment(4), -1)
        If lblJudgment4.Text = "$0.00" Then lblJudgment4.Text = ""
        lblJudgment5.Text = FormatCurrency(Alastjudgment(5), -1)
        If lblJudgment5.Text = "$0.00" Then lblJudgment5.Text = ""
        lblJudgment6.Text = FormatCurrency(Alastjudgment(6), -1)
        If lblJudgment6.Text = "$0.00" Then lblJudgment6.Text = ""
        lblJudgment7.Text = FormatCurrency(Alastjudgment(7), -1)
        If lblJudgment7.Text = "$0.00" Then lblJudgment7.Text = ""
        lblJudgment8.Text = FormatCurrency(Alastjudgment(8), -1)
        If lblJudgment8.Text = "$0.00" Then lblJudgment8.Text = ""
        lblJudgment9.Text = FormatCurrency(Alastjudgment(9), -1)
        If lblJudgment9.Text = "$0.00" Then lblJudgment9.Text = ""
        lblJudgment10.Text = FormatCurrency(Alastjudgment(10), -1)
        If lblJudgment10.Text = "$0.00" Then lblJudgment10.Text = ""

        ' Net payments subtract recovery fees from payments of either account type, so a year with
        ' only collection fees can show a net figure below its gross judgment payments.
        lblJudgmentN1.Text = FormatCurrency(Alastjudgment(1) - Alastrecoveryfees(1), -1)
        If lblJudgmentN1.Text = "$0.00" Then lblJudgmentN1.Text = ""
        lblJudgmentN2.Text = FormatCurrency(Alastjudgment(2) - Alastrecoveryfees(2), -1)
        If lblJudgmentN2.Text = "$0.00" Then lblJudgmentN2.Text = ""
        lblJudgmentN3.Text = FormatCurrency(Alastjudgment(3) - Alastrecoveryfees(3), -1)
        If lblJudgmentN3.Text = "$0.00" Then lblJudgmentN3.Text = ""
        lblJudgmentN4.Text = FormatCurrency(Alastjudgment(4) - Alastrecoveryfees(4), -1)
        If lblJudgmentN4.Text = "$0.00" Then lblJudgmentN4.Text = ""
        lblJudgmentN5.Text = FormatCurrency(Alastjudgment(5) - Alastrecoveryfees(5), -1)
        If lblJudgmentN5.Text = "$0.00" Then lblJudgmentN5.Text = ""
        lblJudgmentN6.Text = FormatCurrency(Alastjudgment(6) - Alastrecoveryfees(6), -1)
        If lblJudgmentN6.Text = "$0.00" Then lblJudgmentN6.Text = ""
        lblJudgmentN7.Text = FormatCurrency(Alastjudgment(7) - Alastrecoveryfees(7), -1)
        If lblJudgmentN7.Text = "$0.00" Then lblJudgmentN7.Text = ""
        lblJudgmentN8.Text = FormatCurrency(Alastjudgment(8) - Alastrecoveryfees(8), -1)
        If lblJudgmentN8.Text = "$0.00" Then lblJudgmentN8.Text = ""
        lblJudgmentN9.Text = FormatCurrency(Alastjudgment(9) - Alastrecoveryfees(9), -1)
        If lblJudgmentN9.Text = "$0.00" Then lblJudgmentN9.Text = ""
        lblJudgmentN10.Text = FormatCurrency(Alastjudgment(10) - Alastrecoveryfees(10), -1)
        If lblJudgmentN10.Text = "$0.00" Then lblJudgmentN10.Text = ""

        ' This counts the days since the last day of the previous year, so on the 41st day of the
        ' year it is 41. The value fits in a Short because it cannot exceed 366.
        shoDifference = DateDiff(DateInterval.Day, dtmMaxYearDate, dtmToday)
        If shoDifference > 0 Then
            ' This projects a full year from the current year's pace; for example, 4,100 received
            ' in 41 days is 100 per day, or 36,500 for the year.
            dblProjectedValue = Alastjudgment(1) / shoDifference
            lblProjectedGross.Text = FormatCurrency(dblProjectedValue * 365, -1)
            ' The net projection uses the same day count, applied to payments less recovery fees.
            dblProjectedValue = (Alastjudgment(1) - Alastrecoveryfees(1)) / shoDifference
            lblProjectedNet.Text = FormatCurrency(dblProjectedValue * 365, -1)
        Else
            lblProjectedGross.Text = "$0.00"
            lblProjectedNet.Text = "$0.00"
        End If

        ' The percentage is computed only when the year's outstanding value is positive, which
        ' avoids dividing by zero. Otherwise the label keeps whatever text it already had.
        If Alastjudgment2(1) > 0 Then
            ' This is payments divided by outstanding value; for example, 250 received on 1,000
            ' gives "25.00".
            lblJudgmentPer1.Text = FormatNumber(Alastjudgment(1) / Alastjudgment2(1) * 100, 2)
            ' An exact hundred is shown without decimals.
            If lblJudgmentPer1.Text = "100.00" Then lblJudgmentPer1.Text = "100"
            ' Values above a hundred, such as 1,200 on 1,000 giving 120, are shown as "100 +".
            If Val(lblJudgmentPer1.Text) > 100 Then lblJudgmentPer1.Text = "100 +"
        End If
        If Alastjudgment2(2) > 0 Then
            lblJudgmentPer2.Text = FormatNumber(Alastjudgment(2) / Alastjudgment2(2) * 100, 2)
            If lblJudgmentPer2.Text = "100.00" Then lblJudgmentPer2.Text = "100"
            If Val(lblJudgmentPer2.Text) > 100 Then lblJudgmentPer2.Text = "100 +"
        End If
        If Alastjudgment2(3) > 0 Then
            lblJudgmentPer3.Text = FormatNumber(Alastjudgment(3) / Alastjudgment2(3) * 100, 2)
            If lblJudgmentPer3.Text = "100.00" Then lblJudgmentPer3.Text = "100"
            If Val(lblJudgmentPer3.Text) > 100 Then lblJudgmentPer3.Text = "100 +"
        End If
        If Alastjudgment2(4) > 0 Then
            lblJudgmentPer4.Text = FormatNumber(Alastjudgment(4) / Alastjudgment2(4) * 100, 2)
            If lblJudgmentPer4.Text = "100.00" Then lblJudgmentPer4.Text = "100"
            If Val(lblJudgmentPer4.Text) > 100 Then lblJudgmentPer4.Text = "100 +"
        End If
        If Alastjudgment2(5) > 0 Then
            lblJudgmentPer5.Text = FormatNumber(Alastjudgment(5) / Alastjudgment2(5) * 100, 2)
            If lblJudgmentPer5.Text = "100.00" Then lblJudgmentPer5.Text = "100"
            If Val(lblJudgmentPer5.Text) > 100 Then lblJudgmentPer5.Text = "100 +"
        End If
        If Alastjudgment2(6) > 0 Then
            lblJudgmentPer6.Text = FormatNumber(Alastjudgment(6) / Alastjudgment2(6) * 100, 2)
            If lblJudgmentPer6.Text = "100.00" Then lblJudgmentPer6.Text = "100"
            If Val(lblJudgmentPer6.Text) > 100 Then lblJudgmentPer6.Text = "100 +"
        End If
        If Alastjudgment2(7) > 0 Then
            lblJudgmentPer7.Text = FormatNumber(Alastjudgment(7) / Alastjudgment2(7) * 100, 2)
            If lblJudgmentPer7.Text = "100.00" Then lblJudgmentPer7.Text = "100"
            If Val(lblJudgmentPer7.Text) > 100 Then lblJudgmentPer7.Text = "100 +"
        End If
        If Alastjudgment2(8) > 0 Then
            lblJudgmentPer8.Text = FormatNumber(Alastjudgment(8) / Alastjudgment2(8) * 100, 2)
            If lblJudgmentPer8.Text = "100.00" Then lblJudgmentPer8.Text = "100"
            If Val(lblJudgmentPer8.Text) > 100 Then lblJudgmentPer8.Text = "100 +"
        End If
        If Alastjudgment2(9) > 0 Then
            lblJudgmentPer9.Text = FormatNumber(Alastjudgment(9) / Alastjudgment2(9) * 100, 2)
            If lblJudgmentPer9.Text = "100.00" Then lblJudgmentPer9.Text = "100"
            If Val(lblJudgmentPer9.Text) > 100 Then lblJudgmentPer9.Text = "100 +"
        End If
        If Alastjudgment2(10) > 0 Then
            lblJudgmentPer10.Text = FormatNumber(Alastjudgment(10) / Alastjudgment2(10) * 100, 2)
            If lblJudgmentPer10.Text = "100.00" Then lblJudgmentPer10.Text = "100"
            If Val(lblJudgmentPer10.Text) > 100 Then lblJudgmentPer10.Text = "100 +"
        End If

        ' Collection labels follow the same pattern as the judgment labels: carried value, then
        ' gross payments, then a percentage guarded by a positive denominator.
        lblCollectionsValue1.Text = FormatCurrency(Alastcollection2(1), -1)
        If lblCollectionsValue1.Text = "$0.00" Then lblCollectionsValue1.Text = ""
        lblCollectionsValue2.Text = FormatCurrency(Alastcollection2(2), -1)
        If lblCollectionsValue2.Text = "$0.00" Then lblCollectionsValue2.Text = ""
        lblCollectionsValue3.Text = FormatCurrency(Alastcollection2(3), -1)
        If lblCollectionsValue3.Text = "$0.00" Then lblCollectionsValue3.Text = ""
        lblCollectionsValue4.Text = FormatCurrency(Alastcollection2(4), -1)
        If lblCollectionsValue4.Text = "$0.00" Then lblCollectionsValue4.Text = ""
        lblCollectionsValue5.Text = FormatCurrency(Alastcollection2(5), -1)
        If lblCollectionsValue5.Text = "$0.00" Then lblCollectionsValue5.Text = ""
        lblCollectionsValue6.Text = FormatCurrency(Alastcollection2(6), -1)
        If lblCollectionsValue6.Text = "$0.00" Then lblCollectionsValue6.Text = ""
        lblCollectionsValue7.Text = FormatCurrency(Alastcollection2(7), -1)
        If lblCollectionsValue7.Text = "$0.00" Then lblCollectionsValue7.Text = ""
        lblCollectionsValue8.Text = FormatCurrency(Alastcollection2(8), -1)
        If lblCollectionsValue8.Text = "$0.00" Then lblCollectionsValue8.Text = ""
        lblCollectionsValue9.Text = FormatCurrency(Alastcollection2(9), -1)
        If lblCollectionsValue9.Text = "$0.00" Then lblCollectionsValue9.Text = ""
        lblCollectionsValue10.Text = FormatCurrency(Alastcollection2(10), -1)
        If lblCollectionsValue10.Text = "$0.00" Then lblCollectionsValue10.Text = ""

        lblCollection1.Text = FormatCurrency(Alastcollection(1), -1)
        If lblCollection1.Text = "$0.00" Then lblCollection1.Text = ""
        lblCollection2.Text = FormatCurrency(Alastcollection(2), -1)
        If lblCollection2.Text = "$0.00" Then lblCollection2.Text = ""
        lblCollection3.Text = FormatCurrency(Alastcollection(3), -1)
        If lblCollection3.Text = "$0.00" Then lblCollection3.Text = ""
        lblCollection4.Text = FormatCurrency(Alastcollection(4), -1)
        If lblCollection4.Text = "$0.00" Then lblCollection4.Text = ""
        lblCollection5.Text = FormatCurrency(Alastcollection(5), -1)
        If lblCollection5.Text = "$0.00" Then lblCollection5.Text = ""
        lblCollection6.Text = FormatCurrency(Alastcollection(6), -1)
        If lblCollection6.Text = "$0.00" Then lblCollection6.Text = ""
        lblCollection7.Text = FormatCurrency(Alastcollection(7), -1)
        If lblCollection7.Text = "$0.00" Then lblCollection7.Text = ""
        lblCollection8.Text = FormatCurrency(Alastcollection(8), -1)
        If lblCollection8.Text = "$0.00" Then lblCollection8.Text = ""
        lblCollection9.Text = FormatCurrency(Alastcollection(9), -1)
        If lblCollection9.Text = "$0.00" Then lblCollection9.Text = ""
        lblCollection10.Text = FormatCurrency(Alastcollection(10), -1)
        If lblCollection10.Text = "$0.00" Then lblCollection10.Text = ""

        ' For example, 300 received on a carried collection value of 600 shows "50.00".
        If Alastcollection2(1) > 0 Then
            lblCollectionsPer1.Text = FormatNumber(Alastcollection(1) / Alastcollection2(1) * 100, 2)
            If lblCollectionsPer1.Text = "100.00" Then lblCollectionsPer1.Text = "100"
            If Val(lblCollectionsPer1.Text) > 100 Then lblCollectionsPer1.Text = "100 +"
        End If
        If Alastcollection2(2) > 0 Then
            lblCollectionsPer2.Text = FormatNumber(Alastcollection(2) / Alastcollection2(2) * 100, 2)
            If lblCollectionsPer2.Text = "100.00" Then lblCollectionsPer2.Text = "100"
            If Val(lblCollectionsPer2.Text) > 100 Then lblCollectionsPer2.Text = "100 +"
        End If
        If Alastcollection2(3) > 0 Then
            lblCollectionsPer3.Text = FormatNumber(Alastcollection(3) / Alastcollection2(3) * 100, 2)
            If lblCollectionsPer3.Text = "100.00" Then lblCollectionsPer3.Text = "100"
            If Val(lblCollectionsPer3.Text) > 100 Then lblCollectionsPer3.Text = "100 +"
        End If
        If Alastcollection2(4) > 0 Then
            lblCollectionsPer4.Text = FormatNumber(Alastcollection(4) / Alastcollection2(4) * 100, 2)
            If lblCollectionsPer4.Text = "100.00" Then lblCollectionsPer4.Text = "100"
            If Val(lblCollectionsPer4.Text) > 100 Then lblCollectionsPer4.Text = "100 +"
        End If
        If Alastcollection2(5) > 0 Then
            lblCollectionsPer5.Text = FormatNumber(Alastcollection(5) / Alastcollection2(5) * 100, 2)
            If lblCollectionsPer5.Text = "100.00" Then lblCollectionsPer5.Text = "100"
            If Val(lblCollectionsPer5.Text) > 100 Then lblCollectionsPer5.Text = "100 +"
        End If
        If Alastcollection2(6) > 0 Then
            lblCollectionsPer6.Text = FormatNumber(Alastcollection(6) / Alastcollection2(6) * 100, 2)
            If lblCollectionsPer6.Text = "100.00" Then lblCollectionsPer6.Text = "100"
            If Val(lblCollectionsPer6.Text) > 100 Then lblCollectionsPer6.Text = "100 +"
        End If
        If Alastcollection2(7) > 0 Then
            lblCollectionsPer7.Text = FormatNumber(Alastcollection(7) / Alastcollection2(7) * 100, 2)
            If lblCollectionsPer7.Text = "100.00" Then lblCollectionsPer7.Text = "100"
            If Val(lblCollectionsPer7.Text) > 100 Then lblCollectionsPer7.Text = "100 +"
        End If
        If Alastcollection2(8) > 0 Then
            lblCollectionsPer8.Text = FormatNumber(Alastcollection(8) / Alastcollection2(8) * 100, 2)
            If lblCollectionsPer8.Text = "100.00" Then lblCollectionsPer8.Text = "100"
            If Val(lblCollectionsPer8.Text) > 100 Then lblCollectionsPer8.Text = "100 +"
        End If
        If Alastcollection2(9) > 0 Then
            lblCollectionsPer9.Text = FormatNumber(Alastcollection(9) / Alastcollection2(9) * 100, 2)
            If lblCollectionsPer9.Text = "100.00" Then lblCollectionsPer9.Text = "100"
            If Val(lblCollectionsPer9.Text) > 100 Then lblCollectionsPer9.Text = "100 +"
        End If
        If Alastcollection2(10) > 0 Then
            lblCollectionsPer10.Text = FormatNumber(Alastcollection(10) / Alastcollection2(10) * 100, 2)
            If lblCollectionsPer10.Text = "100.00" Then lblCollectionsPer10.Text = "100"
            If Val(lblCollectionsPer10.Text) > 100 Then lblCollectionsPer10.Text = "100 +"
        End If

        ' These show the carried expense balance for each year, not only the expenses dated in
        ' that year.
        lblExpenses1.Text = FormatCurrency(Alastexpenses2(1), -1)
        If lblExpenses1.Text = "$0.00" Then lblExpenses1.Text = ""
        lblExpenses2.Text = FormatCurrency(Alastexpenses2(2), -1)
        If lblExpenses2.Text = "$0.00" Then lblExpenses2.Text = ""
        lblExpenses3.Text = FormatCurrency(Alastexpenses2(3), -1)
        If lblExpenses3.Text = "$0.00" Then lblExpenses3.Text = ""
        lblExpenses4.Text = FormatCurrency(Alastexpenses2(4), -1)
        If lblExpenses4.Text = "$0.00" Then lblExpenses4.Text = ""
        lblExpenses5.Text = FormatCurrency(Alastexpenses2(5), -1)
        If lblExpenses5.Text = "$0.00" Then lblExpenses5.Text = ""
        lblExpenses6.Text = FormatCurrency(Alastexpenses2(6), -1)
        If lblExpenses6.Text = "$0.00" Then lblExpenses6.Text = ""
        lblExpenses7.Text = FormatCurrency(Alastexpenses2(7), -1)
        If lblExpenses7.Text = "$0.00" Then lblExpenses7.Text = ""
        lblExpenses8.Text = FormatCurrency(Alastexpenses2(8), -1)
        If lblExpenses8.Text = "$0.00" Then lblExpenses8.Text = ""
        lblExpenses9.Text = FormatCurrency(Alastexpenses2(9), -1)
        If lblExpenses9.Text = "$0.00" Then lblExpenses9.Text = ""
        lblExpenses10.Text = FormatCurrency(Alastexpenses2(10), -1)
        If lblExpenses10.Text = "$0.00" Then lblExpenses10.Text = ""

        ' Recovery fees include those from both judgment and collection payments.
        lblRecoveredFees1.Text = FormatCurrency(Alastrecoveryfees(1), -1)
        If lblRecoveredFees1.Text = "$0.00" Then lblRecoveredFees1.Text = ""
        lblRecoveredFees2.Text = FormatCurrency(Alastrecoveryfees(2), -1)
        If lblRecoveredFees2.Text = "$0.00" Then lblRecoveredFees2.Text = ""
        lblRecoveredFees3.Text = FormatCurrency(Alastrecoveryfees(3), -1)
        If lblRecoveredFees3.Text = "$0.00" Then lblRecoveredFees3.Text = ""
        lblRecoveredFees4.Text = FormatCurrency(Alastrecoveryfees(4), -1)
        If lblRecoveredFees4.Text = "$0.00" Then lblRecoveredFees4.Text = ""
        lblRecoveredFees5.Text = FormatCurrency(Alastrecoveryfees(5), -1)
        If lblRecoveredFees5.Text = "$0.00" Then lblRecoveredFees5.Text = ""
        lblRecoveredFees6.Text = FormatCurrency(Alastrecoveryfees(6), -1)
        If lblRecoveredFees6.Text = "$0.00" Then lblRecoveredFees6.Text = ""
        lblRecoveredFees7.Text = FormatCurrency(Alastrecoveryfees(7), -1)
        If lblRecoveredFees7.Text = "$0.00" Then lblRecoveredFees7.Text = ""
        lblRecoveredFees8.Text = FormatCurrency(Alastrecoveryfees(8), -1)
        If lblRecoveredFees8.Text = "$0.00" Then lblRecoveredFees8.Text = ""
        lblRecoveredFees9.Text = FormatCurrency(Alastrecoveryfees(9), -1)
        If lblRecoveredFees9.Text = "$0.00" Then lblRecoveredFees9.Text = ""
        lblRecoveredFees10.Text = FormatCurrency(Alastrecoveryfees(10), -1)
        If lblRecoveredFees10.Text = "$0.00" Then lblRecoveredFees10.Text = ""

        ' Net expenses subtract the year's recovery fees from the carried expense balance; that
        ' same year's fees are not yet part of the carry, which only subtracted older years' fees.
        lblNetExpenses1.Text = FormatCurrency((Alastexpenses2(1) - Alastrecoveryfees(1)), -1)
        If lblNetExpenses1.Text = "$0.00" Then lblNetExpenses1.Text = ""
        lblNetExpenses2.Text = FormatCurrency((Alastexpenses2(2) - Alastrecoveryfees(2)), -1)
        If lblNetExpenses2.Text = "$0.00" Then lblNetExpenses2.Text = ""
        lblNetExpenses3.Text = FormatCurrency((Alastexpenses2(3) - Alastrecoveryfees(3)), -1)
        If lblNetExpenses3.Text = "$0.00" Then lblNetExpenses3.Text = ""
        lblNetExpenses4.Text = FormatCurrency((Alastexpenses2(4) - Alastrecoveryfees(4)), -1)
        If lblNetExpenses4.Text = "$0.00" Then lblNetExpenses4.Text = ""
        lblNetExpenses5.Text = FormatCurrency((Alastexpenses2(5) - Alastrecoveryfees(5)), -1)
        If lblNetExpenses5.Text = "$0.00" Then lblNetExpenses5.Text = ""
        lblNetExpenses6.Text = FormatCurrency((Alastexpenses2(6) - Alastrecoveryfees(6)), -1)
        If lblNetExpenses6.Text = "$0.00" Then lblNetExpenses6.Text = ""
        lblNetExpenses7.Text = FormatCurrency((Alastexpenses2(7) - Alastrecoveryfees(7)), -1)
        If lblNetExpenses7.Text = "$0.00" Then lblNetExpenses7.Text = ""
        lblNetExpenses8.Text = FormatCurrency((Alastexpenses2(8) - Alastrecoveryfees(8)), -1)
        If lblNetExpenses8.Text = "$0.00" Then lblNetExpenses8.Text = ""
        lblNetExpenses9.Text = FormatCurrency((Alastexpenses2(9) - Alastrecoveryfees(9)), -1)
        If lblNetExpenses9.Text = "$0.00" Then lblNetExpenses9.Text = ""
        lblNetExpenses10.Text = FormatCurrency((Alastexpenses2(10) - Alastrecoveryfees(10)), -1)
        If lblNetExpenses10.Text = "$0.00" Then lblNetExpenses10.Text = ""

        'Totals, averages, and expenses
        Alastjudgment2(0) = Alastjudgment2(1)
        Alastcollection2(0) = Alastcollection2(1)
        Alastjudgment(0) = 0
        Alastcollection(0) = 0
        Alastexpenses2(0) = Alastexpenses2(1)
        Alastrecoveryfees(0) = 0

        ' The gross judgment, gross collection and recovery-fee totals are summed over slots 1 to
        ' 10 only.
        For longX1 = 1 To 10
            shoSkipCounter = shoSkipCounter + 1
            If shoSkipCounter > shoSkipInterval Then shoSkipCounter = 0
            ProgressBar2.Value = shoSkipCounter
            Application.DoEvents()
            Alastjudgment(0) = Alastjudgment(0) + Alastjudgment(longX1)
            Alastcollection(0) = Alastcollection(0) + Alastcollection(longX1)
            Alastrecoveryfees(0) = Alastrecoveryfees(0) + Alastrecoveryfees(longX1)
            ' A year counts toward an average if it has a positive carried value or any payments.
            ' Because balances carry forward, every year after the first placement with a positive
            ' balance counts.
            If Alastjudgment2(longX1) > 0 Or Alastjudgment(longX1) > 0 Then longJudgmentYears = longJudgmentYears + 1
            If Alastcollection2(longX1) > 0 Or Alastcollection(longX1) > 0 Then longCollectionYears = longCollectionYears + 1
            If Alastexpenses2(longX1) > 0 Or Alastrecoveryfees(longX1) > 0 Then longExpenseYears = longExpenseYears + 1
        Next longX1

        ' Adding all ten years' payments back to the newest carried balance gives the total value.
        ' With 1,000 placed and 200 paid in slot 10 and 300 paid in slot 1, slot 1 carries 800,
        ' and the total is 800 + 500 = 1,300.
        Alastjudgment2(0) = Alastjudgment2(0) + Alastjudgment(0)
        Alastexpenses2(0) = Alastexpenses2(0) + Alastrecoveryfees(0)
        Alastcollection2(0) = Alastcollection2(0) + Alastcollection(0)

        ' The ten-year totals are shown without blanking zeros, unlike the per-year labels.
        lblTotalJudgmentValue.Text = FormatCurrency(Alastjudgment2(0), -1)
        lblTotalCollectionsValue.Text = FormatCurrency(Alastcollection2(0), -1)
        lblTotalJudgment.Text = FormatCurrency(Alastjudgment(0), -1)
        lblTotalCollection.Text = FormatCurrency(Alastcollection(0), -1)
        lblTotalExpenses.Text = FormatCurrency(Alastexpenses2(0), -1)
        lblTotalRecoveredFees.Text = FormatCurrency(Alastrecoveryfees(0), -1)
        lblTotalNetExpenses.Text = FormatCurrency((Alastexpenses2(0) - Alastrecoveryfees(0)), -1)

        ' The total percentage uses the same positive-denominator guard and the same "100" and
        ' "100 +" rules as the yearly ones.
        If Alastjudgment2(0) > 0 Then
            lblTotalJudgmentPer.Text = FormatNumber(Alastjudgment(0) / Alastjudgment2(0) * 100, 2)
            If lblTotalJudgmentPer.Text = "100.00" Then lblTotalJudgmentPer.Text = "100"
            If Val(lblTotalJudgmentPer.Text) > 100 Then lblTotalJudgmentPer.Text = "100 +"
        End If
        If Alastcollection2(0) > 0 Then
            lblTotalCollectionsPer.Text = FormatNumber(Alastcollection(0) / Alastcollection2(0) * 100, 2)
            If lblTotalCollectionsPer.Text = "100.00" Then lblTotalCollectionsPer.Text = "100"
            If Val(lblTotalCollectionsPer.Text) > 100 Then lblTotalCollectionsPer.Text = "100 +"
        End If

        ' Averages divide the ten-year totals by the number of active years counted above, and are
        ' skipped when no year was active.
        If longJudgmentYears > 0 Then
            lblAvgJudgmentValue.Text = FormatCurrency((Alastjudgment2(0) / longJudgmentYears), -1)
            lblAvgJudgment.Text = FormatCurrency((Alastjudgment(0) / longJudgmentYears), -1)
            ' The year count cancels out, so the average percentage equals the total percentage;
            ' it is still guarded against a non-positive denominator.
            If (Alastjudgment2(0) / longJudgmentYears) > 0 Then lblAvgJudgmentPer.Text = FormatNumber((((Alastjudgment(0) / longJudgmentYears) / (Alastjudgment2(0) / longJudgmentYears) * 100)), 2)
            If lblAvgJudgmentPer.Text = "100.00" Then lblAvgJudgmentPer.Text = "100"
            If Val(lblAvgJudgmentPer.Text) > 100 Then lblAvgJudgmentPer.Text = "100 +"
        End If
        If longCollectionYears > 0 Then
            lblAvgCollectionsValue.Text = FormatCurrency((Alastcollection2(0) / longCollectionYears), -1)
            lblAvgCollection.Text = FormatCurrency((Alastcollection(0) / longCollectionYears), -1)
            If (Alastcollection2(0) / longCollectionYears) > 0 Then lblAvgCollectionsPer.Text = FormatNumber(((Alastcollection(0) / longCollectionYears) / (Alastcollection2(0) / longCollectionYears) * 100), 2)
            If lblAvgCollectionsPer.Text = "100.00" Then lblAvgCollectionsPer.Text = "100"
            If Val(lblAvgCollectionsPer.Text) > 100 Then lblAvgCollectionsPer.Text = "100 +"
        End If
        ' Expense averages use their own count of years with a positive expense balance or any
        ' recovery fees.
        If longExpenseYears > 0 Then
            lblAvgExpenses.Text = FormatCurrency((Alastexpenses2(0) / longExpenseYears), -1)
            lblAvgRecoveredFees.Text = FormatCurrency((Alastrecoveryfees(0) / longExpenseYears), -1)
            lblAvgNetExpenses.Text = FormatCurrency(((Alastexpenses2(0) - Alastrecoveryfees(0)) / longExpenseYears), -1)
        End If

        'Open up the years for 10 years ago
        lblLastYear1.Text = Trim(CStr(Alastyear(1)))
        lblLastYear2.Text = Trim(CStr(Alastyear(2)))
        lblLastYear3.Text = Trim(CStr(Alastyear(3)))
        lblLastYear4.Text = Trim(CStr(Alastyear(4)))
        lblLastYear5.Text = Trim(CStr(Alastyear(5)))
        lblLastYear6.Text = Trim(CStr(Alastyear(6)))
        lblLastYear7.Text = Trim(CStr(Alastyear(7)))
        lblLastYear8.Text = Trim(CStr(Alastyear(8)))
        lblLastYear9.Text = Trim(CStr(Alastyear(9)))
        lblLastYear10.Text = Trim(CStr(Alastyear(10)))

        'Line up collections
        lblLastYear1C.Text = Trim(CStr(Alastyear(1)))
        lblLastYear2C.Text = Trim(CStr(Alastyear(2)))
        lblLastYear3C.Text = Trim(CStr(Alastyear(3)))
        lblLastYear4C.Text = Trim(CStr(Alastyear(4)))
        lblLastYear5C.Text = Trim(CStr(Alastyear(5)))
        lblLastYear6C.Text = Trim(CStr(Alastyear(6)))
        lblLastYear7C.Text = Trim(CStr(Alastyear(7)))
        lblLastYear8C.Text = Trim(CStr(Alastyear(8)))
        lblLastYear9C.Text = Trim(CStr(Alastyear(9)))
        lblLastYear10C.Text = Trim(CStr(Alastyear(10)))

        ' Judgment month grid: labels are named by year slot and then month, so lblMonthJL110 is
        ' slot 1, month 10. Each cell shows net payments (payment minus fees) from both Payment2
        ' and Payment1, and zero cells show the formatted zero rather than a blank.
        lblMonthJL11.Text = FormatCurrency(ArrayMonth2(1, 1), -1)
        lblMonthJL12.Text = FormatCurrency(ArrayMonth2(1, 2), -1)
        lblMonthJL13.Text = FormatCurrency(ArrayMonth2(1, 3), -1)
        lblMonthJL14.Text = FormatCurrency(ArrayMonth2(1, 4), -1)
        lblMonthJL15.Text = FormatCurrency(ArrayMonth2(1, 5), -1)
        lblMonthJL16.Text = FormatCurrency(ArrayMonth2(1, 6), -1)
        lblMonthJL17.Text = FormatCurrency(ArrayMonth2(1, 7), -1)
        lblMonthJL18.Text = FormatCurrency(ArrayMonth2(1, 8), -1)
        lblMonthJL19.Text = FormatCurrency(ArrayMonth2(1, 9), -1)
        lblMonthJL110.Text = FormatCurrency(ArrayMonth2(1, 10), -1)
        lblMonthJL111.Text = FormatCurrency(ArrayMonth2(1, 11), -1)
        lblMonthJL112.Text = FormatCurrency(ArrayMonth2(1, 12), -1)

        lblMonthJL21.Text = FormatCurrency(ArrayMonth2(2, 1), -1)
        lblMonthJL22.Text = FormatCurrency(ArrayMonth2(2, 2), -1)
        lblMonthJL23.Text = FormatCurrency(ArrayMonth2(2, 3), -1)
        lblMonthJL24.Text = FormatCurrency(ArrayMonth2(2, 4), -1)
        lblMonthJL25.Text = FormatCurrency(ArrayMonth2(2, 5), -1)
        lblMonthJL26.Text = FormatCurrency(ArrayMonth2(2, 6), -1)
        lblMonthJL27.Text = FormatCurrency(ArrayMonth2(2, 7), -1)
        lblMonthJL28.Text = FormatCurrency(ArrayMonth2(2, 8), -1)
        lblMonthJL29.Text = FormatCurrency(ArrayMonth2(2, 9), -1)
        lblMonthJL210.Text = FormatCurrency(ArrayMonth2(2, 10), -1)
        lblMonthJL211.Text = FormatCurrency(ArrayMonth2(2, 11), -1)
        lblMonthJL212.Text = FormatCurrency(ArrayMonth2(2, 12), -1)

        lblMonthJL31.Text = FormatCurrency(ArrayMonth2(3, 1), -1)
        lblMonthJL32.Text = FormatCurrency(ArrayMonth2(3, 2), -1)
        lblMonthJL33.Text = FormatCurrency(ArrayMonth2(3, 3), -1)
        lblMonthJL34.Text = FormatCurrency(ArrayMonth2(3, 4), -1)
        lblMonthJL35.Text = FormatCurrency(ArrayMonth2(3, 5), -1)
        lblMonthJL36.Text = FormatCurrency(ArrayMonth2(3, 6), -1)
        lblMonthJL37.Text = FormatCurrency(ArrayMonth2(3, 7), -1)
        lblMonthJL38.Text = FormatCurrency(ArrayMonth2(3, 8), -1)
        lblMonthJL39.Text = FormatCurrency(ArrayMonth2(3, 9), -1)
        lblMonthJL310.Text = FormatCurrency(ArrayMonth2(3, 10), -1)
        lblMonthJL311.Text = FormatCurrency(ArrayMonth2(3, 11), -1)
        lblMonthJL312.Text = FormatCurrency(ArrayMonth2(3, 12), -1)

        lblMonthJL41.Text = FormatCurrency(ArrayMonth2(4, 1), -1)
        lblMonthJL42.Text = FormatCurrency(ArrayMonth2(4, 2), -1)
        lblMonthJL43.Text = FormatCurrency(ArrayMonth2(4, 3), -1)
        lblMonthJL44.Text = FormatCurrency(ArrayMonth2(4, 4), -1)
        lblMonthJL45.Text = FormatCurrency(ArrayMonth2(4, 5), -1)
        lblMonthJL46.Text = FormatCurrency(ArrayMonth2(4, 6), -1)
        lblMonthJL47.Text = FormatCurrency(ArrayMonth2(4, 7), -1)
        lblMonthJL48.Text = FormatCurrency(ArrayMonth2(4, 8), -1)
        lblMonthJL49.Text = FormatCurrency(ArrayMonth2(4, 9), -1)
        lblMonthJL410.Text = FormatCurrency(ArrayMonth2(4, 10), -1)
        lblMonthJL411.Text = FormatCurrency(ArrayMonth2(4, 11), -1)
        lblMonthJL412.Text = FormatCurrency(ArrayMonth2(4, 12), -1)

        lblMonthJL51.Text = FormatCurrency(ArrayMonth2(5, 1), -1)
        lblMonthJL52.Text = FormatCurrency(ArrayMonth2(5, 2), -1)
        lblMonthJL53.Text = FormatCurrency(ArrayMonth2(5, 3), -1)
        lblMonthJL54.Text = FormatCurrency(ArrayMonth2(5, 4), -1)
        lblMonthJL55.Text = FormatCurrency(ArrayMonth2(5, 5), -1)
        lblMonthJL56.Text = FormatCurrency(ArrayMonth2(5, 6), -1)
        lblMonthJL57.Text = FormatCurrency(ArrayMonth2(5, 7), -1)
        lblMonthJL58.Text = FormatCurrency(ArrayMonth2(5, 8), -1)
        lblMonthJL59.Text = FormatCurrency(ArrayMonth2(5, 9), -1)
        lblMonthJL510.Text = FormatCurrency(ArrayMonth2(5, 10), -1)
        lblMonthJL511.Text = FormatCurrency(ArrayMonth2(5, 11), -1)
        lblMonthJL512.Text = FormatCurrency(ArrayMonth2(5, 12), -1)

        lblMonthJL61.Text = FormatCurrency(ArrayMonth2(6, 1), -1)
        lblMonthJL62.Text = FormatCurrency(ArrayMonth2(6, 2), -1)
        lblMonthJL63.Text = FormatCurrency(ArrayMonth2(6, 3), -1)
        lblMonthJL64.Text = FormatCurrency(ArrayMonth2(6, 4), -1)
        lblMonthJL65.Text = FormatCurrency(ArrayMonth2(6, 5), -1)
        lblMonthJL66.Text = FormatCurrency(ArrayMonth2(6, 6), -1)
        lblMonthJL67.Text = FormatCurrency(ArrayMonth2(6, 7), -1)
        lblMonthJL68.Text = FormatCurrency(ArrayMonth2(6, 8), -1)
        lblMonthJL69.Text = FormatCurrency(ArrayMonth2(6, 9), -1)
        lblMonthJL610.Text = FormatCurrency(ArrayMonth2(6, 10), -1)
        lblMonthJL611.Text = FormatCurrency(ArrayMonth2(6, 11), -1)
        lblMonthJL612.Text = FormatCurrency(ArrayMonth2(6, 12), -1)

        lblMonthJL71.Text = FormatCurrency(ArrayMonth2(7, 1), -1)
        lblMonthJL72.Text = FormatCurrency(ArrayMonth2(7, 2), -1)
        lblMonthJL73.Text = FormatCurrency(ArrayMonth2(7, 3), -1)
        lblMonthJL74.Text = FormatCurrency(ArrayMonth2(7, 4), -1)
        lblMonthJL75.Text = FormatCurrency(ArrayMonth2(7, 5), -1)
        lblMonthJL76.Text = FormatCurrency(ArrayMonth2(7, 6), -1)
        lblMonthJL77.Text = FormatCurrency(ArrayMonth2(7, 7), -1)
        lblMonthJL78.Text = FormatCurrency(ArrayMonth2(7, 8), -1)
        lblMonthJL79.Text = FormatCurrency(ArrayMonth2(7, 9), -1)
        lblMonthJL710.Text = FormatCurrency(ArrayMonth2(7, 10), -1)
        lblMonthJL711.Text = FormatCurrency(ArrayMonth2(7, 11), -1)
        lblMonthJL712.Text = FormatCurrency(ArrayMonth2(7, 12), -1)

        lblMonthJL81.Text = FormatCurrency(ArrayMonth2(8, 1), -1)
        lblMonthJL82.Text = FormatCurrency(ArrayMonth2(8, 2), -1)
        lblMonthJL83.Text = FormatCurrency(ArrayMonth2(8, 3), -1)
        lblMonthJL84.Text = FormatCurrency(ArrayMonth2(8, 4), -1)
        lblMonthJL85.Text = FormatCurrency(ArrayMonth2(8, 5), -1)
        lblMonthJL86.Text = FormatCurrency(ArrayMonth2(8, 6), -1)
        lblMonthJL87.Text = FormatCurrency(ArrayMonth2(8, 7), -1)
        lblMonthJL88.Text = FormatCurrency(ArrayMonth2(8, 8), -1)
        lblMonthJL89.Text = FormatCurrency(ArrayMonth2(8, 9), -1)
        lblMonthJL810.Text = FormatCurrency(ArrayMonth2(8, 10), -1)
        lblMonthJL811.Text = FormatCurrency(ArrayMonth2(8, 11), -1)
        lblMonthJL812.Text = FormatCurrency(ArrayMonth2(8, 12), -1)

        lblMonthJL91.Text = FormatCurrency(ArrayMonth2(9, 1), -1)
        lblMonthJL92.Text = FormatCurrency(ArrayMonth2(9, 2), -1)
        lblMonthJL93.Text = FormatCurrency(ArrayMonth2(9, 3), -1)
        lblMonthJL94.Text = FormatCurrency(ArrayMonth2(9, 4), -1)
        lblMonthJL95.Text = FormatCurrency(ArrayMonth2(9, 5), -1)
        lblMonthJL96.Text = FormatCurrency(ArrayMonth2(9, 6), -1)
        lblMonthJL97.Text = FormatCurrency(ArrayMonth2(9, 7), -1)
        lblMonthJL98.Text = FormatCurrency(ArrayMonth2(9, 8), -1)
        lblMonthJL99.Text = FormatCurrency(ArrayMonth2(9, 9), -1)
        lblMonthJL910.Text = FormatCurrency(ArrayMonth2(9, 10), -1)
        lblMonthJL911.Text = FormatCurrency(ArrayMonth2(9, 11), -1)
        lblMonthJL912.Text = FormatCurrency(ArrayMonth2(9, 12), -1)

        lblMonthJL101.Text = FormatCurrency(ArrayMonth2(10, 1), -1)
        lblMonthJL102.Text = FormatCurrency(ArrayMonth2(10, 2), -1)
        lblMonthJL103.Text = FormatCurrency(ArrayMonth2(10, 3), -1)
        lblMonthJL104.Text = FormatCurrency(ArrayMonth2(10, 4), -1)
        lblMonthJL105.Text = FormatCurrency(ArrayMonth2(10, 5), -1)
        lblMonthJL106.Text = FormatCurrency(ArrayMonth2(10, 6), -1)
        lblMonthJL107.Text = FormatCurrency(ArrayMonth2(10, 7), -1)
        lblMonthJL108.Text = FormatCurrency(ArrayMonth2(10, 8), -1)
        lblMonthJL109.Text = FormatCurrency(ArrayMonth2(10, 9), -1)
        lblMonthJL1010.Text = FormatCurrency(ArrayMonth2(10, 10), -1)
        lblMonthJL1011.Text = FormatCurrency(ArrayMonth2(10, 11), -1)
        lblMonthJL1012.Text = FormatCurrency(ArrayMonth2(10, 12), -1)

        ' Collection month grid, built from ArrayMonth1 with the same naming and zero handling as
        ' the judgment grid.
        lblMonthCL11.Text = FormatCurrency(ArrayMonth1(1, 1), -1)
        lblMonthCL12.Text = FormatCurrency(ArrayMonth1(1, 2), -1)
        lblMonthCL13.Text = FormatCurrency(ArrayMonth1(1, 3), -1)
        lblMonthCL14.Text = FormatCurrency(ArrayMonth1(1, 4), -1)
        lblMonthCL15.Text = FormatCurrency(ArrayMonth1(1, 5), -1)
        lblMonthCL16.Text = FormatCurrency(ArrayMonth1(1, 6), -1)
        lblMonthCL17.Text = FormatCurrency(ArrayMonth1(1, 7), -1)
        lblMonthCL18.Text = FormatCurrency(ArrayMonth1(1, 8), -1)
        lblMonthCL19.Text = FormatCurrency(ArrayMonth1(1, 9), -1)
        lblMonthCL110.Text = FormatCurrency(ArrayMonth1(1, 10), -1)
        lblMonthCL111.Text = FormatCurrency(ArrayMonth1(1, 11), -1)
        lblMonthCL112.Text = FormatCurrency(ArrayMonth1(1, 12), -1)

        lblMonthCL21.Text = FormatCurrency(ArrayMonth1(2, 1), -1)
        lblMonthCL22.Text = FormatCurrency(ArrayMonth1(2, 2), -1)
        lblMonthCL23.Text = FormatCurrency(ArrayMonth1(2, 3), -1)
        lblMonthCL24.Text = FormatCurrency(ArrayMonth1(2, 4), -1)
        lblMonthCL25.Text = FormatCurrency(ArrayMonth1(2, 5), -1)
        lblMonthCL26.Text = FormatCurrency(ArrayMonth1(2, 6), -1)
        lblMonthCL27.Text = FormatCurrency(ArrayMonth1(2, 7), -1)
        lblMonthCL28.Text = FormatCurrency(ArrayMonth1(2, 8), -1)
        lblMonthCL29.Text = FormatCurrency(ArrayMonth1(2, 9), -1)
        lblMonthCL210.Text = FormatCurrency(ArrayMonth1(2, 10), -1)
        lblMonthCL211.Text = FormatCurrency(ArrayMonth1(2, 11), -1)
        lblMonthCL212.Text = FormatCurrency(ArrayMonth1(2, 12), -1)

        lblMonthCL31.Text = FormatCurrency(ArrayMonth1(3, 1), -1)
        lblMonthCL32.Text = FormatCurrency(ArrayMonth1(3, 2), -1)
        lblMonthCL33.Text = FormatCurrency(ArrayMonth1(3, 3), -1)
        lblMonthCL34.Text = FormatCurrency(ArrayMonth1(3, 4), -1)
        lblMonthCL35.Text = FormatCurrency(ArrayMonth1(3, 5), -1)
        lblMonthCL36.Text = FormatCurrency(ArrayMonth1(3, 6), -1)
        lblMonthCL37.Text = FormatCurrency(ArrayMonth1(3, 7), -1)
        lblMonthCL38.Text = FormatCurrency(ArrayMonth1(3, 8), -1)
        lblMonthCL39.Text = FormatCurrency(ArrayMonth1(3, 9), -1)
        lblMonthCL310.Text = FormatCurrency(ArrayMonth1(3, 10), -1)
        lblMonthCL311.Text = FormatCurrency(ArrayMonth1(3, 11), -1)
        lblMonthCL312.Text = FormatCurrency(ArrayMonth1(3, 12), -1)

        lblMonthCL41.Text = FormatCurrency(ArrayMonth1(4, 1), -1)
        lblMonthCL42.Text = FormatCurrency(ArrayMonth1(4, 2), -1)
        lblMonthCL43.Text = FormatCurrency(ArrayMonth1(4, 3), -1)
        lblMonthCL44.Text = FormatCurrency(ArrayMonth1(4, 4), -1)
        lblMonthCL45.Text = FormatCurrency(ArrayMonth1(4, 5), -1)
        lblMonthCL46.Text = FormatCurrency(ArrayMonth1(4, 6), -1)
        lblMonthCL47.Text = FormatCurrency(ArrayMonth1(4, 7), -1)
        lblMonthCL48.Text = FormatCurrency(ArrayMonth1(4, 8), -1)
        lblMonthCL49.Text = FormatCurrency(ArrayMonth1(4, 9), -1)
        lblMonthCL410.Text = FormatCurrency(ArrayMonth1(4, 10), -1)
        lblMonthCL411.Text = FormatCurrency(ArrayMonth1(4, 11), -1)
        lblMonthCL412.Text = FormatCurrency(ArrayMonth1(4, 12), -1)

        lblMonthCL51.Text = FormatCurrency(ArrayMonth1(5, 1), -1)
        lblMonthCL52.Text = FormatCurrency(ArrayMonth1(5, 2), -1)
        lblMonthCL53.Text = FormatCurrency(ArrayMonth1(5, 3), -1)
        lblMonthCL54.Text = FormatCurrency(ArrayMonth1(5, 4), -1)
        lblMonthCL55.Text = FormatCurrency(ArrayMonth1(5, 5), -1)
        lblMonthCL56.Text = FormatCurrency(ArrayMonth1(5, 6), -1)
        lblMonthCL57.Text = FormatCurrency(ArrayMonth1(5, 7), -1)
        lblMonthCL58.Text = FormatCurrency(ArrayMonth1(5, 8), -1)
        lblMonthCL59.Text = FormatCurrency(ArrayMonth1(5, 9), -1)
        lblMonthCL510.Text = FormatCurrency(ArrayMonth1(5, 10), -1)
        lblMonthCL511.Text = FormatCurrency(ArrayMonth1(5, 11), -1)
        lblMonthCL512.Text = FormatCurrency(ArrayMonth1(5, 12), -1)

        lblMonthCL61.Text = FormatCurrency(ArrayMonth1(6, 1), -1)
        lblMonthCL62.Text = FormatCurrency(ArrayMonth1(6, 2), -1)
        lblMonthCL63.Text = FormatCurrency(ArrayMonth1(6, 3), -1)
        lblMonthCL64.Text = FormatCurrency(ArrayMonth1(6, 4), -1)
        lblMonthCL65.Text = FormatCurrency(ArrayMonth1(6, 5), -1)
        lblMonthCL66.Text = FormatCurrency(ArrayMonth1(6, 6), -1)
        lblMonthCL67.Text = FormatCurrency(ArrayMonth1(6, 7), -1)
        lblMonthCL68.Text = FormatCurrency(ArrayMonth1(6, 8), -1)
        lblMonthCL69.Text = FormatCurrency(ArrayMonth1(6, 9), -1)
        lblMonthCL610.Text = FormatCurrency(ArrayMonth1(6, 10), -1)
        lblMonthCL611.Text = FormatCurrency(ArrayMonth1(6, 11), -1)
        lblMonthCL612.Text = FormatCurrency(ArrayMonth1(6, 12), -1)

        lblMonthCL71.Text = FormatCurrency(ArrayMonth1(7, 1), -1)
        lblMonthCL72.Text = FormatCurrency(ArrayMonth1(7, 2), -1)
        lblMonthCL73.Text = FormatCurrency(ArrayMonth1(7, 3), -1)
        lblMonthCL74.Text = FormatCurrency(ArrayMonth1(7, 4), -1)
        lblMonthCL75.Text = FormatCurrency(ArrayMonth1(7, 5), -1)
        lblMonthCL76.Text = FormatCurrency(ArrayMonth1(7, 6), -1)
        lblMonthCL77.Text = FormatCurrency(ArrayMonth1(7, 7), -1)
        lblMonthCL78.Text = FormatCurrency(ArrayMonth1(7, 8), -1)
        lblMonthCL79.Text = FormatCurrency(ArrayMonth1(7, 9), -1)
        lblMonthCL710.Text = FormatCurrency(ArrayMonth1(7, 10), -1)
        lblMonthCL711.Text = FormatCurrency(ArrayMonth1(7, 11), -1)
        lblMonthCL712.Text = FormatCurrency(ArrayMonth1(7, 12), -1)

        lblMonthCL81.Text = FormatCurrency(ArrayMonth1(8, 1), -1)
        lblMonthCL82.Text = FormatCurrency(ArrayMonth1(8, 2), -1)
        lblMonthCL83.Text = FormatCurrency(ArrayMonth1(8, 3), -1)
        lblMonthCL84.Text = FormatCurrency(ArrayMonth1(8, 4), -1)
        lblMonthCL85.Text = FormatCurrency(ArrayMonth1(8, 5), -1)
        lblMonthCL86.Text = FormatCurrency(ArrayMonth1(8, 6), -1)
        lblMonthCL87.Text = FormatCurrency(ArrayMonth1(8, 7), -1)
        lblMonthCL88.Text = FormatCurrency(ArrayMonth1(8, 8), -1)
        lblMonthCL89.Text = FormatCurrency(ArrayMonth1(8, 9), -1)
        lblMonthCL810.Text = FormatCurrency(ArrayMonth1(8, 10), -1)
        lblMonthCL811.Text = FormatCurrency(ArrayMonth1(8, 11), -1)
        lblMonthCL812.Text = FormatCurrency(ArrayMonth1(8, 12), -1)

        lblMonthCL91.Text = FormatCurrency(ArrayMonth1(9, 1), -1)
        lblMonthCL92.Text = FormatCurrency(ArrayMonth1(9, 2), -1)
        lblMonthCL93.Text = FormatCurrency(ArrayMonth1(9, 3), -1)
        lblMonthCL94.Text = FormatCurrency(ArrayMonth1(9, 4), -1)
        lblMonthCL95.Text = FormatCurrency(ArrayMonth1(9, 5), -1)
        lblMonthCL96.Text = FormatCurrency(ArrayMonth1(9, 6), -1)
        lblMonthCL97.Text = FormatCurrency(ArrayMonth1(9, 7), -1)
        lblMonthCL98.Text = FormatCurrency(ArrayMonth1(9, 8), -1)
        lblMonthCL99.Text = FormatCurrency(ArrayMonth1(9, 9), -1)
        lblMonthCL910.Text = FormatCurrency(ArrayMonth1(9, 10), -1)
        lblMonthCL911.Text = FormatCurrency(ArrayMonth1(9, 11), -1)
        lblMonthCL912.Text = FormatCurrency(ArrayMonth1(9, 12), -1)

        lblMonthCL101.Text = FormatCurrency(ArrayMonth1(10, 1), -1)
        lblMonthCL102.Text = FormatCurrency(ArrayMonth1(10, 2), -1)
        lblMonthCL103.Text = FormatCurrency(ArrayMonth1(10, 3), -1)
        lblMonthCL104.Text = FormatCurrency(ArrayMonth1(10, 4), -1)
        lblMonthCL105.Text = FormatCurrency(ArrayMonth1(10, 5), -1)
        lblMonthCL106.Text = FormatCurrency(ArrayMonth1(10, 6), -1)
        lblMonthCL107.Text = FormatCurrency(ArrayMonth1(10, 7), -1)
        lblMonthCL108.Text = FormatCurrency(ArrayMonth1(10, 8), -1)
        lblMonthCL109.Text = FormatCurrency(ArrayMonth1(10, 9), -1)
        lblMonthCL1010.Text = FormatCurrency(ArrayMonth1(10, 10), -1)
        lblMonthCL1011.Text = FormatCurrency(ArrayMonth1(10, 11), -1)
        lblMonthCL1012.Text = FormatCurrency(ArrayMonth1(10, 12), -1)

        ' Connections are closed only after all queries and the update are finished.
        CloseConnections()

        ' Hiding the progress panel and pumping messages lets the finished labels paint before the
        ' cursor is reset.
        Panel2.Visible = False
        Application.DoEvents()
        Cursor.Current = Cursors.Default

        ' The exit button gets the default colors and is enabled last, so the form can be closed
        ' only after every label has been written.
        cmdExit.BackColor = p_clrBackColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdExit.Enabled = True

    End Sub

End Class
