' Runs one letter-printing job for the current OnlineID. After the user picks a printer, it
' inserts a PrintLock row and clears the work tables on the W connection. It then tags due
' LetterTable rows by stage (J, C, S), letter number and debt pool. Each tagged batch is either
' printed from a report file or queued as rows in per-letter and mail-merge work tables, which are
' opened as documents when the paper type is 3. After two confirmations it writes remarks, print
' history, printed dates, next letter-12 dates, NeedDelete flags and DranoRenRI entries, driven by
' the accumulated ToSync rows. Every exit after the printer change restores m_strOldPrinter and
' the saved m_shoUseLO flags.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form
    Private Sub PrintLetters()
        ' Holds the preferences table name picked from a row's Type in marking stage 1; a Type
        ' other than J, S or C leaves whatever name the previous row set.
        Dim strPrefTable As String = ""
        Dim WScriptNetwork As Object
        ' Late-bound WScript.Network COM object. Its SetDefaultPrinter is the only member used:
        ' once to make the chosen printer the Windows default for this run, and on each later exit
        ' to switch back to m_strOldPrinter.
        WScriptNetwork = CreateObject("WScript.Network")
        Dim shoSelection As MsgBoxResult
        Dim AnswerText As String = ""
        Dim strSQL As String

        'RE-SET DEFAULT PRINTER TO THE ONE SELECTED
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Cancelling the print dialog leaves before anything has changed, so that exit needs no
        ' unwinding. From here on, every exit path sets the default printer back.
        WScriptNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        ' Emptying both header names makes the first header comparison after a printed batch
        ' differ, so GetLetterHeader always runs for the first pool that reaches that point.
        m_strOldHeaderName = ""
        m_strHeaderName = ""

        ' Panel2 with ProgressBar2 is the progress display, reset to a 0 to 100 range, and Timer4
        ' is started. The lock exit and the zero-letter exit hide the panel and stop Timer4
        ' themselves.
        Panel2.BringToFront()
        Panel2.Visible = True
        ' Reset so that a cancel left over from an earlier run cannot stop this one. The flag is
        ' read right after each Application.DoEvents below.
        m_shoCancel = 0
        ProgressBar2.Maximum = 100
        ProgressBar2.Minimum = 0
        ProgressBar2.Value = 0
        m_shoStatusBar = 0
        Timer4.Enabled = True

        ' Pumps pending messages so the panel and progress bar paint before the long run of
        ' database work starts.
        Application.DoEvents()
        Dim shoI As Short
        ' The five m_shoUseLO flags are copied to m_shoOldLO and zeroed for the length of the job.
        ' Each exit copies them back with the same 1-to-5 loop, so a change to this range must be
        ' repeated at every exit.
        For shoI = 1 To 5
            m_shoOldLO(shoI) = m_shoUseLO(shoI)
            m_shoUseLO(shoI) = 0
        Next shoI

        'AS OF OCTOBER 2011, THIS WILL BE HARD CODED FOR EACH DATABASE FOR LETTER PRINTING
        If m_shoRePopDone = 0 Then
            ' Company details are reloaded only on the first run in this form instance;
            ' m_shoRePopDone is set to 1 right after, so later runs skip the call.
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If

        ' Disables every action button, check box and list so that nothing else can be started
        ' while Application.DoEvents pumps messages during the job. Cancel exits re-enable only
        ' the three reset buttons and lstWhoAssigned here. The lock exit calls EnableButtons and
        ' re-enables the lists.
        Cursor.Current = Cursors.WaitCursor
        cmdExit.Enabled = False
        cmdPrintRegularPaper.Enabled = False
        cmdPrintPerforatedPaper.Enabled = False
        cmdPrintOtherPaper.Enabled = False
        cmdReset.Enabled = False
        cmdReset1.Enabled = False
        cmdReset2.Enabled = False
        lstWhoAssigned.Enabled = False
        cmdMarkAllDebtors.Enabled = False

        cmdGetReview.Enabled = False
        cmdGarnishments.Enabled = False
        cmdPossGarnishments.Enabled = False
        cmdLatePayments.Enabled = False
        cmdAllPayments.Enabled = False

        chkAllPayments.Enabled = False
        chkSeeSolicitations.Enabled = False
        chkSeeJudgments.Enabled = False
        chkSeeCollections.Enabled = False

        chkSkip1.Enabled = False
        chkSkip2.Enabled = False
        chkSkip3.Enabled = False
        chkSkip4.Enabled = False
        chkSkip5.Enabled = False
        chkSkip6.Enabled = False
        chkSkip7.Enabled = False
        chkSkip8.Enabled = False
        chkSkip9.Enabled = False
        chkSkip10.Enabled = False
        chkSkip11.Enabled = False

        cmdGetData.Enabled = False
        cmdVerifyAddresses.Enabled = False
        cmdExpiringSOL.Enabled = False
        cmdExpiringAgreements.Enabled = False
        cmdContractsOut.Enabled = False

        cmdPrintE.Enabled = False
        cmdPrintL.Enabled = False
        cmdWIP.Enabled = False
        cmdShowPrintHistory.Enabled = False
        cmdShowPayments.Enabled = False
        cmdAccountBalance.Enabled = False
        cmdReviewReset.Enabled = False

        lstContractsOut.Enabled = False
        lstLatePayments.Enabled = False
        lstAllPayments.Enabled = False
        lstWIP.Enabled = False
        lstVerifyAddresses.Enabled = False
        lstExpiringAgreements.Enabled = False
        lstExpiringSOL.Enabled = False
        lstPossGarnishments.Enabled = False
        lstReview.Enabled = False
        lstGarnishment.Enabled = False

        ' strDebtPool is scratch text reused throughout: balance, payment amount, garnishee name,
        ' address parts, remarks, notes and date text all pass through it. It does not only hold
        ' pool names.
        Dim strDebtPool As String

        Dim strLetBase As String = ""
        ' Despite the names, strCNumber carries AccountNumber and strCZip carries IDNumber (or
        ' DebtorID in the merge marking). strCName carries a garnishee name.
        Dim strCName As String = ""
        Dim strCNumber As String = ""
        Dim strCZip As String = ""
        Dim strPaidInFull As String
        ' Starts at 0 and is set to 1 only when a report file is sent to the printer. It decides
        ' whether the "0 letters sent" exit is taken for paper types 1 and 2.
        Dim shoEnvPrinted As Short
        ' strPath, shoCop and shoUnSched are indexed 1 to 24 by letter number within the current
        ' stage, and are refilled at the start of each stage. Index 0 is never used.
        Dim strPath(24) As String
        Dim shoCop(24) As Short
        Dim shoUnSched(24) As Short
        ' Only slots 18 to 25 are filled, from the MergeGarnID18 to MergeGarnID25 columns. A slot
        ' is read only when the merge document number is above 17.
        Dim strMergeFile(25) As String
        Dim AddressString As String
        Dim AnswerString As String
        Dim strRemarksSpacerLine As String = ""

        Dim lngHCount As Long
        Dim lngDCount As Long
        Dim lngCCount As Long
        Dim I As Short
        Dim strLetter As String
        Dim strMailKey As String
        Dim strCAddress As String
        Dim strWorkNote As String
        Dim strCurrentBalance As String
        Dim strNote As String
        Dim strWhichRecord As String
        Dim strWhichTable As String
        Dim stillPrinted As Long

        'BUILD SPACER LINE
        Dim shoTot As Long
        ' Counter for building the spacer. The same variable is later reused as a row index in the
        ' DranoRenRI loops.
        shoTot = 1

        ' shoTot runs from 1 through 60 inclusive, so the spacer is exactly 60 dashes. It
        ' separates each new remark entry from the older remarks beneath it.
        Do Until shoTot > 60
            strRemarksSpacerLine = strRemarksSpacerLine & "-"
            shoTot = shoTot + 1
        Loop


        'SKIP IF SOMEONE ELSE IS MARKING PRINTED LETTERS AS DONE
        'Lock Letter Printing
        Dim strWhoOpened As String

        ' The print lock is a PrintLock row keyed by OnlineID. It is read before anything is
        ' written, so a job held by another user is stopped before any table changes.
        strSQL = "SELECT WhoOpened FROM PrintLock"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "1"
        ReadData()

        ' No row means no lock, and the job goes on. A row whose WhoOpened matches the current
        ' user, compared in upper case, also lets the job go on, and another lock row for the same
        ' user is then inserted below.
        If m_recSelect1.Rows.Count > 0 Then
            strWhoOpened = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
            If UCase(strWhoOpened) <> UCase(p_strUserID(p_shoDataBase)) Then
                ' The lock exit restores the m_shoUseLO flags, shows Panel4 with the holder's
                ' name, and re-enables buttons and lists. It then hides the progress panel, stops
                ' Timer4 and restores the printer. Unlike the cancel exits, it calls neither
                ' GetLetterHeader nor ExitPrint.
                For shoI = 1 To 5
                    m_shoUseLO(shoI) = m_shoOldLO(shoI)
                Next shoI
                Label3.Text = "Printing has been locked by: " & strWhoOpened
                Panel4.BringToFront()
                Panel4.Visible = True
                EnableButtons()
                lstContractsOut.Enabled = True
                lstLatePayments.Enabled = True
                lstAllPayments.Enabled = True
                lstWIP.Enabled = True
                lstVerifyAddresses.Enabled = True
                lstExpiringAgreements.Enabled = True
                lstExpiringSOL.Enabled = True
                lstPossGarnishments.Enabled = True
                lstReview.Enabled = True
                lstGarnishment.Enabled = True
                Panel2.Visible = False
                Timer4.Enabled = False
                WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
                GoTo ExitIt
            End If
        End If

        ' Claims the lock for this OnlineID under the current user's ID. In this method, only the
        ' report-path error handler deletes a PrintLock row again.
        strSQL = "INSERT INTO PrintLock (WhoOpened, OnlineID"
        strSQL = strSQL & ") VALUES ("
        strSQL = strSQL & "'" & p_strUserID(p_shoDataBase) & "'"
        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & ");"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteData()


        ' Today's date as text in the current culture's short date format. It is written into the
        ' printed-date and address-date columns and refreshed for each marked row.
        Dim todaysdate As String = CStr(Today)
        Dim dtmDeleteDate As Date
        Dim strLastPaymentDate As String = ""
        Dim strLetType As String = ""

        'GET WHICH DEBT POOLS ON ONLINE
        strSQL = "SELECT DebtPool, HeaderName FROM DebtPools"
        ' Only pools that are not wiped (WipeRow False or NULL) take part. Their DebtPool value
        ' filters the tagging and their HeaderName selects the letter header.
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "Head"
        ReadData()
        ' With no pools, shoHeadCount is forced to 1 so the tagging loop still runs once.
        ' strDebtPoolName(1) then stays Nothing, which concatenates as an empty string, so that
        ' pass matches Judgment.DebtPool = ''.
        Dim shoHeadCount As Short = CShort(m_recSelectHead.Rows.Count)
        If shoHeadCount = 0 Then
            shoHeadCount = 1
        End If
        ' New String(n) {} has an upper bound of n, giving slots 0 to n. Row k of the result goes
        ' to slot k + 1, matching the 1-based pool loop. For example, three pools fill slots 1, 2
        ' and 3, and slot 0 stays empty.
        Dim strHeaderName() As String = New String(shoHeadCount) {}
        Dim strDebtPoolName() As String = New String(shoHeadCount) {}

        If m_recSelectHead.Rows.Count > 0 Then
            For lngHCount = 0 To (m_recSelectHead.Rows.Count - 1)
                strHeaderName(lngHCount + 1) = Trim(m_recSelectHead.Rows(lngHCount).Item("HeaderName").ToString)
                strDebtPoolName(lngHCount + 1) = Trim(m_recSelectHead.Rows(lngHCount).Item("DebtPool").ToString)
            Next lngHCount
        End If

        ' Pumps messages and then checks m_shoCancel; the same block recurs at each step boundary
        ' below. On cancel it re-enables the reset controls, loads the header named 'rpsresetmain'
        ' and calls ExitPrint. It then restores the cursor, printer and m_shoUseLO flags and jumps
        ' to ExitIt without touching the lock row.
        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        'CLEAR LOCAL 'Payment2' TABLE
        strSQL = "DELETE Payment2.* FROM Payment2;"
        ' Before most W-connection calls in this method, m_ConnectionW is reopened through
        ' GetConnectionW when its state is Closed or Broken. Payment2, LetterTable, ToSync and
        ' MailMergeEnvelopes are emptied this way, so no rows left by an earlier run reach this
        ' batch.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        'CLEAR LOCAL 'LetterTable' TABLE
        strSQL = "DELETE LetterTable.* FROM LetterTable;"
        ' This clear of LetterTable goes through WriteDataW. The tagging, selecting and marking
        ' statements on LetterTable further down go through WriteData, so the two kinds of call
        ' address LetterTable over different connections.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        'CLEAR LOCAL 'ToSync' TABLE
        strSQL = "DELETE ToSync.* FROM ToSync;"
        ' ToSync gathers the account, ID and record keys touched by this job. Marking stages 4 to
        ' 7 read it back, and a marked run empties it again at the end.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        'CLEAR LOCAL 'MailMergeEnvelopes' TABLE
        strSQL = "DELETE MailMergeEnvelopes.* FROM MailMergeEnvelopes;"
        ' Emptied so that the envelope merge document near the end opens only when this job adds
        ' rows to MailMergeEnvelopes.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        'GET LETTER TYPES INTO DIMENSional ARRAY
        If m_shoGetLetterType = 0 Then
            ' The letter types are loaded only while m_shoGetLetterType is 0.
            GetLetterTypes()
        End If

        Application.DoEvents()
        If m_shoCancel = 1 Then
            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            GoTo ExitIt
        End If


        ' On a second or later run in this form instance, Tagged and PrintTag are blanked for
        ' every LetterTable row of this OnlineID. Tags left by an unmarked or cancelled earlier
        ' run therefore cannot be marked by this one. The first run skips this because
        ' m_shoBeenDone is not yet 1.
        If m_shoBeenDone = 1 Then

            'CLEAR 'PRINT TAG' OF LAST BATCH OF LETTERS SENT TO PRINTER
            strSQL = "UPDATE LetterTable SET Tagged = '', PrintTag = ''"
            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteData()
        End If
        m_shoBeenDone = 1

        'THERE ARE 3 STAGES; J, S, C (JUDGMENT, SOLICITATION AND COLLECTION)
        For shoM As Long = 1 To 3

            ' shoCountStart and shoCountEnd bound the letter numbers of the current stage: 1 to 24
            ' for J and C, and 2 to 11 for S.
            Dim shoCountStart As Short
            Dim shoCountEnd As Short
            Dim lngLetCount As Long

            ' The label counts four stages because the merge-document loop after these three is
            ' shown as stage 4.
            Label578.Text = "Stage " & CStr(shoM) & " of 4 :  Step"
            Application.DoEvents()

            ' Judgment stage: letters 1 to 12 take their path, copies and unscheduled flag from
            ' m_strPathFile, m_shoCopies and m_shoUnScheduled at the same index. Letters 13 to 24
            ' all use m_strPayrollPathJ with one copy and are always scheduled (printed from the
            ' report).
            If shoM = 1 Then
                strLetType = "J"
                shoCountStart = 1
                shoCountEnd = 24
                'SET VARIABLES TO CORRECT DATABASE TABLE FIELD
                For lngLetCount = shoCountStart To shoCountEnd
                    If lngLetCount > 12 Then
                        strPath(lngLetCount) = m_strPayrollPathJ
                        shoCop(lngLetCount) = 1
                        shoUnSched(lngLetCount) = 0
                    Else
                        strPath(lngLetCount) = m_strPathFile(lngLetCount)
                        shoCop(lngLetCount) = m_shoCopies(lngLetCount)
                        shoUnSched(lngLetCount) = m_shoUnScheduled(lngLetCount)
                    End If
                Next lngLetCount
            End If

            ' Collection stage: letters 1 to 12 read the settings arrays 12 slots higher, so
            ' letter 5 uses m_strPathFile(17). Letters 13 to 24 use m_strPayrollPathC, one copy,
            ' and are always scheduled.
            If shoM = 2 Then
                strLetType = "C"
                shoCountStart = 1
                shoCountEnd = 24
                'SET VARIABLES TO CORRECT DATABASE TABLE FIELD
                For lngLetCount = shoCountStart To shoCountEnd
                    If lngLetCount > 12 Then
                        strPath(lngLetCount) = m_strPayrollPathC
                        shoCop(lngLetCount) = 1
                        shoUnSched(lngLetCount) = 0
                    Else
                        strPath(lngLetCount) = m_strPathFile(lngLetCount + 12)
                        shoCop(lngLetCount) = m_shoCopies(lngLetCount + 12)
                        shoUnSched(lngLetCount) = m_shoUnScheduled(lngLetCount + 12)
                    End If
                Next lngLetCount
            End If

            ' Solicitation stage: letters 2 to 11 read 24 slots higher, so letter 2 uses
            ' m_strPathFile(26) and letter 11 uses slot 35. Slots 1 and 12 keep the collection
            ' values but fall outside this stage's loop.
            If shoM = 3 Then
                strLetType = "S"
                shoCountStart = 2
                shoCountEnd = 11
                'SET VARIABLES TO CORRECT DATABASE TABLE FIELD
                For lngLetCount = shoCountStart To shoCountEnd
                    strPath(lngLetCount) = m_strPathFile(lngLetCount + 24)
                    shoCop(lngLetCount) = m_shoCopies(lngLetCount + 24)
                    shoUnSched(lngLetCount) = m_shoUnScheduled(lngLetCount + 24)
                Next lngLetCount
            End If

            ' Each letter number is handled pool by pool, and each pool forms its own batch: tag,
            ' select, queue, print, then clear. For example, the status reads "Stage 2 of 4 : Step
            ' 5 of 24" for collection letter 5.
            For lngLetCount = shoCountStart To shoCountEnd

                Label578.Text = "Stage " & CStr(shoM) & " of 4 :  Step " & CStr(lngLetCount) & " of " & shoCountEnd
                Application.DoEvents()

                ' A cancel here stops between letter numbers. Batches already processed have had
                ' PrintTag cleared but keep Tagged = '1' until a later run's clear at the
                ' m_shoBeenDone step.
                If m_shoCancel = 1 Then
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    lstWhoAssigned.Enabled = True
                    m_strHeaderName = "'rpsresetmain'"
                    GetLetterHeader()
                    ExitPrint()
                    Cursor.Current = Cursors.Default
                    WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
                    For shoI = 1 To 5
                        m_shoUseLO(shoI) = m_shoOldLO(shoI)
                    Next shoI
                    GoTo ExitIt
                End If

                ' Pools run from 1 to shoHeadCount, matching the 1-based fill of strDebtPoolName
                ' and strHeaderName.
                For lngHCount = 1 To shoHeadCount

                    ' The first two branches build identical UPDATE … INNER JOIN … SET text, the
                    ' join-update form of Access/Jet SQL. The Else branch builds UPDATE … SET …
                    ' FROM … JOIN, the form SQL Server accepts. Every branch sets Tagged and
                    ' PrintTag to '1' on rows with PrintDate on or before TodayDate and the
                    ' matching type, paper type, letter number, pool and OnlineID.
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = "UPDATE LetterTable INNER JOIN Judgment ON"
                        strSQL = strSQL & " (LetterTable.AccountNumber = Judgment.AccountNumber)"
                        strSQL = strSQL & " AND (LetterTable.OnlineID = Judgment.OnlineID)"
                        strSQL = strSQL & " SET LetterTable.Tagged = '1', LetterTable.PrintTag = '1'"
                        strSQL = strSQL & " WHERE LetterTable.PrintDate <= LetterTable.TodayDate"
                        strSQL = strSQL & " AND LetterTable.Type = '" & strLetType & "'"
                        ' Str puts a leading space before a non-negative number, so Trim(Str(2))
                        ' gives "2". PaperType and LetterNumber are compared as text, so letter 7
                        ' matches '7' but not '07'.
                        strSQL = strSQL & " AND LetterTable.PaperType = '" & Trim(Str(m_shoLetter)) & "'"
                        strSQL = strSQL & " AND LetterTable.LetterNumber = '" & Trim(Str(lngLetCount)) & "'"
                        strSQL = strSQL & " AND Judgment.DebtPool = '" & strDebtPoolName(lngHCount) & "'"
                        strSQL = strSQL & " AND LetterTable.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ElseIf p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                        strSQL = "UPDATE LetterTable INNER JOIN Judgment ON"
                        strSQL = strSQL & " (LetterTable.AccountNumber = Judgment.AccountNumber)"
                        strSQL = strSQL & " AND (LetterTable.OnlineID = Judgment.OnlineID)"
                        strSQL = strSQL & " SET LetterTable.Tagged = '1', LetterTable.PrintTag = '1'"
                        strSQL = strSQL & " WHERE LetterTable.PrintDate <= LetterTable.TodayDate"
                        strSQL = strSQL & " AND LetterTable.Type = '" & strLetType & "'"
                        strSQL = strSQL & " AND LetterTable.PaperType = '" & Trim(Str(m_shoLetter)) & "'"
                        strSQL = strSQL & " AND LetterTable.LetterNumber = '" & Trim(Str(lngLetCount)) & "'"
                        strSQL = strSQL & " AND Judgment.DebtPool = '" & strDebtPoolName(lngHCount) & "'"
                        strSQL = strSQL & " AND LetterTable.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    Else
                        strSQL = "UPDATE LetterTable"
                        strSQL = strSQL & " SET LetterTable.Tagged = '1', LetterTable.PrintTag = '1'"
                        strSQL = strSQL & " FROM LetterTable"
                        strSQL = strSQL & " JOIN Judgment ON ((Judgment.OnlineID = LetterTable.OnlineID)"
                        strSQL = strSQL & " AND (Judgment.AccountNumber = LetterTable.AccountNumber))"
                        strSQL = strSQL & " WHERE LetterTable.PrintDate <= LetterTable.TodayDate"
                        strSQL = strSQL & " AND LetterTable.Type = '" & strLetType & "'"
                        strSQL = strSQL & " AND LetterTable.PaperType = '" & Trim(Str(m_shoLetter)) & "'"
                        strSQL = strSQL & " AND LetterTable.LetterNumber = '" & Trim(Str(lngLetCount)) & "'"
                        strSQL = strSQL & " AND Judgment.DebtPool = '" & strDebtPoolName(lngHCount) & "'"
                        strSQL = strSQL & " AND LetterTable.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    End If
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    ' m_lngReturn, read right after the tagging write, gates the whole batch. When
                    ' it is 0, nothing is selected, queued or printed for this letter and pool,
                    ' and the PrintTag and local-table clears below are skipped as well.
                    If m_lngReturn > 0 Then

                        ' Repeats the tagging filter through the same join and adds a NeedDelete
                        ' False-or-NULL test. It returns the batch's due rows that are not marked
                        ' for deletion; the Tagged column itself is not tested.
                        strSQL = "SELECT LetterTable.AccountNumber,"
                        strSQL = strSQL & " LetterTable.IDNumber,"
                        strSQL = strSQL & " LetterTable.BalanceDue,"
                        strSQL = strSQL & " LetterTable.LetterNumber"
                        strSQL = strSQL & " FROM LetterTable INNER JOIN Judgment ON"
                        strSQL = strSQL & " (LetterTable.OnlineID = Judgment.OnlineID)"
                        strSQL = strSQL & " AND (LetterTable.AccountNumber = Judgment.AccountNumber)"
                        strSQL = strSQL & " WHERE LetterTable.PrintDate <= LetterTable.TodayDate"
                        strSQL = strSQL & " AND LetterTable.Type = '" & strLetType & "'"
                        strSQL = strSQL & " AND LetterTable.PaperType = '" & Trim(Str(m_shoLetter)) & "'"
                        strSQL = strSQL & " AND LetterTable.LetterNumber = '" & Trim(Str(lngLetCount)) & "'"
                        strSQL = strSQL & " AND Judgment.DebtPool = '" & strDebtPoolName(lngHCount) & "'"
                        strSQL = strSQL & " AND (LetterTable.NeedDelete = FALSE OR LetterTable.NeedDelete IS NULL)"
                        strSQL = strSQL & " AND LetterTable.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strWhichRead = "1"
                        ReadData()

                        If m_recSelect1.Rows.Count > 0 Then
                            For lngDCount = 0 To (m_recSelect1.Rows.Count - 1)
                                ' For each row: strLetter is the letter number, strCNumber the
                                ' account, strCZip the IDNumber, and strDebtPool temporarily the
                                ' BalanceDue text.
                                strLetter = Trim(m_recSelect1.Rows(lngDCount).Item("LetterNumber").ToString)
                                strCNumber = Trim(m_recSelect1.Rows(lngDCount).Item("AccountNumber").ToString)
                                strCZip = Trim(m_recSelect1.Rows(lngDCount).Item("IDNumber").ToString)
                                strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("BalanceDue").ToString)
                                Dim decCurrentBalance As Decimal
                                decCurrentBalance = 0
                                ' A blank or non-numeric balance leaves decCurrentBalance at 0,
                                ' which also caps the payment amount at 0 below.
                                If IsNumeric(strDebtPool) Then
                                    decCurrentBalance = CDec(strDebtPool)
                                End If

                                'ADD THE USER IN CHARGE TO THE DEBTOR ACCOUNT
                                If strCZip > "" Then
                                    ' The > "" comparison holds for any non-empty string, so a
                                    ' blank ID skips this write. WhoOpened set here is cleared
                                    ' again in marking stage 4 or 7, or on the error, zero-letter
                                    ' and no-mark exits.
                                    strSQL = "UPDATE Debtors SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                                    strSQL = strSQL & " WHERE IDNumber = '" & strCZip & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                    m_strSQL = strSQL
                                    WriteData()
                                End If

                                'ADD THE USER IN CHARGE TO THE JUDGMENT ACCOUNT
                                If strCNumber > "" Then
                                    strSQL = "UPDATE Judgment SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                    m_strSQL = strSQL
                                    WriteData()
                                End If

                                ' Only the first matching DebtorLetters row is used. Val reads the
                                ' leading numeric part of the text, so an empty or non-numeric
                                ' amount becomes 0.
                                strSQL = "SELECT PaymentAmount FROM DebtorLetters"
                                strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                                strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                                strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strSQL = strSQL
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strWhichRead = "2"
                                ReadData()
                                Dim PaymentAmount As Decimal
                                PaymentAmount = 0
                                If m_recSelect2.Rows.Count > 0 Then
                                    strDebtPool = Trim(m_recSelect2.Rows(0).Item("PaymentAmount").ToString)
                                    PaymentAmount = CDec(Val(strDebtPool))
                                End If
                                ' The amount written to the letter never exceeds the balance. For
                                ' example, a payment of 150 against a balance of 120 is stored as
                                ' 120, and with a balance of 0 any positive payment becomes 0.
                                If PaymentAmount > decCurrentBalance Then
                                    PaymentAmount = decCurrentBalance
                                End If

                                ' Only the row for this account, ID and letter number is changed.
                                ' The Decimal is concatenated as text in the current culture, and
                                ' LetterUpdate is set to '1' along with it.
                                strSQL = "UPDATE LetterTable SET PaymentAmount = '" & PaymentAmount & "'"
                                strSQL = strSQL & ", LetterUpdate = '1'"
                                strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                                strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                                strSQL = strSQL & " AND LetterNumber = '" & strLetter & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()


                                'NEED TO REFERENCE CURRENT ONLINE ID FOR TO SYNC TABEL
                                strSQL = "INSERT INTO ToSync (IDNumber, AccountNumber, WhichTable, OnlineID"
                                ' Each processed row adds a ToSync row naming LetterTable.
                                ' Duplicates are allowed, so an account selected under several
                                ' letters appears several times and is handled once per row in
                                ' marking stages 5 to 7.
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strCZip & "'"
                                strSQL = strSQL & ", '" & strCNumber & "'"
                                strSQL = strSQL & ", 'LetterTable'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ");"
                                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                    GetConnectionW()
                                End If
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteDataW()


                                ' Any exception from Populate4Query is reported as an invalid path
                                ' for this stage and letter number, for example "Error P1: …
                                ' collection letter: 5", and it aborts the whole job rather than
                                ' skipping the row.
                                If strPath(lngLetCount) > "" Then

                                    m_strAccountNumber = strCNumber
                                    Try
                                        Populate4Query()
                                    Catch ex As Exception
                                        Cursor.Current = Cursors.Default
                                        If strLetType = "J" Then
                                            AnswerText = "Error P1: You have an invalid path for judgment letter: " & CStr(lngLetCount)
                                        End If
                                        If strLetType = "C" Then
                                            AnswerText = "Error P1: You have an invalid path for collection letter: " & CStr(lngLetCount)
                                        End If
                                        If strLetType = "S" Then
                                            AnswerText = "Error P1: You have an invalid path for solicitation letter: " & CStr(lngLetCount)
                                        End If
                                        ' Timer4 is stopped while the modal message box is up and
                                        ' restarted afterwards; the same pause wraps every message
                                        ' shown during the letter loops.
                                        Timer4.Enabled = False
                                        MsgBox(AnswerText, MsgBoxStyle.Critical)
                                        Timer4.Enabled = True

                                        ' Error unwind: clears PrintTag for all rows of this
                                        ' OnlineID, restores printer and flags, blanks WhoOpened
                                        ' on Debtors and Judgment rows held by this user, and
                                        ' deletes this OnlineID's lock. It then resets the header
                                        ' and calls ExitPrint. Tagged values set so far remain.
                                        strSQL = "UPDATE LetterTable SET PrintTag = ''"
                                        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                        m_strSQL = strSQL
                                        WriteData()

                                        WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
                                        For shoI = 1 To 5
                                            m_shoUseLO(shoI) = m_shoOldLO(shoI)
                                        Next shoI

                                        'REMOVE 'WHO IS ON LINE' TAGS
                                        strSQL = "UPDATE Debtors SET WhoOpened = ''"
                                        strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                        m_strSQL = strSQL
                                        WriteData()
                                        strSQL = "UPDATE Judgment SET WhoOpened = ''"
                                        strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                        m_strSQL = strSQL
                                        WriteData()

                                        'REMOVE LOCK
                                        strSQL = "DELETE FROM PrintLock WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                        m_strSQL = strSQL
                                        WriteData()

                                        m_strHeaderName = "'rpsresetmain'"
                                        GetLetterHeader()
                                        ExitPrint()

                                        GoTo ExitIt

                                    End Try
                                End If

                                ' An empty path only warns, and the empty path is appended to the
                                ' message text. Processing continues: the row is already in ToSync
                                ' and, if unscheduled, is still written to its Letter table with
                                ' an empty LetterPath.
                                If strPath(lngLetCount) = "" Then
                                    'NO PATH IS AVAILABLE
                                    AnswerText = "Error P2: You have an invalid path for letter: "
                                    If strLetType = "J" Then
                                        AnswerText = AnswerText & "Judgment Letter # " & CStr(lngLetCount) & "   " & strPath(lngLetCount)
                                    End If
                                    If strLetType = "C" Then
                                        AnswerText = AnswerText & "Collection Letter # " & CStr(lngLetCount) & "   " & strPath(lngLetCount)
                                    End If
                                    If strLetType = "S" Then
                                        AnswerText = AnswerText & "Solicitation Letter # " & CStr(lngLetCount) & "   " & strPath(lngLetCount)
                                    End If
                                    Timer4.Enabled = False
                                    MsgBox(AnswerText, MsgBoxStyle.Critical)
                                    Timer4.Enabled = True
                                End If


                                'Need to write data to Letter table
                                If shoUnSched(lngLetCount) = 1 Then
                                    ' Unscheduled letters are not printed from the report. Each
                                    ' row goes into a per-letter table on the W connection named
                                    ' Letter, then the type, then the two-digit number; for
                                    ' example, judgment letter 7 goes to LetterJ07. These tables
                                    ' are opened as documents when the paper type is 3.
                                    m_strAccountNumber = strCNumber
                                    m_strIDNumber = strCZip
                                    ' Prefixing "0" and keeping the right two characters zero-pads
                                    ' the number: 7 gives "07" and stays "07", while 12 gives
                                    ' "012" and becomes "12".
                                    AddressString = "0" & Trim(CStr(lngLetCount))
                                    AddressString = Microsoft.VisualBasic.Right(AddressString, 2)
                                    strSQL = "INSERT INTO Letter" & strLetType & AddressString
                                    strSQL = strSQL & "(AccountNumber, OnlineID, DebtorID, LetterPath"
                                    strSQL = strSQL & ") VALUES ("
                                    strSQL = strSQL & "'" & strCNumber & "'"
                                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                    strSQL = strSQL & ", '" & strCZip & "'"
                                    strSQL = strSQL & ", '" & strPath(lngLetCount) & "'"
                                    strSQL = strSQL & ");"
                                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                        GetConnectionW()
                                    End If
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                    m_strSQL = strSQL
                                    WriteDataW()

                                    'DECIDE wHICH ENVELOPES REQUIRED
                                    m_strWhichEnvelope = ""
                                    ' Each later test overwrites the earlier ones, so SJC wins
                                    ' over JJD, JJD over JJC, JJC over CJD, and CJD over CJC. If
                                    ' JJC and JJD are both set, the result is "D"; if none is set,
                                    ' it stays empty. The flags are indexed only by letter number,
                                    ' whatever the stage type.
                                    If m_blnNeedEnvelope1CJC(lngLetCount) = True Then
                                        m_strWhichEnvelope = "C"
                                    End If
                                    If m_blnNeedEnvelope1CJD(lngLetCount) = True Then
                                        m_strWhichEnvelope = "D"
                                    End If
                                    If m_blnNeedEnvelope1JJC(lngLetCount) = True Then
                                        m_strWhichEnvelope = "C"
                                    End If
                                    If m_blnNeedEnvelope1JJD(lngLetCount) = True Then
                                        m_strWhichEnvelope = "D"
                                    End If
                                    If m_blnNeedEnvelope1SJC(lngLetCount) = True Then
                                        m_strWhichEnvelope = "C"
                                    End If
                                    ' m_shoIsW is 1 for the envelope rows of unscheduled letters.
                                    ' The merge loop uses 0, or 2 for judgment garnishment
                                    ' documents.
                                    m_shoIsW = 1
                                    PopulateMWDatabase()

                                End If

                            Next lngDCount

                            ' After all rows of the batch, the pool's header is loaded only when
                            ' its name differs, ignoring case, from the last one loaded.
                            ' Consecutive batches under the same header skip the reload.
                            m_strHeaderName = strHeaderName(lngHCount)
                            If UCase(m_strHeaderName) <> UCase(m_strOldHeaderName) Then
                                m_strOldHeaderName = m_strHeaderName
                                GetLetterHeader()
                            End If

                            ' Only scheduled letters with a path are printed. The code waits
                            ' p_shoTimer milliseconds, records that something was printed, loads
                            ' the report file, and prints shoCop copies collated with page
                            ' arguments 0, 0. The report is printed once per batch, not once per
                            ' row.
                            If strPath(lngLetCount) > "" Then
                                If shoUnSched(lngLetCount) = 0 Then
                                    System.Threading.Thread.Sleep(p_shoTimer)
                                    shoEnvPrinted = 1
                                    reportDocument1.FileName = strPath(lngLetCount)
                                    reportDocument1.PrintToPrinter(shoCop(lngLetCount), True, 0, 0)
                                End If
                            End If
                        End If

                        ' Clearing PrintTag for all of this OnlineID's rows after each batch means
                        ' the next tagging pass starts with only its own rows carrying PrintTag =
                        ' '1'. Tagged stays '1' and is what the marking stages read.
                        strSQL = "UPDATE LetterTable SET PrintTag = ''"
                        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()

                        Application.DoEvents()


                        'CLEAR LOCAL LETTERTABLE
                        strSQL = "DELETE LetterTable.* FROM LetterTable;"
                        ' The local LetterTable is emptied after every batch, so each batch starts
                        ' that table empty.
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteDataW()

                        Application.DoEvents()

                    End If

                Next lngHCount

            Next lngLetCount
        Next shoM

        ' Declared Int64 and reused as the document counter in the opening loops and in the merge
        ' marking stage.
        Dim shoCTwo As Int64

        ' Stage 4 walks merge documents 1 to 25, running each once for judgments and once for
        ' collections.
        For shoCTwo = 1 To 25

            Label578.Text = "Stage 4 of 4 :  Step " & CStr(shoCTwo) & " of 25"
            Application.DoEvents()

            ' Zero-pads the document number for column and table names; for example, 3 gives
            ' PrintDateMerge03 and MailMergeLetterJ03.
            AddressString = "0" & Trim(CStr(shoCTwo))
            AddressString = Microsoft.VisualBasic.Right(AddressString, 2)

            'DO ONCE FOR JUDGEMENTS; ONCE FOR COLLECTIONS.
            Dim shoJC As Int64

            For shoJC = 1 To 2

                ' Picks non-deleted DebtorLetters rows whose PrintDateMerge column for this
                ' document is on or before TodayDate. They are joined to Judgment flagged Judgment
                ' (shoJC 1) or Collection (shoJC 2). An account with both flags true is taken in
                ' both passes and lands in both merge tables.
                strSQL = "SELECT DebtorLetters.AccountNumber, DebtorLetters.IdNumber,"
                strSQL = strSQL & " DebtorLetters.MergeGarnID18, DebtorLetters.MergeGarnID19, DebtorLetters.MergeGarnID20,"
                strSQL = strSQL & " DebtorLetters.MergeGarnID21, DebtorLetters.MergeGarnID22, DebtorLetters.MergeGarnID23,"
                strSQL = strSQL & " DebtorLetters.MergeGarnID24, DebtorLetters.MergeGarnID25"
                strSQL = strSQL & " FROM DebtorLetters INNER JOIN Judgment ON (DebtorLetters.OnlineID = Judgment.OnlineID)"
                strSQL = strSQL & " AND (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                strSQL = strSQL & " WHERE DebtorLetters.PrintDateMerge" & AddressString & " <= DebtorLetters.TodayDate"
                strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                If shoJC = 1 Then
                    strSQL = strSQL & " AND Judgment.Judgment = True"
                Else
                    strSQL = strSQL & " AND Judgment.Collection = True"
                End If
                strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strWhichRead = "4"
                ReadData()

                If m_recSelect4.Rows.Count > 0 Then
                    For lngCCount = 0 To (m_recSelect4.Rows.Count - 1)
                        ' Blanked per row, so a garnishee name from the previous row never carries
                        ' into a row whose lookup finds nothing.
                        strCName = ""
                        strCNumber = Trim(m_recSelect4.Rows(lngCCount).Item("AccountNumber").ToString)
                        strCZip = Trim(m_recSelect4.Rows(lngCCount).Item("IdNumber").ToString)

                        ' Only the eight garnishment ID columns are loaded, into slots 18 to 25 of
                        ' strMergeFile.
                        strMergeFile(18) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID18").ToString)
                        strMergeFile(19) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID19").ToString)
                        strMergeFile(20) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID20").ToString)
                        strMergeFile(21) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID21").ToString)
                        strMergeFile(22) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID22").ToString)
                        strMergeFile(23) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID23").ToString)
                        strMergeFile(24) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID24").ToString)
                        strMergeFile(25) = Trim(m_recSelect4.Rows(lngCCount).Item("MergeGarnID25").ToString)

                        'ADD THE USER IN CHARGE TO THE DEBTOR ACCOUNT
                        If strCZip > "" Then
                            strSQL = "UPDATE Debtors SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                            strSQL = strSQL & " WHERE IDNumber = '" & strCZip & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteData()
                        End If

                        'ADD THE USER IN CHARGE TO THE JUDGMENT ACCOUNT
                        If strCNumber > "" Then
                            strSQL = "UPDATE Judgment SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                            strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteData()
                        End If

                        ' This ToSync row has no WhichTable. Marking stage 4 picks it up by
                        ' IDNumber, stage 5 skips it because it selects WhichTable > '', and stage
                        ' 7 handles its account.
                        strSQL = "INSERT INTO ToSync (IDNumber, AccountNumber, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strCZip & "'"
                        strSQL = strSQL & ", '" & strCNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ");"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteDataW()

                        'GET GARNISHEE NAME FOR WRITE
                        If shoJC = 1 And shoCTwo > 17 Then
                            ' For judgment documents 18 to 25, this document's MergeGarnID value
                            ' is the Garnishments IdNumber whose GarnisheeName goes into the merge
                            ' row. Only the first non-deleted match is used.
                            strSQL = "SELECT GarnisheeName FROM Garnishments"
                            strSQL = strSQL & " WHERE IdNumber = '" & strMergeFile(shoCTwo) & "'"
                            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strSQL = strSQL
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strWhichRead = "5"
                            ReadData()

                            If m_recSelect5.Rows.Count > 0 Then
                                strCName = Trim(m_recSelect5.Rows(0).Item("GarnisheeName").ToString)
                                strDebtPool = strCName

                                ' Each single quote is doubled so the name fits inside a quoted
                                ' SQL literal; for example, a'b becomes a''b. Names without a
                                ' quote pass through unchanged.
                                If InStr(strDebtPool, "'") > 0 Then
                                    strPaidInFull = ""
                                    Dim lngLenPaid As Long
                                    Dim strAccountWork As String
                                    lngLenPaid = Len(strDebtPool)
                                    Dim shoNTotal As Long
                                    For shoNTotal = 1 To lngLenPaid
                                        strAccountWork = Mid(strDebtPool, shoNTotal, 1)
                                        If strAccountWork = "'" Then
                                            strPaidInFull = strPaidInFull & "'"
                                        End If
                                        strPaidInFull = strPaidInFull & strAccountWork
                                    Next shoNTotal
                                    strCName = strPaidInFull
                                End If
                            End If

                        End If

                        ' Target is MailMergeLetterJ or MailMergeLetterC plus the two-digit
                        ' number. LetterPath comes from m_strMergePathJ or m_strMergePathC at the
                        ' document number. Judgment documents 18 to 25 also fill GarnishmentID and
                        ' GarnisheeName.
                        If shoJC = 1 Then
                            strSQL = "INSERT INTO MailMergeLetterJ" & AddressString
                        Else
                            strSQL = "INSERT INTO MailMergeLetterC" & AddressString
                        End If
                        strSQL = strSQL & " (DebtorID, AccountNumber, OnlineID, LetterPath"
                        If shoJC = 1 And shoCTwo > 17 Then
                            strSQL = strSQL & ", GarnishmentID, GarnisheeName"
                        End If
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strCZip & "'"
                        strSQL = strSQL & ", '" & strCNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        If shoJC = 1 Then
                            strSQL = strSQL & ", '" & m_strMergePathJ(shoCTwo) & "'"
                        Else
                            strSQL = strSQL & ", '" & m_strMergePathC(shoCTwo) & "'"
                        End If
                        If shoJC = 1 And shoCTwo > 17 Then
                            strSQL = strSQL & ", '" & strMergeFile(shoCTwo) & "', '" & strCName & "'"
                        End If
                        strSQL = strSQL & ");"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteDataW()


                        'DECIDE wHICH ENVELOPES REQUIRED
                        m_strAccountNumber = strCNumber
                        ' PopulateMWDatabase reads the account, ID, m_shoIsW and, for
                        ' garnishments, m_strGarnishmentID from these form fields, so they must be
                        ' set before the call.
                        m_strIDNumber = strCZip
                        m_shoIsW = 0
                        If shoJC = 1 And shoCTwo > 17 Then
                            m_shoIsW = 2
                            m_strGarnishmentID = strMergeFile(shoCTwo)
                        End If
                        m_strWhichEnvelope = ""
                        ' Same overwrite order as the letter path but with the second flag set,
                        ' indexed by document number: JJD wins over JJC, JJC over CJD, and CJD
                        ' over CJC. With no flag set, the envelope stays empty.
                        If m_blnNeedEnvelope2CJC(shoCTwo) = True Then
                            m_strWhichEnvelope = "C"
                        End If
                        If m_blnNeedEnvelope2CJD(shoCTwo) = True Then
                            m_strWhichEnvelope = "D"
                        End If
                        If m_blnNeedEnvelope2JJC(shoCTwo) = True Then
                            m_strWhichEnvelope = "C"
                        End If
                        If m_blnNeedEnvelope2JJD(shoCTwo) = True Then
                            m_strWhichEnvelope = "D"
                        End If
                        PopulateMWDatabase()

                    Next lngCCount
                End If
            Next shoJC
        Next shoCTwo

        ' Paper type 3 only: each queued document is opened with the program associated with its
        ' path through Process.Start. A message box then holds the loop until the user clicks OK.
        ' Only the first row's LetterPath of each table is used.
        If m_shoLetter = 3 Then
            ' The 1 to 12 range covers every Letter table that can hold rows. Letters 13 to 24
            ' always have shoUnSched set to 0, so LetterJ13 and above or LetterC13 and above are
            ' never written. Solicitation tables are opened only for 2 to 11, matching the S
            ' stage.
            For shoCTwo = 1 To 12

                Label578.Text = "Opening Word Step 1 of 2 : Letter " & CStr(shoCTwo) & " of 12"
                Application.DoEvents()

                AddressString = "0" & Trim(CStr(shoCTwo))
                AddressString = Microsoft.VisualBasic.Right(AddressString, 2)

                strSQL = "SELECT LetterPath FROM LetterC" & AddressString & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strWhichRead = "W"
                ReadDataW()
                If m_recSelectW.Rows.Count > 0 Then
                    AnswerString = Trim(m_recSelectW.Rows(0).Item("LetterPath").ToString)
                    Try
                        ' If the document cannot be started, the error is shown and the loop goes
                        ' on to the next table. Failures do not stop the job.
                        System.Diagnostics.Process.Start(AnswerString)
                        MsgBox("Click OK after " & AnswerString & " opens. If there is an error or the document does not open correctly, make sure to select 'no' to marking the accounts as printed so you can try printing again. Contact support if you have issues.", MsgBoxStyle.Information)
                    Catch exSn3 As Exception
                        MsgBox("Unable to open mail merge document located at: " & AnswerString, MsgBoxStyle.Critical)
                    End Try
                End If


                strSQL = "SELECT LetterPath FROM LetterJ" & AddressString & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strWhichRead = "W"
                ReadDataW()
                If m_recSelectW.Rows.Count > 0 Then
                    AnswerString = Trim(m_recSelectW.Rows(0).Item("LetterPath").ToString)
                    Try
                        System.Diagnostics.Process.Start(AnswerString)
                        MsgBox("Click OK after " & AnswerString & " opens. If there is an error or the document does not open correctly, make sure to select 'no' to marking the accounts as printed so you can try printing again. Contact support if you have issues.", MsgBoxStyle.Information)
                    Catch exSn3 As Exception
                        MsgBox("Unable to open mail merge document located at: " & AnswerString, MsgBoxStyle.Critical)
                    End Try
                End If

                If shoCTwo > 1 And shoCTwo < 12 Then

                    strSQL = "SELECT LetterPath FROM LetterS" & AddressString & ";"

                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "W"
                    ReadDataW()
                    If m_recSelectW.Rows.Count > 0 Then
                        AnswerString = Trim(m_recSelectW.Rows(0).Item("LetterPath").ToString)
                        Try
                            System.Diagnostics.Process.Start(AnswerString)
                            MsgBox("Click OK after " & AnswerString & " opens. If there is an error or the document does not open correctly, make sure to select 'no' to marking the accounts as printed so you can try printing again. Contact support if you have issues.", MsgBoxStyle.Information)
                        Catch exSn3 As Exception
                            MsgBox("Unable to open mail merge document located at: " & AnswerString, MsgBoxStyle.Critical)
                        End Try
                    End If
                End If

            Next shoCTwo

            ' Second pass: the collection and judgment merge tables for documents 1 to 25, in that
            ' order.
            For shoCTwo = 1 To 25

                Label578.Text = "Opening Word Step 2 of 2 : Letter " & CStr(shoCTwo) & " of 25"
                Application.DoEvents()

                AddressString = "0" & Trim(CStr(shoCTwo))
                AddressString = Microsoft.VisualBasic.Right(AddressString, 2)

                strSQL = "SELECT LetterPath FROM MailMergeLetterC" & AddressString & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strWhichRead = "W"
                ReadDataW()
                If m_recSelectW.Rows.Count > 0 Then
                    AnswerString = Trim(m_recSelectW.Rows(0).Item("LetterPath").ToString)
                    Try
                        System.Diagnostics.Process.Start(AnswerString)
                        MsgBox("Click OK after " & AnswerString & " opens. If there is an error or the document does not open correctly, make sure to select 'no' to marking the accounts as printed so you can try printing again. Contact support if you have issues.", MsgBoxStyle.Information)
                    Catch exSn3 As Exception
                        MsgBox("Unable to open mail merge document located at: " & AnswerString, MsgBoxStyle.Critical)
                    End Try
                End If

                strSQL = "SELECT LetterPath FROM MailMergeLetterJ" & AddressString & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strSQL = strSQL
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strWhichRead = "W"
                ReadDataW()
                If m_recSelectW.Rows.Count > 0 Then
                    AnswerString = Trim(m_recSelectW.Rows(0).Item("LetterPath").ToString)
                    Try
                        System.Diagnostics.Process.Start(AnswerString)
                        MsgBox("Click OK after " & AnswerString & " opens. If there is an error or the document does not open correctly, make sure to select 'no' to marking the accounts as printed so you can try printing again. Contact support if you have issues.", MsgBoxStyle.Information)
                    Catch wordexception As Exception
                        MsgBox("Unable to open mail merge document located at: " & AnswerString, MsgBoxStyle.Critical)
                    End Try
                End If
            Next shoCTwo
        End If

        'OPEN ENVELOPE MAIL MERGE DOCUMENT
        strSQL = "SELECT MailMergeEnvelopes.* FROM MailMergeEnvelopes;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "W"
        ReadDataW()

        ' The envelope merge document at a fixed path is opened only when MailMergeEnvelopes holds
        ' at least one row, after a wait of p_shoTimer milliseconds.
        If m_recSelectW.Rows.Count > 0 Then
            Try
                System.Threading.Thread.Sleep(p_shoTimer)
                System.Diagnostics.Process.Start("C:\DraraFen\Forms\Envelope_MailMerge.doc")
            Catch exSn3 As Exception
                MsgBox("Unable to open mail merge document located at: C:\DraraFen\Forms\Envelope_MailMerge.doc", MsgBoxStyle.Critical)
            End Try
        End If

        ' The local LetterTable is emptied once more. This call does not check the state of
        ' m_ConnectionW first.
        strSQL = "DELETE LetterTable.* FROM LetterTable;"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()


        ' Loads the header named 'rpsresetmain' once all batches are done.
        m_strHeaderName = "'rpsresetmain'"
        GetLetterHeader()


        Application.DoEvents()

        'CHECK TO SEE IF ANY LETTERS STARTED UP
        If shoEnvPrinted = 0 And m_shoLetter <> 3 Then
            ' Nothing was sent to the printer, so for paper types 1 and 2 the job ends here
            ' without asking about marking. Paper type 3 always goes on to the confirmation, since
            ' its output is the opened documents rather than printed reports.
            m_shoCancel = 0
            Panel2.Visible = False
            Timer4.Enabled = False

            MsgBox("0 letters sent to printer.", MsgBoxStyle.OkOnly)

            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI

            'REMOVE 'WHO IS ON LINE' TAGS
            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteData()
            strSQL = "UPDATE Judgment SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteData()

            GoTo ExitIt

        End If

        'LETTERS STARTED UP IF HERE.

        Application.DoEvents()

        ' The count comes from the paper type's label; for example, a label of "12" gives "12
        ' letter(s) sent to printer. …".
        AnswerText = " letter(s) sent to printer. Select 'Yes' to mark letter(s) as"
        AnswerText = AnswerText & " printed. Select 'No' to print again later."

        Dim shoStyleFirstDialog As Microsoft.VisualBasic.MsgBoxStyle = CType(Microsoft.VisualBasic.MsgBoxStyle.YesNo + Microsoft.VisualBasic.MsgBoxStyle.Information, Microsoft.VisualBasic.MsgBoxStyle)
        Dim shoTitleFirstDialog As String = "Mark printed letters as done"

        Timer4.Enabled = False
        ' If m_shoLetter is not 1, 2 or 3, shoSelection keeps its default value 0. That is not
        ' Yes, so the job is treated as not marked.
        Select Case m_shoLetter
            Case 1
                shoSelection = MsgBox(lblRegularPaper.Text & AnswerText, shoStyleFirstDialog, shoTitleFirstDialog)
            Case 2
                shoSelection = MsgBox(lblPerforatedPaper.Text & AnswerText, shoStyleFirstDialog, shoTitleFirstDialog)
            Case 3
                shoSelection = MsgBox(lblOtherPaper.Text & AnswerText, shoStyleFirstDialog, shoTitleFirstDialog)
        End Select
        Timer4.Enabled = True
        Dim shoMarkAsPrinted As Short
        shoMarkAsPrinted = 0
        If shoSelection = MsgBoxResult.Yes Then
            shoMarkAsPrinted = 1
        End If
        If shoMarkAsPrinted = 1 Then
            AnswerText = "You selected to MARK your letters as being done. Are you sure you want to" & " mark your letters as being done? There is no going back after this!"
            ' The second confirmation defaults to No (DefaultButton2), so pressing Enter does not
            ' mark the letters.
            Dim shoStyleSecondDialog As MsgBoxStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, MsgBoxStyle)
            Dim shoTitleSecondDialog As String = "Mark printed letters as done"
            shoSelection = MsgBox(AnswerText, shoStyleSecondDialog, shoTitleSecondDialog)
            If shoSelection = MsgBoxResult.No Then
                shoMarkAsPrinted = 0
            End If
        Else
            MsgBox("You selected NOT to mark your letters as being done. If this is" & " incorrect, you will have to re-print your documents.", MsgBoxStyle.Information)
            shoMarkAsPrinted = 0
        End If

        ' Not marking: the job unwinds and releases WhoOpened on Debtors and Judgment for this
        ' user. The rows keep Tagged = '1' until the next run's clear at the m_shoBeenDone step.
        If shoMarkAsPrinted = 0 Then

            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            ExitPrint()
            Cursor.Current = Cursors.Default

            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI

            'REMOVE 'WHO IS ON LINE' TAGS
            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteData()

            strSQL = "UPDATE Judgment SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteData()

        Else
            ' The outstanding count drops by this paper type's count; for example, 40 outstanding
            ' minus 15 regular gives "25". Val reads the label text, and Str's leading space is
            ' trimmed. When the result is exactly "0", the print buttons stay disabled.
            stillPrinted = CLng(Val(lblNeedToPrint.Text))
            Select Case m_shoLetter
                Case 1
                    lblNeedToPrint.Text = Trim(Str(stillPrinted - Val(lblRegularPaper.Text)))
                Case 2
                    lblNeedToPrint.Text = Trim(Str(stillPrinted - Val(lblPerforatedPaper.Text)))
                Case 3
                    lblNeedToPrint.Text = Trim(Str(stillPrinted - Val(lblOtherPaper.Text)))
            End Select
            If lblNeedToPrint.Text = "0" Then
                cmdPrintRegularPaper.Enabled = False
                cmdPrintPerforatedPaper.Enabled = False
                cmdPrintOtherPaper.Enabled = False
                cmdPrintL.Enabled = False
                cmdPrintE.Enabled = False
            End If
            If m_shoLetter = 1 Then
                lblRegularPaper.Text = "0"
            End If
            If m_shoLetter = 2 Then
                lblPerforatedPaper.Text = "0"
            End If
            If m_shoLetter = 3 Then
                lblOtherPaper.Text = "0"
            End If
            Application.DoEvents()

            ' Marking stage 1 reads every non-deleted row of this OnlineID still tagged '1',
            ' across all stages, letter numbers and pools of this job.
            strSQL = "SELECT LetterTable.* FROM LetterTable"
            strSQL = strSQL & " WHERE Tagged = '1'"
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "1"
            ReadData()


            If m_recSelect1.Rows.Count > 0 Then
                Dim strPaperAmount As String
                For lngDCount = 0 To (m_recSelect1.Rows.Count - 1)
                    Label578.Text = "Marking Letters: Stage 1 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelect1.Rows.Count)
                    Application.DoEvents()
                    strLetter = Trim(m_recSelect1.Rows(lngDCount).Item("LetterNumber").ToString)
                    strCNumber = Trim(m_recSelect1.Rows(lngDCount).Item("AccountNumber").ToString)
                    strCZip = Trim(m_recSelect1.Rows(lngDCount).Item("IDNumber").ToString)
                    strLetType = Trim(m_recSelect1.Rows(lngDCount).Item("Type").ToString)
                    strMailKey = Trim(m_recSelect1.Rows(lngDCount).Item("MailingName").ToString)
                    'BUILD ADDRESS (SINGLE ROW)
                    strCAddress = Trim(m_recSelect1.Rows(lngDCount).Item("Address").ToString)
                    ' Builds a single-line address "Address  Address2, City, State  Zip". Address2
                    ' is added only when non-empty, while the city, state and zip separators are
                    ' always added even if those parts are blank.
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("Address2").ToString)
                    If strDebtPool > "" Then
                        strCAddress = strCAddress & "  " & strDebtPool
                    End If
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("City").ToString)
                    strCAddress = strCAddress & ", " & strDebtPool
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("State").ToString)
                    strCAddress = strCAddress & ", " & strDebtPool
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("Zip").ToString)
                    strCAddress = strCAddress & "  " & strDebtPool
                    todaysdate = CStr(Today)

                    'NEED TO REFERENCE CURRENT ONLINE ID FOR TO SYNC TABEL
                    strSQL = "INSERT INTO ToSync (IDNumber, AccountNumber, WhichTable, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strCZip & "'"
                    strSQL = strSQL & ", '" & strCNumber & "'"
                    strSQL = strSQL & ", 'LetterTable'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteDataW()

                    If strLetType = "J" Then
                        strPrefTable = "PreferencesJudgments"
                    End If
                    If strLetType = "S" Then
                        strPrefTable = "PreferencesSolicitations"
                    End If
                    If strLetType = "C" Then
                        strPrefTable = "PreferencesCollections"
                    End If
                    ' Letters 2 to 11 take their display name from a preferences column named
                    ' Letter, number, underscore, type; for example, collection letter 5 reads
                    ' Letter5_C of PreferencesCollections. Letter 1, letter 12 and letters above
                    ' 12 get fixed names below.
                    If Val(strLetter) > 1 And Val(strLetter) < 12 Then

                        strSQL = "SELECT Letter" & Trim(Str(strLetter)) & "_" & strLetType
                        strSQL = strSQL & " FROM " & strPrefTable
                        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strWhichRead = "3"
                        ReadData()

                        strLetBase = ""

                        If m_recSelect3.Rows.Count > 0 Then
                            strLetBase = Trim(m_recSelect3.Rows(0).Item("Letter" & Trim(Str(strLetter)) & "_" & strLetType).ToString)
                        End If
                    End If

                    If strLetter = "1" Then
                        strLetBase = "Demand Letter"
                    End If

                    If strLetter = "12" Then
                        strLetBase = "Payment Statement"
                    End If
                    If Val(strLetter) > 12 Then
                        strLetBase = "Vol Payroll Deduction"
                    End If

                    'GET CURRENT BALANCE TO WRITE TO REVIEW SCREEN
                    'GET REMARKS

                    If p_shoReviewMarkSpot = 1 Then
                        p_shoReviewMarkSpot = 1
                    End If
                    ' The inner join returns a row only when Payment1 has the account. When it
                    ' does not, the balance defaults to "0" and the existing remarks are read as
                    ' empty.
                    strSQL = "SELECT Judgment.Remarks, Payment1.CurrentBalance"
                    strSQL = strSQL & " FROM Judgment INNER JOIN Payment1 ON (Judgment.OnlineID = Payment1.OnlineID) AND"
                    strSQL = strSQL & " (Judgment.AccountNumber = Payment1.AccountNumber)"
                    strSQL = strSQL & " WHERE Judgment.AccountNumber= '" & strCNumber & "'"
                    strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "3"
                    ReadData()
                    strWorkNote = ""
                    strCurrentBalance = "0"
                    If m_recSelect3.Rows.Count > 0 Then
                        If p_shoReviewMarkSpot = 1 Then
                            p_shoReviewMarkSpot = 1
                        End If
                        strWorkNote = Trim(m_recSelect3.Rows(0).Item("Remarks").ToString)
                        strCurrentBalance = Trim(m_recSelect3.Rows(0).Item("CurrentBalance").ToString)
                    End If

                    ' The balance text is converted to Decimal and formatted as currency in the
                    ' current culture; for example, 1234.5 becomes "$1,234.50" under en-US.
                    strCurrentBalance = CStr(CDec(strCurrentBalance))
                    strCurrentBalance = FormatCurrency(strCurrentBalance)
                    ' strNote is the one-line entry for PrintHistory. RichTextBox1 assembles the
                    ' new remarks: a date, time and user line, the letter line, the 60-dash
                    ' spacer, then the previous remarks. The newest entry therefore sits at the
                    ' top.
                    strNote = CStr(Today) & Space(1) & CStr(TimeOfDay) & Space(2) & p_strUserID(p_shoDataBase) & ":Letter: " & strLetBase & " - Printed for " & strMailKey & ", " & strCAddress & " : Current Balance: " & strCurrentBalance
                    RichTextBox1.Text = CStr(Today) & Space(1) & CStr(TimeOfDay) & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
                    RichTextBox1.Text = RichTextBox1.Text & "Letter: " & strLetBase & " - Printed for " & strMailKey & ", " & strCAddress & " : Current Balance: " & strCurrentBalance
                    RichTextBox1.Text = RichTextBox1.Text & vbCrLf & strRemarksSpacerLine & vbCrLf
                    RichTextBox1.Text = RichTextBox1.Text & strWorkNote
                    strWorkNote = RichTextBox1.Text
                    If p_shoReviewMarkSpot = 1 Then
                        p_shoReviewMarkSpot = 1
                    End If
                    strDebtPool = strWorkNote
                    ' Doubles every single quote in the combined remarks so they fit inside the
                    ' quoted SQL literal; for example, a'b becomes a''b.
                    If InStr(strDebtPool, "'") > 0 Then
                        strPaidInFull = ""
                        Dim lngLenPaid As Long
                        Dim strAccountWork As String
                        lngLenPaid = Len(strDebtPool)
                        Dim shoNTotal As Long
                        For shoNTotal = 1 To lngLenPaid
                            'CHECK FOR ' AND IF YES,  MAKE ''
                            strAccountWork = Mid(strDebtPool, shoNTotal, 1)
                            If strAccountWork = "'" Then
                                strPaidInFull = strPaidInFull & "'"
                            End If
                            strPaidInFull = strPaidInFull & strAccountWork
                        Next shoNTotal
                        strWorkNote = strPaidInFull
                    End If
                    strDebtPool = strNote
                    If InStr(strDebtPool, "'") > 0 Then
                        strPaidInFull = ""
                        Dim shoNTotal As Short
                        Dim shoNLenTotal As Short
                        Dim strAccountWork As String
                        shoNLenTotal = CShort(Len(strDebtPool))
                        For shoNTotal = 1 To shoNLenTotal
                            'CHECK FOR ' AND IF YES,  MAKE ''
                            strAccountWork = Mid(strDebtPool, shoNTotal, 1)
                            If strAccountWork = "'" Then
                                strPaidInFull = strPaidInFull & "'"
                            End If
                            strPaidInFull = strPaidInFull & strAccountWork
                        Next shoNTotal
                        strNote = strPaidInFull
                    End If
                    If p_shoReviewMarkSpot = 1 Then
                        p_shoReviewMarkSpot = 1
                    End If
                    ' Only the history note is capped, at 255 characters, and the cap is applied
                    ' after the quotes are doubled. The remarks text written to Judgment is not
                    ' capped.
                    If Len(strNote) > 255 Then
                        strNote = Microsoft.VisualBasic.Left(strNote, 255)
                    End If


                    ' Writes the new remarks back, stamps RecordStamp with the current UTC time as
                    ' text, and sets WhoOpened to this user. Stage 7 clears WhoOpened again.
                    strSQL = "UPDATE Judgment SET Remarks = '" & strWorkNote & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & ", WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()


                    strSQL = "UPDATE DebtorLetters SET "
                    strPaperAmount = ""
                    ' Letters 1 to 12 add a PrintedDateLetter column and a LetterN flag name.
                    ' Letters 13 to 24 only pick a flag name, Payroll1 to Payroll12; for example,
                    ' letter 15 maps to Payroll3. For those, the date statement is left without a
                    ' column and is skipped.
                    Select Case Val(strLetter)
                        Case 1
                            strSQL = strSQL & "PrintedDateLetter1"
                            strPaperAmount = "Letter1"
                        Case 2
                            strSQL = strSQL & "PrintedDateLetter2"
                            strPaperAmount = "Letter2"
                        Case 3
                            strSQL = strSQL & "PrintedDateLetter3"
                            strPaperAmount = "Letter3"
                        Case 4
                            strSQL = strSQL & "PrintedDateLetter4"
                            strPaperAmount = "Letter4"
                        Case 5
                            strSQL = strSQL & "PrintedDateLetter5"
                            strPaperAmount = "Letter5"
                        Case 6
                            strSQL = strSQL & "PrintedDateLetter6"
                            strPaperAmount = "Letter6"
                        Case 7
                            strSQL = strSQL & "PrintedDateLetter7"
                            strPaperAmount = "Letter7"
                        Case 8
                            strSQL = strSQL & "PrintedDateLetter8"
                            strPaperAmount = "Letter8"
                        Case 9
                            strSQL = strSQL & "PrintedDateLetter9"
                            strPaperAmount = "Letter9"
                        Case 10
                            strSQL = strSQL & "PrintedDateLetter10"
                            strPaperAmount = "Letter10"
                        Case 11
                            strSQL = strSQL & "PrintedDateLetter11"
                            strPaperAmount = "Letter11"
                        Case 12
                            strSQL = strSQL & "PrintedDateLetter12"
                            strPaperAmount = "Letter12"
                        Case 13
                            strPaperAmount = "Payroll1"
                        Case 14
                            strPaperAmount = "Payroll2"
                        Case 15
                            strPaperAmount = "Payroll3"
                        Case 16
                            strPaperAmount = "Payroll4"
                        Case 17
                            strPaperAmount = "Payroll5"
                        Case 18
                            strPaperAmount = "Payroll6"
                        Case 19
                            strPaperAmount = "Payroll7"
                        Case 20
                            strPaperAmount = "Payroll8"
                        Case 21
                            strPaperAmount = "Payroll9"
                        Case 22
                            strPaperAmount = "Payroll10"
                        Case 23
                            strPaperAmount = "Payroll11"
                        Case 24
                            strPaperAmount = "Payroll12"
                    End Select
                    strSQL = strSQL & " = '" & todaysdate & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    ' Only letters 1 to 12 write a printed date, since only those cases added a
                    ' column name to the statement.
                    If Val(strLetter) < 13 Then
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()
                    End If

                    ' Turns off the due flag for this letter or payroll slot. For letter 12 it
                    ' applies only where Neither is TRUE, so letter 12 stays flagged on other
                    ' rows.
                    strSQL = "UPDATE DebtorLetters SET " & strPaperAmount
                    strSQL = strSQL & " = FALSE"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    If Val(strLetter) = 12 Then
                        strSQL = strSQL & " AND Neither = TRUE"
                    End If
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    'CLEAR ANY LETTER DELETES

                    strSQL = "SELECT RecordID FROM DebtorLetters"
                    ' Each non-deleted DebtorLetters record of the account and ID gets its
                    ' DranoRenRI entries rebuilt. Rows with an empty or NULL Tagged for that
                    ' RecordID and table are deleted, then one row is inserted for each online
                    ' user 1 to p_shoOnlineUsers. With zero online users, only the delete runs.
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "7"
                    ReadData()

                    If m_recSelect7.Rows.Count > 0 Then

                        For shoTot = 0 To (m_recSelect7.Rows.Count - 1)

                            strWhichRecord = Trim(m_recSelect7.Rows(shoTot).Item("RecordID").ToString)
                            strWhichTable = "DebtorLetters"

                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteData()

                            For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strWhichRecord & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                                strSQL = strSQL & ", '" & strWhichTable & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()
                            Next I

                        Next shoTot
                    End If

                    'UPDATE ADDRESS VERIFICATION INFORMATION
                    strSQL = "UPDATE Debtors SET Address_Verified_Date = '" & todaysdate & "'"
                    ' Sets both address dates to today, marks the address verified, and sets
                    ' WhoOpened to this user.
                    strSQL = strSQL & ", Address_Date = '" & todaysdate & "'"
                    strSQL = strSQL & ", VerifiedAddress = TRUE"
                    strSQL = strSQL & ", WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                    strSQL = strSQL & " WHERE IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    ' NewIDNumber leaves a fresh key in m_strNewIDNumber. It becomes the
                    ' PrintHistory RecordID and the key of its DranoRenRI rows.
                    NewIDNumber()
                    strWhichRecord = m_strNewIDNumber

                    'UPDATE PRINTHISTORY TABLE FOR LETTER TYPE SENT

                    dtmDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, Now.ToUniversalTime)
                    ' DeleteDate is the current UTC time plus p_shoDeleteDays days; for example,
                    ' 90 gives a date 90 days ahead. RecordStamp is the current UTC time as text.
                    strSQL = "INSERT INTO PrintHistory (RecordID, AccountNumber, OnlineID, RecordStamp, HistoryRemark, DeleteDate"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strWhichRecord & "'"
                    strSQL = strSQL & ", '" & strCNumber & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & ", '" & strNote & "'"
                    strSQL = strSQL & ", '" & dtmDeleteDate & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    ' Same DranoRenRI rebuild as above, this time for the new PrintHistory row.
                    strWhichTable = "PrintHistory"
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strWhichRecord & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()
                    Next I
                Next lngDCount
            End If

            'LETTER 12 ONLY; ADVANCE TO THE NEXT DUE DATE.
            strSQL = "SELECT LetterTable.* FROM LetterTable WHERE Tagged = '1'"
            ' Marking stage 2 re-reads only the tagged letter 12 rows to move them to their next
            ' cycle.
            strSQL = strSQL & " AND LetterNumber = '12'"
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngDCount = 0 To (m_recSelect1.Rows.Count - 1)
                    Label578.Text = "Marking Letters: Stage 2 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelect1.Rows.Count)
                    Application.DoEvents()

                    strLetter = Trim(m_recSelect1.Rows(lngDCount).Item("LetterNumber").ToString)

                    ' Both dates default to today when the PrintDate or DueDate column is empty.
                    Dim actionDate As Date = Today
                    Dim dueDate As Date = Today
                    Dim rangeDays As Short
                    Dim strPrintDate As String
                    Dim strDueDate As String
                    Dim strLastDueDate As String

                    'POSSIBLE THAT DUE DATE IS NOT ASSIGNED TO FIELD IN PRINT DATE
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("PrintDate").ToString)
                    If strDebtPool > "" Then
                        actionDate = CDate(CStr(CDate(strDebtPool)))
                    End If
                    'POSSIBLE THAT DUE DATE IS NOT ASSIGNED TO FIELD IN DUE DATE.
                    strDebtPool = Trim(m_recSelect1.Rows(lngDCount).Item("DueDate").ToString)
                    If strDebtPool > "" Then
                        dueDate = CDate(CStr(CDate(strDebtPool)))
                    End If
                    ' The due date is captured before it is advanced, so LastDueDate records the
                    ' date just printed for.
                    Dim lastDueDate As Date = dueDate
                    rangeDays = CShort(Trim(m_recSelect1.Rows(lngDCount).Item("NumberDays").ToString))
                    strCNumber = Trim(m_recSelect1.Rows(lngDCount).Item("AccountNumber").ToString)
                    strCZip = Trim(m_recSelect1.Rows(lngDCount).Item("IDNumber").ToString)


                    'NEED TO REFERENCE CURRENT ONLINE ID FOR TO SYNC TABEL
                    strSQL = "INSERT INTO ToSync (IDNumber, AccountNumber, WhichTable, OnlineID"
                    ' Two ToSync rows, for LetterTable and DebtorLetters, let stage 5 find both
                    ' records of the account and stage 7 restamp them.
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strCZip & "'"
                    strSQL = strSQL & ", '" & strCNumber & "'"
                    strSQL = strSQL & ", 'LetterTable'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteDataW()

                    strSQL = "INSERT INTO ToSync (IDNumber, AccountNumber, WhichTable, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strCZip & "'"
                    strSQL = strSQL & ", '" & strCNumber & "'"
                    strSQL = strSQL & ", 'DebtorLetters'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"

                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteDataW()

                    ' NumberDays above 0 other than 999 adds that many days; for example, 14 moves
                    ' both dates 14 days on. A value of 999 adds one calendar month, so the 31st
                    ' lands on the last day of a shorter month. A value of 0 or less keeps the
                    ' dates unchanged.
                    If rangeDays > 0 Then
                        If rangeDays <> 999 Then

                            actionDate = DateAdd(DateInterval.Day, CDbl(rangeDays), actionDate)
                            dueDate = DateAdd(DateInterval.Day, CDbl(rangeDays), dueDate)

                        End If
                        If rangeDays = 999 Then
                            actionDate = DateAdd(DateInterval.Month, 1, actionDate)
                            dueDate = DateAdd(DateInterval.Month, 1, dueDate)

                        End If
                    End If
                    strPrintDate = CStr(actionDate)
                    strDueDate = CStr(dueDate)
                    strLastDueDate = CStr(lastDueDate)
                    strSQL = "UPDATE LetterTable SET PrintDate = '" & CStr(actionDate) & "'"
                    strSQL = strSQL & ", DueDate = '" & CStr(dueDate) & "'"

                    ' Tagged is cleared only when the dates were advanced, so that row escapes the
                    ' NeedDelete stage and stays for the next cycle. A row with NumberDays of 0 or
                    ' less keeps Tagged = '1' and is flagged NeedDelete below.
                    If rangeDays > 0 Then
                        strSQL = strSQL & ", Tagged = ''"
                    End If

                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND LetterNumber = '" & strLetter & "'"
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    ' LastDate2 becomes LastPaymentDate, normalized through CDate when present.
                    ' Neither decides whether the review date is kept.
                    strSQL = "SELECT LastDate2, Neither FROM DebtorLetters"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "6"
                    ReadData()

                    Dim shoNeither As Short
                    shoNeither = 0
                    If m_recSelect6.Rows.Count > 0 Then
                        strLastPaymentDate = Trim(m_recSelect6.Rows(0).Item("LastDate2").ToString)
                        If strLastPaymentDate > "" Then
                            strLastPaymentDate = CStr(CDate(strLastPaymentDate))
                        End If
                        strDebtPool = Trim(m_recSelect6.Rows(0).Item("Neither").ToString)
                        If UCase(strDebtPool) = "TRUE" Then
                            shoNeither = 1
                        End If

                    End If

                    ' Copies the new print and due dates and the previous due date to
                    ' DebtorLetters. LetterReviewDate is blanked unless Neither is TRUE.
                    strSQL = "UPDATE DebtorLetters SET ToPrintDateLetter12 = '"
                    strSQL = strSQL & strPrintDate & "'"
                    strSQL = strSQL & ", DueDateLetter12 = '" & strDueDate & "'"
                    strSQL = strSQL & ", LastDueDate = '" & strLastDueDate & "'"
                    If shoNeither = 0 Then
                        strSQL = strSQL & ", LetterReviewDate = ''"
                    End If
                    strSQL = strSQL & ", LastPaymentDate = '" & strLastPaymentDate & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                Next lngDCount

            End If

            ' Marks every row still tagged as NeedDelete = True and rebuilds its DranoRenRI
            ' entries. Advanced letter 12 rows are untagged by now and so are left alone.
            strSQL = "SELECT RecordID FROM LetterTable"
            strSQL = strSQL & " WHERE Tagged = '1'"
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "7"
            ReadData()

            If m_recSelect7.Rows.Count > 0 Then

                For shoTot = 0 To (m_recSelect7.Rows.Count - 1)

                    strWhichRecord = Trim(m_recSelect7.Rows(shoTot).Item("RecordID").ToString)

                    strSQL = "UPDATE LetterTable SET NeedDelete = True"
                    strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    strWhichTable = "LetterTable"

                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strWhichRecord & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()
                    Next I

                Next shoTot

            End If

            ' Paper type 3 only: merge rows are marked from the local merge tables. Here lngCCount
            ' 1 means collections and 2 means judgments, the reverse of shoJC, where 1 was
            ' judgments.
            If m_shoLetter = 3 Then
                'TAG GARNISHMENTS
                For shoCTwo = 1 To 25
                    Label578.Text = "Marking Letters: Stage 3 of 7 : Step : " & CStr(shoCTwo) & " of 25"
                    Application.DoEvents()

                    AddressString = "0" & Trim(CStr(shoCTwo))
                    AddressString = Microsoft.VisualBasic.Right(AddressString, 2)

                    'DO ONCE FOR COLLECTIONS; ONCE FOR JUDGEMENTS.

                    For lngCCount = 1 To 2

                        If lngCCount = 1 Then
                            strSQL = "SELECT AccountNumber, DebtorID, GarnisheeName FROM MailMergeLetterC" & AddressString & ";"
                        Else
                            strSQL = "SELECT AccountNumber, DebtorID, GarnisheeName FROM MailMergeLetterJ" & AddressString & ";"
                        End If
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If

                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strWhichRead = "W"
                        ReadDataW()
                        If m_recSelectW.Rows.Count > 0 Then
                            For lngDCount = 0 To (m_recSelectW.Rows.Count - 1)
                                strCNumber = Trim(m_recSelectW.Rows(lngDCount).Item("AccountNumber").ToString)
                                strCZip = Trim(m_recSelectW.Rows(lngDCount).Item("DebtorID").ToString)
                                strCName = Trim(m_recSelectW.Rows(lngDCount).Item("GarnisheeName").ToString)

                                ' Setting PrintDateMerge to NULL takes the DebtorLetters row out
                                ' of the stage 4 query, because a NULL date never satisfies the
                                ' date comparison there.
                                strSQL = "UPDATE DebtorLetters SET PrintDateMerge" & AddressString & " = NULL"

                                ' The stored garnishment ID is cleared only for judgment documents
                                ' 18 to 25, the ones that carried a garnishment.
                                If shoCTwo > 17 And lngCCount = 2 Then
                                    Select Case shoCTwo
                                        Case 18
                                            strSQL = strSQL & ", MergeGarnID18 = ''"
                                        Case 19
                                            strSQL = strSQL & ", MergeGarnID19 = ''"
                                        Case 20
                                            strSQL = strSQL & ", MergeGarnID20 = ''"
                                        Case 21
                                            strSQL = strSQL & ", MergeGarnID21 = ''"
                                        Case 22
                                            strSQL = strSQL & ", MergeGarnID22 = ''"
                                        Case 23
                                            strSQL = strSQL & ", MergeGarnID23 = ''"
                                        Case 24
                                            strSQL = strSQL & ", MergeGarnID24 = ''"
                                        Case 25
                                            strSQL = strSQL & ", MergeGarnID25 = ''"
                                    End Select


                                End If
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                                strSQL = strSQL & " AND IDNumber = '" & strCZip & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()

                                If p_shoReviewMarkSpot = 1 Then
                                    p_shoReviewMarkSpot = 1
                                End If
                                strSQL = "SELECT Judgment.Remarks, Payment1.CurrentBalance"
                                strSQL = strSQL & " FROM Judgment INNER JOIN Payment1 ON (Judgment.OnlineID = Payment1.OnlineID) AND"
                                strSQL = strSQL & " (Judgment.AccountNumber = Payment1.AccountNumber)"
                                strSQL = strSQL & " WHERE Judgment.AccountNumber= '" & strCNumber & "'"
                                strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strSQL = strSQL
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strWhichRead = "3"
                                ReadData()
                                strWorkNote = ""
                                strCurrentBalance = "0"
                                If m_recSelect3.Rows.Count > 0 Then
                                    strWorkNote = Trim(m_recSelect3.Rows(0).Item("Remarks").ToString)
                                    strCurrentBalance = Trim(m_recSelect3.Rows(0).Item("CurrentBalance").ToString)
                                End If

                                strCurrentBalance = CStr(CDec(strCurrentBalance))
                                strCurrentBalance = FormatCurrency(strCurrentBalance)
                                ' The document name comes from m_strMergeNameC or m_strMergeNameJ.
                                ' For judgment garnishments it reads "Garnishment: <name> -
                                ' Garnishee: <garnishee>".
                                If lngCCount = 1 Then
                                    strLetBase = m_strMergeNameC(shoCTwo)
                                Else
                                    strLetBase = m_strMergeNameJ(shoCTwo)
                                    If shoCTwo > 17 Then
                                        strLetBase = "Garnishment: " & strLetBase & " - Garnishee: " & strCName
                                    End If
                                End If
                                strNote = CStr(Today) & Space(1) & CStr(TimeOfDay) & Space(2) & p_strUserID(p_shoDataBase) & ":Document: " & strLetBase & " - Printed: Current Balance: " & strCurrentBalance
                                RichTextBox1.Text = CStr(Today) & Space(1) & CStr(TimeOfDay) & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
                                RichTextBox1.Text = RichTextBox1.Text & "Document: " & strLetBase & " - Printed: Current Balance: " & strCurrentBalance
                                RichTextBox1.Text = RichTextBox1.Text & vbCrLf & strRemarksSpacerLine & vbCrLf
                                RichTextBox1.Text = RichTextBox1.Text & strWorkNote
                                strWorkNote = RichTextBox1.Text
                                If p_shoReviewMarkSpot = 1 Then
                                    p_shoReviewMarkSpot = 1
                                End If
                                strDebtPool = strWorkNote
                                ' Same quote doubling and 255-character history cap as in marking
                                ' stage 1.
                                If InStr(strDebtPool, "'") > 0 Then
                                    strPaidInFull = ""
                                    Dim lngLenPaid As Long
                                    Dim strAccountWork As String
                                    lngLenPaid = Len(strDebtPool)
                                    Dim shoNTotal As Long
                                    For shoNTotal = 1 To lngLenPaid
                                        'CHECK FOR ' AND IF YES,  MAKE ''
                                        strAccountWork = Mid(strDebtPool, shoNTotal, 1)
                                        If strAccountWork = "'" Then
                                            strPaidInFull = strPaidInFull & "'"
                                        End If
                                        strPaidInFull = strPaidInFull & strAccountWork
                                    Next shoNTotal
                                    strWorkNote = strPaidInFull
                                End If
                                strDebtPool = strNote
                                If InStr(strDebtPool, "'") > 0 Then
                                    strPaidInFull = ""
                                    Dim shoNTotal As Short
                                    Dim shoNLenTotal As Short
                                    Dim strAccountWork As String
                                    shoNLenTotal = CShort(Len(strDebtPool))
                                    For shoNTotal = 1 To shoNLenTotal
                                        'CHECK FOR ' AND IF YES,  MAKE ''
                                        strAccountWork = Mid(strDebtPool, shoNTotal, 1)
                                        If strAccountWork = "'" Then
                                            strPaidInFull = strPaidInFull & "'"
                                        End If
                                        strPaidInFull = strPaidInFull & strAccountWork
                                    Next shoNTotal
                                    strNote = strPaidInFull
                                End If
                                If Len(strNote) > 255 Then
                                    strNote = Microsoft.VisualBasic.Left(strNote, 255)
                                End If
                                If p_shoReviewMarkSpot = 1 Then
                                    p_shoReviewMarkSpot = 1
                                End If

                                strSQL = "UPDATE Judgment SET Remarks = '" & strWorkNote & "'"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & ", WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                                strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()


                                ' This ToSync row has an account only. Stage 4 skips it because
                                ' its IDNumber is not above '', stage 5 skips it because
                                ' WhichTable is empty, and stage 7 clears WhoOpened for the
                                ' account.
                                strSQL = "INSERT INTO ToSync (AccountNumber, OnlineID"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strCNumber & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ");"
                                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                    GetConnectionW()
                                End If
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteDataW()

                                'UPDATE PRINTHISTORY TABLE FOR LETTER TYPE SENT

                                NewIDNumber()
                                strWhichRecord = m_strNewIDNumber

                                dtmDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, Now.ToUniversalTime)
                                strSQL = "INSERT INTO PrintHistory (RecordID, AccountNumber, OnlineID, RecordStamp, HistoryRemark, DeleteDate"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strWhichRecord & "'"
                                strSQL = strSQL & ", '" & strCNumber & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & ", '" & strNote & "'"
                                strSQL = strSQL & ", '" & dtmDeleteDate & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()

                                strWhichTable = "PrintHistory"
                                strSQL = "DELETE FROM DranoRenRI"
                                strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                m_strSQL = strSQL
                                WriteData()

                                For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                    strSQL = strSQL & ") VALUES ("
                                    strSQL = strSQL & "'" & strWhichRecord & "'"
                                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                                    strSQL = strSQL & ", '" & strWhichTable & "'"
                                    strSQL = strSQL & ");"
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                                    m_strSQL = strSQL
                                    WriteData()
                                Next I

                            Next lngDCount
                        End If
                    Next lngCCount
                Next shoCTwo

            End If

            ' Marking stage 4 takes each distinct non-empty IDNumber in ToSync, leaving out the
            ' literal value 'Solicitation1'.
            strSQL = "SELECT DISTINCT IDNumber FROM ToSync WHERE IDNumber > ''"
            strSQL = strSQL & " AND IDNumber <> 'Solicitation1';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "Sync"
            ReadDataW()

            If m_recSelectSync.Rows.Count > 0 Then
                For lngDCount = 0 To (m_recSelectSync.Rows.Count - 1)
                    Label578.Text = "Marking Letters: Stage 4 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelectSync.Rows.Count)
                    Application.DoEvents()

                    'REMOVE WHOOPENED FLAG
                    strCZip = Trim(m_recSelectSync.Rows(lngDCount).Item("IDNumber").ToString)
                    ' Releases WhoOpened on the debtor and rebuilds its DranoRenRI entries, using
                    ' the IDNumber as RecordID under the Debtors table name.
                    strSQL = "UPDATE Debtors SET WhoOpened = ''"
                    strSQL = strSQL & " WHERE IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    strWhichTable = "Debtors"
                    strWhichRecord = strCZip

                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strSQL = strSQL
                    WriteData()

                    For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strWhichRecord & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()
                    Next I

                Next lngDCount
            End If

            ' Marking stage 5: each ToSync row naming a table looks up the RecordIDs of that
            ' table's non-deleted rows for the ID and account. Each one is appended to ToSync with
            ' its RecordID. The result was read before the loop, so rows added here are not
            ' visited by it.
            strSQL = "SELECT ToSync.* FROM ToSync WHERE WhichTable > '';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "Sync"
            ReadDataW()

            If m_recSelectSync.Rows.Count > 0 Then
                For lngDCount = 0 To (m_recSelectSync.Rows.Count - 1)
                    Label578.Text = "Marking Letters: Stage 5 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelectSync.Rows.Count)
                    Application.DoEvents()
                    strCZip = Trim(m_recSelectSync.Rows(lngDCount).Item("IDNumber").ToString)
                    strCNumber = Trim(m_recSelectSync.Rows(lngDCount).Item("AccountNumber").ToString)
                    strWhichTable = Trim(m_recSelectSync.Rows(lngDCount).Item("WhichTable").ToString)


                    ' The table name comes from ToSync itself; in this method it is LetterTable or
                    ' DebtorLetters. LetterTable rows flagged NeedDelete a moment ago are excluded
                    ' by the filter.
                    strSQL = "SELECT RecordID FROM " & strWhichTable
                    strSQL = strSQL & " WHERE IDNumber = '" & strCZip & "'"
                    strSQL = strSQL & " AND AccountNumber = '" & strCNumber & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                    m_strWhichRead = "1"
                    ReadData()

                    If m_recSelect1.Rows.Count > 0 Then
                        For shoTot = 0 To (m_recSelect1.Rows.Count - 1)
                            Label578.Text = "Marking Letters: Stage 6 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelectSync.Rows.Count)
                            Label578.Text = Label578.Text & "    LetterTable : " & CStr(shoTot + 1) & " of " & CStr(m_recSelect1.Rows.Count)
                            Application.DoEvents()
                            strWhichRecord = Trim(m_recSelect1.Rows(shoTot).Item("RecordID").ToString)

                            strSQL = "INSERT INTO ToSync (AccountNumber, OnlineID, RecordID, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strCNumber & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & strWhichRecord & "'"
                            strSQL = strSQL & ", '" & strWhichTable & "'"
                            strSQL = strSQL & ");"
                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteDataW()

                        Next shoTot
                    End If

                Next lngDCount
            End If

            ' Marking stage 7 visits every ToSync row. An account releases WhoOpened on Judgment,
            ' restamps it, and rebuilds its Judgment DranoRenRI entries. A RecordID with a table
            ' restamps that record and rebuilds its entries. An account listed in several rows is
            ' handled once per row.
            strSQL = "SELECT AccountNumber, RecordID, WhichTable FROM ToSync;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "Sync"
            ReadDataW()

            If m_recSelectSync.Rows.Count > 0 Then
                For lngDCount = 0 To (m_recSelectSync.Rows.Count - 1)
                    Label578.Text = "Marking Letters: Stage 7 of 7 : Step : " & CStr(lngDCount + 1) & " of " & CStr(m_recSelectSync.Rows.Count)
                    Application.DoEvents()
                    strCNumber = Trim(m_recSelectSync.Rows(lngDCount).Item("AccountNumber").ToString)
                    strWhichRecord = Trim(m_recSelectSync.Rows(lngDCount).Item("RecordID").ToString)
                    strWhichTable = Trim(m_recSelectSync.Rows(lngDCount).Item("WhichTable").ToString)
                    If strCNumber > "" Then

                        strSQL = "UPDATE Judgment SET WhoOpened = ''"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE AccountNumber = '" & strCNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strCNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = 'Judgment'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()

                        For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strCNumber & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                            strSQL = strSQL & ", 'Judgment'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteData()
                        Next I
                    End If
                    If strWhichRecord > "" And strWhichTable > "" Then
                        strSQL = "UPDATE " & strWhichTable & " SET RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strWhichRecord & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                        m_strSQL = strSQL
                        WriteData()

                        For I = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strWhichRecord & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, I) & "'"
                            strSQL = strSQL & ", '" & strWhichTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
                            m_strSQL = strSQL
                            WriteData()
                        Next I
                    End If
                Next lngDCount
            End If

            ' ToSync is emptied only at the end of a marked run; other exits leave it for the
            ' clear at the start of the next run.
            strSQL = "DELETE ToSync.* FROM ToSync;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            WriteDataW()

            ' p_shoTimer / 2 is a Double that is narrowed to whole milliseconds for Sleep; an odd
            ' value such as 5 gives 2.5, which rounds to even, so 2.
            System.Threading.Thread.Sleep(p_shoTimer / 2)
            ExitPrint()
            For shoI = 1 To 5
                m_shoUseLO(shoI) = m_shoOldLO(shoI)
            Next shoI
            WScriptNetwork.SetDefaultPrinter(m_strOldPrinter)

            cmdReset.Enabled = True
            cmdReset1.Enabled = True
            cmdReset2.Enabled = True
            lstWhoAssigned.Enabled = True
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            Cursor.Current = Cursors.Default
        End If

' Target of every early exit; nothing runs after it.
ExitIt:

    End Sub
End Class
