' Fills the admin form's work-in-progress lists from the Judgment table and shows the details of a
' clicked account. PopulateWIP lists one user's open judgment or collection accounts, or all close
' requests, in lstAccess1. PopulateWIPAll lists open accounts of every assignee except the
' holding, closed and limbo ones in lstAccess. Both build SQL in m_strSQL, call ReadData with
' m_strWhichRead set to "1", read the rows back from m_recSelect1 and end each list line with "#"
' and the account number. Clicking either list parses that number back out to fill the detail
' labels and the debtor list, and GetConnection4 opens m_Connection4 with retries.
Partial Public Class FrmAdmin
    Inherits System.Windows.Forms.Form

#Region "        Methods"

    ''' <summary>
    ''' Lists up to txtNumber accounts in lstAccess1, one fixed-width line per account. m_shoLastPop
    ''' is set to 1 here and to 0 in PopulateWIPAll, marking which list was filled last.
    ''' </summary>
    Private Sub PopulateWIP()

        m_shoLastPop = 1
        Dim m_strWhoIsIt As String = Trim(Me.lblUserName.Text)
        lstAccess1.Items.Clear()
        lstAccess.Visible = False
        lstAccess1.Visible = True
        ' Lists and buttons are disabled while the list fills, because DoEvents in the loop lets
        ' clicks through. cmdAccount and cmdLock stay disabled afterwards until an entry is
        ' clicked.
        lstUsers.Enabled = False
        lstAccess.Enabled = False
        lstAccess1.Enabled = False
        cmdBulkTransfer.Enabled = False
        cmdRequest.Enabled = False
        cmdExit.Enabled = False
        cmdPTP.Enabled = False
        cmdPayments.Enabled = False
        cmdAccount.Enabled = False
        cmdLock.Enabled = False
        ' The progress bar is reset to 0..0 until the row count is known.
        ProgressBar1.Maximum = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Panel3.Visible = True
        ' DoEvents lets the progress panel paint before the query blocks the UI thread.
        Application.DoEvents()

        m_strSQL = "SELECT JD_Agreement_Name, AccountNumber, LastWorked, WhoAssigned,"
        m_strSQL = m_strSQL & " Judgment, Collection, Solicitation,"
        m_strSQL = m_strSQL & " AccountSubStatus, JC_Agreement_Name FROM Judgment"
        ' When m_shoCloseRequest is 0, the list holds this user's open accounts: judgment or
        ' collection, and not closed, satisfied or purged, with NULL flags counted as false.
        ' Otherwise every account with RequestClose set is listed, whoever holds it.
        If m_shoCloseRequest = 0 Then
            m_strSQL = m_strSQL & " WHERE (Judgment = TRUE OR Collection = TRUE)"
            m_strSQL = m_strSQL & " AND (Closed = False OR Closed IS NULL)"
            m_strSQL = m_strSQL & " AND (Satisfied = False OR Satisfied IS NULL)"
            m_strSQL = m_strSQL & " AND (Purged = False OR Purged IS NULL)"
            ' Single quotes are doubled so that a name containing an apostrophe stays inside the
            ' SQL string literal.
            m_strSQL = m_strSQL & " AND WhoAssigned = '" & Replace(m_strWhoIsIt, "'", "''") & "'"
        Else
            m_strSQL = m_strSQL & " WHERE RequestClose = True"
        End If
        ' The OnlineID filter applies in both branches and limits rows to the entry of
        ' p_strOnlineID chosen by p_shoDataBase.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " ORDER BY LastWorked"
        ' With rdoFirst checked, the most recently worked rows come first; otherwise the oldest
        ' LastWorked comes first.
        If rdoFirst.Checked = True Then
            m_strSQL = m_strSQL & " DESC"
        End If
        m_strSQL = m_strSQL & ";"
        Dim m_dteDate As DateTime
        Dim m_shoDebtorCount As Short
        Dim m_strTemp1 As String
        Dim m_strTemp2 As String
        ' Stores this source line number in m_strErrorLine before the read. StackFrame(True)
        ' requests file info, and the number is 0 when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        ' The count shown is every matched row, before the txtNumber limit is applied.
        Me.lblNumberOfAccounts.Text = "# Accounts - This User:  " & m_recSelect1.Rows.Count
        If m_recSelect1.Rows.Count <= 0 Then
            GoTo LabelDone
        End If
        Dim m_shoTemp1 As Short
        m_shoDebtorCount = m_recSelect1.Rows.Count
        ' txtNumber caps how many rows are listed. Val of the text is clamped to
        ' 0..Short.MaxValue, and 0 or non-numeric text becomes 1 and is written back. For example,
        ' 120 matching rows with "25" lists 25, and "abc" lists 1.
        m_shoTemp1 = Math.Max(Math.Min(Val(txtNumber.Text), Short.MaxValue), 0)
        If m_shoTemp1 <= 0 Then
            m_shoTemp1 = 1
            txtNumber.Text = "1"
        End If
        If m_shoDebtorCount > m_shoTemp1 Then
            m_shoDebtorCount = m_shoTemp1
        End If
        ' Maximum is count - 1 because the loop sets values 0 through count - 1.
        ProgressBar1.Maximum = m_shoDebtorCount - 1
        Dim m_shoTemp As Short
        Dim m_strSubStatus As String
        Dim m_strReason As String
        Dim m_strCompanyName As String
        For n As Long = 0 To m_shoDebtorCount - 1
            ProgressBar1.Value = n
            ProgressBar1.Refresh()
            Application.DoEvents()
            ' Sub-status starts as AccountSubStatus and is overwritten by each flag whose text is
            ' TRUE, in the order Collection, Judgment, Solicitation, so the last true flag wins. A
            ' row with Collection and Judgment both true shows "Judgment".
            m_strSubStatus = Trim(m_recSelect1.Rows(n).Item("AccountSubStatus").ToString)
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Collection").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Collection"
            End If
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Judgment").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Judgment"
            End If
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Solicitation").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Solicitation"
            End If
            Dim m_strAccountNumber As String
            m_strTemp1 = ""
            m_strAccountNumber = Trim(m_recSelect1.Rows(n).Item("LastWorked").ToString)
            If InStr(m_strAccountNumber, "/") = 2 And m_shoTemp = 1 Then m_strAccountNumber = "0" & m_strAccountNumber
            ' 1/1/1900 stands for "no LastWorked value": an empty field leaves it in place, and it
            ' yields a blank date column.
            m_dteDate = CDate("1/1/1900")
            If m_strAccountNumber > "" Then m_dteDate = CDate(m_strAccountNumber)
            m_strCompanyName = Trim(m_recSelect1.Rows(n).Item("JC_Agreement_Name").ToString)
            If m_dteDate <> CDate("1/1/1900") Then
                m_strTemp1 = m_dteDate & Space(15)
            End If
            If m_dteDate = CDate("1/1/1900") Then
                m_strTemp1 = Space(15)
            End If
            ' The date column is fixed at 12 characters: the text is padded with 15 spaces and
            ' then cut to 12.
            m_strTemp1 = Strings.Left(m_strTemp1, 12)
            ' Name column: the debtor name, or "UnAssigned Debtor" when empty, cut to 22
            ' characters and followed by " - " and the sub-status. The whole line so far is then
            ' padded or cut to 40 characters.
            m_strAccountNumber = Trim(m_recSelect1.Rows(n).Item("JD_Agreement_Name").ToString)
            If m_strAccountNumber = "" Then m_strAccountNumber = "UnAssigned Debtor"
            If Len(m_strAccountNumber) > 22 Then
                m_strAccountNumber = Strings.Left(m_strAccountNumber, 22)
            End If
            m_strAccountNumber = m_strAccountNumber & " - " & m_strSubStatus & "  "
            m_strTemp1 = m_strTemp1 & m_strAccountNumber
            m_strTemp1 = m_strTemp1 & Space(60)
            m_strTemp1 = Strings.Left(m_strTemp1, 40)


            ' After three spaces the assignee starts at character 44, and the line is padded or
            ' cut to 58 characters before the company name.
            m_strTemp2 = Trim(m_recSelect1.Rows(n).Item("WhoAssigned").ToString)
            m_strTemp1 = m_strTemp1 & Space(3) & m_strTemp2

            m_strTemp1 = m_strTemp1 & Space(50)
            m_strTemp1 = Strings.Left(m_strTemp1, 58)

            m_strTemp1 = m_strTemp1 & m_strCompanyName

            m_strTemp2 = Trim(m_recSelect1.Rows(n).Item("AccountNumber").ToString)
            ' The account number goes last, after 50 spaces and a "#". ListBoxesClick_Click
            ' depends on this by taking the text after the last "#".
            m_strTemp1 = m_strTemp1 & Space(50) & "#" & m_strTemp2
            lstAccess1.Items.Add(m_strTemp1)
        Next
' Also reached directly when no rows match, so the header is set and the controls are re-enabled
' even for an empty list.
LabelDone:
        If rdoLast.Checked = True Then
            lblWIPHeader.Text = "Last Date Worked:  " & m_strWhoIsIt
        Else
            lblWIPHeader.Text = "Recent Date Worked:  " & m_strWhoIsIt
        End If
        ' cmdAccount and cmdLock are not re-enabled here; ListBoxesClick_Click enables them once
        ' an account is clicked.
        Panel3.Visible = False
        lstUsers.Enabled = True
        lstAccess.Enabled = True
        lstAccess1.Enabled = True
        cmdBulkTransfer.Enabled = True
        cmdRequest.Enabled = True
        cmdExit.Enabled = True
        cmdPTP.Enabled = True
        cmdPayments.Enabled = True


    End Sub

    ''' <summary>
    ''' Lists up to txtNumber open judgment or collection accounts from all listed assignees into
    ''' lstAccess. Whenever a check finds m_shoCancel = 1, it sets m_shoWhereToGo to 0, closes the
    ''' form and exits with the controls still disabled.
    ''' </summary>
    Private Sub PopulateWIPAll()

        m_shoLastPop = 0
        lstAccess.Items.Clear()
        lstAccess1.Visible = False
        lstAccess.Visible = True
        lstUsers.Enabled = False
        lstAccess.Enabled = False
        lstAccess1.Enabled = False
        cmdBulkTransfer.Enabled = False
        cmdRequest.Enabled = False
        cmdExit.Enabled = False
        cmdPTP.Enabled = False
        cmdPayments.Enabled = False
        cmdAccount.Enabled = False
        cmdLock.Enabled = False
        ProgressBar1.Maximum = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Panel3.Visible = True
        ' DoEvents runs pending clicks first, so a cancel made while the panel appears is seen by
        ' the check below.
        Application.DoEvents()
        If m_shoCancel = 1 Then
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
        If m_shoCancel = 1 Then
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        End If
        m_strSQL = "SELECT JD_Agreement_Name, AccountNumber, LastWorked, WhoAssigned,"
        m_strSQL = m_strSQL & " AccountSubStatus, Solicitation, Collection, Judgment,"
        m_strSQL = m_strSQL & " JC_Agreement_Name FROM Judgment"

        m_strSQL = m_strSQL & " WHERE (Judgment = TRUE OR Collection = TRUE)"
        m_strSQL = m_strSQL & " AND (Closed = False OR Closed IS NULL)"
        m_strSQL = m_strSQL & " AND (Satisfied = False OR Satisfied IS NULL)"
        m_strSQL = m_strSQL & " AND (Purged = False OR Purged IS NULL)"
        ' Rows assigned to 'Holding C', 'Holding J', 'Closed' or 'Limbo' are left out. A NULL
        ' WhoAssigned also fails these <> comparisons in SQL and is excluded.
        m_strSQL = m_strSQL & " AND (WhoAssigned <> 'Holding C'"
        m_strSQL = m_strSQL & " AND WhoAssigned <> 'Holding J'"
        m_strSQL = m_strSQL & " AND WhoAssigned <> 'Closed'"
        m_strSQL = m_strSQL & " AND WhoAssigned <> 'Limbo')"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " ORDER BY LastWorked"

        If rdoFirst.Checked = True Then
            m_strSQL = m_strSQL & " DESC"
        End If
        m_strSQL = m_strSQL & ";"
        Dim m_shoDebtorCount As Short
        Dim m_strTemp1 As String
        Dim m_strTemp2 As String
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count <= 0 Then
            GoTo LabelDone
        End If
        Dim m_shoTemp1 As Short
        m_shoDebtorCount = m_recSelect1.Rows.Count
        ' Same txtNumber limit as PopulateWIP: the value is clamped, and 0 or non-numeric text
        ' becomes 1.
        m_shoTemp1 = Math.Max(Math.Min(Val(txtNumber.Text), Short.MaxValue), 0)
        If m_shoTemp1 <= 0 Then
            m_shoTemp1 = 1
            txtNumber.Text = "1"
        End If
        If m_shoDebtorCount > m_shoTemp1 Then
            m_shoDebtorCount = m_shoTemp1
        End If
        ProgressBar1.Maximum = m_shoDebtorCount - 1
        Dim m_strSubStatus As String
        Dim m_strReason As String
        Dim m_strCompanyName As String
        For n As Long = 0 To m_shoDebtorCount - 1
            ProgressBar1.Value = n
            ProgressBar1.Refresh()
            Application.DoEvents()
            ' Checked once per row after DoEvents, so a cancel takes effect between rows.
            If m_shoCancel = 1 Then
                m_shoWhereToGo = 0
                Me.Close()
                Exit Sub
            End If
            m_strSubStatus = Trim(m_recSelect1.Rows(n).Item("AccountSubStatus").ToString)
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Collection").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Collection"
            End If
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Judgment").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Judgment"
            End If
            m_strReason = Trim(m_recSelect1.Rows(n).Item("Solicitation").ToString)
            If UCase(m_strReason) = "TRUE" Then
                m_strSubStatus = "Solicitation"
            End If
            Dim m_strAccountNumber As String
            m_strTemp1 = ""
            ' LastWorked is rebuilt as zero-padded MM/DD/YYYY, which assumes its text holds month,
            ' day and year separated by slashes. Traced: "3/5/2021 10:00:00 AM" gives month "03";
            ' the day "5/" becomes "05"; and the text after the second slash, cut to 4, gives
            ' "2021". The result is "03/05/2021".
            m_strTemp2 = Trim(m_recSelect1.Rows(n).Item("LastWorked").ToString)
            If m_strTemp2 > "" Then
                m_strAccountNumber = Strings.Left(m_strTemp2, InStr(m_strTemp2, "/") - 1)
                If Len(m_strAccountNumber) = 1 Then
                    m_strAccountNumber = "0" & m_strAccountNumber
                End If
                ' Takes the two characters after the first slash. A one-digit day brings along the
                ' next slash, which is dropped and replaced by a leading 0.
                m_strReason = Mid(m_strTemp2, InStr(m_strTemp2, "/") + 1, 2)
                If Strings.Right(m_strReason, 1) = "/" Then
                    m_strReason = "0" & Strings.Left(m_strReason, 1)
                End If
                m_strCompanyName = Strings.Right(m_strTemp2, Len(m_strTemp2) - InStr(m_strTemp2, "/"))
                m_strCompanyName = Strings.Right(m_strCompanyName, Len(m_strCompanyName) - InStr(m_strCompanyName, "/"))
                m_strCompanyName = Strings.Left(m_strCompanyName, 4)
                m_strTemp2 = m_strAccountNumber & "/" & m_strReason & "/" & m_strCompanyName
            End If
            ' An empty LastWorked becomes the 1/1/1900 marker, which the next steps turn into a
            ' blank 12-character date column.
            If m_strTemp2 = "" Then
                m_strTemp2 = "1/1/1900"
            End If
            ' From here on, m_strAccountNumber holds the company name, and m_strReason is reused
            ' for the debtor name and then the account number.
            m_strAccountNumber = Trim(m_recSelect1.Rows(n).Item("JC_Agreement_Name").ToString)
            If m_strTemp2 <> "1/1/1900" Then
                m_strTemp1 = m_strTemp2 & Space(15)
            End If
            If m_strTemp2 = "1/1/1900" Then
                m_strTemp1 = Space(15)
            End If
            m_strTemp1 = Strings.Left(m_strTemp1, 12)
            m_strReason = Trim(m_recSelect1.Rows(n).Item("JD_Agreement_Name").ToString)
            If m_strReason = "" Then m_strReason = "UnAssigned Debtor"
            If Len(m_strReason) > 22 Then
                m_strReason = Strings.Left(m_strReason, 22)
            End If
            m_strReason = m_strReason & " - " & m_strSubStatus & "  "
            m_strTemp1 = m_strTemp1 & m_strReason
            m_strTemp1 = m_strTemp1 & Space(60)
            m_strTemp1 = Strings.Left(m_strTemp1, 40)
            m_strTemp2 = Trim(m_recSelect1.Rows(n).Item("WhoAssigned").ToString)
            m_strTemp1 = m_strTemp1 & Space(3) & m_strTemp2
            m_strTemp1 = m_strTemp1 & Space(50)
            m_strTemp1 = Strings.Left(m_strTemp1, 58)
            ' Unlike PopulateWIP, two spaces separate the 58-character prefix from the company
            ' name.
            m_strTemp1 = m_strTemp1 & "  " & m_strAccountNumber
            m_strReason = Trim(m_recSelect1.Rows(n).Item("AccountNumber").ToString)
            m_strTemp1 = m_strTemp1 & Space(50) & "#" & m_strReason
            lstAccess.Items.Add(m_strTemp1)
        Next
LabelDone:

        If rdoLast.Checked = True Then
            lblWIPHeader.Text = "Last Date Worked:  " & Me.lblUserName.Text
        Else
            lblWIPHeader.Text = "Recent Date Worked:  " & Me.lblUserName.Text
        End If
        ' The count shows all matched rows, not the number listed after the txtNumber limit; Trim
        ' turns the count into text.
        lblNumberOfAccounts.Text = "# Accounts - This User:  " & Trim(m_recSelect1.Rows.Count)
        Panel3.Visible = False
        lstUsers.Enabled = True
        lstAccess.Enabled = True
        lstAccess1.Enabled = True
        cmdBulkTransfer.Enabled = True
        cmdRequest.Enabled = True
        cmdExit.Enabled = True
        cmdPTP.Enabled = True
        cmdPayments.Enabled = True


    End Sub


    ''' <summary>
    ''' Opens m_Connection4 when it is closed or broken, retrying on any error. If the user declines
    ''' to retry, the form closes with m_shoWhereToGo set to 0.
    ''' </summary>
    Private Sub GetConnection4()
        On Error GoTo ErrorHandler
        ' Static, and reset after each successful open. Resume re-runs the failed statement up
        ' to 9 times without a prompt; after that, each failure asks the user.
        Static m_shoCounter As Short
        ' A connection in the Broken state has to be closed before Open can be called on it again.
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If
        ' Restores the default cursor after success, since the error path shows the wait cursor
        ' before resuming.
        Cursor.Current = Cursors.Default
        m_shoCounter = 0
        Exit Sub
ErrorHandler:
        m_shoCounter = m_shoCounter + 1
        If m_shoCounter < 10 Then
            ' Resume re-executes the statement that raised the error, not the one after it.
            Resume
        End If

        Dim n As MsgBoxResult
        Cursor.Current = Cursors.Default
        n = MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Server Busy - Retry?")
        If n = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub
        End If
        ' The wait cursor shows while the failed statement runs again.
        Cursor.Current = Cursors.WaitCursor
        Resume
    End Sub

#End Region

#Region "        Event Handlers"

    ''' <summary>
    ''' Handles clicks on both WIP lists, using sender late-bound for SelectedIndex and Text. Fills
    ''' the detail labels from Judgment and Payment1 for the clicked account, then lists its debtors
    ''' and enables cmdAccount and cmdLock.
    ''' </summary>
    Private Sub ListBoxesClick_Click(sender As System.Object, e As System.EventArgs) Handles lstAccess.Click, lstAccess1.Click

        Dim m_strDebtor As String = ""
        If sender.SelectedIndex > -1 Then
            Cursor.Current = Cursors.WaitCursor
            m_strDebtor = Trim(sender.Text)
' Strips up to each "#" until none remain, keeping only the text after the last one. For example,
' "... #A#123" becomes "A#123" and then "123".
Loop1:
            m_strDebtor = Trim(Strings.Right(m_strDebtor, Len(m_strDebtor) - InStr(m_strDebtor, "#")))
            If InStr(m_strDebtor, "#") <> 0 Then GoTo Loop1
            Dim m_strStuff As String
            ' All detail fields are cleared first, so a value missing from the new row never shows
            ' the previous account's data.
            lblAccountNumber.Text = ""
            lblCaseNumber.Text = ""
            lblAmount.Text = ""
            lblAwardDate.Text = ""
            lblInterestDate.Text = ""
            lblOJCFees.Text = ""
            lblCourtCost.Text = ""
            lblAPR.Text = ""
            chkCompoundAPR.Checked = False
            lblPercentPrincipal.Text = ""
            lblClientNotes.Text = ""
            lblPayment.Text = ""
            lblOweTotal.Text = ""
            lblDate.Text = ""
            lblPriorPayment.Text = ""
            lblPriorDate.Text = ""
            lblBalance.Text = ""
            lblPlacement.Text = ""
            lblJD_Agreement_Name.Text = ""
            txtDebtorNotes.Text = ""
            lblAccountNotes.Text = ""
            lblAccountNumber.Text = m_strDebtor
            m_strSQL = "SELECT casenumber, Amount, AwardDate, InterestDate, Remarks,"
            m_strSQL = m_strSQL & " OJCFees, CourtCost, APR, CompoundAPR, ClientNotes,"
            m_strSQL = m_strSQL & " JD_Agreement_Name, PercentPrincipal, AgreementReceived"
            m_strSQL = m_strSQL & " FROM Judgment WHERE AccountNumber = '" & Replace(m_strDebtor, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                m_strStuff = m_recSelect1.Rows(0).Item("Casenumber").ToString
                If m_strStuff > "" Then lblCaseNumber.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("Amount").ToString
                ' Empty money columns from Judgment show $0.00 before FormatCurrency formats them
                ' in the current culture.
                If m_strStuff > "" Then
                    lblAmount.Text = m_strStuff
                Else
                    lblAmount.Text = "$0.00"
                End If
                lblAmount.Text = FormatCurrency(lblAmount.Text)
                m_strStuff = m_recSelect1.Rows(0).Item("AwardDate").ToString
                If m_strStuff > "" Then lblAwardDate.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("InterestDate").ToString
                If m_strStuff > "" Then lblInterestDate.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("OJCFees").ToString
                If m_strStuff > "" Then
                    lblOJCFees.Text = m_strStuff
                Else
                    lblOJCFees.Text = "$0.00"
                End If
                lblOJCFees.Text = FormatCurrency(lblOJCFees.Text)
                m_strStuff = m_recSelect1.Rows(0).Item("CourtCost").ToString
                If m_strStuff > "" Then
                    lblCourtCost.Text = m_strStuff
                Else
                    lblCourtCost.Text = "$0.00"
                End If
                lblCourtCost.Text = FormatCurrency(lblCourtCost.Text)
                m_strStuff = m_recSelect1.Rows(0).Item("APR").ToString
                If m_strStuff > "" Then lblAPR.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("ClientNotes").ToString
                If m_strStuff > "" Then lblClientNotes.Text = m_strStuff
                If p_shoReviewMarkSpot = 1 Then
                    p_shoReviewMarkSpot = 1
                End If
                m_strStuff = m_recSelect1.Rows(0).Item("Remarks").ToString
                If m_strStuff > "" Then lblAccountNotes.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("JD_Agreement_Name").ToString
                If m_strStuff > "" Then lblJD_Agreement_Name.Text = m_strStuff
                chkCompoundAPR.Checked = False
                m_strStuff = m_recSelect1.Rows(0).Item("CompoundAPR").ToString
                If UCase(m_strStuff) = "TRUE" Then chkCompoundAPR.Checked = True
                m_strStuff = m_recSelect1.Rows(0).Item("PercentPrincipal").ToString
                If m_strStuff > "" Then lblPercentPrincipal.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("AgreementReceived").ToString
                If m_strStuff > "" Then lblPlacement.Text = m_strStuff
            End If
            ' This second read reuses m_recSelect1, replacing the Judgment row whose values are
            ' already copied into the labels.
            m_strSQL = "SELECT CurrentBalance, LastDate2, LastPayment2, LastDate3, LastPayment3,"
            m_strSQL = m_strSQL & " OweTotal FROM Payment1 WHERE AccountNumber = '" & Replace(m_strDebtor, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                m_strStuff = m_recSelect1.Rows(0).Item("CurrentBalance").ToString
                ' Payment fields are left blank when empty, with no $0.00 default.
                If m_strStuff > "" Then lblBalance.Text = FormatCurrency(m_strStuff)
                m_strStuff = m_recSelect1.Rows(0).Item("LastDate2").ToString
                If m_strStuff > "" Then lblDate.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("LastPayment2").ToString
                If m_strStuff > "" Then lblPayment.Text = FormatCurrency(m_strStuff)
                m_strStuff = m_recSelect1.Rows(0).Item("LastDate3").ToString
                If m_strStuff > "" Then lblPriorDate.Text = m_strStuff
                m_strStuff = m_recSelect1.Rows(0).Item("LastPayment3").ToString
                If m_strStuff > "" Then lblPriorPayment.Text = FormatCurrency(m_strStuff)
                m_strStuff = m_recSelect1.Rows(0).Item("OweTotal").ToString
                If m_strStuff > "" Then lblOweTotal.Text = FormatCurrency(m_strStuff)
            End If
        End If
        ' The debtor list is cleared even when nothing is selected. The exit that follows leaves
        ' it empty in that case.
        lstDebtors.Items.Clear()
        If sender.SelectedIndex < 0 Then Exit Sub
        m_strSQL = "SELECT IDNumber FROM DebtorIndex"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strDebtor, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        Dim n As Long
        Dim m_strIDNumber As String
        Dim m_strFirstName As String
        Dim m_strDebtorName As String
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            ' One Debtors query runs per IDNumber found in DebtorIndex; deleted entries are
            ' skipped at both levels.
            For n = 0 To m_recSelect1.Rows.Count - 1
                m_strIDNumber = Trim(m_recSelect1.Rows(n).Item("IDNumber").ToString)
                m_strSQL = "SELECT D_LAST_NAME, D_FIRST_NAME"
                m_strSQL = m_strSQL & " FROM Debtors WHERE IDNumber = '" & Replace(m_strIDNumber, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Uses selector "D" and reads m_recSelectD below, while the loop keeps walking the
                ' DebtorIndex rows in m_recSelect1.
                m_strWhichRead = "D"
                ReadData()
                If m_recSelectD.Rows.Count > 0 Then
                    m_strDebtorName = Trim(m_recSelectD.Rows(0).Item("D_LAST_NAME").ToString)
                    m_strFirstName = Trim(m_recSelectD.Rows(0).Item("D_FIRST_NAME").ToString)
                    ' The name shows as "Last, First", or the last name alone when there is no
                    ' first name. The IDNumber trails after 100 spaces and a "#".
                    If m_strFirstName > "" Then m_strDebtorName = m_strDebtorName & ", " & m_strFirstName
                    m_strDebtorName = m_strDebtorName & Space(100) & "#" & m_strIDNumber
                    lstDebtors.Items.Add(m_strDebtorName)
                End If
            Next
        End If
        ' Notes load only when at least one debtor was found, with m_shoDebtorNotes set to 1
        ' first.
        If lstDebtors.Items.Count > 0 Then
            m_shoDebtorNotes = 1
            ShowDebtorNotes()
        End If
        ' These two buttons become usable only once an account has been clicked; both populate
        ' methods leave them disabled.
        cmdAccount.Enabled = True
        cmdLock.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows notes for the clicked debtor; ListBoxesClick_Click also calls ShowDebtorNotes right
    ''' after filling this list.
    ''' </summary>
    Private Sub LstDebtors_Click(sender As System.Object, e As System.EventArgs) Handles lstDebtors.Click
        ShowDebtorNotes()
    End Sub

#End Region

End Class
