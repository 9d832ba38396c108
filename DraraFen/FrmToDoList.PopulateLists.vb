' Fills the to-do form's work lists (late and all payments, possible garnishments, expiring
' agreements, addresses to verify, contracts out and expiring SOL dates) by building SQL for each
' list, reading rows through ReadData into m_recSelect1, and turning each row into a fixed-width
' text line with its keys appended after '#' markers. Garnishment, motion and review-WIP lists
' come from PopReviewWip, PopGarnishment and PopMotionSelectList. On the first call (m_shoPopDone
' = 0) every gated list is rebuilt. Later calls rebuild only the list named by p_strLastToDo and
' then reopen it through its handler. Each row loop advances a shared progress bar and tests
' m_shoCancel so the user can abort, which closes the form.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the lists in one top-to-bottom pass and sets m_shoPopDone to 1 at the end, so later
    ''' calls refresh only the section named by p_strLastToDo. The user filter, preference cutoffs
    ''' and list-clear flag are computed early and shared by all later sections, so the sections
    ''' depend on this order. PopReviewWip, PopGarnishment and PopMotionSelectList are called on
    ''' every pass, whatever m_shoPopDone and p_strLastToDo hold.
    ''' </summary>
    Private Sub PopulateLists()
        Cursor.Current = Cursors.WaitCursor
        ' DoEvents lets the wait cursor and any pending repaint appear before the long run of
        ' queries starts.
        Application.DoEvents()

        ' Clears any earlier cancel request. The flag is tested after each DoEvents below. A value
        ' of 1 closes the form and returns at once, leaving the remaining lists unbuilt.
        m_shoCancel = 0
        ' Buttons stay disabled until EnableButtons at the very end. A cancel closes the form
        ' instead of re-enabling them.
        DisableButtons()
        Application.DoEvents()

        Dim e As Long
        Dim o As Short
        Dim strSQL As String
        Dim strLine As String = ""
        Dim strIDNumber As String
        Dim lngAddDate1 As Long
        Dim strAccountNumber As String
        Dim strName As String
        Dim strCreditor As String
        Dim strStartDate As String
        Dim strEndDate As String
        Dim strAddressDate As String
        Dim strVerifyAddressDate As String
        Dim strIDNumber23 As String
        Dim strLast_Name As String
        Dim strFirst_Name As String
        Dim strD_Address As String
        Dim strD_City As String
        Dim strD_State As String
        Dim strD_Zip As String
        Dim strD_MailName As String
        Dim dteAddress2 As Date
        Dim dteAgreement As Date
        Dim strAgreementSent As String
        Dim strFollowUp1 As String
        Dim strFollowUp2 As String
        Dim datFollowUp1 As Date
        Dim strWorkingDate As String
        Dim strWhoAssigned As String
        Dim datSOL As Date
        Dim datWorkingDate As Date
        Dim lngY As Long
        Dim strDueDate As String
        Dim strLastDate2 As String
        Dim strAccountType As String

        ' Zeroed here and set to 1 only after the last section, so every section reached in this
        ' pass clears its list box before refilling it.
        m_shoListClear = 0

        ' Each step adds one to m_shoStatusBar and wraps it to 0 once it passes m_shoBarMax, so
        ' the bar cycles through its range instead of exceeding Maximum, which a ProgressBar
        ' rejects with an exception. With m_shoBarMax = 100, the 101st step shows 0 again.
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0

        ' Panel3 is brought in front of the other controls and made visible while the lists are
        ' built.
        Panel3.BringToFront()
        Panel3.Visible = True
        Application.DoEvents()

        If m_shoCancel = 1 Then
            Me.Close()
            Exit Sub
        End If

        ' The verify-addresses list is built only for a user allowed to see letters to be verified.
        Dim shoAptDone As Short = p_shoToDoVerifyLetters(p_shoDataBase)
        Dim shoWhoDone As Short
        Dim datDateTemp As Date
        Dim strDateTemp As String
        Dim strMonth As String
        Dim strDay As String
        Dim strYear As String
        Dim strWhoAccount As String
        Dim lngNumDays1 As Long
        Dim lngNumDays2 As Long
        Dim strTradeName As String

        ' Get To Do Preferences
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

        ' Reads the user's to-do preferences for this online ID. The day counts become cutoffs
        ' relative to today: ExpiringSOL = 90 puts m_dteExpiringSOL 90 days after today. An empty
        ' or non-numeric value gives Val = 0, so the cutoff is today itself.
        strSQL = "SELECT VerifyDays, ExpiringAgreement, ExpiringSOL,"
        strSQL = strSQL & " DontVerify FROM PreferencesOther"
        ' Doubling each single quote keeps an apostrophe in the value from ending the SQL string
        ' literal. Every text value embedded in SQL in this method is escaped the same way.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' ReadData is driven by fields rather than arguments. The statement goes in m_strSQL, with
        ' m_strWhichRead and m_strErrorLine assigned just before the call, and the rows are read
        ' back from m_recSelect1. Each later section overwrites m_recSelect1, so its rows must be
        ' consumed before the next read.
        m_strSQL = strSQL
        ' Builds a stack frame with file information and keeps the source line number currently
        ' executing. The number is 0 when no debug symbols are available. Label18 shows the same
        ' kind of number throughout the method.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        ' With no preferences row, the verify days, cutoff dates and DontVerify flag keep whatever
        ' values the form fields already held.
        If m_recSelect1.Rows.Count > 0 Then
            strDateTemp = Trim(m_recSelect1.Rows(0).Item("VerifyDays").ToString)
            ' m_lngVerifyDays is the minimum age in days that both the address date and the
            ' verified date must reach before a debtor is listed in the verify-addresses section.
            ' Val of an empty value makes it 0.
            m_lngVerifyDays = Val(strDateTemp)
            lngNumDays1 = Val(Trim(m_recSelect1.Rows(0).Item("ExpiringSOL").ToString))
            ' DateAdd counts from Today, so the cutoff has no time part. A negative preference
            ' value would place the cutoff in the past.
            m_dteExpiringSOL = DateAdd(DateInterval.Day, lngNumDays1, Today)
            lngNumDays2 = Val(Trim(m_recSelect1.Rows(0).Item("ExpiringAgreement").ToString))
            m_dteExpiringAgreement = DateAdd(DateInterval.Day, lngNumDays2, Today)
            strDateTemp = Trim(m_recSelect1.Rows(0).Item("DontVerify").ToString)
            ' The column is compared as text, so only a value whose string form reads TRUE (in any
            ' case) sets m_shoDontVerify to 1. That flag makes the verify-address query exclude
            ' Dead_End and SSI debtors.
            If UCase(strDateTemp) = "TRUE" Then
                m_shoDontVerify = 1
            End If
        End If

        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Application.DoEvents()
        If m_shoCancel = 1 Then
            Me.Close()
            Exit Sub
        End If

        ' shoWhoDone = 1 restricts the queries to Judgment.WhoAssigned = strWhoAccount, which is
        ' the signed-in user by default. The admin box lifts the restriction. When p_shoToDoSelect
        ' is 1 and a name is chosen in lstWhoAssigned, the restriction comes back with that name,
        ' overriding the admin box.
        shoWhoDone = 1
        strWhoAccount = p_strUserID(p_shoDataBase)
        If chkAdmin.Checked = True Then
            shoWhoDone = 0
        End If
        If p_shoToDoSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            shoWhoDone = 1
            strWhoAccount = Trim(lstWhoAssigned.Text)
        End If

        If chkSeeIndy.Checked = False Then
        End If

        '-------------------------------------------------------
        strSQL = "DELETE Review.* FROM Review;"
        ' Empties the Review table through WriteDataW. If its connection is closed or broken, it
        ' is reopened first, so the delete runs on a live connection.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        '-------------------------------------------------------
        strDateTemp = Today
        ' strDateTemp holds Today converted to text in the current culture's short date format.
        ' That text is embedded as a quoted literal here and in the Debtors statements below.
        strSQL = "UPDATE Judgment SET CurrentDate = '" & strDateTemp & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL

        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Application.DoEvents()
        If m_shoCancel = 1 Then
            Me.Close()
            Exit Sub
        End If

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Chooses the statement form by back end. When m_shoUseLO or p_shoUseLocalOnline is 1, the
        ' update uses the form with nested INNER JOINs in the UPDATE clause; otherwise it uses
        ' UPDATE ... FROM ... JOIN. Each form sets CurrentDate and clears NeedVerify on debtors
        ' linked through DebtorIndex to this online ID's judgments, limited to the chosen user
        ' when shoWhoDone is 1.
        If m_shoUseLO(p_shoDataBase) = 1 Then
            strSQL = "UPDATE Debtors INNER JOIN"
            strSQL = strSQL & " (DebtorIndex INNER JOIN Judgment ON"
            strSQL = strSQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
            strSQL = strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
            strSQL = strSQL & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
            strSQL = strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
            strSQL = strSQL & " SET Debtors.CurrentDate = '" & strDateTemp & "',"
            strSQL = strSQL & " Debtors.NeedVerify = FALSE"
            strSQL = strSQL & " WHERE judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            If shoWhoDone = 1 Then
                strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
            End If
            strSQL = strSQL & ";"
        Else
            If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                strSQL = "UPDATE Debtors INNER JOIN"
                strSQL = strSQL & " (DebtorIndex INNER JOIN Judgment ON"
                strSQL = strSQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                strSQL = strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                strSQL = strSQL & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                strSQL = strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strSQL = strSQL & " SET Debtors.CurrentDate = '" & strDateTemp & "',"
                strSQL = strSQL & " Debtors.NeedVerify = FALSE"
                strSQL = strSQL & " WHERE judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                strSQL = strSQL & ";"
            Else
                strSQL = "UPDATE Debtors"
                strSQL = strSQL & " SET Debtors.CurrentDate = '" & strDateTemp & "',"
                strSQL = strSQL & " Debtors.NeedVerify = FALSE"
                strSQL = strSQL & " FROM Debtors"
                strSQL = strSQL & " JOIN DebtorIndex ON ((Debtors.OnlineID = DebtorIndex.OnlineID)"
                strSQL = strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber))"
                strSQL = strSQL & " JOIN Judgment ON ((DebtorIndex.OnlineID = Judgment.OnlineID)"
                strSQL = strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                strSQL = strSQL & " WHERE judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                Else
                    strSQL = strSQL & ";"
                End If
            End If
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        ' Late and all payments are rebuilt on the first pass, or later when the user last worked
        ' one of these two lists. Each box is cleared only when its own list is being rebuilt, so
        ' the other box keeps its rows.
        If m_shoPopDone = 0 Or p_strLastToDo = "latepayments" Or p_strLastToDo = "allpayments" Then
            If m_shoListClear = 0 Then
                If m_shoPopDone = 0 Or p_strLastToDo = "latepayments" Then
                    lstLatePayments.Items.Clear()
                End If
                If m_shoPopDone = 0 Or p_strLastToDo = "allpayments" Then
                    lstAllPayments.Items.Clear()
                End If
            End If

            ' Checking chkSkip9 skips the query entirely, leaving whichever lists were just
            ' cleared empty.
            If chkSkip9.Checked = False Then
                strSQL = "SELECT DebtorLetters.AccountNumber,"
                strSQL = strSQL & " DebtorLetters.JCAgreementName,"
                strSQL = strSQL & " DebtorLetters.JDAgreementName,"
                strSQL = strSQL & " DebtorLetters.LastPaymentDate,"
                strSQL = strSQL & " DebtorLetters.LastDate2,"
                strSQL = strSQL & " DebtorLetters.LastDueDate,"
                strSQL = strSQL & " DebtorLetters.PaymentStartDate,"
                strSQL = strSQL & " Judgment.WhoAssigned"
                strSQL = strSQL & " FROM DebtorLetters INNER JOIN Judgment ON"
                strSQL = strSQL & " (Judgment.OnlineID = DebtorLetters.OnlineID) AND"
                strSQL = strSQL & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                ' Selects letter records where letters 1 through 11 are unset (false or NULL),
                ' Letter12 is set and NeedDelete is not set. The join to Judgment supplies
                ' WhoAssigned for the user filter and the User column.
                strSQL = strSQL & " WHERE (DebtorLetters.Letter1 = False OR DebtorLetters.Letter1 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter2 = False OR DebtorLetters.Letter2 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter3 = False OR DebtorLetters.Letter3 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter4 = False OR DebtorLetters.Letter4 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter5 = False OR DebtorLetters.Letter5 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter6 = False OR DebtorLetters.Letter6 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter7 = False OR DebtorLetters.Letter7 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter8 = False OR DebtorLetters.Letter8 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter9 = False OR DebtorLetters.Letter9 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter10 = False OR DebtorLetters.Letter10 IS NULL)"
                strSQL = strSQL & " AND (DebtorLetters.Letter11 = False OR DebtorLetters.Letter11 IS NULL)"
                strSQL = strSQL & " AND DebtorLetters.Letter12 = TRUE"
                strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                ' Builds an OR group from the three type boxes, adding ' OR ' only after an
                ' earlier checked box. With Judgments and Collections checked, the clause is ' AND
                ' (Judgment.Judgment = True OR Judgment.Collection = True)'. With none checked, no
                ' type filter is added and all types match.
                If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                    strSQL = strSQL & " AND ("
                    If chkSeeSolicitations.Checked = True Then
                        strSQL = strSQL & "Judgment.Solicitation = True"
                    End If
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Collection = True"
                    End If
                    strSQL = strSQL & ")"
                End If
                strSQL = strSQL & " AND judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()

                If m_recSelect1.Rows.Count > 0 Then
                    ' Each row may go into the all-payments list, the late-payments list, or both.
                    ' The bar advances once per row, and a cancel request ends the method
                    ' mid-list.
                    For e = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        ' Every field is read with ToString and Trim, so a NULL column becomes an
                        ' empty string rather than an error.
                        strAccountNumber = Trim(m_recSelect1.Rows(e).Item("AccountNumber").ToString)
                        strWhoAssigned = Trim(m_recSelect1.Rows(e).Item("WhoAssigned").ToString)
                        ' JCAgreementName is stored in strIDNumber23 and shown under 'Creditor
                        ' Name'. JDAgreementName is stored in strCreditor and shown under 'Debtor
                        ' Name'.
                        strIDNumber23 = Trim(m_recSelect1.Rows(e).Item("JCAgreementName").ToString)
                        strCreditor = Trim(m_recSelect1.Rows(e).Item("JDAgreementName").ToString)
                        strStartDate = Trim(m_recSelect1.Rows(e).Item("PaymentStartDate").ToString)
                        strLastDate2 = Trim(m_recSelect1.Rows(e).Item("LastDate2").ToString)
                        strDueDate = Trim(m_recSelect1.Rows(e).Item("LastDueDate").ToString)
                        ' The due date defaults to today when LastDueDate is empty. A non-empty
                        ' value is converted from text to Date, and that conversion throws if the
                        ' text is not a date in the current culture.
                        datFollowUp1 = Today
                        If strDueDate > "" Then
                            datFollowUp1 = strDueDate
                        End If

                        If m_shoPopDone = 0 Or p_strLastToDo = "allpayments" Then
                            ' Builds fixed-width columns by padding each value with spaces,
                            ' cutting it with Left, and adding 5 spaces between columns. The
                            ' debtor name fills positions 1-30, the user 36-47, the creditor name
                            ' 53-85, the start date 91-100 and the due date 106-115, and the last
                            ' payment date starts at 121. strLine builds the matching header in
                            ' step, so the labels line up with the data.
                            strName = strCreditor & Space(30)
                            strLine = "Debtor Name" & Space(30)
                            strName = Microsoft.VisualBasic.Left(strName, 30) & Space(5)
                            strLine = Microsoft.VisualBasic.Left(strLine, 30) & Space(5)

                            strName = strName & strWhoAssigned & Space(20)
                            strName = Microsoft.VisualBasic.Left(strName, 47) & Space(5)
                            strLine = strLine & "User" & Space(50)
                            strLine = Microsoft.VisualBasic.Left(strLine, 47) & Space(5)

                            strName = strName & strIDNumber23 & Space(50)
                            strName = Microsoft.VisualBasic.Left(strName, 85) & Space(5)
                            strLine = strLine & "Creditor Name" & Space(50)
                            strLine = Microsoft.VisualBasic.Left(strLine, 85) & Space(5)

                            strName = strName & strStartDate & Space(100)
                            strName = Microsoft.VisualBasic.Left(strName, 100) & Space(5)
                            strLine = strLine & "Start Date" & Space(50)
                            strLine = Microsoft.VisualBasic.Left(strLine, 100) & Space(5)

                            strName = strName & datFollowUp1 & Space(100)
                            strName = Microsoft.VisualBasic.Left(strName, 115) & Space(5)
                            strLine = strLine & "Due Date" & Space(50)
                            strLine = Microsoft.VisualBasic.Left(strLine, 115) & Space(5)

                            strName = strName & strLastDate2 & Space(100)
                            strLine = strLine & "Last Payment Date"
                            ' After 100 padding spaces come a '#' and the account number, then the
                            ' online ID after '####' and the database index after '#####'. This
                            ' way the keys for acting on a row travel inside the list item text,
                            ' well to the right of the displayed columns.
                            strName = strName & "#" & strAccountNumber

                            strName = strName & Space(50)

                            strName = strName & "####" & p_strOnlineID(p_shoDataBase)
                            strName = strName & "#####" & Trim(p_shoDataBase)

                            lstAllPayments.Items.Add(strName)
                        End If

                        ' o is the late flag for this row. It is rebuilt from zero for every row,
                        ' so no result carries over from the previous record.
                        If m_shoPopDone = 0 Or p_strLastToDo = "latepayments" Then
                            o = 0
                            ' With no last payment date, a row is late when its due date is
                            ' already past. A due date of yesterday with no payment recorded gives
                            ' o = 1, and a due date of today gives 0.
                            If datFollowUp1 < Today And strLastDate2 = "" Then
                                o = 1
                            End If
                            ' When a last payment date exists, it alone decides, replacing the
                            ' due-date result. More than 37 days since that payment counts as
                            ' late: 38 days gives o = 1, and 37 gives 0.
                            If strLastDate2 > "" Then
                                datDateTemp = strLastDate2
                                lngY = DateDiff(DateInterval.Day, datDateTemp, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                If lngY > 37 Then
                                    o = 1
                                Else
                                    o = 0
                                End If
                                ' Applies only inside the last-payment branch. A PaymentStartDate
                                ' less than 3 days ago clears the late flag, and so does any
                                ' future start date, whose difference is negative. A plan started
                                ' yesterday (difference 1) is not listed even if its last payment
                                ' is 60 days old.
                                If strStartDate > "" Then
                                    datDateTemp = strStartDate
                                    lngY = DateDiff(DateInterval.Day, datDateTemp, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                    If lngY < 3 Then
                                        o = 0
                                    End If
                                End If
                            End If

                            If o = 1 Then
                                strName = strCreditor & Space(50)
                                strLine = "Debtor Name" & Space(50)
                                strName = Microsoft.VisualBasic.Left(strName, 30) & Space(5)
                                strLine = Microsoft.VisualBasic.Left(strLine, 30) & Space(5)

                                strName = strName & strWhoAssigned & Space(20)
                                strName = Microsoft.VisualBasic.Left(strName, 47) & Space(5)
                                strLine = strLine & "User" & Space(50)
                                strLine = Microsoft.VisualBasic.Left(strLine, 47) & Space(5)

                                strName = strName & strIDNumber23 & Space(50)
                                strName = Microsoft.VisualBasic.Left(strName, 85) & Space(5)
                                strLine = strLine & "Creditor Name" & Space(50)
                                strLine = Microsoft.VisualBasic.Left(strLine, 85) & Space(5)

                                strName = strName & strStartDate & Space(100)
                                strName = Microsoft.VisualBasic.Left(strName, 100) & Space(5)
                                strLine = strLine & "Start Date" & Space(50)
                                strLine = Microsoft.VisualBasic.Left(strLine, 100) & Space(5)

                                strName = strName & datFollowUp1 & Space(100)
                                strName = Microsoft.VisualBasic.Left(strName, 115) & Space(5)
                                strLine = strLine & "Due Date" & Space(50)
                                strLine = Microsoft.VisualBasic.Left(strLine, 115) & Space(5)

                                strName = strName & strLastDate2 & Space(100)
                                strLine = strLine & "Last Payment Date"
                                strName = strName & "#" & strAccountNumber

                                strName = strName & Space(50)

                                strName = strName & "####" & p_strOnlineID(p_shoDataBase)
                                strName = strName & "#####" & Trim(p_shoDataBase)

                                lstLatePayments.Items.Add(strName)
                            End If


                        End If

                    Next e

                    ' The header label is taken from strLine after the loop and is set only when
                    ' the query returned at least one row.
                    lblLatePaymentsHead.Text = strLine
                End If
            End If

        End If

        '-------------------------------------------------------
        ' T1
        '-------------------------------------------------------
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' PopReviewWip runs on every pass, whatever m_shoPopDone and p_strLastToDo hold.
        PopReviewWip()

        '-------------------------------------------------------
        ' T3
        '-------------------------------------------------------
        ' ACTIVE GARNISHMENTS - FARMED OUT GARNISHMENTS
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        ' Copies the user filter (the account and whether it applies) into form fields. Both are
        ' assigned before PopGarnishment and PopMotionSelectList are called, and neither call
        ' takes arguments.
        m_strWhoAccount = strWhoAccount
        m_shoMyAccounts = shoWhoDone
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        PopGarnishment()
        PopMotionSelectList()

        '-------------------------------------------------------
        ' T4
        '-------------------------------------------------------
        ' POSSIBLE GARNISHMENTS
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Possible garnishments are active debtors flagged Poss_Execution and Judgment, with no
        ' active payment or execution, and with NeedDelete unset in both Debtors and DebtorIndex.
        ' Because each debtor is joined through DebtorIndex to Judgment, a debtor linked to
        ' several matching judgments appears once per judgment.
        If m_shoPopDone = 0 Or p_strLastToDo = "possgarnishments" Then
            If m_shoListClear = 0 Then
                lstPossGarnishments.Items.Clear()
            End If
            If chkSkip6.Checked = False Then
                strSQL = "SELECT Debtors.IDNumber, Debtors.D_LAST_NAME,"
                strSQL = strSQL & " Debtors.D_FIRST_NAME, Debtors.D_DOB,"
                strSQL = strSQL & " Debtors.Active_Payment,"
                strSQL = strSQL & " Debtors.Active_Execution,"
                strSQL = strSQL & " Debtors.Poss_Execution, Debtors.Judgment,"
                strSQL = strSQL & " Judgment.WhoAssigned"
                strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
                strSQL = strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strSQL = strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                strSQL = strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                strSQL = strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                strSQL = strSQL & " Judgment.OnlineID)"
                strSQL = strSQL & " WHERE (Debtors.Active_Payment = False OR Debtors.Active_Payment IS NULL)"
                strSQL = strSQL & " AND (Debtors.Active_Execution = False OR Debtors.Active_Execution IS NULL)"
                strSQL = strSQL & " AND (Debtors.Active_Payment = False OR Debtors.Active_Payment IS NULL)"
                strSQL = strSQL & " And Debtors.Active_Debtor = True"
                strSQL = strSQL & " AND Debtors.Poss_Execution = TRUE AND Debtors.Judgment = TRUE"
                strSQL = strSQL & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                ' Uses the same OR group of type boxes as the payments query: nothing is added
                ' when no box is checked, and ' OR ' joins only the checked ones.
                If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                    strSQL = strSQL & " AND ("
                    If chkSeeSolicitations.Checked = True Then
                        strSQL = strSQL & "Judgment.Solicitation = True"
                    End If
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Collection = True"
                    End If
                    strSQL = strSQL & ")"
                End If
                strSQL = strSQL & " ORDER BY Debtors.D_LAST_NAME;"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If m_recSelect1.Rows.Count > 0 Then
                    For e = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        strIDNumber = Trim(m_recSelect1.Rows(e).Item("IDNumber").ToString)
                        strLast_Name = Trim(m_recSelect1.Rows(e).Item("D_Last_Name").ToString)
                        strFirst_Name = Trim(m_recSelect1.Rows(e).Item("D_First_Name").ToString)
                        ' The date of birth is read into strD_Address and shown in the DOB column.
                        strD_Address = Trim(m_recSelect1.Rows(e).Item("D_DOB").ToString)

                        strWhoAssigned = Trim(m_recSelect1.Rows(e).Item("WhoAssigned").ToString)

                        ' The name column holds 'Last, First', with the comma only when both parts
                        ' exist, and is cut to 48 characters plus one space. The user takes
                        ' positions 50-65 and the DOB follows after 5 spaces. The ID number sits
                        ' after 300 padding spaces and a '#', followed by the online ID and
                        ' database index behind '####' and '#####'.
                        strName = strLast_Name
                        strLine = "Debtor Name" & Space(100)
                        If strLast_Name > "" And strFirst_Name > "" Then
                            strName = strName & ", "
                        End If
                        strName = strName & strFirst_Name & Space(80)
                        strName = Microsoft.VisualBasic.Left(strName, 48) & " "
                        strLine = Microsoft.VisualBasic.Left(strLine, 48) & " "
                        strLine = strLine & "User" & Space(80)
                        strName = strName & strWhoAssigned & Space(80)
                        strName = Microsoft.VisualBasic.Left(strName, 65)
                        strLine = Microsoft.VisualBasic.Left(strLine, 65)
                        strName = strName & Space(5) & strD_Address
                        strLine = strLine & Space(5) & "DOB"
                        strName = strName & Space(300) & "#" & strIDNumber
                        strName = strName & Space(50)

                        strName = strName & "####" & p_strOnlineID(p_shoDataBase)
                        strName = strName & "#####" & Trim(p_shoDataBase)

                        lstPossGarnishments.Items.Add(strName)
                    Next e
                    lblPossGarnishmentsHead.Text = strLine
                End If
            End If
        End If
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

        '-------------------------------------------------------
        ' T5
        '-------------------------------------------------------
        Dim shoSkip As Short
        ' shoSkip is 1 when neither Judgments nor Collections is checked. The query still runs,
        ' but its rows are not listed, so with only Solicitations checked this list stays empty.
        shoSkip = 0
        If m_shoPopDone = 0 Or p_strLastToDo = "expiringagreements" Then
            If m_shoListClear = 0 Then
                lstExpiringAgreements.Items.Clear()
            End If
            If chkSkip5.Checked = False Then
                If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then
                    shoSkip = 1
                End If
                ' Expiring agreements are judgments not marked Satisfied, Closed, PendingBK or
                ' Purged whose Agreement_Expires is on or before the cutoff, earliest first.
                ' Agreements that have already expired match as well, since the test is only an
                ' upper bound.
                strSQL = "SELECT AccountNumber, JD_Agreement_Name, Agreement_Expires, AccountSubStatus"
                strSQL = strSQL & " FROM Judgment WHERE"
                strSQL = strSQL & " (Satisfied = FALSE OR Satisfied IS NULL)"
                strSQL = strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                strSQL = strSQL & " AND (PendingBK = FALSE OR PendingBK IS NULL)"
                strSQL = strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                ' Unlike the payments and garnishment queries, this group has no Solicitation
                ' term: only Judgment and Collection are offered.
                If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                    strSQL = strSQL & " AND ("
                    If chkSeeJudgments.Checked = True Then
                        strSQL = strSQL & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Collection = True"
                    End If
                    strSQL = strSQL & ")"
                End If
                ' The date literal is written between # marks when m_shoUseLO or
                ' p_shoUseLocalOnline is 1, and as quoted text otherwise. In both cases the text
                ' comes from the default Date-to-String conversion of the current culture. With
                ' ExpiringAgreement = 30, the literal is the date 30 days after today.
                If m_shoUseLO(p_shoDataBase) = 1 Then
                    strSQL = strSQL & " AND Agreement_Expires <= #" & m_dteExpiringAgreement & "#"
                Else
                    If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND Agreement_Expires <= #" & m_dteExpiringAgreement & "#"
                    Else
                        strSQL = strSQL & " AND Agreement_Expires <= '" & m_dteExpiringAgreement & "'"
                    End If
                End If
                strSQL = strSQL & " ORDER BY Agreement_Expires;"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                If shoSkip = 0 Then
                    If m_recSelect1.Rows.Count > 0 Then
                        For e = 0 To m_recSelect1.Rows.Count - 1
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Application.DoEvents()
                            If m_shoCancel = 1 Then
                                Me.Close()
                                Exit Sub
                            End If

                            strAccountNumber = Trim(m_recSelect1.Rows(e).Item("AccountNumber").ToString)
                            strName = Trim(m_recSelect1.Rows(e).Item("JD_Agreement_Name").ToString)
                            strEndDate = Trim(m_recSelect1.Rows(e).Item("Agreement_Expires").ToString)

                            ' The <= comparison excludes rows whose Agreement_Expires is NULL, so
                            ' strEndDate holds date text here and the conversion to Date has a
                            ' value to parse.
                            dteAgreement = strEndDate
                            strAccountType = Trim(m_recSelect1.Rows(e).Item("AccountSubStatus").ToString)

                            ' The date fills positions 1-13 and the debtor name 14-55. After five
                            ' spaces, the account type is padded or cut to exactly 25 characters,
                            ' ending at position 85. Left(strLine, 120) therefore keeps the whole
                            ' 85-character text. The account number follows 30 spaces and a '#',
                            ' then 150 spaces and the online ID and database markers.
                            strLine = dteAgreement & Space(15)
                            strTradeName = "Date" & Space(15)
                            strLine = Microsoft.VisualBasic.Left(strLine, 13) & strName & Space(65)
                            strTradeName = Microsoft.VisualBasic.Left(strTradeName, 13) & "Debtor Name" & Space(65)
                            strLine = Microsoft.VisualBasic.Left(strLine, 55) & Space(5) & Microsoft.VisualBasic.Left(strAccountType & Space(25), 25)
                            strTradeName = Microsoft.VisualBasic.Left(strTradeName, 55) & Space(5) & "Account Type"
                            strLine = Microsoft.VisualBasic.Left(strLine, 120) & Space(30) & "#" & strAccountNumber

                            strLine = strLine & Space(150)

                            strLine = strLine & "####" & p_strOnlineID(p_shoDataBase)
                            strLine = strLine & "#####" & Trim(p_shoDataBase)

                            lstExpiringAgreements.Items.Add(strLine)
                        Next e
                        lblExpiringAgreementsHead.Text = strTradeName
                    End If
                End If
            End If
        End If
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

        '-------------------------------------------------------
        ' T7
        '-------------------------------------------------------
        If shoAptDone = 1 Then
            ' Reached only when shoAptDone, read from p_shoToDoVerifyLetters at the top, is 1.
            ' Like the other sections, it then rebuilds on the first pass or when the user last
            ' worked this list.
            If m_shoPopDone = 0 Or p_strLastToDo = "verifyaddresses" Then
                If m_shoListClear = 0 Then
                    lstVerifyAddresses.Items.Clear()
                End If
                If chkSkip8.Checked = False Then
                    ' shoSkip is reset for this section. With neither Judgments nor Collections
                    ' checked, the rows are read but none are listed.
                    shoSkip = 0
                    If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then
                        shoSkip = 1
                    End If
                    ' Candidates are active debtors with VerifiedAddress set, no active execution,
                    ' and NeedDelete unset in both Debtors and DebtorIndex. They are narrowed
                    ' further by DontVerify, the user and the type boxes.
                    strSQL = "SELECT Debtors.IDNumber, Debtors.Address_Date,"
                    strSQL = strSQL & " Debtors.Address_Verified_Date,"
                    strSQL = strSQL & " Debtors.D_Last_Name, Debtors.D_First_Name,"
                    strSQL = strSQL & " Debtors.D_Address, Debtors.D_City,"
                    strSQL = strSQL & " Debtors.D_State, Debtors.D_Zip,"
                    strSQL = strSQL & " Debtors.D_MAILNAME, Debtors.Judgment,"
                    strSQL = strSQL & " Debtors.Collection"
                    strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL = strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL = strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strSQL = strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strSQL = strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strSQL = strSQL & " Judgment.OnlineID)"
                    strSQL = strSQL & " WHERE Debtors.Active_Debtor = TRUE"
                    strSQL = strSQL & " AND Debtors.VerifiedAddress = TRUE"
                    strSQL = strSQL & " AND (Debtors.Active_Execution = FALSE OR Debtors.Active_Execution IS NULL)"
                    strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If m_shoDontVerify = 1 Then
                        strSQL = strSQL & " AND (Debtors.Dead_End = FALSE OR Debtors.Dead_End IS NULL)"
                        strSQL = strSQL & " AND (Debtors.SSI = FALSE OR Debtors.SSI IS NULL)"
                    End If
                    If shoWhoDone = 1 Then
                        strSQL = strSQL & " AND Judgment.WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                    End If
                    ' Uses the same Judgment/Collection OR group as the expiring-agreements query,
                    ' adding no clause when neither box is checked.
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL = strSQL & " AND ("
                        If chkSeeJudgments.Checked = True Then
                            strSQL = strSQL & "Judgment.Judgment = True"
                        End If
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then
                                strSQL = strSQL & " OR "
                            End If
                            strSQL = strSQL & "Judgment.Collection = True"
                        End If
                        strSQL = strSQL & ")"
                    End If
                    strSQL = strSQL & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "1"
                    ReadData()
                    If shoSkip = 0 Then
                        If m_recSelect1.Rows.Count > 0 Then
                            For e = 0 To m_recSelect1.Rows.Count - 1
                                m_shoStatusBar = m_shoStatusBar + 1
                                If m_shoStatusBar > m_shoBarMax Then
                                    m_shoStatusBar = 0
                                End If
                                ProgressBar1.Value = m_shoStatusBar
                                ProgressBar1.Refresh()
                                Application.DoEvents()
                                If m_shoCancel = 1 Then
                                    Me.Close()
                                    Exit Sub
                                End If

                                lngAddDate1 = 0
                                o = 0
                                strIDNumber = Trim(m_recSelect1.Rows(e).Item("IDNumber").ToString)
                                strAddressDate = Trim(m_recSelect1.Rows(e).Item("Address_Date").ToString)
                                strVerifyAddressDate = Trim(m_recSelect1.Rows(e).Item("Address_Verified_Date").ToString)
                                strLast_Name = Trim(m_recSelect1.Rows(e).Item("D_Last_Name").ToString)
                                strFirst_Name = Trim(m_recSelect1.Rows(e).Item("D_First_Name").ToString)
                                strD_Address = Trim(m_recSelect1.Rows(e).Item("D_Address").ToString)
                                strD_City = Trim(m_recSelect1.Rows(e).Item("D_City").ToString)
                                strD_State = Trim(m_recSelect1.Rows(e).Item("D_State").ToString)
                                strD_Zip = Trim(m_recSelect1.Rows(e).Item("D_Zip").ToString)
                                strD_MailName = Trim(m_recSelect1.Rows(e).Item("D_MAILNAME").ToString)
                                ' o comes from the debtor row's own Judgment or Collection flag,
                                ' compared as text. The query above filters on the Judgment
                                ' table's flags, so the two checks can differ.
                                strDateTemp = Trim(m_recSelect1.Rows(e).Item("Judgment").ToString)
                                If UCase(strDateTemp) = "TRUE" Then
                                    o = 1
                                End If
                                strDateTemp = Trim(m_recSelect1.Rows(e).Item("Collection").ToString)
                                If UCase(strDateTemp) = "TRUE" Then
                                    o = 1
                                End If
                                ' lngAddDate1 becomes 1 when street, city, state or zip is empty.
                                ' Only rows with a complete address and o = 1 go on to be
                                ' formatted and age-tested.
                                If strD_Address = "" Then lngAddDate1 = 1
                                If strD_City = "" Then lngAddDate1 = 1
                                If strD_State = "" Then lngAddDate1 = 1
                                If strD_Zip = "" Then lngAddDate1 = 1

                                If lngAddDate1 = 0 And o = 1 Then

                                    strName = strLast_Name
                                    If strFirst_Name > "" Then
                                        strName = strName & ", " & strFirst_Name
                                    End If

                                    ' The address column joins the parts as 'street, city, state,
                                    ' zip'.
                                    strD_Address = strD_Address & ", " & strD_City & ", " & strD_State
                                    strD_Address = strD_Address & ", " & strD_Zip

                                    ' The name fills positions 1-35, the address 41-118, and the
                                    ' address date starts at 124. After 100 spaces come a '#' and
                                    ' the ID number, then the online ID and database markers.
                                    strLine = strName & Space(35)
                                    strName = Microsoft.VisualBasic.Left(strLine, 35) & Space(5)
                                    strTradeName = "Debtor Name" & Space(35)
                                    strTradeName = Microsoft.VisualBasic.Left(strTradeName, 35) & Space(5)

                                    strName = strName & strD_Address & Space(78)
                                    strName = Microsoft.VisualBasic.Left(strName, 118) & Space(5)
                                    strTradeName = strTradeName & "Address" & Space(78)
                                    strTradeName = Microsoft.VisualBasic.Left(strTradeName, 118) & Space(5)

                                    strName = strName & strAddressDate & Space(100)
                                    strTradeName = strTradeName & "Address Date"

                                    strName = strName & "#" & strIDNumber

                                    strName = strName & Space(50)

                                    strName = strName & "####" & p_strOnlineID(p_shoDataBase)
                                    strName = strName & "#####" & Trim(p_shoDataBase)

                                    ' An empty address date or verified date is replaced by a
                                    ' fixed old date, so a missing value counts as old enough. The
                                    ' row text built above still shows the blank.
                                    If strAddressDate = "" Then
                                        strAddressDate = "1/1/2000"
                                    End If
                                    dteAddress2 = strAddressDate
                                    ' Address_Verified_Date
                                    If strVerifyAddressDate = "" Then
                                        strVerifyAddressDate = "1/1/2000"
                                    End If
                                    dteAgreement = strVerifyAddressDate
                                    ' Both ages must reach m_lngVerifyDays. With VerifyDays = 180,
                                    ' an address dated 200 days ago and verified 190 days ago is
                                    ' listed, but one verified 100 days ago is not. With
                                    ' VerifyDays at 0, any date up to today qualifies.
                                    lngNumDays1 = DateDiff(DateInterval.Day, dteAddress2, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                    lngNumDays2 = DateDiff(DateInterval.Day, dteAgreement, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                    If lngNumDays1 >= m_lngVerifyDays And lngNumDays2 >= m_lngVerifyDays Then

                                        lstVerifyAddresses.Items.Add(strName)

                                        ' Each listed debtor gets its own update setting
                                        ' NeedVerify to TRUE, sent through WriteData rather than
                                        ' WriteDataW. The debtor is identified by IDNumber and the
                                        ' online ID.
                                        strSQL = "UPDATE Debtors SET NeedVerify = TRUE"
                                        strSQL = strSQL & " WHERE IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                        m_strSQL = strSQL
                                        WriteData()

                                    End If
                                End If
                            Next e
                            ' The header comes from strTradeName and is set only when the query
                            ' returned at least one row.
                            lblVerifyAddressesHead.Text = strTradeName
                        End If
                    End If
                End If
            End If
        End If

        '-------------------------------------------------------
        ' T9
        '-------------------------------------------------------
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Contracts out are judgments whose AccountSubStatus is 'Contract Out-S'. Rows are first
        ' built in lstContractsTemp with a date key in front, then copied into lstContractsOut
        ' with that key removed.
        If m_shoPopDone = 0 Or p_strLastToDo = "contractsout" Then
            If m_shoListClear = 0 Then
                lstContractsTemp.Items.Clear()
                lstContractsOut.Items.Clear()
            End If
            If chkSkip1.Checked = False Then
                strSQL = "SELECT JC_Agreement_Name, JD_Agreement_Name, AccountNumber, LastWorked, WhoAssigned,"
                strSQL = strSQL & " AgreementSent, FollowUp1, FollowUp2 FROM Judgment WHERE AccountSubStatus = 'Contract Out-S'"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                ' When m_shoDoReviewWip is 1 and lblAccountStatus shows text, the list is narrowed
                ' to judgments whose OtherStatus equals that text.
                If m_shoDoReviewWip = 1 And lblAccountStatus.Text > "" Then strSQL = strSQL & " AND OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"

                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()

                If m_recSelect1.Rows.Count > 0 Then

                    For lngY = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        strWhoAssigned = Trim(m_recSelect1.Rows(lngY).Item("WhoAssigned").ToString)
                        strName = ""
                        ' The 1900 default stands for no usable date, and its key becomes
                        ' 1900/01/01 below.
                        datWorkingDate = "1/1/1900"
                        strWorkingDate = ""
                        strLastDate2 = Trim(m_recSelect1.Rows(lngY).Item("LastWorked").ToString)
                        strAgreementSent = Trim(m_recSelect1.Rows(lngY).Item("AgreementSent").ToString)
                        strFollowUp1 = Trim(m_recSelect1.Rows(lngY).Item("FollowUp1").ToString)
                        strFollowUp2 = Trim(m_recSelect1.Rows(lngY).Item("FollowUp2").ToString)
                        ' The working date is the last valid date in the order LastWorked,
                        ' AgreementSent, FollowUp1, FollowUp2. FollowUp2 wins whenever it is a
                        ' date, and LastWorked is used only when the other three are not dates.
                        If IsDate(strLastDate2) = True Then
                            strWorkingDate = strLastDate2
                        End If
                        If IsDate(strAgreementSent) = True Then
                            strWorkingDate = strAgreementSent
                        End If
                        If IsDate(strFollowUp1) = True Then
                            strWorkingDate = strFollowUp1
                        End If
                        If IsDate(strFollowUp2) = True Then
                            strWorkingDate = strFollowUp2
                        End If
                        If strWorkingDate > "" Then
                            datWorkingDate = strWorkingDate
                        End If
                        ' Converts the date back to text and rearranges month/day/year into a
                        ' zero-padded year/month/day key. Month text '3' becomes '03'. The day
                        ' slice '7/' ends in a slash and becomes '07'. The year is the first four
                        ' characters after the second slash, giving a key of the form yyyy/03/07.
                        ' This parsing relies on the culture writing dates as month/day/year with
                        ' slashes.
                        strWorkingDate = datWorkingDate
                        If strWorkingDate > "" Then
                            strMonth = Microsoft.VisualBasic.Left(strWorkingDate, InStr(strWorkingDate, "/") - 1)
                            If Len(strMonth) = 1 Then
                                strMonth = "0" & strMonth
                            End If

                            strDay = Mid(strWorkingDate, InStr(strWorkingDate, "/") + 1, 2)
                            If Microsoft.VisualBasic.Right(strDay, 1) = "/" Then
                                strDay = "0" & Microsoft.VisualBasic.Left(strDay, 1)
                            End If

                            strYear = Microsoft.VisualBasic.Right(strWorkingDate, Len(strWorkingDate) - InStr(strWorkingDate, "/"))
                            strYear = Microsoft.VisualBasic.Right(strYear, Len(strYear) - InStr(strYear, "/"))
                            strYear = Microsoft.VisualBasic.Left(strYear, 4)
                            strWorkingDate = strYear & "/" & strMonth & "/" & strDay
                        End If

                        If datWorkingDate <> "1900/1/1" Or datWorkingDate <> "1/1/1900" Then
                            strName = strName & strWorkingDate & Space(15)
                        End If
                        If datWorkingDate = "1/1/1900" Or datWorkingDate = "1900/1/1" Then
                            strName = strName & Space(15)
                        End If

                        ' The date fills positions 1-15, the user 16-30 and JD_Agreement_Name
                        ' 31-75. Two spaces and JC_Agreement_Name follow, up to 115. Then come a
                        ' '#' and the account number, padding, and the online ID and database
                        ' markers. The header labels these columns Date, User, Debtor Name,
                        ' Creditor Name and Casenumber.
                        strLine = "Date" & Space(15)
                        strName = Microsoft.VisualBasic.Left(strName, 15)
                        strLine = Microsoft.VisualBasic.Left(strLine, 15)

                        strName = strName & strWhoAssigned & Space(15)
                        strLine = strLine & "User" & Space(15)
                        strName = Microsoft.VisualBasic.Left(strName, 30)
                        strLine = Microsoft.VisualBasic.Left(strLine, 30)

                        strDateTemp = Trim(m_recSelect1.Rows(lngY).Item("JD_Agreement_Name").ToString)
                        If strDateTemp > "" Then
                            strName = strName & strDateTemp
                        End If
                        strName = strName & Space(70)
                        strLine = strLine & "Debtor Name" & Space(70)
                        strName = Microsoft.VisualBasic.Left(strName, 75)
                        strLine = Microsoft.VisualBasic.Left(strLine, 75) & "  Creditor Name" & Space(70)

                        strDateTemp = Trim(m_recSelect1.Rows(lngY).Item("JC_Agreement_Name").ToString)
                        If strDateTemp > "" Then
                            strName = strName & "  " & strDateTemp
                        End If
                        strName = strName & Space(70)
                        strName = Microsoft.VisualBasic.Left(strName, 115)
                        strLine = Microsoft.VisualBasic.Left(strLine, 115) & "Casenumber"

                        strDateTemp = Trim(m_recSelect1.Rows(lngY).Item("AccountNumber").ToString)
                        strName = strName & "#" & strDateTemp & Space(50)

                        strName = strName & Space(50)
                        strName = strName & "####" & p_strOnlineID(p_shoDataBase)
                        strName = strName & "#####" & Trim(p_shoDataBase)

                        ' Prefixes the 10-character yyyy/mm/dd key, whose text order matches date
                        ' order. The copy loop below removes exactly these 10 characters.
                        strName = strWorkingDate & strName

                        lstContractsTemp.Items.Add(strName)
                    Next lngY

                    lblContractsOutHead.Text = strLine
                End If

                ' Copies each temporary row, in lstContractsTemp's item order, into
                ' lstContractsOut without its first 10 characters. This works only if every key is
                ' exactly 10 characters long: a four-digit year plus two-digit month and day. With
                ' no rows the loop does nothing.
                For lngY = 0 To lstContractsTemp.Items.Count - 1
                    strName = lstContractsTemp.Items.Item(lngY)
                    strName = Microsoft.VisualBasic.Right(strName, Len(strName) - 10)
                    lstContractsOut.Items.Add(strName)
                Next lngY

            End If
        End If

        '-------------------------------------------------------
        ' T10
        '-------------------------------------------------------
        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Expiring SOL rows are judgments not marked Satisfied, Closed, Purged or Solicitation,
        ' with SOLDate on or before m_dteExpiringSOL, earliest first. The date literal uses the
        ' same # or quoted-text choice as the agreement query.
        If m_shoPopDone = 0 Or p_strLastToDo = "expiringsol" Then
            If m_shoListClear = 0 Then
                lstExpiringSOL.Items.Clear()
            End If
            If chkSkip4.Checked = False Then
                strSQL = "SELECT AccountNumber, JD_Agreement_Name, SOLDate,"
                strSQL = strSQL & " WhoAssigned, AccountSubStatus"
                strSQL = strSQL & " FROM Judgment WHERE"
                strSQL = strSQL & " (Satisfied = FALSE OR Satisfied IS NULL)"
                strSQL = strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                strSQL = strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                strSQL = strSQL & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                If shoWhoDone = 1 Then
                    strSQL = strSQL & " AND WhoAssigned = '" & Replace(strWhoAccount, "'", "''") & "'"
                End If
                If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                    strSQL = strSQL & " AND ("
                    If chkSeeJudgments.Checked = True Then
                        strSQL = strSQL & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then
                            strSQL = strSQL & " OR "
                        End If
                        strSQL = strSQL & "Judgment.Collection = True"
                    End If
                    strSQL = strSQL & ")"
                End If
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                If m_shoUseLO(p_shoDataBase) = 1 Then
                    strSQL = strSQL & " AND SOLDate <= #" & m_dteExpiringSOL & "#"
                Else
                    If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND SOLDate <= #" & m_dteExpiringSOL & "#"
                    Else
                        strSQL = strSQL & " AND SOLDate <= '" & m_dteExpiringSOL & "'"
                    End If
                End If
                strSQL = strSQL & " ORDER BY SOLDate;"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    For e = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        strAccountNumber = Trim(m_recSelect1.Rows(e).Item("AccountNumber").ToString)
                        strWhoAssigned = Trim(m_recSelect1.Rows(e).Item("WhoAssigned").ToString)
                        strName = Trim(m_recSelect1.Rows(e).Item("JD_Agreement_Name").ToString)
                        strEndDate = Trim(m_recSelect1.Rows(e).Item("SOLDate").ToString)

                        ' Rows with a NULL SOLDate fail the <= test and never arrive here, so the
                        ' text converts to a Date.
                        datSOL = strEndDate
                        strAccountType = Trim(m_recSelect1.Rows(e).Item("AccountSubStatus").ToString)

                        ' The SOL date fills positions 1-13 and the debtor name 14-45. After three
                        ' spaces comes the user at 49-63, then two spaces and the account type at
                        ' 66-98. The '#' and account number follow, and here the account number
                        ' has its own 'Account Number' header. Then 160 spaces separate it from
                        ' the online ID and database markers.
                        strLine = datSOL & Space(15)
                        strTradeName = "Date" & Space(15)
                        strLine = Microsoft.VisualBasic.Left(strLine, 13) & strName & Space(65)
                        strTradeName = Microsoft.VisualBasic.Left(strTradeName, 13) & "Debtor Name" & Space(65)

                        ' lstExpiringSOL
                        strLine = Microsoft.VisualBasic.Left(strLine, 45) & Space(3) & strWhoAssigned & Space(25)
                        strTradeName = Microsoft.VisualBasic.Left(strTradeName, 45) & Space(3) & "User" & Space(25)

                        strLine = Microsoft.VisualBasic.Left(strLine, 63) & Space(2) & strAccountType & Space(35)
                        strTradeName = Microsoft.VisualBasic.Left(strTradeName, 63) & Space(2) & "Account Type" & Space(35)

                        strLine = Microsoft.VisualBasic.Left(strLine, 98) & "#" & strAccountNumber
                        strTradeName = Microsoft.VisualBasic.Left(strTradeName, 98) & "Account Number" & Space(35)

                        strLine = strLine & Space(160)

                        strLine = strLine & "####" & p_strOnlineID(p_shoDataBase)
                        strLine = strLine & "#####" & Trim(p_shoDataBase)

                        lstExpiringSOL.Items.Add(strLine)
                    Next e
                    lblExpiringSOLHead.Text = strTradeName
                End If
            End If
        End If

        Label18.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Marks the lists as filled for this pass. The next call zeroes the flag again at the top.
        m_shoListClear = 1

        ' Each count label shows its list box's current item count. That includes lstGarnishment,
        ' filled by PopGarnishment, and any list not rebuilt on this pass, which keeps its earlier
        ' rows.
        lblLatePayments.Text = lstLatePayments.Items.Count
        lblAllPayments.Text = lstAllPayments.Items.Count
        lblContractsOut.Text = lstContractsOut.Items.Count
        lblAgreementsDue.Text = lstExpiringAgreements.Items.Count
        lblSOLDue.Text = lstExpiringSOL.Items.Count
        lblPossGarnishments.Text = lstPossGarnishments.Items.Count
        lblActiveGarnishments.Text = lstGarnishment.Items.Count
        lblVerifyAddresses1.Text = lstVerifyAddresses.Items.Count

        ' Reopens the list the user last worked on by calling its handler, then clears
        ' p_strLastToDo so the handler runs once. Since each matching branch clears the value, at
        ' most one branch runs.
        If p_strLastToDo = "garnishment" Then
            GetGarnishment()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "motions" Then
            ' The motions list is refilled by PopMotionList before GetMotions runs.
            PopMotionList()
            GetMotions()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "possgarnishments" Then
            PossGarnishment()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "latepayments" Then
            LatePayments()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "allpayments" Then
            AllPayments()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "verifyaddresses" Then
            VerifyAddresses()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "expiringsol" Then
            ExpiringSOL()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "expiringagreements" Then
            ExpiringAgreements()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "contractsout" Then
            CheckContractsOut()
            p_strLastToDo = ""
        End If
        If p_strLastToDo = "wip" Then
            WIP()
            p_strLastToDo = ""
        End If

        ' Restores the normal cursor and buttons only on a pass that was not cancelled, since
        ' every cancel path returns before this point.
        Cursor.Current = Cursors.Default
        EnableButtons()
        ' From here on, the gated sections rebuild only the list named by p_strLastToDo.
        ' PopReviewWip, PopGarnishment and PopMotionSelectList still run on every call.
        m_shoPopDone = 1
    End Sub

End Class
