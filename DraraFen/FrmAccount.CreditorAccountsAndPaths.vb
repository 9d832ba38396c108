' Handles two pop-up panels on the account form, the creditor's account list and the
' document-folder settings, and the database read and write helpers they use. The helpers take no
' parameters: callers put the SQL text in m_strSQL, set m_strErrorLine, and for reads choose the
' target table through m_strWhichRead before calling. The account list is built from rows read
' into m_recSelect1 and written as fixed-width lines; double-clicking a line takes the account
' number after its last "#" and closes the form with a navigation request. Each folder button
' stores the chosen path in the per-database array, uses ReadMain to see whether DocPaths already
' has a row for the current OnlineID, and then has WriteMain run an UPDATE or an INSERT. Both
' helpers try up to three times and show a message box only after the third failure.
Imports System.Data.OleDb

Partial Public Class FrmAccount

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by the fee checkbox handler when a box changes while m_shoOnShow is 0; nothing in
    ''' this file clears it.
    ''' </summary>
    Dim m_shoExpensesChanged As Short

    ''' <summary>
    ''' Makes three passes over the same result rows so that open statuses come first, then statuses
    ''' starting with "Contract", then those starting with "Closed" or "Purged". Each pass adds a
    ''' spacer line and a "*** status ***" heading whenever the status differs from
    ''' l_strPreviousStatus. That variable carries over between passes, and the rows are sorted by
    ''' status, so every status gets a single heading.
    ''' </summary>
    Private Sub PopCreditorAccounts()

        Dim l_strHeadingPad As String
        Dim l_strNamePad As String
        Dim l_strPartialPad As String
        Dim l_strSQL1 As String
        Dim l_lngCounter As Long
        Dim l_strHolder As String
        Dim l_strHolder2 As String
        Dim l_strStatusHolder As String
        Dim l_strPreviousStatus As String
        Dim l_strWhoAssigned As String

        l_strPreviousStatus = ""

        lstCreditorMainList.Items.Clear()

        ' The list is cleared before this check, so a blank creditor ID leaves the panel empty
        ' rather than showing the previous creditor's accounts.
        If Trim(txtCreditorID1.Text) = "" Then Exit Sub

        ' Spacer and heading lines both contain this marker, and the double-click handler ignores
        ' any line that has it, so they can never be taken for an account.
        l_strHeadingPad = Space(150) & "#gomerisagoodboy"

        l_strSQL1 = "SELECT JD_Agreement_Name, AccountNumber, WhoAssigned, AccountSubStatus FROM Judgment"
        ' Doubling single quotes keeps an ID such as O'Neil inside the SQL string literal.
        l_strSQL1 = l_strSQL1 & " WHERE CreditorID = '" & Replace(txtCreditorID1.Text, "'", "''") & "'"
        l_strSQL1 = l_strSQL1 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        ' A see-all flag of 0 for the current database limits the list to accounts assigned to the
        ' current user.
        If p_shoMenuSeeAll(p_shoDataBase) = 0 Then
            l_strSQL1 = l_strSQL1 & " AND WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
        End If
        ' Sorting by status first makes equal statuses adjacent within each pass, which the
        ' heading-change test depends on.
        l_strSQL1 = l_strSQL1 & " ORDER BY AccountSubStatus, JD_Agreement_Name;"

        m_strSQL = l_strSQL1
        ' Records the source line number of this statement for the error message; it is 0 when no
        ' debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "1" routes the result into m_recSelect1, which the loops below read.
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            For l_lngCounter = 0 To m_recSelect1.Rows.Count - 1

                l_strStatusHolder = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountSubStatus").ToString)
                ' Comparisons use only the first 6 or 8 characters and ignore case, so "closed -
                ' paid" counts as closed. A row with an empty status is kept here, and because
                ' l_strPreviousStatus starts as "", such rows at the top get no heading.
                If UCase(Strings.Left(l_strStatusHolder, 6)) <> UCase("Closed") And UCase(Strings.Left(l_strStatusHolder, 6)) <> UCase("Purged") And UCase(Strings.Left(l_strStatusHolder, 8)) <> UCase("Contract") Then
                    If l_strStatusHolder <> l_strPreviousStatus Then
                        l_strHolder = "*** " & l_strStatusHolder & " ***" & l_strHeadingPad
                        lstCreditorMainList.Items.Add(l_strHeadingPad)
                        lstCreditorMainList.Items.Add(l_strHolder)
                        l_strPreviousStatus = l_strStatusHolder
                    End If

                    l_strHolder2 = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountNumber").ToString)
                    l_strNamePad = Trim(m_recSelect1.Rows(l_lngCounter).Item("JD_Agreement_Name").ToString)
                    l_strWhoAssigned = Trim(m_recSelect1.Rows(l_lngCounter).Item("WhoAssigned").ToString)
                    ' Pads the name to 26 characters, adds two spaces and the assigned user, cuts
                    ' the result at 43 characters, then appends three spaces, "#" and the account
                    ' number. For example, name "Smith" and user "JD" become "Smith" in columns
                    ' 1-26, "JD" from column 29, "#" at column 47, then the number. A user ID
                    ' longer than 15 characters is cut to 15.
                    l_strHolder = l_strNamePad & Space(26)
                    l_strHolder = Strings.Left(l_strHolder, 26) & Space(2) & l_strWhoAssigned & Space(15)
                    l_strHolder = Strings.Left(l_strHolder, 43) & Space(3) & "#"
                    l_strHolder = l_strHolder & l_strHolder2

                    lstCreditorMainList.Items.Add(l_strHolder)

                End If

            Next

            ' Second pass, contract statuses only. The first pass never keeps a status starting
            ' with "Contract", so the first contract row always gets a new heading.
            For l_lngCounter = 0 To m_recSelect1.Rows.Count - 1

                l_strStatusHolder = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountSubStatus").ToString)
                If UCase(Strings.Left(l_strStatusHolder, 8)) = UCase("Contract") Then
                    If l_strStatusHolder <> l_strPreviousStatus Then
                        l_strHolder = "*** " & l_strStatusHolder & " ***" & l_strHeadingPad
                        lstCreditorMainList.Items.Add(l_strHeadingPad)
                        lstCreditorMainList.Items.Add(l_strHolder)
                        l_strPreviousStatus = l_strStatusHolder
                    End If

                    l_strHolder2 = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountNumber").ToString)
                    l_strNamePad = Trim(m_recSelect1.Rows(l_lngCounter).Item("JD_Agreement_Name").ToString)
                    l_strWhoAssigned = Trim(m_recSelect1.Rows(l_lngCounter).Item("WhoAssigned").ToString)
                    l_strHolder = l_strNamePad & Space(26)
                    l_strHolder = Strings.Left(l_strHolder, 26) & Space(2) & l_strWhoAssigned & Space(15)
                    l_strHolder = Strings.Left(l_strHolder, 43) & Space(3) & "#"
                    l_strHolder = l_strHolder & l_strHolder2

                    lstCreditorMainList.Items.Add(l_strHolder)

                End If

            Next

            ' Third pass. Together the three tests put every row in exactly one pass.
            For l_lngCounter = 0 To m_recSelect1.Rows.Count - 1

                l_strStatusHolder = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountSubStatus").ToString)
                If UCase(Strings.Left(l_strStatusHolder, 6)) = UCase("Closed") Or UCase(Strings.Left(l_strStatusHolder, 6)) = UCase("Purged") Then
                    If l_strStatusHolder <> l_strPreviousStatus Then
                        l_strHolder = "*** " & l_strStatusHolder & " ***" & l_strHeadingPad
                        lstCreditorMainList.Items.Add(l_strHeadingPad)
                        lstCreditorMainList.Items.Add(l_strHolder)
                        l_strPreviousStatus = l_strStatusHolder
                    End If

                    l_strHolder2 = Trim(m_recSelect1.Rows(l_lngCounter).Item("AccountNumber").ToString)
                    l_strNamePad = Trim(m_recSelect1.Rows(l_lngCounter).Item("JD_Agreement_Name").ToString)
                    l_strWhoAssigned = Trim(m_recSelect1.Rows(l_lngCounter).Item("WhoAssigned").ToString)
                    l_strHolder = l_strNamePad & Space(26)
                    l_strHolder = Strings.Left(l_strHolder, 26) & Space(2) & l_strWhoAssigned & Space(15)
                    l_strHolder = Strings.Left(l_strHolder, 43) & Space(3) & "#"
                    l_strHolder = l_strHolder & l_strHolder2

                    lstCreditorMainList.Items.Add(l_strHolder)

                End If

            Next

        End If


    End Sub

    ''' <summary>
    ''' Does nothing when no line is selected, when the line carries the heading marker, or when the
    ''' selected account is already the one displayed. Otherwise it saves pending edits, stores the
    ''' account number in p_strFindIDNumber, sets m_shoWhereToGo to 2 and closes the form.
    ''' </summary>
    Private Sub LstCreditorMainList_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCreditorMainList.DoubleClick
        Dim l_strSelection As String

        If lstCreditorMainList.SelectedIndex > -1 Then

            If InStr(lstCreditorMainList.Text, "#gomerisagoodboy") > 0 Then Exit Sub

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            l_strSelection = lstCreditorMainList.Text

            Do
                ' Each pass drops everything up to and including the first "#". For "Smith ... JD
                ' #A-100" one pass leaves "A-100". An account number that itself contains "#"
                ' keeps only the text after its last "#".
                l_strSelection = Trim(Strings.Right(l_strSelection, Len(l_strSelection) - InStr(l_strSelection, "#")))
            Loop Until InStr(l_strSelection, "#") = 0

            If l_strSelection <> lblAccountNumber.Text Then

                p_strFromScreen = "main"
                p_strFindIDNumber = l_strSelection

                ' Saving happens before Close so that pending edits are written while the form and
                ' its controls still exist.
                If CmdSave.Enabled = True Then Me.SaveAll()

                m_shoWhereToGo = 2

                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the caption and shows Panel17 above the other panels before filling the list, so the
    ''' list rebuilds each time the button is pressed.
    ''' </summary>
    Private Sub CmdShowAllAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowAllAccounts.Click

        lblCreditorAccounts.Text = "All Accounts For:  " & Trim(txtC_CreditorsIDName1.Text)

        Panel17.BringToFront()
        Panel17.Visible = True

        PopCreditorAccounts()


    End Sub
    ''' <summary>
    ''' Only hides the panel. The list keeps its lines until PopCreditorAccounts clears it on the
    ''' next open.
    ''' </summary>
    Private Sub LnkCloseCreditorAccounts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCloseCreditorAccounts.LinkClicked

        Panel17.Visible = False

    End Sub
    ''' <summary>
    ''' Runs m_strSQL as a non-query on m_command and stores the affected-row count in m_lngReturn.
    ''' Before each attempt it reopens the connection through GetConnection if the connection is
    ''' closed or broken. Each retry first waits p_shoTimer * 2 milliseconds. If all three attempts
    ''' fail, m_lngReturn keeps its earlier value and the user sees a message with m_strErrorLine
    ''' and the SQL text.
    ''' </summary>
    Private Sub WriteMain()


        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        m_command.CommandText = m_strSQL
        Try
            m_lngReturn = m_command.ExecuteNonQuery

        Catch Excep As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Try
                m_lngReturn = m_command.ExecuteNonQuery

            Catch Excep2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    m_lngReturn = m_command.ExecuteNonQuery

                Catch Excep3 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & Excep3.Message & "    " & Excep3.StackTrace & "    " & Excep3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Fills one of seven tables chosen by m_strWhichRead: "1", "C", "D", "NS", "U" and "R" map to
    ''' their own tables, and any other value maps to m_recSelect. Both sides are upper-cased, so
    ''' "ns" also matches. The target is cleared first so Fill replaces old rows instead of
    ''' appending to them.
    ''' </summary>
    Private Sub ReadMain()

        Dim cmdWrite As OleDbCommand
        Dim l_strSQL As String

        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("NS")
                m_recSelectNS.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()


        ' A new adapter is built for each call from the current m_strSQL and connection, and both
        ' retries reuse it.
        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("D")
                    m_daDataAdapter.Fill(m_recSelectD)
                Case UCase("NS")
                    m_daDataAdapter.Fill(m_recSelectNS)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch Excep As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clears again before refilling, in case the failed Fill had already added
                        ' some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapter.Fill(m_recSelectD)
                    Case UCase("NS")
                        m_recSelectNS.Clear()
                        m_daDataAdapter.Fill(m_recSelectNS)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch Excep2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapter.Fill(m_recSelectD)
                        Case UCase("NS")
                            m_recSelectNS.Clear()
                            m_daDataAdapter.Fill(m_recSelectNS)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch Excep3 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & Excep3.Message & "    " & Excep3.StackTrace & "    " & Excep3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try
        ' Resetting the selector means a later call that forgets to set it fills m_recSelect
        ' instead of whichever table the last caller used.
        m_strWhichRead = ""


    End Sub


    ''' <summary>
    ''' Copies the current database's three folder paths into the panel labels before showing
    ''' Panel18. DoEvents lets pending messages run between bringing the panel to the front and
    ''' making it visible.
    ''' </summary>
    Private Sub CmdPaths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaths.Click

        lblAttDocsPath.Text = p_strAttDocsPath(p_shoDataBase)
        lblMergeDocsPath.Text = p_strMergeDocsPath(p_shoDataBase)
        lblNonSchDocsPath.Text = p_strNonSchDocsPath(p_shoDataBase)

        Panel18.BringToFront()
        System.Windows.Forms.Application.DoEvents()
        Panel18.Visible = True

    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Panel18.Visible = False

    End Sub
    ''' <summary>
    ''' Updates the attached-documents folder. The in-memory path is changed before the database
    ''' write, so it keeps the new value even if WriteMain fails.
    ''' </summary>
    Private Sub CmdAttDocsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttDocsPath.Click

        Dim l_strSQL As String

        'http://support.microsoft.com/kb/306022

        Dim dlgFind As New FolderBrowserDialog

        dlgFind.ShowDialog()

        ' An empty SelectedPath, as after Cancel, leaves both the setting and the database
        ' unchanged.
        If dlgFind.SelectedPath = "" Then Exit Sub

        p_strAttDocsPath(p_shoDataBase) = dlgFind.SelectedPath

        l_strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = l_strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "U"
        ReadMain()

        ' An existing row for this OnlineID is updated in this one column. Otherwise a new row is
        ' inserted with only this path and the OnlineID, so the other two path columns take the
        ' table's defaults.
        If m_recSelectU.Rows.Count > 0 Then

            l_strSQL = "UPDATE DocPaths SET AttDocsPath = '" & Replace(p_strAttDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        Else

            l_strSQL = "INSERT INTO DocPaths (AttDocsPath, OnlineID"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & Replace(p_strAttDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ");"

        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL
        WriteMain()
        ' The label is refreshed from the array, so it shows the chosen folder even if the write
        ' failed.
        lblAttDocsPath.Text = p_strAttDocsPath(p_shoDataBase)

    End Sub
    ''' <summary>
    ''' Same steps as the attached-documents button, applied to the MergeDocsPath column and
    ''' p_strMergeDocsPath.
    ''' </summary>
    Private Sub CmdMergeDocsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMergeDocsPath.Click

        Dim l_strSQL As String

        'http://support.microsoft.com/kb/306022

        Dim dlgFind As New FolderBrowserDialog

        dlgFind.ShowDialog()

        If dlgFind.SelectedPath = "" Then Exit Sub

        p_strMergeDocsPath(p_shoDataBase) = dlgFind.SelectedPath

        l_strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = l_strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "U"
        ReadMain()

        If m_recSelectU.Rows.Count > 0 Then

            l_strSQL = "UPDATE DocPaths SET MergeDocsPath = '" & Replace(p_strMergeDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        Else

            l_strSQL = "INSERT INTO DocPaths (MergeDocsPath, OnlineID"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & Replace(p_strMergeDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ");"

        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL
        WriteMain()
        lblMergeDocsPath.Text = p_strMergeDocsPath(p_shoDataBase)


    End Sub
    ''' <summary>
    ''' Same steps as the attached-documents button, applied to the NonSchDocsPath column and
    ''' p_strNonSchDocsPath.
    ''' </summary>
    Private Sub CmdNonSchDocsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNonSchDocsPath.Click

        Dim l_strSQL As String

        'http://support.microsoft.com/kb/306022

        Dim dlgFind As New FolderBrowserDialog

        dlgFind.ShowDialog()

        If dlgFind.SelectedPath = "" Then Exit Sub

        p_strNonSchDocsPath(p_shoDataBase) = dlgFind.SelectedPath

        l_strSQL = "SELECT AutoNumber FROM DocPaths WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = l_strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "U"
        ReadMain()

        If m_recSelectU.Rows.Count > 0 Then

            l_strSQL = "UPDATE DocPaths SET NonSchDocsPath = '" & Replace(p_strNonSchDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        Else

            l_strSQL = "INSERT INTO DocPaths (NonSchDocsPath, OnlineID"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & Replace(p_strNonSchDocsPath(p_shoDataBase), "'", "''") & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ");"

        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL
        WriteMain()
        lblNonSchDocsPath.Text = p_strNonSchDocsPath(p_shoDataBase)


    End Sub

    ''' <summary>
    ''' Opens a help page with the shell's default handler. Any exception from Process.Start is
    ''' reported in a message box instead of being passed on.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Try
            LinkLabel2.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.vendor.example/attacheddocs.html")
        Catch Excep As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Shared by four checkboxes. sender is typed Object, so Checked and BackColor are resolved at
    ''' run time through late binding. A checked box takes chkCollectionFee's background colour and
    ''' an unchecked one takes lblCurrentBalance's.
    ''' </summary>
    Private Sub ChkAddFees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAddFees.CheckedChanged, chkNoBillOJC.CheckedChanged, chkNoBillOJC2.CheckedChanged, chkBillOJCSeperate.CheckedChanged

        If sender.Checked = True Then
            sender.BackColor = chkCollectionFee.BackColor
        Else
            sender.BackColor = lblCurrentBalance.BackColor
        End If

        ' While m_shoOnShow is nonzero only the colour changes. Afterwards every change
        ' recalculates payments and sets m_shoExpensesChanged.
        If m_shoOnShow = 0 Then
            UpdatePayments()
            m_shoExpensesChanged = 1
        End If

    End Sub

End Class
