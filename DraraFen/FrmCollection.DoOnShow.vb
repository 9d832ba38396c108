' Runs the collection screen from opening to closing. On show, it loads the user list and the
' current user's nine skip flags, and fills the sub-status combos with fixed entries plus entries
' defined in the preferences. It then counts open judgments per status, clears the Review table
' and unlocks the controls. On close, it writes the skip flags back and picks the next form. The
' data calls share form fields: m_strSQL carries each statement, m_strWhichRead picks which result
' table a read fills, and m_strErrorLine is set just before each call; a failure in the guarded
' part of setup sets m_shoSkipShutDown so the close handler skips its writes.
Partial Public Class FrmCollection
    Inherits Form

    ''' <summary>
    ''' Runs setup in a fixed order. The Users read, the combo filling and the PreferencesOther read
    ''' all happen before the Try, so an exception there is not caught by this method's handler.
    ''' Only the Review delete, list reset, colouring and connection close are guarded, and the
    ''' controls at the end are enabled only if that guarded part finishes.
    ''' </summary>
    Private Sub DoOnShow()

        Dim l As Long
        Dim lngI As Long
        Dim lngN As Long
        Dim strRecordStamp As String
        Dim strTrueFalse As String
        Dim shoUserDefinedType1 As Short
        Dim shoUserDefinedType2 As Short
        Dim shoUserDefinedType3 As Short
        Dim strUserDefinedName1 As String
        Dim strUserDefinedName2 As String
        Dim strUserDefinedName3 As String
        Dim lngExpiringSOL As Long
        Dim lngExpiringAgreement As Long

        ' Adds the online name of the active database slot to the caption, separated by " - ".
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        m_strSQL = "SELECT UserName, SkipC1, SkipC2, SkipC3, SkipC4, SkipC5, SkipC6, SkipC7, SkipC8, SkipC9 From Users"
        ' Single quotes in the ID are doubled so the value stays inside the SQL string literal;
        ' every quoted value below uses the same escaping.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Rows flagged WipeRow are left out; a NULL WipeRow counts as not wiped.
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        Dim objTrace As New StackTrace(New StackFrame(True))
        Dim objFrame As StackFrame = objTrace.GetFrame(0)
        ' Records the source line of this frame just before the data call; StackFrame reports 0
        ' here when no debug symbols are available.
        m_strErrorLine = CStr(objFrame.GetFileLineNumber)
        ' "U" sends the ReadOnline result into m_recSelectU, which is read right after.
        m_strWhichRead = "U"
        ReadOnline()
        If m_recSelectU.Rows.Count > 0 Then
            lngN = m_recSelectU.Rows.Count - 1
            For lngI = 0 To lngN
                Dim strUser = Trim(m_recSelectU.Rows(lngI)("UserName").ToString())
                ' Each user is listed with a leading space; every later comparison or SQL use
                ' trims it off again.
                strUser = " " & strUser
                lstWhoAssigned.Items.Add(strUser)
                ' A case-insensitive match on the trimmed name picks out the current user's row,
                ' and only that row touches the checkboxes. A box is checked only when its column
                ' text is "True" in any case, so False, NULL or other text leaves the box
                ' unchanged.
                If UCase(Trim(strUser)) = UCase(p_strUserID(p_shoDataBase)) Then
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC1").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC1.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC2").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC2.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC3").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC3.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC4").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC4.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC5").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC5.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC6").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC6.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC7").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC7.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC8").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC8.Checked = True
                    strTrueFalse = Trim(m_recSelectU.Rows(lngI)("SkipC9").ToString())
                    If UCase(strTrueFalse) = "TRUE" Then ChkSkipC9.Checked = True
                End If
            Next lngI
        End If
        ' The blank entry separates real user names from the fixed assignment buckets that follow;
        ' Text is cleared afterwards so no entry starts selected.
        lstWhoAssigned.Items.Add("")
        lstWhoAssigned.Items.Add("Holding C")
        lstWhoAssigned.Items.Add("Holding J")
        lstWhoAssigned.Items.Add("Limbo")
        lstWhoAssigned.Items.Add("Closed")
        lstWhoAssigned.Text = ""

        ' Each sub-status combo is cleared before refilling, so showing the form again does not
        ' duplicate entries; names defined in the preferences are appended after these fixed items
        ' further down.
        cboSubStatusJ.Items.Clear()
        cboSubStatusJ.Items.Add("")
        cboSubStatusJ.Items.Add("Warrant-J")
        cboSubStatusJ.Items.Add("Closed-J")
        cboSubStatusJ.Items.Add("Do Not Work-J")
        cboSubStatusJ.Items.Add("Pending BK-J")
        cboSubStatusJ.Items.Add("Purged-J")
        cboSubStatusJ.Items.Add("New Account-J")
        cboSubStatusJ.Items.Add("Satisfied-J")

        cboSubStatusC.Items.Clear()
        cboSubStatusC.Items.Add("")
        cboSubStatusC.Items.Add("Closed-C")
        cboSubStatusC.Items.Add("Do Not Work-C")
        cboSubStatusC.Items.Add("Pending BK-C")
        cboSubStatusC.Items.Add("Pending Judgment-C")
        cboSubStatusC.Items.Add("Purged-C")
        cboSubStatusC.Items.Add("New Account-C")
        cboSubStatusC.Items.Add("Satisfied-C")

        cboSubStatusS.Items.Clear()
        cboSubStatusS.Items.Add("")
        cboSubStatusS.Items.Add("Contract Out-S")
        cboSubStatusS.Items.Add("Purged-S")

        ' For the PreferencesOther read, all five m_shoUseLO slots are forced to 1 and
        ' m_shoUseDatabase is pointed at the active database. Both are restored right after the
        ' read, so this override lasts for that one ReadData call only.
        For l = 1 To 5
            m_shoUseLO(l) = 1
        Next l

        m_shoUseDatabase = p_shoDataBase

        m_strSQL = "SELECT UserDefinedType1, UserDefinedType2, UserDefinedType3,"
        m_strSQL = m_strSQL & " UserDefinedName1, UserDefinedName2, UserDefinedName3,"
        m_strSQL = m_strSQL & " VerifyDays, ExpiringAgreement, ExpiringSOL"
        m_strSQL = m_strSQL & " FROM PreferencesOther"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        objTrace = New StackTrace(New StackFrame(True))
        objFrame = objTrace.GetFrame(0)
        m_strErrorLine = CStr(objFrame.GetFileLineNumber)
        m_strWhichRead = "_Other"
        ReadData()
        If m_recSelect_Other.Rows.Count > 0 Then
            ' VerifyDays, ExpiringSOL and ExpiringAgreement must each hold a number, because CLng
            ' on an empty or non-numeric string throws, and this runs outside the Try below.
            m_lngVerifyDays = CLng(Trim(m_recSelect_Other.Rows(0)("VerifyDays").ToString()))
            lngExpiringSOL = CLng(Trim(m_recSelect_Other.Rows(0)("ExpiringSOL").ToString()))
            ' Turns the day count into an absolute cutoff: an ExpiringSOL of 30 gives today plus
            ' 30 days, and a negative count gives a date in the past.
            m_dteExpiringSOL = DateAdd(DateInterval.Day, lngExpiringSOL, Today)
            lngExpiringAgreement = CLng(Trim(m_recSelect_Other.Rows(0)("ExpiringAgreement").ToString()))
            m_dteExpiringAgreement = DateAdd(DateInterval.Day, lngExpiringAgreement, Today)
            strTrueFalse = Trim(m_recSelect_Other.Rows(0)("UserDefinedType1").ToString())
            ' Val returns 0 for blank or non-numeric text, so an empty type behaves as type 0.
            shoUserDefinedType1 = CShort(Val(strTrueFalse))
            strTrueFalse = Trim(m_recSelect_Other.Rows(0)("UserDefinedType2").ToString())
            shoUserDefinedType2 = CShort(Val(strTrueFalse))
            strTrueFalse = Trim(m_recSelect_Other.Rows(0)("UserDefinedType3").ToString())
            shoUserDefinedType3 = CShort(Val(strTrueFalse))
            strUserDefinedName1 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName1").ToString())
            strUserDefinedName2 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName2").ToString())
            strUserDefinedName3 = Trim(m_recSelect_Other.Rows(0)("UserDefinedName3").ToString())
            ' The type sends each named entry to one combo: 0 to the J list, 1 to the C list, 3 to
            ' the S list; any other type, such as 2, or a blank name adds nothing. For example,
            ' type 1 with the name "Hold" appends "Hold" to cboSubStatusC after "Satisfied-C".
            If shoUserDefinedType1 = 0 And strUserDefinedName1 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName1)
            If shoUserDefinedType2 = 0 And strUserDefinedName2 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName2)
            If shoUserDefinedType3 = 0 And strUserDefinedName3 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName3)
            If shoUserDefinedType1 = 1 And strUserDefinedName1 > "" Then cboSubStatusC.Items.Add(strUserDefinedName1)
            If shoUserDefinedType2 = 1 And strUserDefinedName2 > "" Then cboSubStatusC.Items.Add(strUserDefinedName2)
            If shoUserDefinedType3 = 1 And strUserDefinedName3 > "" Then cboSubStatusC.Items.Add(strUserDefinedName3)
            If shoUserDefinedType1 = 3 And strUserDefinedName1 > "" Then cboSubStatusS.Items.Add(strUserDefinedName1)
            If shoUserDefinedType2 = 3 And strUserDefinedName2 > "" Then cboSubStatusS.Items.Add(strUserDefinedName2)
            If shoUserDefinedType3 = 3 And strUserDefinedName3 > "" Then cboSubStatusS.Items.Add(strUserDefinedName3)
        End If

        ' Restores the per-slot flags from the global p_shoUseLO and clears m_shoUseDatabase,
        ' ending the override set before the read.
        For l = 1 To 5
            m_shoUseLO(l) = p_shoUseLO(l)
        Next l

        m_shoUseDatabase = 0

        ' CStr of today's date gives only the date, in the current culture's short format, because
        ' the time part is midnight.
        strRecordStamp = CStr(Today)
        ' Label15 shows the code line reached, giving an on-screen trace of loading progress.
        Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
        ' Steps the second progress bar and wraps it to 0 once it passes m_shoBarMax2. With a
        ' maximum of 10, a value of 10 steps to 11 and is reset to 0, which keeps Value within the
        ' bar's range.
        m_shoStatusBar2 = CShort(m_shoStatusBar2 + 1)
        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
        ProgressBar2.Value = CInt(m_shoStatusBar2)
        ProgressBar2.Refresh()
        ' DoEvents lets the bar and label repaint before the next blocking data call.
        Application.DoEvents()


        m_strSQL = "UPDATE Judgment SET CurrentDate = '" & strRecordStamp & "'"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        objTrace = New StackTrace(New StackFrame(True))
        objFrame = objTrace.GetFrame(0)
        m_strErrorLine = CStr(objFrame.GetFileLineNumber)
        m_strSQL = m_strSQL
        ' The statement form depends on the slot. When m_shoUseLO for the active database is 1
        ' (copied from p_shoUseLO above), or p_shoUseLocalOnline is 1, the UPDATE ... INNER JOIN
        ' ... SET form is built; otherwise the UPDATE ... SET ... FROM ... JOIN form is built.
        ' Both set CurrentDate to today and clear NeedVerify for debtors linked through
        ' DebtorIndex to a judgment.
        If m_shoUseLO(p_shoDataBase) = 1 Then
            m_strSQL = "UPDATE Debtors INNER JOIN"
            m_strSQL = m_strSQL & " (DebtorIndex INNER JOIN Judgment ON"
            m_strSQL = m_strSQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
            m_strSQL = m_strSQL & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
            m_strSQL = m_strSQL & " SET Debtors.CurrentDate = '" & strRecordStamp & "',"
            m_strSQL = m_strSQL & " Debtors.NeedVerify = FALSE"
            m_strSQL = m_strSQL & " WHERE Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            ' Owner filter: My Accounts limits to the logged-in user, and Select limits to the
            ' trimmed name chosen in lstWhoAssigned. With neither checked, every judgment under
            ' the online ID qualifies.
            If rdoMyAccounts.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            If rdoSelect.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
            m_strSQL = m_strSQL & ";"
        Else
            If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                m_strSQL = "UPDATE Debtors INNER JOIN"
                m_strSQL = m_strSQL & " (DebtorIndex INNER JOIN Judgment ON"
                m_strSQL = m_strSQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                m_strSQL = m_strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                m_strSQL = m_strSQL & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                m_strSQL = m_strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
                m_strSQL = m_strSQL & " SET Debtors.CurrentDate = '" & strRecordStamp & "',"
                m_strSQL = m_strSQL & " Debtors.NeedVerify = FALSE"
                m_strSQL = m_strSQL & " WHERE Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                If rdoMyAccounts.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                If rdoSelect.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                m_strSQL = m_strSQL & ";"
            Else
                m_strSQL = "UPDATE Debtors"
                m_strSQL = m_strSQL & " SET Debtors.CurrentDate = '" & strRecordStamp & "',"
                m_strSQL = m_strSQL & " Debtors.NeedVerify = FALSE"
                m_strSQL = m_strSQL & " FROM Debtors"
                m_strSQL = m_strSQL & " JOIN DebtorIndex ON ((Debtors.OnlineID = DebtorIndex.OnlineID)"
                m_strSQL = m_strSQL & " AND (Debtors.IDNumber = DebtorIndex.IDNumber))"
                m_strSQL = m_strSQL & " JOIN Judgment ON ((DebtorIndex.OnlineID = Judgment.OnlineID)"
                m_strSQL = m_strSQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                ' In this form the WhoAssigned condition sits in the Judgment join's ON clause
                ' rather than in WHERE; for an inner join, the rows matched are the same.
                If rdoMyAccounts.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                If rdoSelect.Checked = True Then m_strSQL = m_strSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                m_strSQL = m_strSQL & " WHERE Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            End If
        End If

        objTrace = New StackTrace(New StackFrame(True))
        objFrame = objTrace.GetFrame(0)
        m_strErrorLine = CStr(objFrame.GetFileLineNumber)
        m_strSQL = m_strSQL
        Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
        ' Rebuilds the account status counts for the owner filter currently chosen on the radio
        ' buttons.
        PopStatus()
        Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber

        Try

            ' Empties the Review table before the lists are reset; the same delete runs again when
            ' the form closes.
            m_strSQL = "DELETE Review.* FROM Review;"
            objTrace = New StackTrace(New StackFrame(True))
            objFrame = objTrace.GetFrame(0)
            m_strErrorLine = CStr(objFrame.GetFileLineNumber)
            m_strSQL = m_strSQL
            WriteDataW()
            Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber

            ResetLists()
            Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber

            ' Gives the six action buttons the global default colours.
            cmdExit.BackColor = p_clrBackColorDefault
            CmdManualDialer.BackColor = p_clrBackColorDefault
            cmdPopSelectAccounts.BackColor = p_clrBackColorDefault
            cmdResetList1.BackColor = p_clrBackColorDefault
            cmdResetList2.BackColor = p_clrBackColorDefault
            cmdResetList3.BackColor = p_clrBackColorDefault

            cmdExit.ForeColor = p_clrFontColorDefault
            CmdManualDialer.ForeColor = p_clrFontColorDefault
            cmdPopSelectAccounts.ForeColor = p_clrFontColorDefault
            cmdResetList1.ForeColor = p_clrFontColorDefault
            cmdResetList2.ForeColor = p_clrFontColorDefault
            cmdResetList3.ForeColor = p_clrFontColorDefault

            ' Closes connections at the end of the guarded setup; the close handler calls
            ' CloseConnections again.
            CloseConnections()

        Catch ex As Exception

            ' On any failure in the guarded block, the cursor is reset, the user is told, and
            ' m_shoSkipShutDown is set to 1. The FormClosed handler raised by Me.Close then skips
            ' saving the flags and clearing Review. When m_shoCancel is not 1, it goes straight to
            ' closing connections and showing the menu. Exit Sub keeps the controls below
            ' disabled.
            Cursor.Current = Cursors.Default

            MsgBox("An unexpected error occured loading the Collection Screen", MsgBoxStyle.Critical, Nothing)

            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub

        End Try

        Label15.Text = "Code Line: " & (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber

        ' Unlocks the working controls only after a successful setup; Panel2 opens only when
        ' quick-collect selection is on for this database.
        CmdManualDialer.Enabled = True
        cmdPopSelectAccounts.Enabled = True
        Panel5.Enabled = True
        If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then Panel2.Enabled = True
        Panel6.Enabled = True
        Panel7.Enabled = True
        cmdResetList1.Enabled = True
        cmdResetList2.Enabled = True
        cmdResetList3.Enabled = True
        lstStates.Enabled = True
        ChkSkipC1.Enabled = True
        ChkSkipC2.Enabled = True
        ChkSkipC3.Enabled = True
        ChkSkipC4.Enabled = True
        ChkSkipC5.Enabled = True
        ChkSkipC6.Enabled = True
        ChkSkipC7.Enabled = True
        ChkSkipC8.Enabled = True
        ChkSkipC9.Enabled = True

    End Sub

    ''' <summary>
    ''' Decides what happens after the form closes. If m_shoCancel is 1, it returns straight to the
    ''' menu with nothing saved. Otherwise, unless setup failed (m_shoSkipShutDown = 1), it saves
    ''' the current user's skip flags and clears Review; if m_shoWhereToGo is 1, it then opens the
    ''' account form instead of the menu.
    ''' </summary>
    Private Sub FrmCollection_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        ' Set before any branch below, so every path except cancel records that the collection
        ' screen was the one left.
        p_strFromScreen = "collectionmenu"

        If m_shoSkipShutDown = 0 Then

            ' CStr of a Boolean writes the literal True or False into the SQL, which matches the
            ' text test used when the flags are read on show.
            m_strSQL = "UPDATE Users SET SkipC1 = " & CStr(ChkSkipC1.Checked)
            m_strSQL = m_strSQL & ", SkipC2 = " & CStr(ChkSkipC2.Checked)
            m_strSQL = m_strSQL & ", SkipC3 = " & CStr(ChkSkipC3.Checked)
            m_strSQL = m_strSQL & ", SkipC4 = " & CStr(ChkSkipC4.Checked)
            m_strSQL = m_strSQL & ", SkipC5 = " & CStr(ChkSkipC5.Checked)
            m_strSQL = m_strSQL & ", SkipC6 = " & CStr(ChkSkipC6.Checked)
            m_strSQL = m_strSQL & ", SkipC7 = " & CStr(ChkSkipC7.Checked)
            m_strSQL = m_strSQL & ", SkipC8 = " & CStr(ChkSkipC8.Checked)
            m_strSQL = m_strSQL & ", SkipC9 = " & CStr(ChkSkipC9.Checked)
            ' The stamp is the current UTC time, formatted by the current culture.
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' The update is keyed by both user name and online ID, so only the current user's row
            ' in this database changes.
            m_strSQL = m_strSQL & " WHERE UserName = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            Dim objTrace As New StackTrace(New StackFrame(True))
            Dim objFrame As StackFrame = objTrace.GetFrame(0)
            m_strErrorLine = CStr(objFrame.GetFileLineNumber)
            m_strSQL = m_strSQL
            ' Users is written through WriteOnline, matching the ReadOnline used to load it;
            ' Review goes through WriteDataW.
            WriteOnline()

            m_strSQL = "DELETE Review.* FROM Review;"
            objTrace = New StackTrace(New StackFrame(True))
            objFrame = objTrace.GetFrame(0)
            m_strErrorLine = CStr(objFrame.GetFileLineNumber)
            m_strSQL = m_strSQL
            WriteDataW()

            CloseConnections()

            Cursor.Current = Cursors.Default

            ' Tries to open the account form. If that throws, the user is told a report runtime is
            ' missing, a download is started through the system's default handler, and after the
            ' user confirms the install the form is tried once more. If starting the download
            ' fails, FrmShutDown is closed and the handler returns. Both paths return before the
            ' menu is shown.
            If m_shoWhereToGo = 1 Then
                Try
                    CloseConnections()
                    FrmAccount.Show()
                Catch exC As Exception
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information, Nothing)
                    Try
                        Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information, Nothing)
                        CloseConnections()
                        FrmAccount.Show()
                    Catch ex As Exception
                        MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.vendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical, Nothing)
                        CloseConnections()
                        FrmShutDown.Close()
                        Exit Sub
                    End Try
                End Try
                Exit Sub
            End If

        End If

        CloseConnections()

        FrmMenu.Show()

    End Sub

    ''' <summary>
    ''' Fills cboAccountStatus with one line per active Status row of type "1", each followed by the
    ''' number of open judgments in that status. The count query runs once per Status row whatever
    ''' its type, so load time grows with the number of statuses.
    ''' </summary>
    Private Sub PopStatus()

        Dim lngI As Long
        Dim strStatusName As String
        Dim strJudgment As String
        Dim strStatusType1 As String
        Dim shoAccessType As Short

        cboAccountStatus.Items.Clear()

        ' Owner filter: the default is 1 (current user), and quick-collect selection lowers it to
        ' 0 (no owner filter). The radio buttons then override it: My Accounts gives 1 and Select
        ' gives 2 (name from lstWhoAssigned). For example, quick-collect on with neither radio
        ' checked gives 0, which counts every user's judgments.
        shoAccessType = 1
        If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then shoAccessType = 0
        If rdoMyAccounts.Checked = True Then shoAccessType = 1
        If rdoSelect.Checked = True Then shoAccessType = 2

        m_strSQL = "SELECT Status.* FROM Status"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
        Dim objTrace As New StackTrace(New StackFrame(True))
        Dim objFrame As StackFrame = objTrace.GetFrame(0)
        m_strErrorLine = CStr(objFrame.GetFileLineNumber)
        ' "1" fills m_recSelect1 with the statuses; the inner "A" reads must fill only
        ' m_recSelectA, or the loop would lose its place.
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngI = 0 To m_recSelect1.Rows.Count - 1
                strStatusName = Trim(m_recSelect1.Rows(lngI)("StatusName").ToString())
                strStatusType1 = Trim(m_recSelect1.Rows(lngI)("StatusType").ToString())
                m_strSQL = "SELECT AccountNumber FROM Judgment"
                ' An open judgment is one not satisfied, closed, purged or marked solicitation,
                ' with each NULL counted as false.
                m_strSQL = m_strSQL & " WHERE (Satisfied = FALSE OR Satisfied IS NULL)"
                m_strSQL = m_strSQL & " AND (Closed = FALSE OR Closed IS NULL)"
                m_strSQL = m_strSQL & " AND (Purged = FALSE OR Purged IS NULL)"
                m_strSQL = m_strSQL & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                If shoAccessType = 1 Then m_strSQL = m_strSQL & " AND WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                If shoAccessType = 2 Then m_strSQL = m_strSQL & " AND WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                m_strSQL = m_strSQL & " AND OtherStatus = '" & Replace(strStatusName, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                Dim objTrace2 As New StackTrace(New StackFrame(True))
                Dim objFrame2 As StackFrame = objTrace2.GetFrame(0)
                m_strErrorLine = CStr(objFrame2.GetFileLineNumber)
                m_strWhichRead = "A"
                ReadData()
                ' Pads the name to exactly 50 characters (longer names are cut) and adds five
                ' spaces, so each count starts in column 56. For example, "Warrant" becomes
                ' "Warrant" plus 43 spaces, then five more spaces, then a count such as "12".
                strJudgment = strStatusName & Space(55)
                strJudgment = Strings.Left(strJudgment, 50)


                strJudgment = strJudgment & Space(5) & CStr(m_recSelectA.Rows.Count)


                If strStatusType1 = "1" Then cboAccountStatus.Items.Add(strJudgment)
            Next
            ' A blank entry is added after the statuses only when at least one Status row exists.
            cboAccountStatus.Items.Add("")
        End If

    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which does the saving and the navigation.
    ''' </summary>
    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Starts the manual dialer run. It checks that Select mode has a user, resets ProgressBar1 to
    ''' the range 0 to 100, shows the Panel3 overlay, and disables the controls so nothing else can
    ''' be started while PopReviewWIP and PopulateContact2DB run; Panel3 is hidden at the end.
    ''' </summary>
    Private Sub CmdManualDialer_Click(sender As Object, e As EventArgs) Handles CmdManualDialer.Click

        ' Select mode needs a name from lstWhoAssigned; a blank or whitespace-only choice stops
        ' here, before anything is locked.
        If rdoSelect.Checked = True And Trim(lstWhoAssigned.Text) = "" Then
            MsgBox("You need to select a user from the pull down list!", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If

        m_shoBarMax = 100
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0

        Panel3.BringToFront()
        Panel3.Visible = True
        ' DoEvents paints the overlay before the long-running work starts.
        Application.DoEvents()

        cmdExit.Enabled = False
        CmdManualDialer.Enabled = False
        cmdPopSelectAccounts.Enabled = False
        cmdResetList1.Enabled = False
        cmdResetList2.Enabled = False
        cmdResetList3.Enabled = False
        lstStates.Enabled = False
        lstNameList.Enabled = False
        Panel5.Enabled = False
        Panel2.Enabled = False
        Panel6.Enabled = False
        Panel7.Enabled = False
        ChkSkipC1.Enabled = False
        ChkSkipC2.Enabled = False
        ChkSkipC3.Enabled = False
        ChkSkipC4.Enabled = False
        ChkSkipC5.Enabled = False
        ChkSkipC6.Enabled = False
        ChkSkipC7.Enabled = False
        ChkSkipC8.Enabled = False
        ChkSkipC9.Enabled = False

        ' PopReviewWIP runs only outside spread mode and only when a status has been chosen in
        ' lblAccountStatus; PopulateContact2DB runs in every case.
        If rdoSpread.Checked = False Then
            If lblAccountStatus.Text > "" Then PopReviewWIP()
        End If

        PopulateContact2DB()

        Panel3.Visible = False

    End Sub

End Class
