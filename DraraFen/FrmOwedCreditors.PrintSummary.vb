' Prints summary statement letters for the creditors whose statements are due this month, and
' fills the creditor picker that can limit a run to one creditor. PrintSummary1 collects creditor
' ids into lstCreditors by update frequency, keeps only creditors with open judgment or collection
' cases, and stages each one in MonthlyStatementsTable. It then prints the report at
' m_strSummaryStatement or hands it to CreatePDF for email. The code relies on form state shared
' with the rest of the class: m_strSQL, m_strWhichRead and m_strErrorLine are set before each
' ReadData or WriteDataW call, and results are read back from m_recSelect1 or m_recSelectC. Timer4
' animates ProgressBar1 during a run, and the printer chosen in the dialog is made the Windows
' default until the run finishes, is cancelled or finds nothing to print.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports System.Threading

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing m_shoSendEmail makes PrintSummary go straight to PrintSummary1 instead of opening
    ''' the email panel.
    ''' </summary>
    Private Sub CmdSummary_Click(sender As Object, e As EventArgs) Handles cmdSummary.Click
        m_shoNeedC2 = 0
        m_shoSendEmail = 0
        Call PrintSummary()
    End Sub

    ''' <summary>
    ''' With m_shoSendEmail = 1 it only explains the slower email route, fills the subject and
    ''' message from m_strCompanyName and shows Panel1, and starts no printing here. With 0 it runs
    ''' PrintSummary1 at once, and any other value does nothing.
    ''' </summary>
    Private Sub PrintSummary()
        If m_shoSendEmail = 1 Then
            MsgBox("Since you choose to send email, they will only be sent to " &
                    "creditors with email addresses. The rest will be printed. " &
                    "DraraFen has to convert the statements to .pdf format, create the email, and " &
                    "attach the document. This will naturally take longer than a regular print. " &
                    "Please be patient.", MsgBoxStyle.Information)
            txtSubject.Text = "Statement From " & m_strCompanyName
            txtMessage.Text = "Please see the attached statement from " & m_strCompanyName
            Panel1.BringToFront()
            Panel1.Visible = True
        End If
        If m_shoSendEmail = 0 Then Call PrintSummary1()
    End Sub

    ''' <summary>
    ''' Builds the list of due creditors, asks for confirmation, then handles each creditor in list
    ''' order. SetHeaderPrint switches the header for printing, and SetHeaderOriginal puts it back
    ''' when the run is cancelled, empty or finished.
    ''' </summary>
    Private Sub PrintSummary1()
        Dim strSQL As String
        Dim strIDNumber As String = ""
        Dim lngLines As Long
        Dim lngWork As Long
        Dim strCreditor As String
        Dim strDate As String
        Dim intDate As Short

        Dim shoNeedID As Short

        Dim shoNeedCreditors As Short
        Dim shoNeed2Month As Short
        Dim shoReqCount As Short
        Dim shoValidID As Short
        Dim shoReady As Short
        Dim strMsg As String
        Dim vbAnswer As MsgBoxResult
        Dim strTitle As String

        Cursor.Current = Cursors.WaitCursor

        ' Company details are reloaded only on the first run for this form, guarded by
        ' m_shoRePopDone.
        If m_shoRePopDone = 0 Then
            Call RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        Call SetHeaderPrint()

        ' Late-bound COM object used to change the Windows default printer. Cancelling the dialog
        ' returns before the default is touched.
        Dim objNetwork As Object = CreateObject("WScript.Network")
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then
            Cursor.Current = Cursors.Default
            Call SetHeaderOriginal()
            Exit Sub
        End If

        objNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        ' Payment2 is emptied before the run and again after it.
        strSQL = "DELETE Payment2.* FROM Payment2;"
        ' Stores the current source line number in m_strErrorLine before the data call.
        ' GetFileLineNumber gives 0 when no debug symbols are available.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        lstCreditors.Items.Clear()
        strDate = Today.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' Takes the text before the first "/" of today's date, written month first, as the month
        ' number. A date beginning "10/" gives 10.
        strDate = Strings.Left(strDate, InStr(strDate, "/", CompareMethod.Binary) - 1)
        intDate = Val(strDate)

        'Lines
        strSQL = "SELECT IdNUMBER"

        ' Monthly creditors are always collected. The blocks below add quarterly creditors in
        ' months 1, 4, 7 and 10, biannual creditors in months 1 and 7, and annual creditors in
        ' month 1. In July (intDate 7), the monthly, quarterly and biannual queries all append to
        ' lstCreditors, in that order.
        strSQL = strSQL & " FROM Creditors WHERE Active_Creditor = TRUE"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND MonthlyUpdates = TRUE ORDER BY C_CreditorsIDName;"

        m_strSQL = strSQL
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngLines = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(lngLines).Item("IdNumber").ToString)
                ' Comparing the string with "" keeps only non-blank ids.
                If strIDNumber > "" Then
                    lstCreditors.Items.Add(strIDNumber)
                End If
            Next
        End If

        If intDate = 1 Or intDate = 4 Or intDate = 7 Or intDate = 10 Then
            strSQL = "SELECT IdNUMBER"

            strSQL = strSQL & " FROM Creditors WHERE Active_Creditor = TRUE"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND QuarterlyUpdates = TRUE ORDER BY C_CreditorsIDName;"

            m_strSQL = strSQL
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngLines = 0 To m_recSelect1.Rows.Count - 1
                    strIDNumber = Trim(m_recSelect1.Rows(lngLines).Item("IdNumber").ToString)
                    If strIDNumber > "" Then
                        lstCreditors.Items.Add(strIDNumber)
                    End If
                Next
            End If
        End If

        If intDate = 1 Or intDate = 7 Then
            strSQL = "SELECT IdNUMBER"

            strSQL = strSQL & " FROM Creditors WHERE Active_Creditor = TRUE"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND BiAnnualUpdates = TRUE ORDER BY C_CreditorsIDName;"

            m_strSQL = strSQL
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngLines = 0 To m_recSelect1.Rows.Count - 1
                    strIDNumber = Trim(m_recSelect1.Rows(lngLines).Item("IdNumber").ToString)
                    If strIDNumber > "" Then
                        lstCreditors.Items.Add(strIDNumber)
                    End If
                Next
            End If
        End If

        If intDate = 1 Then
            strSQL = "SELECT IdNUMBER"

            strSQL = strSQL & " FROM Creditors WHERE Active_Creditor = TRUE"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND AnnualUpdates = TRUE ORDER BY C_CreditorsIDName;"

            m_strSQL = strSQL
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngLines = 0 To m_recSelect1.Rows.Count - 1
                    strIDNumber = Trim(m_recSelect1.Rows(lngLines).Item("IdNumber").ToString)
                    If strIDNumber > "" Then
                        lstCreditors.Items.Add(strIDNumber)
                    End If
                Next
            End If
        End If

        ' A creditor picked in lstCreditorNames replaces the whole list with that single id, even
        ' when it is not due this month. "ALL" (from the <Print All> entry) or a blank label keeps
        ' the computed list.
        If lblIdNumber.Text > "" Then
            strIDNumber = Trim(lblIdNumber.Text)
            If UCase(strIDNumber) <> "ALL" Then
                lstCreditors.Items.Clear()
                lstCreditors.Items.Add(strIDNumber)
            End If
        End If

        ' With nothing to print, the code resets chkNotice and restores the printer and header,
        ' and no controls are locked.
        If lstCreditors.Items.Count = 0 Then
            MsgBox("There are no statements to print!")
            chkNotice.Checked = True
            chkNotice.Visible = False
            objNetwork.SetDefaultPrinter(m_strOldPrinter)
            Call SetHeaderOriginal()

        Else
            ' Controls stay locked while printing. Both cancelling and finishing unlock them, but
            ' cmdSummaryEmail comes back only when all three mail settings are non-empty.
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
            strMsg = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print."
            strTitle = "Ready to Print?"
            vbAnswer = MsgBox(strMsg, MsgBoxStyle.OkCancel, strTitle)

            If vbAnswer = MsgBoxResult.Cancel Then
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
                Cursor.Current = Cursors.Default

                objNetwork.SetDefaultPrinter(m_strOldPrinter)
                Call SetHeaderOriginal()
                Exit Sub
            End If

            ' The progress animation restarts from 0 for each run.
            Panel2.BringToFront()
            Panel2.Visible = True
            ProgressBar1.Maximum = 100
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            m_shoStatusBar = 0
            Timer4.Enabled = True

            ' c_shoMaxLines caps the staging retries below.
            Const c_shoMaxLines As Short = 50
            If lstCreditors.Items.Count > 0 Then
                For lngWork = 0 To lstCreditors.Items.Count - 1
                    strCreditor = lstCreditors.Items(lngWork)

                    ' Only creditors with at least one unpurged case matching the ticked boxes are
                    ' processed. With both boxes ticked the condition is "AND ( Judgment = TRUE OR
                    ' Collection = TRUE)". With neither ticked it is "AND ( False)", which matches
                    ' no rows, so nothing prints. A null Purged counts as not purged.
                    strSQL = "SELECT caseNumber FROM Judgment WHERE CreditorID = '"
                    strSQL = strSQL & SqlText(strCreditor) & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND ("
                    If chkJudgment.Checked Then strSQL = strSQL & " Judgment = TRUE"
                    If chkCollection.Checked Then
                        If chkJudgment.Checked Then strSQL = strSQL & " OR "
                        strSQL = strSQL & " Collection = TRUE"
                    End If
                    If Not (chkJudgment.Checked Or chkCollection.Checked) Then strSQL = strSQL & " False"
                    strSQL = strSQL & ") AND (Purged = False OR Purged IS NULL);"

                    m_strSQL = strSQL
                    m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    Call ReadData()
                    If m_recSelect1.Rows.Count > 0 Then
                        m_strCreditorID = strCreditor
                        m_shoSkipSub = 0
                        m_strWhichID = "1"
                        ' Populate4Query reads m_strCreditorID and m_strWhichID. If it sets
                        ' m_shoSkipSub to 1, the flag is cleared and the jump to end_of_sub ends
                        ' the whole run, bypassing the cleanup and re-enabling further down.
                        Call Populate4Query()

                        If m_shoSkipSub = 1 Then
                            m_shoSkipSub = 0
                            GoTo end_of_sub
                        End If
                        ' There is no WHERE clause, so every row of MonthlyStatementsTable is
                        ' stamped with this creditor and online id.
                        strSQL = "UPDATE MonthlyStatementsTable SET CreditorID = '"
                        strSQL = strSQL & SqlText(strCreditor) & "', OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        Call WriteDataW()
                        shoReqCount = 0

' Re-runs an update that changes nothing on the stamped rows and takes the affected-row count from
' ExecuteNonQuery, calling GetConnectionW first if the write connection is closed or broken. It
' loops until exactly one row matches or 51 attempts have been made. For example, a table with two
' rows returns 2 every time, so the loop stops after the 51st try and processing carries on.
do_over:
                        shoReqCount = shoReqCount + 1
                        strSQL = "UPDATE MonthlyStatementsTable"
                        strSQL = strSQL & " SET CreditorID = '" & SqlText(strCreditor) & "'"
                        strSQL = strSQL & " WHERE CreditorID = '" & SqlText(strCreditor) & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then Call GetConnectionW()
                        m_commandW.CommandText = strSQL
                        shoValidID = m_commandW.ExecuteNonQuery
                        shoReady = 0
                        If shoReqCount > c_shoMaxLines Or shoValidID = 1 Then shoReady = 1
                        If shoReady = 0 Then GoTo do_over

                        ' An empty m_strSummaryStatement produces no output for this creditor and
                        ' triggers the one-time warning below.
                        If m_strSummaryStatement > "" Then
                            shoNeedID = 0
                            ' In email mode, a creditor with a non-blank C_PrimaryEmail gets a PDF
                            ' through CreatePDF, using m_strPath, m_strCreditor and m_strEmail set
                            ' just before the call. A blank address or a missing creditor row sets
                            ' shoNeedID, so the statement is printed instead.
                            If m_shoSendEmail = 1 Then
                                'Make PDF for email
                                'Find out if the creditor has an e-mail address
                                strSQL = "SELECT C_PrimaryEmail FROM Creditors WHERE"
                                strSQL = strSQL & " IDNumber = '" & SqlText(strCreditor) & "'"
                                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                                m_strSQL = strSQL
                                m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                                m_strWhichRead = "C"
                                Call ReadData()
                                If m_recSelectC.Rows.Count > 0 Then
                                    m_strPath = m_strSummaryStatement

                                    m_strCreditor = strCreditor
                                    m_strEmail = Trim(m_recSelectC.Rows(0).Item("C_PrimaryEmail").ToString)
                                    If m_strEmail > "" Then Call CreatePDF()
                                    If m_strEmail = "" Then shoNeedID = 1
                                End If
                                If m_recSelectC.Rows.Count = 0 Then shoNeedID = 1
                            End If

                            ' Printing also requires m_shoHasAcc = 1; otherwise nothing is output
                            ' for this creditor. Any exception while loading or printing shows the
                            ' invalid-path message once per run (guarded by shoNeedCreditors),
                            ' Timer4 is stopped while the box is open, and the loop continues.
                            If m_shoSendEmail = 0 Or shoNeedID = 1 Then
                                Try
                                    If m_shoHasAcc = 1 Then
                                        reportDocument1.FileName = m_strSummaryStatement
                                        reportDocument1.PrintToPrinter(1, True, 0, 0)
                                    End If
                                Catch ex As Exception
                                    Cursor.Current = Cursors.Default
                                    If shoNeedCreditors = 0 Then
                                        Timer4.Enabled = False
                                        strMsg = "You have an invalid path for the Summary Statement letter - Go to Preferences."
                                        MsgBox(strMsg, MsgBoxStyle.Critical)
                                        shoNeedCreditors = 1
                                        Timer4.Enabled = True
                                    End If
                                    Cursor.Current = Cursors.WaitCursor

                                End Try

                            End If
                        End If

                        ' shoNeed2Month limits this warning to once per run, however many
                        ' creditors are processed.
                        If m_strSummaryStatement = "" And shoNeed2Month = 0 Then
                            Timer4.Enabled = False
                            MsgBox("You do not have a statement letter set up for the Monthly Statement - Go to Preferences")
                            shoNeed2Month = 1
                            Timer4.Enabled = True
                        End If
                    End If
                Next
            End If

            ' After all creditors are done, the staged creditor and online id are cleared from
            ' every row.
            strSQL = "UPDATE MonthlyStatementsTable SET CreditorID = '', OnlineID = '';"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            Call WriteDataW()

            strSQL = "DELETE Payment2.* FROM Payment2;"
            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            Call WriteDataW()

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
            chkNotice.Checked = True
            chkNotice.Visible = False


            objNetwork.SetDefaultPrinter(m_strOldPrinter)
            Call SetHeaderOriginal()
            Cursor.Current = Cursors.Default
        End If
end_of_sub:
    End Sub

    ''' <summary>
    ''' Steps the bar from 1 to 100, and the 101st tick wraps it to 0. DoEvents lets the form
    ''' process pending messages so the bar repaints.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > 100 Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal: O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Rewrites boolean literals in m_strSQL as quoted text, and leaves the SQL unchanged when
    ''' p_shoUseLocalOnline flags local use. Each loop replaces the match that FindOutsideQuotes
    ''' reports, treated as a 1-based position, until it returns 0.
    ''' </summary>
    Private Sub OnlineSQL()
        'This is a universal rewrite of SQL to work for online
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Dim lngSpot As Long

        Do
            lngSpot = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' Left keeps the text before the match, and Right keeps what follows the six-character
            ' "= TRUE". For "X = TRUE;" (length 9, match at 3), that is "X " plus the last 9-3-5 =
            ' 1 character ";", giving "X = 'TRUE';".
            If lngSpot > 0 Then m_strSQL = Strings.Left(m_strSQL, lngSpot - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngSpot - 5)
        Loop Until lngSpot = 0

        Do
            lngSpot = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngSpot > 0 Then m_strSQL = Strings.Left(m_strSQL, lngSpot - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngSpot - 5)
        Loop Until lngSpot = 0

        Do
            lngSpot = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' The offset grows by one for each extra character in the pattern: 6 for the
            ' seven-character "= FALSE", and 7 for the eight-character "<> FALSE" below.
            If lngSpot > 0 Then m_strSQL = Strings.Left(m_strSQL, lngSpot - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngSpot - 6)
        Loop Until lngSpot = 0

        Do
            lngSpot = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngSpot > 0 Then m_strSQL = Strings.Left(m_strSQL, lngSpot - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngSpot - 6)
        Loop Until lngSpot = 0

        Do
            lngSpot = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngSpot > 0 Then m_strSQL = Strings.Left(m_strSQL, lngSpot - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngSpot - 7)
        Loop Until lngSpot = 0
    End Sub

    ''' <summary>
    ''' Fills lstCreditorNames with every creditor for the current online id, each as name, 100
    ''' spaces, "#" and id, followed by a final "&lt;Print All&gt;" entry whose id is ALL. When
    ''' there are no creditors, the list stays empty and gets no Print All entry.
    ''' </summary>
    Private Sub PopulateCreditorNames()
        Cursor.Current = Cursors.WaitCursor
        lstCreditorNames.Items.Clear()

        Dim strSQL As String
        Dim lngLines As Long
        Dim strCreditorName As String
        Dim strLine As String
        Dim strIDNumber As String

        strSQL = "SELECT C_CreditorsIDName, idnumber FROM Creditors"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngLines = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(lngLines).Item("idnumber").ToString)
                strCreditorName = Trim(m_recSelect1.Rows(lngLines).Item("C_CreditorsIDName").ToString)
                strLine = strCreditorName & Space(100) & "#" & strIDNumber
                lstCreditorNames.Items.Add(strLine)
            Next
            strLine = "<Print All>" & Space(100) & "#ALL"
            lstCreditorNames.Items.Add(strLine)
        End If
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Splits the selected text at its first "#". The part after it goes to lblIdNumber, which
    ''' PrintSummary1 uses to narrow the run, and the trimmed part before it goes to
    ''' lblCreditorName.
    ''' </summary>
    Private Sub LstCreditorNames_Click(sender As Object, e As EventArgs) Handles lstCreditorNames.Click
        If lstCreditorNames.SelectedIndex > -1 Then
            Dim strNumber As String
            Dim strName As String
            strNumber = lstCreditorNames.Text
            strNumber = Strings.Right(strNumber, Len(strNumber) - InStr(strNumber, "#", CompareMethod.Binary))
            strName = Strings.Left(lstCreditorNames.Text, InStr(lstCreditorNames.Text, "#", CompareMethod.Binary) - 1)
            lblCreditorName.Text = Trim(strName)
            lblIdNumber.Text = Trim(strNumber)
        End If
    End Sub

End Class
