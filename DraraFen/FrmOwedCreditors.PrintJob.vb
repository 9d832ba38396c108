' Runs a two-stage statement print for every entry in lstCreditorList, either to a chosen printer
' or, when m_shoPDFPrint is 1, with the stage 1 monthly statements exported as PDF files. Before
' asking the user, it empties several work tables and disables the form's controls. Stage 1 walks
' the list and collects distinct entries into lstDebtors. For each creditor not yet in lstPrinted,
' it points MonthlyStatementsTable at that creditor, calls Populate4Query and prints or exports
' the monthly statement report. Stage 2, unless chkNoJCpaymentsPrint is checked, walks lstDebtors;
' for accounts with a satisfied or closed judgment it rewrites Payment1, Payment2, Judgment and
' MonthlyDetailTable rows, then prints the statement of account and payments reports. Every data
' call is prepared by setting m_strSQL and m_strErrorLine, reads come back in m_recSelect1 or
' m_recSelectC, and the end restores the controls, blanks MonthlyDetailTable and puts back the
' default printer.
Imports System.IO

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments; its inputs are form controls and m_ fields, and it hands values to
    ''' Populate4Query, ReadData and WriteDataW by setting m_ fields just before each call. Each
    ''' lstCreditorList entry is parsed as text#CreditorID##AccountNumber followed by one marker
    ''' character, and '1' and '2' are the marker values the code tests.
    ''' </summary>
    Private Sub PrintJob()
        ' iDebtorSub is reused as a yes/no flag: first for 'entry already in lstDebtors', then for
        ' 'creditor already printed or skipped'.
        Dim iDebtorSub As Short = 0
        ' shoNeedC1, shoNeedC2 and shoNeedDA are set to 1 after their missing-report warning is
        ' shown, so each warning appears at most once per run.
        Dim shoNeedC1 As Short = 0
        Dim shoNeedC2 As Short = 0
        Dim shoNeedDA As Short = 0
        Dim shoMsgBox As MsgBoxStyle
        Dim msgAnswer As MsgBoxResult
        Dim objMy As Object
        Dim strLine As String = ""
        Dim strLine2 As String
        Dim strDebtorID As String
        Dim shoSpotFrom As Short
        Dim lngP As Long
        Dim shoCnt As Short
        Dim shoErr As Short
        Dim shoOK As Short
        Dim dsDatabaseSet As New DataSet
        ' crFSD and diskPDFNamedPFO are created once and reused for every PDF export in stage 1;
        ' only the report file and disk file name change per creditor.
        Dim diskPDFNamedPFO As New CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim strStart As String, strPDFNameA As String
        ' shoMonthlyC is one counter shared by the 'Monthly' fallback names and the suffix added
        ' to truncated names, so its value only grows during a run.
        Dim shoMonthlyC As Short = 1
        Dim strCCC As String
        Dim crFSD As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim strCreditorID As String, strWhichID As String
        Dim lngC As Long, lngD As Long
        Dim shoCK As Short, shoDebtorP As Short
        Dim aryDebtorList() As String, aryCreditorList() As String, aryAcctNum() As String
        Dim aryCasenumber() As String, aryJD_Agreement_Name() As String, aryTotalAmount() As String
        Dim strCurrentDate As String
        Dim strCurrentC As String, strCurrentD As String, strCurrentY As String
        Dim strPdfKey As String, strPDFName As String
        Dim strPay As String, strAppInt As String, strRF As String, strOJC As String
        Dim strCC As String, strBal As String, strPerDiem As String, strPPA As String
        Dim strPDate As String, strLDate As String, strRATE As String, strMemo As String

        Dim strDate1 As String
        Dim LenDat1 As Integer
        Dim k As Integer
        Dim chrChar1 As String

        '**********************************************************
        '* Check to see if Debtors were listed *
        '********************************
        If lstCreditorList.Items.Count = 0 Then
            ' An empty list ends the method before any table is cleared or any control is
            ' disabled; chkNotice is still checked and hidden, as on a normal finish.
            MsgBox("There are no statements to print!")
            chkNotice.Checked = True
            chkNotice.Visible = False
            Exit Sub
        End If
        '********************************
        Cursor.Current = Cursors.WaitCursor
        ' RePopCompanyInfo runs only while m_shoRePopDone is 0; setting the flag to 1 keeps later
        ' print jobs from repeating the call.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        ' SetHeaderPrint is undone by SetHeaderOriginal on both the cancel path and the normal
        ' end.
        SetHeaderPrint()
        '*********************************
        strLine = "DELETE Payment2.* FROM Payment2;"
        ' Each data call is prepared the same way: m_strErrorLine gets the source line number of
        ' this statement (0 when no debug symbols are available to StackFrame), and m_strSQL gets
        ' the SQL text for the WriteDataW or ReadData call that follows.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        strLine = "DELETE FROM Creditors WHERE IDNumber > '';"
        ' These deletes remove every row whose key compares greater than the empty string, so rows
        ' with an empty or NULL IDNumber or AccountNumber stay; Payment2 above is emptied without
        ' any condition.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        strLine = "DELETE FROM Judgment WHERE AccountNumber > '';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        strLine = "DELETE FROM Payment1 WHERE AccountNumber > '';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        strLine = "DELETE FROM Accounts2Print WHERE AccountNumber > '';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        lstPrinted.Items.Clear()
        ' lstPrinted and lstDebtors start empty, so the duplicate checks in stage 1 see only this
        ' run's entries.
        lstDebtors.Items.Clear()
        ' The same set of controls is re-enabled on cancel and at the end; cmdSummaryEmail comes
        ' back only when all three mail settings are non-empty.
        cmdExit.Enabled = False
        cmdRefresh.Enabled = False
        cmdStatement.Enabled = False
        cmdPDFStatement.Enabled = False
        cmdSummary.Enabled = False
        cmdSummaryEmail.Enabled = False
        lstCreditorList.Enabled = False
        cmdDebtorStatements.Enabled = False
        cmdGarnisheeStatements.Enabled = False
        txtStatementStart.Enabled = False
        txtStatementEnd.Enabled = False
        '********************************
        'Set up for multiple printing
        '*******************************************************************************
        ReDim aryDebtorList(5)
        ReDim aryCreditorList(5)
        ReDim aryAcctNum(5)
        ReDim aryCasenumber(5)
        ReDim aryJD_Agreement_Name(5)
        ReDim aryTotalAmount(5)

        '**************************************************
        '* New PDF file name - changes when crossing Years *
        '***************************************************
        strCurrentDate = Today.ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' The date is taken from the invariant M/d/yyyy text. With month 3 and day 7, strCurrentY
        ' takes the last four characters, and dropping five characters removes '/yyyy' and leaves
        ' '3/7'. The two parts are split at '/' and padded to '03' and '07', giving yyyy-03-07 for
        ' the PDF file names.
        strCurrentY = Strings.Right(strCurrentDate, 4)
        strCurrentDate = Strings.Left(strCurrentDate, Len(strCurrentDate) - 5)
        strCurrentC = Strings.Left(strCurrentDate, InStr(strCurrentDate, "/") - 1)                    'MM
        strCurrentD = Strings.Right(strCurrentDate, Len(strCurrentDate) - InStr(strCurrentDate, "/")) 'DD
        strCurrentC = Strings.Right("0" & strCurrentC, 2)
        strCurrentD = Strings.Right("0" & strCurrentD, 2)
        strCurrentDate = strCurrentY & "-" & strCurrentC & "-" & strCurrentD
        '************************************************
        shoMsgBox = MsgBoxStyle.OkCancel
        ' m_shoPDFPrint selects the mode: 0 prints on paper and asks for a printer, 1 exports the
        ' stage 1 monthly statements as PDF files; the wording of the OK/Cancel prompt follows the
        ' same choice.
        If m_shoPDFPrint = 0 Then
            strLine = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print."
            strLine2 = "Ready to Print?"
        Else
            strLine = "Your PDF statements will be saved at: C:\DraraFen\PDF Statements\   " & "They will be named using the name that your creditor is 'known by' - set in the creditor record. Due to length (possibly being truncated), it is possible that two creditors would have the same name - therefore, a 1, 2, 3, etc. will be added to the end of the name where duplication exists."
            strLine2 = "Ready to Continue?"
        End If
        ' Any answer other than Cancel continues the job.
        msgAnswer = MsgBox(strLine, shoMsgBox, strLine2)
        If m_shoPDFPrint = 0 And msgAnswer <> MsgBoxResult.Cancel Then
            ' The WScript.Network COM object is created only for paper printing and is used to
            ' switch the Windows default printer. In PDF mode objMy stays Nothing, and both
            ' SetDefaultPrinter calls are guarded by the same m_shoPDFPrint test.
            objMy = CreateObject("WScript.Network")
            ' Closing the print dialog with anything but OK is handled exactly like pressing
            ' Cancel in the prompt.
            If PrintDialog1.ShowDialog() <> DialogResult.OK Then msgAnswer = MsgBoxResult.Cancel
        End If
        ' Cancel, here or in the print dialog, puts back only the controls disabled above. The
        ' temporary tables were already cleared, so nothing is restored there.
        If msgAnswer = MsgBoxResult.Cancel Then
            cmdExit.Enabled = True
            cmdRefresh.Enabled = True
            cmdStatement.Enabled = True
            cmdPDFStatement.Enabled = True
            cmdSummary.Enabled = True
            cmdDebtorStatements.Enabled = True
            cmdGarnisheeStatements.Enabled = True
            txtStatementStart.Enabled = True
            txtStatementEnd.Enabled = True
            ' The email summary button returns only when m_strOutEmail, m_strReplyTo and
            ' m_strOutMail are all non-empty, the same test used at the normal end.
            If m_strOutEmail > "" And m_strReplyTo > "" And m_strOutMail > "" Then
                cmdSummaryEmail.Enabled = True
            End If
            lstCreditorList.Enabled = True
            SetHeaderOriginal()
            Exit Sub
        End If
        If m_shoPDFPrint = 0 Then
            ' The chosen printer becomes the Windows default while the job runs; the end of the
            ' method sets it back to m_strOldPrinter.
            objMy.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)
        End If
        '*****************************************************************
        '* Call progress bar and start it off *
        '****************************************
        Panel2.BringToFront()
        ' The progress panel is shown on top with the bar reset to 0 of 100. Timer4 is enabled for
        ' the whole job and is paused around each warning message box below.
        Panel2.Visible = True
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Timer4.Enabled = True
        '****************************************************************
        strLine = "DELETE CreditorPayments.* FROM CreditorPayments;"
        ' CreditorPayments is cleared here, again before each stage 2 account's payments are
        ' copied, and again after they are printed.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '****************************************************************
        For lngC = 0 To (lstCreditorList.Items.Count - 1)
            ' The label counts entries from 1, for example 'Step 3 of 10' on the third of ten
            ' entries; DoEvents lets the form repaint between the blocking database and print
            ' calls.
            Label578.Text = "Printing: Stage 1 of 2 : Step " & CStr(lngC + 1) & " of " & CStr(lstCreditorList.Items.Count)
            Application.DoEvents()
            '********************************
            If lstDebtors.Items.Count > 0 Then
                ' An entry goes into lstDebtors only if no identical string is already there.
                ' lstDebtors therefore ends up holding the distinct entries in list order,
                ' including those whose creditor is skipped below.
                iDebtorSub = 0
                For shoSpotFrom = 0 To (lstDebtors.Items.Count - 1)
                    strDebtorID = lstDebtors.Items(shoSpotFrom)
                    If strDebtorID = lstCreditorList.Items(lngC) Then
                        iDebtorSub = 1
                    End If
                Next
            End If
            If iDebtorSub = 0 Then
                lstDebtors.Items.Add(lstCreditorList.Items(lngC))
            End If
            '********************************
            strCreditorID = lstCreditorList.Items(lngC)
            ' The last character is the pass marker and is removed before parsing. Example:
            ' 'X#C100##A77' with marker '1' gives strWhichID '1' and account 'A77' in strDate1;
            ' cutting everything up to the first '#' then gives creditor 'C100'.
            strWhichID = Strings.Right(strCreditorID, 1)
            strCreditorID = Strings.Left(strCreditorID, Len(strCreditorID) - 1)
            '***************************************************
            'Determine Debtor
            '********************************
            strDate1 = Strings.Right(strCreditorID, Len(strCreditorID) - InStr(strCreditorID, "##") - 1) 'DebtorAcctNumber
            strCreditorID = Strings.Left(strCreditorID, InStr(strCreditorID, "##") - 1) 'Extract CreditorID
            strCreditorID = Strings.Right(strCreditorID, Len(strCreditorID) - InStr(strCreditorID, "#"))
            strCreditorID = Trim(strCreditorID)
            '****************************************************************************
            'Debtor's accounts WILL print
            'Determine if the Creditor that was attached to the debtor has print already
            '*********************************************
            iDebtorSub = 0
            ' A creditor goes through stage 1 once per run, however many debtor entries name it,
            ' because its ID is added to lstPrinted when it is first handled.
            If lstPrinted.Items.Count > 0 Then
                For lngP = 0 To (lstPrinted.Items.Count - 1)
                    If strCreditorID = lstPrinted.Items(lngP) Then
                        iDebtorSub = 1
                    End If
                Next
            End If
            '********************************
            'Determine if Prior Creditors Just Checking was printed for the same debtor
            '********************************
            If strWhichID = "2" And m_shoNeedC2 = 0 Then 'Checking Account
                iDebtorSub = 1
            End If
            '*********************************************
            If iDebtorSub = 0 Then 'Creditor's Mixed Accounts WILL print - Get Template
                'Reset MonthlyStatementsTable CreditorID
                strLine = "UPDATE MonthlyStatementsTable SET CreditorID = '" & Replace(strCreditorID, "'", "''") & "'"
                ' The UPDATE has no WHERE clause, so every row of MonthlyStatementsTable is
                ' pointed at this creditor and the current OnlineID before Populate4Query runs;
                ' the creditor ID has its quotes doubled.
                strLine = strLine & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strLine
                WriteDataW()
                shoCnt = 0
                ' The keyed update is repeated directly through m_commandW, reopening the
                ' connection with GetConnectionW when it is closed or broken. It stops when
                ' ExecuteNonQuery reports exactly one affected row or after 51 attempts, so with
                ' several matching rows all 51 attempts run. Processing continues either way.
                Do
                    shoCnt = shoCnt + 1
                    strLine = "UPDATE MonthlyStatementsTable"
                    strLine = strLine & " SET CreditorID = '" & Replace(strCreditorID, "'", "''") & "'"
                    strLine = strLine & " WHERE CreditorID = '" & Replace(strCreditorID, "'", "''") & "'"
                    strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    '*************************************************************************
                    If (m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken) Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strLine
                    shoErr = m_commandW.ExecuteNonQuery()
                Loop Until shoCnt > 50 Or shoErr = 1
                ' The creditor is marked as handled before Populate4Query runs, so a creditor that
                ' it asks to skip is not tried again for later entries.
                lstPrinted.Items.Add(strCreditorID)
                '*******************************************
                m_strCreditorID = strCreditorID
                ' m_strCreditorID and m_strWhichID are set for Populate4Query, and m_shoSkipSub is
                ' zeroed first, so only a 1 set during this call skips the creditor. The flag is
                ' zeroed again before the jump so it does not carry over.
                m_shoSkipSub = 0
                m_strWhichID = strWhichID
                Populate4Query()
                If m_shoSkipSub = 1 Then
                    m_shoSkipSub = 0
                    GoTo NextCreditor
                End If
                '*********************************************
                Threading.Thread.Sleep(p_shoTimer / 3) 'Reduce speed to give new report time to rebuild
                '*********************************************
                'Look into swapping reports
                '*********************************************
                If m_strJCMonthlyStatement > "" Then
                    If m_shoHasAcc = 1 Then
                        If m_shoPDFPrint = 1 Then
                            ' The PDF name comes from the creditor's C_CreditorsIDName, read
                            ' through ReadData into m_recSelectC; if no row is found or the value
                            ' is blank, the name falls back to Monthly1, Monthly2 and so on.
                            strLine = "SELECT C_CreditorsIDName FROM Creditors WHERE"
                            strLine = strLine & " IDNumber = '" & Replace(m_strCreditorID, "'", "''") & "'"
                            strLine = strLine & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                            strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strSQL = strLine
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strWhichRead = "C"
                            ReadData()
                            strPDFNameA = ""
                            If m_recSelectC.Rows.Count > 0 Then
                                strPDFNameA = Trim(m_recSelectC.Rows(0)("C_CreditorsIDName").ToString)
                            End If
                            If strPDFNameA = "" Then
                                strPDFNameA = "Monthly" & Trim(CStr(shoMonthlyC))
                                shoMonthlyC = shoMonthlyC + 1
                            End If
                            strCCC = strPDFNameA 'String massaging to build PDF File 12/3/2015
                            '************************************************************
                            'New code to strip off invalid characters
                            '*************************
                            strPDFNameA = ""
                            ' Only A-Z, a-z, 0-9, space and comma are kept, judged by Asc; every
                            ' other character, including accented letters, is dropped. Example:
                            ' 'O'Neil & Co.' becomes 'ONeil  Co', keeping both spaces around the
                            ' removed ampersand.
                            For shoCK = 1 To Len(strCCC) Step 1
                                strPDFKey = Mid(strCCC, shoCK, 1)
                                shoOk = 0
                                If Asc(strPDFKey) < 65 Or Asc(strPDFKey) > 90 Then 'Uppercase A thru Z
                                    If Asc(strPDFKey) < 48 Or Asc(strPDFKey) > 57 Then '0 thru 9
                                        If Asc(strPDFKey) < 97 Or Asc(strPDFKey) > 122 Then 'Lowercase a thru z
                                            If Asc(strPDFKey) <> 32 And Asc(strPDFKey) <> 44 Then 'Check for Spaces and commas
                                                shoOk = 1
                                            End If
                                        End If
                                    End If
                                End If
                                If shoOk = 0 Then
                                    strPDFNameA = strPDFNameA & strPDFKey
                                End If
                            Next
                            strCCC = strPDFNameA
                            '********************************************************
                            If Len(strCCC) > 30 Then
                                ' A name longer than 30 characters is cut to 30 and gets the next
                                ' shoMonthlyC number, so a 35-character name becomes its first 30
                                ' characters plus '2' if one number was already used. Shorter
                                ' names get no number, and a name stripped to nothing leaves only
                                ' the space before the date.
                                strCCC = Strings.Left(strCCC, 30)
                                strCCC = strCCC & Trim(CStr(shoMonthlyC))
                                shoMonthlyC = shoMonthlyC + 1
                            End If
                            ' The file name is the cleaned name, a space, the yyyy-MM-dd date and
                            ' '.pdf', for example 'Sample Name yyyy-03-07.pdf'.
                            strPDFName = strCCC & " " & strCurrentDate & ".pdf"
                            ' crFSD loads the monthly statement report again for each creditor and
                            ' exports it as a PDF into C:\DraraFen\PDF Statements. Any exception
                            ' is reported in a message box naming the file, and the loop then goes
                            ' on to the next creditor.
                            Try
                                crFSD.FileName = m_strJCMonthlyStatement
                                strStart = "C:\DraraFen\PDF Statements"
                                diskPDFNamedPFO.DiskFileName = strStart & "\" & strPDFName
                                With crFSD
                                    .ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                                    .ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                                    .ExportOptions.DestinationOptions = diskPDFNamedPFO
                                    .Export()
                                End With
                            Catch ex As Exception
                                MsgBox("There was an error creating the pdf statement: " & strPDFName, MsgBoxStyle.Critical)
                            End Try
                        End If
                        ' On paper, one collated copy is printed through reportDocument1; a start
                        ' and end page of 0 asks Crystal Reports for every page.
                        If m_shoPDFPrint = 0 Then
                            reportDocument1.FileName = m_strJCMonthlyStatement
                            reportDocument1.PrintToPrinter(1, True, 0, 0)
                        End If
                        ' Sleep takes milliseconds, and p_shoTimer / 3 is a Double rounded to
                        ' Integer, so a p_shoTimer of 1000 waits 333 ms, here and in the same
                        ' pause before the output step.
                        Threading.Thread.Sleep(p_shoTimer / 3) 'Reduce speed to give new report time to rebuild
                    End If
                End If
                '********************************
                If m_strJCMonthlyStatement = "" And shoNeedC1 = 0 Then
                    Timer4.Enabled = False
                    MsgBox("You do not have a statement letter set up for the Monthly Statement - Go to Preferences")
                    Timer4.Enabled = True
                    '********************************
                    shoNeedC1 = 1
                End If
                '********************************
            End If 'Creditor's Account WILL print
            ' The GoTo after Populate4Query lands here and moves on to the next creditor.
NextCreditor:
            '********************************
        Next
        '**************************************************************
        'Separate Pass (Pass two) to print statement or print letter
        '******************************************************************
        If chkNoJCpaymentsPrint.Checked = False Then
            ' Stage 2 walks the distinct entries gathered in stage 1, including those whose
            ' creditor was skipped or already printed in stage 1.
            For lngC = 0 To (lstDebtors.Items.Count - 1)
                Label578.Text = "Printing: Stage 2 of 2 : Step " & CStr(lngC + 1) & " of " & CStr(lstDebtors.Items.Count)
                Application.DoEvents()

                '**************************************************************
                'First set the Creditor ID to NONE - Will over print later. Will allow debtor items
                'to print several times if required.
                '********************************
                strLine = "UPDATE MonthlyStatementsTable SET CreditorID = '';"
                ' Each account starts with CreditorID blanked in every MonthlyStatementsTable row
                ' and with Payment2 emptied, so rows written for the previous account are not
                ' carried into this one.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strLine
                WriteDataW()
                '********************************************************************************************
                'Clean up temp file to start fresh and then add MonthlyStatementsTable
                '********************************************************************************************
                strLine = "DELETE Payment2.* FROM Payment2;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strLine
                WriteDataW()
                '*********************************
                strLine = lstDebtors.Items(lngC)
                ' The entry is split again in the same way; only strWhichID and strDate1 are used
                ' afterwards, because strLine is reused for the SQL below.
                strWhichID = Strings.Right(strLine, 1)
                strLine = Strings.Left(strLine, Len(strLine) - 1)
                strDate1 = Strings.Right(strLine, Len(strLine) - InStr(strLine, "##") - 1) 'DebtorAcctNumber
                strLine = Strings.Left(strLine, InStr(strLine, "##") - 1) 'Extract CreditorID
                strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "#") - 1)
                strLine = Trim(strLine)
                ' The account number has its quotes doubled once here, so every query and insert
                ' below embeds strDate1 as it stands.
                strDate1 = Replace(strDate1, "'", "''")

                ' Only entries marked '1' get statements and payment reports; entries marked '2'
                ' do nothing in stage 2.
                If strWhichID = "1" Then 'Main Creditor Pass - Setup for Statement Letter

                    ' The account qualifies only if at least one of its Judgment rows is marked
                    ' Satisfied or Closed.
                    strLine = "SELECT casenumber FROM Judgment"
                    strLine = strLine & " WHERE AccountNumber = '" & strDate1 & "'"
                    strLine = strLine & " AND (Satisfied = TRUE OR Closed = TRUE)"
                    strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strLine
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadData()
                    If m_recSelect1.Rows.Count > 0 Then
                        '********************************************************************************************
                        strLine = "SELECT CurrentPrincipal, CurrentInterest, CurrentRecoveryFees,"
                        strLine = strLine & " CurrentOJCFees, CurrentCourtCosts, CurrentBalance,"
                        strLine = strLine & " PerDiem, PaidPreAssignment"
                        strLine = strLine & " FROM Payment1 WHERE AccountNumber = '" & strDate1 & "'"
                        strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strLine
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "1"
                        ReadData()
                        ' When a Payment1 row is found, each of the eight amounts is set to '0' if
                        ' blank and formatted with FormatCurrency in the current culture, so
                        ' '1234.5' becomes '$1,234.50' under en-US. The row is then deleted and
                        ' inserted again with these texts.
                        If m_recSelect1.Rows.Count > 0 Then
                            strPay = Trim(m_recSelect1.Rows(0)("CurrentPrincipal").ToString)
                            strAppInt = Trim(m_recSelect1.Rows(0)("CurrentInterest").ToString)
                            strRF = Trim(m_recSelect1.Rows(0)("CurrentRecoveryFees").ToString)
                            strOJC = Trim(m_recSelect1.Rows(0)("CurrentOJCFees").ToString)
                            strCC = Trim(m_recSelect1.Rows(0)("CurrentCourtCosts").ToString)
                            strBal = Trim(m_recSelect1.Rows(0)("CurrentBalance").ToString)
                            strPerDiem = Trim(m_recSelect1.Rows(0)("PerDiem").ToString)
                            strPPA = Trim(m_recSelect1.Rows(0)("PaidPreAssignment").ToString)
                            If strPay = "" Then strPay = "0"
                            If strAppInt = "" Then strAppInt = "0"
                            If strRF = "" Then strRF = "0"
                            If strOJC = "" Then strOJC = "0"
                            If strCC = "" Then strCC = "0"
                            If strBal = "" Then strBal = "0"
                            If strPerDiem = "" Then strPerDiem = "0"
                            If strPPA = "" Then strPPA = "0"
                            strPay = FormatCurrency(strPay)
                            strAppInt = FormatCurrency(strAppInt)
                            strRF = FormatCurrency(strRF)
                            strOJC = FormatCurrency(strOJC)
                            strCC = FormatCurrency(strCC)
                            strBal = FormatCurrency(strBal)
                            strPerDiem = FormatCurrency(strPerDiem)
                            strPPA = FormatCurrency(strPPA)
                            '***************************************************************************
                            'New insert for jc to have current data
                            '***************************************************************************
                            strLine = "DELETE FROM Payment1 WHERE AccountNumber = '" & strDate1 & "'"
                            ' Deleting and then inserting leaves one Payment1 row for the account
                            ' and OnlineID, holding the formatted text values.
                            strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strLine
                            WriteDataW()

                            strLine = "INSERT INTO payment1 (AccountNumber, CurrentPrincipal,"
                            strLine = strLine & " CurrentInterest, CurrentRecoveryFees, CurrentOJCFees,"
                            strLine = strLine & " CurrentCourtCosts, CurrentBalance, PerDiem, PaidPreAssignment,"
                            strLine = strLine & " OnlineID"
                            strLine = strLine & ") VALUES ('" & strDate1 & "', '"
                            strLine = strLine & strPay & "', '"
                            strLine = strLine & strAppInt & "', '"
                            strLine = strLine & strRF & "', '"
                            strLine = strLine & strOJC & "', '"
                            strLine = strLine & strCC & "', '"
                            strLine = strLine & strBal & "', '"
                            strLine = strLine & strPerDiem & "', '"
                            strLine = strLine & strPPA & "', '"
                            strLine = strLine & p_strOnlineID(p_shoDataBase) & "');"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strLine
                            WriteDataW()
                        End If
                        '*********************************************************************
                        'Now build the pay table for the Judgment Letter
                        '*********************************************************************
                        strLine = "SELECT PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees,"
                        ' Every Payment2 row read for the account is written back with its blank
                        ' amounts set to 0; the Rebate value is carried in strPPA here.
                        strLine = strLine & " OJC_Fees, Court_Costs"
                        strLine = strLine & " FROM Payment2 WHERE AccountNumber = '" & strDate1 & "'"
                        strLine = strLine & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                        strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strLine
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "1"
                        ReadData()
                        If m_recSelect1.Rows.Count > 0 Then
                            For lngP = 0 To (m_recSelect1.Rows.Count - 1)
                                strPDate = Trim(m_recSelect1.Rows(lngP)("PaymentDate").ToString)
                                strPay = Trim(m_recSelect1.Rows(lngP)("Payment").ToString)
                                strPPA = Trim(m_recSelect1.Rows(lngP)("Rebate").ToString)
                                strAppInt = Trim(m_recSelect1.Rows(lngP)("AppInterest").ToString)
                                strRF = Trim(m_recSelect1.Rows(lngP)("Recovery_Fees").ToString)
                                strOJC = Trim(m_recSelect1.Rows(lngP)("OJC_Fees").ToString)
                                strCC = Trim(m_recSelect1.Rows(lngP)("Court_Costs").ToString)
                                If strPay = "" Then strPay = "0"
                                If strPPA = "" Then strPPA = "0"
                                If strAppInt = "" Then strAppInt = "0"
                                If strRF = "" Then strRF = "0"
                                If strOJC = "" Then strOJC = "0"
                                If strCC = "" Then strCC = "0"
                                '************************************************
                                strLine = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
                                strLine = strLine & " Payment, Rebate, AppInterest,"
                                strLine = strLine & " Recovery_Fees, OJC_Fees, Court_Costs,"
                                strLine = strLine & " OnlineID"
                                strLine = strLine & ") VALUES ('" & strDate1 & "', '"
                                ' CDate and CDec convert the text, and the concatenation turns the
                                ' results back into strings in the current culture, so the
                                ' inserted text follows local date and number formats.
                                strLine = strLine & CDate(strPDate) & "', '"
                                strLine = strLine & CDec(strPay) & "', '"
                                strLine = strLine & CDec(strPPA) & "', '"
                                strLine = strLine & CDec(strAppInt) & "', '"
                                strLine = strLine & CDec(strRF) & "', '"
                                strLine = strLine & CDec(strOJC) & "', '"
                                strLine = strLine & CDec(strCC) & "', '"
                                strLine = strLine & p_strOnlineID(p_shoDataBase) & "');"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strLine
                                WriteDataW()
                            Next lngP
                        End If
                        '***********************************************************
                        'Capture ALL Judgments For each Debtor - M2M And Reg Payment
                        '*********************************************************
                        strLine = "SELECT casenumber, JD_Agreement_Name, Amount, AwardDate,"
                        ' The query returns all judgments of the account, but only row 0 is
                        ' copied; its CreditorID replaces strCreditorID, which the CreditorsPaid
                        ' query below then uses.
                        strLine = strLine & " InterestDate, APR, CourtCost, OJCFees, CreditorID"
                        strLine = strLine & " FROM Judgment WHERE AccountNumber = '" & strDate1 & "'"
                        strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strLine
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "1"
                        ReadData()
                        ' With no judgment rows, nothing is rewritten here and strCreditorID keeps
                        ' its previous value.
                        If m_recSelect1.Rows.Count > 0 Then
                            lngD = 0
                            m_strCasenumber = Trim(m_recSelect1.Rows(lngD)("Casenumber").ToString)
                            m_strJD_Agreement_Name = Trim(m_recSelect1.Rows(lngD)("JD_Agreement_Name").ToString)
                            strPay = Trim(m_recSelect1.Rows(lngD)("Amount").ToString)
                            strPDate = Trim(m_recSelect1.Rows(lngD)("AwardDate").ToString)
                            strLDate = Trim(m_recSelect1.Rows(lngD)("InterestDate").ToString)
                            strRATE = Trim(m_recSelect1.Rows(lngD)("APR").ToString)
                            strCC = Trim(m_recSelect1.Rows(lngD)("CourtCost").ToString)
                            strOJC = Trim(m_recSelect1.Rows(lngD)("OJCFees").ToString)
                            strCreditorID = Trim(m_recSelect1.Rows(lngD)("CreditorID").ToString)
                            '**********************************************************
                            If strPay = "" Then strPay = "0"
                            If strCC = "" Then strCC = "0"
                            If strOJC = "" Then strOJC = "0"
                            strPay = FormatCurrency(strPay)
                            strCC = FormatCurrency(strCC)
                            strOJC = FormatCurrency(strOJC)
                            '*****************************************************************************************************
                            'Clean Casenumber
                            strDebtorID = m_strCasenumber
                            '*******************************
                            If InStr(strDebtorID, "'") > 0 Then
                                ' Each apostrophe is doubled by hand, so O'Hara becomes O''Hara,
                                ' the same as a Replace with two quotes. The result is stored back
                                ' in m_strCasenumber, which therefore holds SQL-ready text from
                                ' here on.
                                strCCC = ""
                                LenDat1 = Len(strDebtorID)
                                For k = 1 To LenDat1
                                    chrChar1 = Mid(strDebtorID, k, 1)
                                    If chrChar1 = "'" Then strCCC = strCCC & "'"
                                    strCCC = strCCC & chrChar1
                                Next k
                                m_strCasenumber = strCCC
                            End If
                            '*******************************
                            strDebtorID = m_strJD_Agreement_Name
                            ' m_strJD_Agreement_Name is escaped the same way and likewise keeps
                            ' the doubled quotes afterwards.
                            If InStr(strDebtorID, "'") > 0 Then
                                strCCC = ""
                                LenDat1 = Len(strDebtorID)
                                For k = 1 To LenDat1
                                    chrChar1 = Mid(strDebtorID, k, 1)
                                    If chrChar1 = "'" Then strCCC = strCCC & "'"
                                    strCCC = strCCC & chrChar1
                                Next k
                                m_strJD_Agreement_Name = strCCC
                            End If
                            '********************************************************************************
                            'Don't trust the debtor printed to print the judgment data for statement
                            'DELETE FROM JUDGMENT and INSERT all judgments for the particular debtor
                            'That associates the Current Creditor value (strCreditorID) to that judgment
                            'that's coming through in the creditor writeout statement sequence.
                            '*********************************************************************************
                            strLine = "DELETE FROM Judgment WHERE AccountNumber = '" & strDate1 & "'"
                            strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strLine
                            WriteDataW()

                            strLine = "INSERT INTO Judgment (AccountNumber, Casenumber,"
                            strLine = strLine & " JD_Agreement_Name, Amount, AwardDate,"
                            strLine = strLine & " InterestDate, APR, CourtCost,"
                            strLine = strLine & " OJCFees, CreditorID,"
                            strLine = strLine & " OnlineID"
                            strLine = strLine & ") VALUES ('" & strDate1 & "', '"
                            strLine = strLine & m_strCasenumber & "', '"
                            strLine = strLine & m_strJD_Agreement_Name & "', '"
                            strLine = strLine & strPay & "', '"
                            strLine = strLine & Replace(strPDate, "'", "''") & "', '"
                            strLine = strLine & Replace(strLDate, "'", "''") & "', '"
                            strLine = strLine & Replace(strRATE, "'", "''") & "', '"
                            strLine = strLine & strCC & "', '"
                            strLine = strLine & strOJC & "', '"
                            strLine = strLine & Replace(strCreditorID, "'", "''") & "', '"
                            strLine = strLine & p_strOnlineID(p_shoDataBase) & "');"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strLine
                            WriteDataW()
                        End If
                        '****************************************************************************************
                        'Update the master file with the selected Debtor number here - This one worked with 
                        'all creditors - CreditorID removed from update - no longer used.
                        '*********************************************************************************************
                        strLine = "UPDATE MonthlyDetailTable SET AccountNumber = '" & strDate1 & "'"
                        strLine = strLine & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strLine
                        WriteDataW()
                        shoCnt = 0
                        Do
                            shoCnt = shoCnt + 1
                            strLine = "UPDATE MonthlyDetailTable"
                            strLine = strLine & " SET AccountNumber = '" & strDate1 & "'"
                            strLine = strLine & " WHERE AccountNumber = '" & strDate1 & "'"
                            strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            '*************************************************************************
                            If (m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken) Then
                                GetConnectionW()
                            End If
                            m_commandW.CommandText = strLine
                            shoErr = m_commandW.ExecuteNonQuery()
                        Loop Until shoCnt > 50 Or shoErr = 1

                        ' Stage 2 prints through reportDocument1 in both modes; m_shoPDFPrint is
                        ' not consulted here.
                        If m_strJCStatementOfAccount > "" Then
                            reportDocument1.FileName = m_strJCStatementOfAccount
                            reportDocument1.PrintToPrinter(1, True, 0, 0)
                        End If

                        ' A missing statement-of-account report is warned about once per run
                        ' through shoNeedDA, with Timer4 paused while the box is open.
                        If m_strJCStatementOfAccount = "" And shoNeedDA = 0 Then
                            Timer4.Enabled = False
                            MsgBox("You do not have a statement letter set up for the Statement of Account - Go to Preferences")
                            shoNeedDA = 1
                            Timer4.Enabled = True
                        End If

                        '*********************************************
                        'Clean up Payment Temp
                        '********************************
                        strLine = "DELETE CreditorPayments.* FROM CreditorPayments;"
                        ' CreditorPayments is emptied so that it holds only this account's
                        ' payments when the payments report prints.
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strLine
                        WriteDataW()
                        '*********************************
                        'Now Save the payments
                        '********************************
                        strLine = "SELECT CreditorsPaid.* FROM CreditorsPaid"
                        ' Payments are read for the account and for the CreditorID taken from the
                        ' judgment, skipping rows flagged NeedDelete, in PaymentDate order.
                        strLine = strLine & " WHERE AccountNumber = '" & strDate1 & "'"
                        strLine = strLine & " AND CreditorID = '" & Replace(strCreditorID, "'", "''") & "'"
                        strLine = strLine & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                        strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strLine = strLine & " ORDER BY PaymentDate;"
                        m_strSQL = strLine
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "1"
                        ReadData()
                        shoDebtorP = 0
                        If m_recSelect1.Rows.Count > 0 Then
                            For lngD = 0 To (m_recSelect1.Rows.Count - 1)
                                strPDate = Trim(m_recSelect1.Rows(lngD)("PaymentDate").ToString)
                                strPay = Trim(m_recSelect1.Rows(lngD)("PaymentAmount").ToString)
                                strMemo = Trim(m_recSelect1.Rows(lngD)("PaymentMemo").ToString)
                                strLine = "INSERT INTO CreditorPayments (AccountNumber,"
                                ' The CreditorDate column and its value are added together, and
                                ' only for a non-blank date, which keeps columns and values
                                ' aligned; without a date the insert lists AccountNumber,
                                ' CreditorPayment, OnlineID and AppMemo.
                                If strPDate > "" Then
                                    strLine = strLine & " CreditorDate, "
                                End If
                                strLine = strLine & " CreditorPayment, OnlineID, AppMemo)"
                                strLine = strLine & " VALUES ('"
                                strLine = strLine & strDate1 & "', '"
                                If strPDate > "" Then
                                    strLine = strLine & CDate(strPDate) & "', '"
                                End If
                                ' A blank PaymentAmount is written as zero.
                                If strPay = "" Then strPay = "0"
                                strLine = strLine & FormatCurrency(strPay) & "', '"
                                strLine = strLine & p_strOnlineID(p_shoDataBase) & "', '"
                                strLine = strLine & Replace(strMemo, "'", "''") & "');"
                                ' shoDebtorP becomes 1 on the first row, so the payments report
                                ' prints only when at least one payment was copied.
                                shoDebtorP = 1
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strLine
                                WriteDataW()
                            Next lngD
                            If shoDebtorP = 1 Then
                                If m_strJCPayments > "" Then
                                    ' The pause before the payments report is p_shoTimer / 2
                                    ' milliseconds, for example 500 for a p_shoTimer of 1000.
                                    Threading.Thread.Sleep(p_shoTimer / 2) 'Reduce speed to give new report time to rebuild
                                    reportDocument1.FileName = m_strJCPayments
                                    reportDocument1.PrintToPrinter(1, True, 0, 0)
                                End If
                                ' The missing payments report is warned about once per run,
                                ' tracked by the local shoNeedC2.
                                If m_strJCPayments = "" And shoNeedC2 = 0 Then
                                    Timer4.Enabled = False
                                    MsgBox("You do not have a statement letter set up for the JC Payments - Go to Preferences")
                                    shoNeedC2 = 1
                                    Timer4.Enabled = True
                                End If
                            End If
                            ' CreditorPayments is emptied after the report only when rows were
                            ' copied; the delete before the next account clears it in either case.
                            strLine = "DELETE FROM CreditorPayments WHERE AccountNumber > '';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strLine
                            WriteDataW()
                        End If
                    End If
                End If 'For Statements and Letters
                '********************************
                'End of Stage two printing
                '**********************************************
            Next
        End If
        '********************************
        'Set MonthlyDetailTable AccountNumber Blank to allow to write statement blank.
        strLine = "UPDATE MonthlyDetailTable SET AccountNumber = '', OnlineID = '';"
        ' After both stages, every MonthlyDetailTable row gets a blank AccountNumber and OnlineID
        ' and Payment2 is emptied, so nothing from the last account remains in either table.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        '********************************
        strLine = "DELETE Payment2.* FROM Payment2;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteDataW()
        ' On a normal end, the progress panel is hidden, Timer4 is stopped and the same controls
        ' are re-enabled as on cancel.
        Panel2.Visible = False
        Timer4.Enabled = False
        cmdExit.Enabled = True
        cmdRefresh.Enabled = True
        cmdStatement.Enabled = True
        cmdPDFStatement.Enabled = True
        cmdSummary.Enabled = True
        cmdDebtorStatements.Enabled = True
        cmdGarnisheeStatements.Enabled = True
        txtStatementStart.Enabled = True
        txtStatementEnd.Enabled = True
        If m_strOutEmail > "" And m_strReplyTo > "" And m_strOutMail > "" Then
            cmdSummaryEmail.Enabled = True
        End If
        lstCreditorList.Enabled = True
        ' chkNotice ends checked and hidden, the same state as for an empty list.
        chkNotice.Checked = True
        chkNotice.Visible = False
        ' The default printer is put back to m_strOldPrinter only in paper mode, matching the
        ' switch made before printing.
        If m_shoPDFPrint = 0 Then
            objMy.SetDefaultPrinter(m_strOldPrinter)
        End If
        ' SetHeaderOriginal and the default cursor undo the SetHeaderPrint call and the wait
        ' cursor set at the start.
        SetHeaderOriginal()
        Cursor.Current = Cursors.Default
    End Sub


End Class
