' Checks the up to five user name and password pairs on the login form against each slot's Users
' table, then copies the matching user's rights, debt pools and document paths into shared p_
' arrays indexed 1 to 5 before calling AfterLogin. RESET in any name box clears the company's
' users when RPSUsers allows it. A slot-5 name starting with RPS- while ChkMaster is visible
' grants slot 5 every right without a Users lookup. When slot 1 finds no Users rows, the typed
' name becomes a user with every right. The data helpers take no arguments, so shared fields are
' set before each call and result tables read after.
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ' *****************************************************************************************************************************
    Private Sub CmdOKClicked()
        ' *************************************************************************************************************************
        ' This check to see if there are any users set up for this program
        ' before allowing any user to log on. If not just ask for name to use and automatically set up the
        ' individual as the System Administrator
        ' *************************************************************************************************************************

        ' *************************************************************************************************************************
        ' This program is used to log into the program.
        ' *************************************************************************************************************************
        ' It also sets some initial Public variables
        ' *************************************************************************************************************************
        ' p_shoDebtPool -- How many Debt Pools for each database
        ' p_strDebtPool -- Debt Pool names
        ' p_strAttDocsPath -- User created (not program generated) documents path.
        ' p_strMergeDocsPath -- Document path unique to each account in each language
        ' p_strNonSchDocsPath -- Document path unique to each court in each language
        ' *************************************************************************************************************************
        Dim shoGoodToGo As Short = 0
        Dim strLogTime As String = ""
        ' strUserName1 and strUserName2 receive the current slot's typed user name and password,
        ' trimmed and upper-cased, just before they are compared with strUserName3 and
        ' strUserName4. The row scan fills those two from the UserName and UserPassword columns of
        ' the Users row being examined. strUserName3 is reused afterwards to look up the matched
        ' user's debt pools, so it holds the stored spelling of the name.
        Dim strUserName1 As String = ""
        Dim strUserName2 As String = ""
        ' strFirstName and strLastName are filled only on the first-user path. There they carry
        ' the typed user name and the typed password that go into the new Users row, the
        ' UserDebtPools row, the ProgramSettings and PreferencesOther assignments and the closing
        ' message.
        Dim strFirstName As String = ""
        Dim strLastName As String = ""
        Dim strType As String = ""
        Dim strWhoDid As String = ""
        Dim lngCounter As Long
        Dim shoActive As Short
        Dim shoUser(10) As Short
        Dim strSQL As String
        Dim strUserName3 As String
        Dim strUserName4 As String
        Dim strUserName5 As String
        ' Only element 1 of strWhatWhere is used here. It holds, one column at a time, the trimmed
        ' text of a permission column from the Users row before that text is tested against TRUE.
        Dim strWhatWhere(5) As String
        Dim shoNewUser As Short
        ' shoStayInLoop becomes 1 only when both the user name and the password of a Users row
        ' match the typed pair, which ends the row scan and marks the slot as logged in.
        ' shoAssignment becomes 1 as soon as the name alone matches. That flag is what later
        ' separates a wrong password from an unknown name.
        Dim shoStayInLoop As Short
        Dim shoAssignment As Short
        Dim lngReads As Long
        Dim shoLoginSet As Short
        Dim datLogDate As Date = Now()
        ' strOnlineDB is this attempt's working list of slots. Element n starts as
        ' p_strOnlineID(n) and is blanked when the slot's name box is empty or the user is not set
        ' up for it; element 0 is never used. A blank entry makes the slot loop skip that slot,
        ' and the final pass then clears p_strOnlineID and p_strUserID for it.
        Dim strOnlineDB(5) As String
        Dim strActive As String
        ' strActive and shoInactive serve the ActiveCustomer check made for slots 2 to 5 after a
        ' successful match. shoInactive becomes 1 when the RPSUsers row says False or when no row
        ' is found.
        Dim shoInactive As Short

        ' The buttons are disabled first because Application.DoEvents is called many times below.
        ' DoEvents processes queued input, so a second click on OK could otherwise start this
        ' method again while the first run is still part way through.
        cmdOk.Enabled = False
        CmdCancel.Enabled = False
        ' When p_shoBrisanixSeeLine is 1, the status label shows the wait text followed by
        ' GetFileLineNumber of a StackFrame created with file information for this statement. That
        ' number marks how far the method has got, and it is 0 when no symbol file is available.
        ' DoEvents lets the label repaint before the slow work that follows. The same block
        ' repeats at several later points.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Only the five user name boxes are tested here, not the passwords. If every one of them
        ' is blank after Trim, nothing is read, both buttons are re-enabled and m_shoWhereToGo
        ' drops back to 0. One non-blank name is enough to continue; empty slots are dropped
        ' later.
        If Trim(TxtUserName1.Text) = "" And Trim(TxtUserName2.Text) = "" And Trim(TxtUserName3.Text) = "" And Trim(TxtUserName4.Text) = "" And Trim(TxtUserName5.Text) = "" Then
            MsgBox("You have to enter your username and password!", vbCritical)
            cmdOk.Enabled = True
            CmdCancel.Enabled = True
            m_shoWhereToGo = 0
            Exit Sub
        Else
            ' m_shoWhereToGo is set to 1 for the duration of the attempt. Every Exit Sub below
            ' resets it to 0 first, so it is still 1 only when the method runs through to
            ' AfterLogin.
            m_shoWhereToGo = 1
            Cursor.Current = Cursors.WaitCursor
            ' The progress bar runs from 0 to m_shoBarMax, and m_shoStatusBar is its shared
            ' position. Each later step adds one and wraps back to 0 when it would pass the
            ' maximum, so the value assigned to the bar always stays inside its range however many
            ' steps a login takes.
            ProgressBar1.Maximum = m_shoBarMax
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            m_shoStatusBar = 0

            cmdOk.Enabled = False
            CmdCancel.Enabled = False

            ' RESET typed in any of the five name boxes takes this branch, in any letter case and
            ' with surrounding spaces. The branch never logs anyone in and always ends with the
            ' form cleared and m_shoWhereToGo at 0.
            If Trim(UCase(TxtUserName1.Text)) = "RESET" Or Trim(UCase(TxtUserName2.Text)) = "RESET" Or Trim(UCase(TxtUserName3.Text)) = "RESET" Or Trim(UCase(TxtUserName4.Text)) = "RESET" Or Trim(UCase(TxtUserName5.Text)) = "RESET" Then
                ' The RPSUsers row for p_strCompanyID decides whether the reset is allowed. Only a
                ' ResetLogin value of Y leads to deleting users; anything else goes straight to
                ' the flag update and the message.
                strSQL = "SELECT ResetLogin FROM RPSUsers WHERE CompanyID = '" & p_strCompanyID & "';"
                CheckInternet4()
                ' The shared RPS connection is reopened through GetConnection4 only when it is
                ' Closed or Broken, so an already open connection is reused. The same
                ' test-then-reconnect pattern guards every connection this method uses.
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                ' ReadDataRPS takes no arguments. The statement goes through m_strSQL and the call
                ' site through m_strErrorLine, and m_strWhichRead selects the result table: with
                ' the value 1, the rows are read back from m_recSelect1 right after the call.
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadDataRPS()
                Dim strDeleteUsers As String = ""
                ' With no RPSUsers row for the company, strDeleteUsers stays empty. The delete is
                ' then skipped, and only the ResetLogin update and the message follow.
                If m_recSelect1.Rows.Count > 0 Then
                    strDeleteUsers = Trim(m_recSelect1.Rows(0).Item("ResetLogin").ToString)
                End If

                ' The comparison is exact after trimming, so a lower-case y does not allow the
                ' reset.
                If Trim(strDeleteUsers) = "Y" Then
                    ' m_shoNeedInsert = 1 lets a slot whose Users table is empty take the
                    ' first-user path below even when it is not slot 1. Without it, only slot 1
                    ' does.
                    m_shoNeedInsert = 1
                    ' The delete removes the Users rows for this company's OnlineID whose UserName
                    ' sorts after the empty string, that is, the rows that carry a name.
                    strSQL = "DELETE FROM Users WHERE UserName > '' AND OnlineID = '" & p_strCompanyID & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    ' p_shoDataBase is set to 1 before WriteOnline, which receives the delete
                    ' through m_strSQL.
                    p_shoDataBase = 1
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()
                End If

                ' ResetLogin is set back to N whether or not users were deleted, so one allowance
                ' in RPSUsers covers one RESET only.
                strSQL = "UPDATE RPSUsers SET ResetLogin = '" & "N" & "' WHERE CompanyID = '" & p_strCompanyID & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataRPS()

                MsgBox("All users have been deleted. You can now enter a new user name (and password if you wish) and then select 'OK'", vbInformation)
                cmdOk.Enabled = True
                CmdCancel.Enabled = True
                ' All ten boxes are cleared and focus returns to the first name box. When users
                ' were deleted, m_shoNeedInsert is now 1 and the next OK with a new name goes
                ' through the first-user path.
                TxtUserName1.Text = ""
                TxtPassword1.Text = ""
                TxtUserName2.Text = ""
                TxtPassword2.Text = ""
                TxtUserName3.Text = ""
                TxtPassword3.Text = ""
                TxtUserName4.Text = ""
                TxtPassword4.Text = ""
                TxtUserName5.Text = ""
                TxtPassword5.Text = ""
                TxtUserName1.Focus()
                Cursor.Current = Cursors.Default
                ' Panel3 is hidden and both buttons are re-enabled before returning, leaving the
                ' form ready for a new name and password.
                Me.Panel3.Visible = False
                cmdOk.Enabled = True
                CmdCancel.Enabled = True
                Application.DoEvents()
                m_shoWhereToGo = 0
                Exit Sub
            End If

            ' The slot arrays are used with indexes 1 to 5, so the copy starts at 1. Index 0 of
            ' strOnlineDB is never filled.
            For lngReads = 1 To 5
                strOnlineDB(lngReads) = p_strOnlineID(lngReads)
            Next lngReads
            ' A slot whose name box is blank is dropped from this attempt even when p_strOnlineID
            ' still names a database, so the user signs into only the slots they filled in.
            If Trim(TxtUserName1.Text) = "" Then
                strOnlineDB(1) = ""
            End If
            If Trim(TxtUserName2.Text) = "" Then
                strOnlineDB(2) = ""
            End If
            If Trim(TxtUserName3.Text) = "" Then
                strOnlineDB(3) = ""
            End If
            If Trim(TxtUserName4.Text) = "" Then
                strOnlineDB(4) = ""
            End If
            If Trim(TxtUserName5.Text) = "" Then
                strOnlineDB(5) = ""
            End If
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' Before any lookup, every slot's See types are set to 7 and every right flag to 0. A
            ' slot that is skipped, fails or is left out by the master path therefore cannot keep
            ' rights from an earlier attempt in the same session.
            For lngReads = 1 To 5
                p_strSeeType(lngReads, 1) = "7"
                p_strSeeType(lngReads, 2) = "7"
                p_strSeeType(lngReads, 3) = "7"
                p_shoToDoDefault(lngReads, 1) = 0
                p_shoToDoDefault(lngReads, 2) = 0
                p_shoToDoDefault(lngReads, 3) = 0
                p_shoToDoDefault(lngReads, 4) = 0

                p_shoAdminGen(lngReads) = 0
                p_shoCourtGen(lngReads) = 0
                p_shoCourtAdd(lngReads) = 0
                p_shoCourtDelete(lngReads) = 0
                p_shoCourtEdit(lngReads) = 0
                p_shoFindGen(lngReads) = 0
                p_shoFindSelect(lngReads) = 0
                p_shoGarnisheesGen(lngReads) = 0
                p_shoGarnisheesAdd(lngReads) = 0
                p_shoGarnisheesDelete(lngReads) = 0
                p_shoGarnisheesEdit(lngReads) = 0
                p_shoImportGen(lngReads) = 0
                p_shoLicensingGen(lngReads) = 0
                p_shoMaintenanceGen(lngReads) = 0
                p_shoMaintenanceSelect(lngReads) = 0
                p_shoSearchesGen(lngReads) = 0
                p_shoSearchesSelect(lngReads) = 0
                p_shoOtherAddressesGen(lngReads) = 0
                p_shoOtherAddressesAdd(lngReads) = 0
                p_shoOtherAddressesDelete(lngReads) = 0
                p_shoOtherAddressesEdit(lngReads) = 0
                p_shoOwedCreditorGen(lngReads) = 0
                p_shoOwedCreditorShowNotice(lngReads) = 0
                p_shoPhoneDialerGen(lngReads) = 0
                p_shoPhoneDialerSelect(lngReads) = 0
                p_shoQuickCollectGen(lngReads) = 0
                p_shoQuickCollectSelect(lngReads) = 0
                p_shoStatsGen(lngReads) = 0
                p_shoToDoGen(lngReads) = 0
                p_shoToDoSelect(lngReads) = 0
                p_shoToDoContractsOut(lngReads) = 0
                p_shoToDoExpiringAgree(lngReads) = 0
                p_shoToDoExpiringSOL(lngReads) = 0
                p_shoToDoGarnishments(lngReads) = 0
                p_shoToDoLastDate(lngReads) = 0
                p_shoToDoLatePayments(lngReads) = 0
                p_shoExportSearchesGen(lngReads) = 0
                p_shoToDoPossGarnishments(lngReads) = 0
                p_shoToDoPrintLetters(lngReads) = 0
                p_shoToDoReviews(lngReads) = 0
                p_shoToDoReviewsFuture(lngReads) = 0
                p_shoToDoVerifyLetters(lngReads) = 0
                p_shoAccChangeStatus(lngReads) = 0
                p_shoAccChangeAssign(lngReads) = 0
                p_shoAccChangeJCPay(lngReads) = 0
                p_shoAccChangeJCPer(lngReads) = 0
                p_shoAccChangeJDPay(lngReads) = 0
                p_shoAccDeleteAcc(lngReads) = 0
                p_shoAccDeleteDocs(lngReads) = 0
                p_shoAccEditNotes(lngReads) = 0
                p_shoAccViewAllPay(lngReads) = 0
                p_shoAccRemoveJD(lngReads) = 0
                p_shoAccRestoreRecords(lngReads) = 0
                p_shoAccViewJCInfo(lngReads) = 0
                p_shoAccViewJCPay(lngReads) = 0
                p_shoAccViewJDPay(lngReads) = 0
                p_shoAccViewRestDocs(lngReads) = 0
                p_shoPrefGen(lngReads) = 0
                p_shoPrefUsers(lngReads) = 0

                p_shoMenuAddAcc(lngReads) = 0
                p_shoMenuFind(lngReads) = 0
                p_shoMenuSeeAll(lngReads) = 0

            Next lngReads

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' p_shoMaster is cleared on every attempt, and only the master branch below sets it to
            ' 1.
            p_shoMaster = 0
            ' Strings.Left takes the first four characters of the upper-cased slot-5 name, so
            ' rps-anything and RPS-anything both match, while an empty or shorter name simply
            ' fails the test. The branch also requires ChkMaster to be visible.
            If Strings.Left(UCase(TxtUserName5.Text), 4) = "RPS-" And ChkMaster.Visible = True Then
                ' On this path slots 1 to 4 are dropped from the form, from p_strOnlineID and from
                ' strOnlineDB, which leaves slot 5 as the only active slot.
                TxtUserName1.Text = ""
                TxtUserName2.Text = ""
                TxtUserName3.Text = ""
                TxtUserName4.Text = ""
                p_strOnlineID(1) = ""
                p_strOnlineID(2) = ""
                p_strOnlineID(3) = ""
                p_strOnlineID(4) = ""
                strOnlineDB(1) = ""
                strOnlineDB(2) = ""
                strOnlineDB(3) = ""
                strOnlineDB(4) = ""

                p_strSeeType(5, 1) = "7"
                p_strSeeType(5, 2) = "2"
                p_strSeeType(5, 3) = "7"
                p_shoToDoDefault(5, 1) = 1
                p_shoToDoDefault(5, 2) = 1
                p_shoToDoDefault(5, 3) = 1
                p_shoToDoDefault(5, 4) = 1
                p_shoAdminGen(5) = 1
                p_shoCourtGen(5) = 1
                p_shoCourtAdd(5) = 1
                p_shoCourtDelete(5) = 1
                p_shoCourtEdit(5) = 1
                p_shoFindGen(5) = 1
                p_shoFindSelect(5) = 1
                p_shoGarnisheesGen(5) = 1
                p_shoGarnisheesAdd(5) = 1
                p_shoGarnisheesDelete(5) = 1
                p_shoGarnisheesEdit(5) = 1
                p_shoImportGen(5) = 1
                p_shoLicensingGen(5) = 1
                p_shoMaintenanceGen(5) = 1
                p_shoMaintenanceSelect(5) = 1
                p_shoSearchesGen(5) = 1
                p_shoSearchesSelect(5) = 1
                p_shoOtherAddressesGen(5) = 1
                p_shoOtherAddressesAdd(5) = 1
                p_shoOtherAddressesDelete(5) = 1
                p_shoOtherAddressesEdit(5) = 1
                p_shoOwedCreditorGen(5) = 1
                p_shoOwedCreditorShowNotice(5) = 1
                p_shoPhoneDialerGen(5) = 1
                p_shoPhoneDialerSelect(5) = 1
                p_shoQuickCollectGen(5) = 1
                p_shoQuickCollectSelect(5) = 1
                p_shoStatsGen(5) = 1
                p_shoToDoGen(5) = 1
                p_shoToDoSelect(5) = 1
                p_shoToDoContractsOut(5) = 1
                p_shoToDoExpiringAgree(5) = 1
                p_shoToDoExpiringSOL(5) = 1
                p_shoToDoGarnishments(5) = 1
                p_shoToDoLastDate(5) = 1
                p_shoToDoLatePayments(5) = 1
                p_shoExportSearchesGen(5) = 1
                p_shoToDoPossGarnishments(5) = 1
                p_shoToDoPrintLetters(5) = 1
                p_shoToDoReviews(5) = 1
                p_shoToDoReviewsFuture(5) = 1
                p_shoToDoVerifyLetters(5) = 1
                p_shoAccChangeStatus(5) = 1
                p_shoAccChangeAssign(5) = 1
                p_shoAccChangeJCPay(5) = 1
                p_shoAccChangeJCPer(5) = 1
                p_shoAccChangeJDPay(5) = 1
                p_shoAccDeleteAcc(5) = 1
                p_shoAccDeleteDocs(5) = 1
                p_shoAccEditNotes(5) = 1
                p_shoAccViewAllPay(5) = 1
                p_shoAccRemoveJD(5) = 1
                p_shoAccRestoreRecords(5) = 1
                p_shoAccViewJCInfo(5) = 1
                p_shoAccViewJCPay(5) = 1
                p_shoAccViewJDPay(5) = 1
                p_shoAccViewRestDocs(5) = 1
                p_shoPrefGen(5) = 1
                p_shoPrefUsers(5) = 1

                p_shoMenuAddAcc(5) = 1
                p_shoMenuFind(5) = 1
                p_shoMenuSeeAll(5) = 1

                ' The online ID for slot 5 comes from txtMasterID exactly as typed. strOnlineDB(5)
                ' is kept equal to it, so the final pass keeps the slot and loads its DocPaths
                ' row.
                p_strOnlineID(5) = txtMasterID.Text
                strOnlineDB(5) = txtMasterID.Text

                ' p_strUserID(5) is the trimmed, upper-cased name; for example, a typed rps-admin
                ' is stored as RPS-ADMIN.
                p_strUserID(5) = Trim(UCase(TxtUserName5.Text))
                ' shoGoodToGo = 1 makes the per-slot loop below be skipped entirely. On this path
                ' no Users row is read and no password is compared.
                shoGoodToGo = 1

                p_shoMaster = 1
                If p_shoBrisanixSeeLine = 1 Then
                    LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Application.DoEvents()
                End If
                ' RPSUsers is searched with the master ID after its single quotes are doubled,
                ' which keeps a quote typed in txtMasterID from ending the SQL string literal.
                strSQL = "SELECT RPdb1, ConnectString1"
                strSQL = strSQL & " FROM RPSUsers WHERE CompanyID = '" & Replace(p_strOnlineID(5), "'", "''") & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadDataRPS()
                ' An unknown master ID ends the whole program through End right after the message,
                ' instead of returning to the form for another try.
                If m_recSelect1.Rows.Count = 0 Then
                    MsgBox("Brisanix - There is an error with getting user info from RPSsystem.", vbCritical)
                    End
                End If

                ' The connection string for slot 5 is chosen in order. It is cleared first, then
                ' set to ConnectString1 if that is not blank. When RPdb1 names an entry, the
                ' DBConnection found for it in OnlineDBInfo replaces that value.
                p_strOnlinePathDB(5) = ""
                If m_recSelect1.Rows.Count > 0 Then
                    Dim strTypeString As String = Trim(m_recSelect1.Rows(0).Item("ConnectString1").ToString)
                    If strTypeString > "" Then
                        p_strOnlinePathDB(5) = Trim(strTypeString)
                    End If
                    Dim strOnline As String = Trim(m_recSelect1.Rows(0).Item("RPdb1").ToString)
                    If strOnline > "" Then
                        strSQL = "SELECT DBConnection FROM OnlineDBInfo WHERE OnlineDBName = '" & strOnline & "';"
                        CheckInternet4()
                        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                            GetConnection4()
                        End If
                        m_strSQL = strSQL
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        ' With m_strWhichRead set to RPS, the rows come back in m_recSelectRPS, so
                        ' m_recSelect1 still holds the RPSUsers row read just before.
                        m_strWhichRead = "RPS"
                        ReadDataRPS()
                        If m_recSelectRPS.Rows.Count > 0 Then
                            p_strOnlinePathDB(5) = Trim(m_recSelectRPS.Rows(0).Item("DBConnection").ToString)
                        End If

                        ' Both timeouts are added only when the chosen string lacks them, checked
                        ' case-insensitively with InStr on the upper-cased text. For example,
                        ' Database=X; with neither setting becomes Database=X; ConnectionTimeout =
                        ' 90; CommandTimeout = 90; while a string that already has CommandTimeout
                        ' gets only the first addition. An empty string is left empty. Both
                        ' appends sit inside the RPdb1 branch, so a value taken from
                        ' ConnectString1 alone is not extended.
                        If InStr(UCase(p_strOnlinePathDB(5)), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB(5) > "" Then
                            p_strOnlinePathDB(5) = p_strOnlinePathDB(5) & " ConnectionTimeout = 90;"
                        End If

                        If InStr(UCase(p_strOnlinePathDB(5)), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB(5) > "" Then
                            p_strOnlinePathDB(5) = p_strOnlinePathDB(5) & " CommandTimeout = 90;"
                        End If

                    End If
                End If
            End If

            ' Panel3 is shown for the slow part of the login. The failure exits for connection,
            ' name, password and inactive company hide it again before returning.
            Me.Panel3.Visible = True
            Application.DoEvents()

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If
            ' Each slot from 1 to 5 is processed in order, and m_shoUseDatabase carries the slot
            ' number to the data helpers while it is handled. It is set back to 0 at the end of
            ' each pass.
            If shoGoodToGo = 0 Then
                For lngReads = 1 To 5  ' Get login for user
                    m_shoUseDatabase = lngReads
                    ' Progress wraps as follows: with m_shoBarMax = 10 and the position at 10, the
                    ' next step gives 11. That is greater than 10, so the value becomes 0 and
                    ' stays within the bar's range.
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    ' Both flags start at 0 for each slot, so a match found in an earlier slot
                    ' cannot carry over into this one.
                    shoStayInLoop = 0
                    shoLoginSet = 0
                    If p_shoBrisanixSeeLine = 1 Then
                        LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        Application.DoEvents()
                    End If
                    ' Slots blanked earlier, because the name box was empty or the slot was
                    ' dropped, are not looked up at all. Nothing inside this If runs for them,
                    ' including the user-ID copy at its end.
                    If strOnlineDB(lngReads) > "" Then

                        ' Users.* returns every column of the table, and the scan below reads each
                        ' permission column by name. Each column named there must therefore exist
                        ' in Users, or DataRow.Item raises an ArgumentException.
                        strSQL = "SELECT Users.* FROM Users WHERE OnlineID = '" & strOnlineDB(lngReads) & "';"
                        ' Each slot has its own OleDb connection, and the adapter built here is
                        ' the one Fill uses below.
                        Select Case lngReads
                            Case 1 ' for user 1
                                ' Slot 1 is only asked to reconnect. Unlike slots 2 to 5, its
                                ' state is not checked again afterwards.
                                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                    GetConnectionDB1()
                                End If
                                m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionDB1)
                            Case 2 ' for user 2
                                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                    GetConnectionDB2()
                                End If
                                ' If the slot's connection is still Closed after the reconnect
                                ' attempt, the slot is switched off for the rest of this form
                                ' session. Its online ID is cleared, its boxes are emptied and
                                ' disabled, and the method returns so the user can press OK again
                                ' with the remaining slots.
                                If m_ConnectionDB2.State = ConnectionState.Closed Then
                                    p_strOnlineID(2) = ""
                                    TxtUserName2.Enabled = False
                                    TxtPassword2.Enabled = False
                                    TxtUserName2.Text = ""
                                    TxtPassword2.Text = ""
                                    Me.Panel3.Visible = False
                                    m_shoWhereToGo = 0
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Exit Sub
                                Else
                                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionDB2)
                                End If
                            Case 3 ' for user 3
                                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                    GetConnectionDB3()
                                End If
                                If m_ConnectionDB3.State = ConnectionState.Closed Then
                                    p_strOnlineID(3) = ""
                                    TxtUserName3.Enabled = False
                                    TxtPassword3.Enabled = False
                                    TxtUserName3.Text = ""
                                    TxtPassword3.Text = ""
                                    Me.Panel3.Visible = False
                                    m_shoWhereToGo = 0
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Exit Sub
                                Else
                                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionDB3)
                                End If
                            Case 4 ' for user 4
                                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                    GetConnectionDB4()
                                End If
                                If m_ConnectionDB4.State = ConnectionState.Closed Then
                                    p_strOnlineID(4) = ""
                                    TxtUserName4.Enabled = False
                                    TxtPassword4.Enabled = False
                                    TxtUserName4.Text = ""
                                    TxtPassword4.Text = ""
                                    Me.Panel3.Visible = False
                                    m_shoWhereToGo = 0
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Exit Sub
                                Else
                                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionDB4)
                                End If
                            Case 5 ' for user 5
                                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                    GetConnectionDB5()
                                End If
                                If m_ConnectionDB5.State = ConnectionState.Closed Then
                                    p_strOnlineID(5) = ""
                                    TxtUserName5.Enabled = False
                                    TxtPassword5.Enabled = False
                                    TxtUserName5.Text = ""
                                    TxtPassword5.Text = ""
                                    Me.Panel3.Visible = False
                                    m_shoWhereToGo = 0
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Exit Sub
                                Else
                                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionDB5)
                                End If
                        End Select
                        ' Clear comes before Fill because DataAdapter.Fill adds rows to whatever
                        ' the table already holds. Without it, rows from an earlier slot or from
                        ' an RPSUsers read would be scanned as users of this slot.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                        shoStayInLoop = 0
                        shoAssignment = 0
                        ' An empty result for this online ID skips the scan and goes to the Else
                        ' branch, which handles a database where nobody has been set up yet.
                        If m_recSelect1.Rows.Count > 0 Then
                            ' lngCounter starts at -1 because it is incremented at the top of each
                            ' pass, so the first row read is index 0. The loop stops after the
                            ' last index, Rows.Count - 1, or at the first row whose name and
                            ' password both match.
                            lngCounter = -1
                            Do
                                m_shoStatusBar = m_shoStatusBar + 1
                                If m_shoStatusBar > m_shoBarMax Then
                                    m_shoStatusBar = 0
                                End If
                                ProgressBar1.Value = m_shoStatusBar
                                ProgressBar1.Refresh()
                                Cursor.Current = Cursors.WaitCursor
                                Application.DoEvents()
                                lngCounter = lngCounter + 1

                                ' The values are trimmed as they are read. DBNull becomes an empty
                                ' string through ToString, so a row with a null password matches
                                ' only an empty typed password.
                                strUserName3 = Trim(m_recSelect1.Rows(lngCounter).Item("UserName").ToString)
                                strUserName4 = Trim(m_recSelect1.Rows(lngCounter).Item("UserPassword").ToString)
                                strUserName5 = Trim(m_recSelect1.Rows(lngCounter).Item("LoggedIn").ToString)
                                ' A blank SeeType falls back to 2, while blank SeeType2 and
                                ' SeeType3 fall back to 7. These assignments run for every row
                                ' visited, not only the matching one, so when the scan stops on a
                                ' match the slot's globals hold that row's values.
                                p_strSeeType(lngReads, 1) = Trim(m_recSelect1.Rows(lngCounter).Item("SeeType").ToString)
                                If p_strSeeType(lngReads, 1) = "" Then
                                    p_strSeeType(lngReads, 1) = "2"
                                End If
                                p_strSeeType(lngReads, 2) = Trim(m_recSelect1.Rows(lngCounter).Item("SeeType2").ToString)
                                If p_strSeeType(lngReads, 2) = "" Then
                                    p_strSeeType(lngReads, 2) = "7"
                                End If
                                p_strSeeType(lngReads, 3) = Trim(m_recSelect1.Rows(lngCounter).Item("SeeType3").ToString)
                                If p_strSeeType(lngReads, 3) = "" Then
                                    p_strSeeType(lngReads, 3) = "7"
                                End If

                                ' Each setting below follows the same pattern: set the flag to 0,
                                ' read the column as trimmed text, and set 1 only if the
                                ' upper-cased text is TRUE. A Boolean True gives True through
                                ' ToString and so becomes 1, while a null, a 1, a Yes or any other
                                ' text leaves 0.
                                p_shoToDoDefault(lngReads, 1) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoDefault").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then
                                    p_shoToDoDefault(lngReads, 1) = 1
                                End If
                                p_shoToDoDefault(lngReads, 2) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoDefault2").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then
                                    p_shoToDoDefault(lngReads, 2) = 1
                                End If
                                p_shoToDoDefault(lngReads, 3) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoDefault3").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then
                                    p_shoToDoDefault(lngReads, 3) = 1
                                End If
                                p_shoToDoDefault(lngReads, 4) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoDefault4").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then
                                    p_shoToDoDefault(lngReads, 4) = 1
                                End If

                                p_shoAdminGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AdminGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then
                                    p_shoAdminGen(lngReads) = 1
                                End If

                                ' *******************************************************************************************************************
                                ' This next group of variables are mostly used in the Preferences screen 
                                ' Based on which user logs in and what privileges have been given to them
                                ' the checkboxes are enabled or disabled based on what the user logged can do with each item identified
                                ' This tells the program to either gray or ungray each checkbox so the user can use the checkbox or not
                                ' *******************************************************************************************************************
                                p_shoCourtGen(lngReads) = 0
                                ' The permission names from CourtGen through MenuSeeAll are shared
                                ' by the clearing loop, the master grant, the first-user grant and
                                ' the first-user INSERT. A new permission needs a matching entry
                                ' in each of those places as well as a column in Users.
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("CourtGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view Court
                                    p_shoCourtGen(lngReads) = 1
                                End If

                                p_shoCourtAdd(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("CourtAdd").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can add a court
                                    p_shoCourtAdd(lngReads) = 1
                                End If

                                p_shoCourtDelete(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("CourtDelete").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can delete a court
                                    p_shoCourtDelete(lngReads) = 1
                                End If

                                p_shoCourtEdit(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("CourtEdit").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can edit a court
                                    p_shoCourtEdit(lngReads) = 1
                                End If

                                p_shoFindGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("FindGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view find menu
                                    p_shoFindGen(lngReads) = 1
                                End If

                                p_shoFindSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("FindSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can select to find
                                    p_shoFindSelect(lngReads) = 1
                                End If

                                p_shoGarnisheesGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("GarnisheesGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view garnishees
                                    p_shoGarnisheesGen(lngReads) = 1
                                End If

                                p_shoGarnisheesAdd(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("GarnisheesAdd").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can add a garnishee
                                    p_shoGarnisheesAdd(lngReads) = 1
                                End If

                                p_shoGarnisheesDelete(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("GarnisheesDelete").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can delete a garnishee
                                    p_shoGarnisheesDelete(lngReads) = 1
                                End If

                                p_shoGarnisheesEdit(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("GarnisheesEdit").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can edit a garnishee
                                    p_shoGarnisheesEdit(lngReads) = 1
                                End If

                                ' ImportGen and LicensingGen are read like the others; a column
                                ' holding False or no value leaves the flag at 0.
                                p_shoImportGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ImportGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can privileges to import data
                                    p_shoImportGen(lngReads) = 1
                                End If

                                p_shoLicensingGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("LicensingGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view Licensing
                                    p_shoLicensingGen(lngReads) = 1
                                End If

                                p_shoMaintenanceGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("MaintenanceGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view maintenance menu
                                    p_shoMaintenanceGen(lngReads) = 1
                                End If

                                p_shoMaintenanceSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("MaintenanceSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can select a maintenance item
                                    p_shoMaintenanceSelect(lngReads) = 1
                                End If

                                p_shoSearchesGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("SearchesGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view use of Searches
                                    p_shoSearchesGen(lngReads) = 1
                                End If

                                p_shoSearchesSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("SearchesSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can make serarch selection
                                    p_shoSearchesSelect(lngReads) = 1
                                End If

                                p_shoOtherAddressesGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OtherAddressesGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view other addresses
                                    p_shoOtherAddressesGen(lngReads) = 1
                                End If

                                p_shoOtherAddressesAdd(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OtherAddressesAdd").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can add an address
                                    p_shoOtherAddressesAdd(lngReads) = 1
                                End If

                                p_shoOtherAddressesDelete(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OtherAddressesDelete").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can delete an address
                                    p_shoOtherAddressesDelete(lngReads) = 1
                                End If

                                p_shoOtherAddressesEdit(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OtherAddressesEdit").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can edit an address
                                    p_shoOtherAddressesEdit(lngReads) = 1
                                End If

                                p_shoOwedCreditorGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OwedCreditorGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view Owed Creditors
                                    p_shoOwedCreditorGen(lngReads) = 1
                                End If

                                p_shoOwedCreditorShowNotice(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("OwedCreditorShowNotice").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view shownotice checkbox
                                    p_shoOwedCreditorShowNotice(lngReads) = 1
                                End If

                                p_shoPhoneDialerGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("PhoneDialerGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view Phone Dialer
                                    p_shoPhoneDialerGen(lngReads) = 1
                                End If

                                p_shoPhoneDialerSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("PhoneDialerSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can select a phone number
                                    p_shoPhoneDialerSelect(lngReads) = 1
                                End If

                                p_shoQuickCollectGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("QuickCollectGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view quick collect
                                    p_shoQuickCollectGen(lngReads) = 1
                                End If

                                p_shoQuickCollectSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("QuickCollectSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can make quick collect selection
                                    p_shoQuickCollectSelect(lngReads) = 1
                                End If

                                p_shoStatsGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("StatsGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view general stats
                                    p_shoStatsGen(lngReads) = 1
                                End If

                                p_shoToDoGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view ToDoo
                                    p_shoToDoGen(lngReads) = 1
                                End If

                                p_shoToDoSelect(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoSelect").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can select to do
                                    p_shoToDoSelect(lngReads) = 1
                                End If

                                p_shoToDoContractsOut(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoContractsOut").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Contracts Out
                                    p_shoToDoContractsOut(lngReads) = 1
                                End If

                                p_shoToDoExpiringAgree(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoExpiringAgree").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Expiring Agreements
                                    p_shoToDoExpiringAgree(lngReads) = 1
                                End If

                                p_shoToDoExpiringSOL(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoExpiringSOL").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Expiring Statute of Limitations
                                    p_shoToDoExpiringSOL(lngReads) = 1
                                End If

                                p_shoToDoGarnishments(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoGarnishments").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Garnishments
                                    p_shoToDoGarnishments(lngReads) = 1
                                End If

                                p_shoToDoLastDate(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoLastDate").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do statute of Last Date of Activity
                                    p_shoToDoLastDate(lngReads) = 1
                                End If

                                p_shoToDoLatePayments(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoLatePayments").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Latest Payments
                                    p_shoToDoLatePayments(lngReads) = 1
                                End If

                                p_shoExportSearchesGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ExportSearchesGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can export searches
                                    p_shoExportSearchesGen(lngReads) = 1
                                End If

                                p_shoToDoPossGarnishments(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoPossGarnishments").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Possible Garnishments
                                    p_shoToDoPossGarnishments(lngReads) = 1
                                End If

                                p_shoToDoPrintLetters(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoPrintLetters").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Letters Waiting
                                    p_shoToDoPrintLetters(lngReads) = 1
                                End If

                                p_shoToDoReviews(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoReviews").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Review checkbox
                                    p_shoToDoReviews(lngReads) = 1
                                End If

                                p_shoToDoReviewsFuture(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoReviewsFuture").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Future Reviews checkbox
                                    p_shoToDoReviewsFuture(lngReads) = 1
                                End If

                                p_shoToDoVerifyLetters(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("ToDoVerifyLetters").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see To Do Letters To Be Verified
                                    p_shoToDoVerifyLetters(lngReads) = 1
                                End If

                                ' None of the account flags affects whether the login succeeds.
                                ' The outcome rests only on the name and password comparison
                                ' further down.
                                p_shoAccChangeStatus(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccChangeStatus").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can change status
                                    p_shoAccChangeStatus(lngReads) = 1
                                End If

                                p_shoAccChangeAssign(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccChangeAssign").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can Assign
                                    p_shoAccChangeAssign(lngReads) = 1
                                End If

                                p_shoAccChangeJCPay(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccChangeJCPay").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can change ibjformation
                                    p_shoAccChangeJCPay(lngReads) = 1
                                End If

                                p_shoAccChangeJCPer(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccChangeJCPer").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can change info
                                    p_shoAccChangeJCPer(lngReads) = 1
                                End If

                                p_shoAccChangeJDPay(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccChangeJDPay").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can make judgement payments
                                    p_shoAccChangeJDPay(lngReads) = 1
                                End If

                                p_shoAccDeleteAcc(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccDeleteAcc").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can delete an account
                                    p_shoAccDeleteAcc(lngReads) = 1
                                End If

                                p_shoAccDeleteDocs(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccDeleteDocs").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can delete a document
                                    p_shoAccDeleteDocs(lngReads) = 1
                                End If

                                p_shoAccEditNotes(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccEditNotes").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can edit notes
                                    p_shoAccEditNotes(lngReads) = 1
                                End If

                                p_shoAccViewAllPay(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccViewAllPay").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view all payments
                                    p_shoAccViewAllPay(lngReads) = 1
                                End If

                                p_shoAccRemoveJD(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccRemoveJD").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can remove judgement date
                                    p_shoAccRemoveJD(lngReads) = 1
                                End If

                                p_shoAccRestoreRecords(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccRestoreRecords").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can restore an account
                                    p_shoAccRestoreRecords(lngReads) = 1
                                End If

                                p_shoAccViewJCInfo(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccViewJCInfo").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view information
                                    p_shoAccViewJCInfo(lngReads) = 1
                                End If

                                p_shoAccViewJCPay(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccViewJCPay").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view JC payments
                                    p_shoAccViewJCPay(lngReads) = 1
                                End If

                                p_shoAccViewJDPay(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccViewJDPay").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view judgement payments
                                    p_shoAccViewJDPay(lngReads) = 1
                                End If

                                p_shoAccViewRestDocs(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("AccViewRestDocs").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can view restricted documents
                                    p_shoAccViewRestDocs(lngReads) = 1
                                End If

                                ' PrefUsers and the three Menu flags are the last columns read for
                                ' the row. After them, the typed pair for this slot is fetched for
                                ' the comparison.
                                p_shoPrefGen(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("PrefGen").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see preferences
                                    p_shoPrefGen(lngReads) = 1
                                End If

                                p_shoPrefUsers(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("PrefUsers").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can set up users
                                    p_shoPrefUsers(lngReads) = 1
                                End If

                                p_shoMenuAddAcc(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("MenuAddAcc").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can add an account
                                    p_shoMenuAddAcc(lngReads) = 1
                                End If

                                p_shoMenuFind(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("MenuFind").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can use the find menu
                                    p_shoMenuFind(lngReads) = 1
                                End If

                                p_shoMenuSeeAll(lngReads) = 0
                                strWhatWhere(1) = Trim(m_recSelect1.Rows(lngCounter).Item("MenuSeeAll").ToString)
                                If UCase(strWhatWhere(1)) = "TRUE" Then  ' Can see all
                                    p_shoMenuSeeAll(lngReads) = 1
                                End If

                                ' The typed name and password of the slot being processed are
                                ' picked by slot number, and both are trimmed and upper-cased.
                                Select Case lngReads
                                    Case 1
                                        strUserName1 = Trim(UCase(TxtUserName1.Text))
                                        strUserName2 = Trim(UCase(TxtPassword1.Text))
                                    Case 2
                                        strUserName1 = Trim(UCase(TxtUserName2.Text))
                                        strUserName2 = Trim(UCase(TxtPassword2.Text))
                                    Case 3
                                        strUserName1 = Trim(UCase(TxtUserName3.Text))
                                        strUserName2 = Trim(UCase(TxtPassword3.Text))
                                    Case 4
                                        strUserName1 = Trim(UCase(TxtUserName4.Text))
                                        strUserName2 = Trim(UCase(TxtPassword4.Text))
                                    Case 5
                                        strUserName1 = Trim(UCase(TxtUserName5.Text))
                                        strUserName2 = Trim(UCase(TxtPassword5.Text))
                                End Select

                                ' Matching ignores letter case on both sides: a stored name Smith
                                ' and a typed smith both compare as SMITH, and passwords are
                                ' compared the same way. A name match alone sets shoAssignment;
                                ' only a password match as well ends the scan with success. When
                                ' two rows share a name, the first whose password also matches
                                ' wins.
                                If UCase(strUserName3) = strUserName1 Then   ' If user name is found then check password
                                    shoAssignment = 1
                                    If UCase(strUserName4) = strUserName2 Then
                                        shoStayInLoop = 1
                                    End If
                                End If
                            Loop Until lngCounter = m_recSelect1.Rows.Count - 1 Or shoStayInLoop = 1
                            ' The scan ended without a full match. shoAssignment tells whether no
                            ' row had the name or a row had it with a different password.
                            If shoStayInLoop = 0 Then   ' IF you made it through the loop without finding the name and/or password
                                m_shoStatusBar = m_shoStatusBar + 1
                                If m_shoStatusBar > m_shoBarMax Then
                                    m_shoStatusBar = 0
                                End If
                                ProgressBar1.Value = m_shoStatusBar
                                ProgressBar1.Refresh()
                                Cursor.Current = Cursors.WaitCursor
                                Application.DoEvents()
                                ' No row had the typed name. Focus goes to this slot's name box,
                                ' the panel is hidden and the method returns without touching the
                                ' other slots.
                                If shoAssignment = 0 Then
                                    MsgBox("User Name Is Invalid!", vbCritical)
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Select Case lngReads
                                        Case 1
                                            TxtUserName1.Focus()
                                        Case 2
                                            TxtUserName2.Focus()
                                        Case 3
                                            TxtUserName3.Focus()
                                        Case 4
                                            TxtUserName4.Focus()
                                        Case 5
                                            TxtUserName5.Focus()
                                    End Select
                                    Cursor.Current = Cursors.Default
                                    Me.Panel3.Visible = False
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                Else
                                    If shoUser(lngReads) = 1 Then
                                        MsgBox("User Is Already Logged In!", vbCritical)
                                        cmdOk.Enabled = True
                                        CmdCancel.Enabled = True
                                        TxtUserName1.Focus()
                                        Cursor.Current = Cursors.Default
                                        Me.Panel3.Visible = False
                                        cmdOk.Enabled = True
                                        CmdCancel.Enabled = True
                                        m_shoWhereToGo = 0
                                        Exit Sub
                                    End If
                                    ' A name matched but no password did. Focus goes to this
                                    ' slot's password box, and the name box keeps its text so only
                                    ' the password has to be retyped.
                                    MsgBox("Password Is Invalid!", vbCritical)
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    Select Case lngReads
                                        Case 1
                                            TxtPassword1.Focus()
                                        Case 2
                                            TxtPassword2.Focus()
                                        Case 3
                                            TxtPassword3.Focus()
                                        Case 4
                                            TxtPassword4.Focus()
                                        Case 5
                                            TxtPassword5.Focus()
                                    End Select
                                    Cursor.Current = Cursors.Default
                                    Me.Panel3.Visible = False
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If
                            End If

                            ' Slots 2 to 5 are then checked against RPSUsers, using the company ID
                            ' in strOnlineDB for this slot. Slot 1 does not go through this check.
                            If lngReads > 1 Then
                                If p_shoBrisanixSeeLine = 1 Then
                                    LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    Application.DoEvents()
                                End If
                                strSQL = "SELECT ActiveCustomer FROM RPSUsers"
                                strSQL = strSQL & " WHERE CompanyID = '" & strOnlineDB(lngReads) & "';"
                                CheckInternet4()
                                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                                    GetConnection4()
                                End If
                                ' m_shoUseDatabase is set again to this slot before the RPSUsers
                                ' read, and m_strWhichRead CO puts the result in m_recSelectCo,
                                ' which the test below reads.
                                m_shoUseDatabase = lngReads
                                m_strSQL = strSQL
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strWhichRead = "CO"
                                ReadDataRPS()
                                shoInactive = 0
                                ' A missing row counts as inactive, just like a False value.
                                ' False, false and FALSE all match because both sides are
                                ' upper-cased, while an empty value in an existing row leaves the
                                ' slot active.
                                If m_recSelectCo.Rows.Count > 0 Then
                                    strActive = Trim(m_recSelectCo.Rows(0).Item("ActiveCustomer").ToString)
                                    If UCase(strActive) = UCase("False") Then
                                        shoInactive = 1
                                    End If
                                End If
                                If m_recSelectCo.Rows.Count = 0 Then
                                    shoInactive = 1
                                End If
                                ' An inactive company's slot is emptied and disabled so later
                                ' attempts on this form cannot use it. The company label supplies
                                ' the name in the message, and the method returns, so the user
                                ' presses OK again for the remaining slots.
                                If shoInactive = 1 Then
                                    Me.Panel3.Visible = False
                                    Cursor.Current = Cursors.Default
                                    Select Case lngReads
                                        Case 2
                                            TxtUserName2.Text = ""
                                            TxtPassword2.Text = ""
                                            TxtUserName2.Enabled = False
                                            TxtPassword2.Enabled = False
                                            MsgBox(LblCompany2.Text & " no longer has a valid online database!", vbCritical)
                                        Case 3
                                            TxtUserName3.Text = ""
                                            TxtPassword3.Text = ""
                                            TxtUserName3.Enabled = False
                                            TxtPassword3.Enabled = False
                                            MsgBox(LblCompany3.Text & " no longer has a valid online database!", vbCritical)
                                        Case 4
                                            TxtUserName4.Text = ""
                                            TxtPassword4.Text = ""
                                            TxtUserName4.Enabled = False
                                            TxtPassword4.Enabled = False
                                            MsgBox(LblCompany4.Text & " no longer has a valid online database!", vbCritical)
                                        Case 5
                                            TxtUserName5.Text = ""
                                            TxtPassword5.Text = ""
                                            TxtUserName5.Enabled = False
                                            TxtPassword5.Enabled = False
                                            MsgBox(LblCompany5.Text & " no longer has a valid online database!", vbCritical)
                                    End Select
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    TxtUserName1.Focus()
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If
                            End If

                            ' The user's debt pools come from UserDebtPools joined to DebtPools on
                            ' both DebtPool and OnlineID, so a pool listed for the user but absent
                            ' from DebtPools for the same online ID is left out. The name used is
                            ' strUserName3, the stored name from the matching row, with its quotes
                            ' doubled.
                            strSQL = "SELECT UserDebtPools.DebtPool FROM UserDebtPools"
                            strSQL = strSQL & " INNER JOIN DebtPools ON (UserDebtPools.DebtPool = DebtPools.DebtPool) AND (UserDebtPools.OnlineID = DebtPools.OnlineID)"
                            strSQL = strSQL & " WHERE UserDebtPools.UserName = '" & Replace(strUserName3, "'", "''") & "'"
                            strSQL = strSQL & " AND UserDebtPools.OnlineID = '" & strOnlineDB(lngReads) & "';"
                            m_shoUseDatabase = lngReads
                            m_strSQL = strSQL
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strWhichRead = "5"
                            ReadData()
                            ' p_shoDebtPool holds the count and p_strDebtPool holds the names
                            ' starting at index 1. For example, two rows give p_shoDebtPool = 2,
                            ' with names at (slot, 1) and (slot, 2). With no rows, both arrays are
                            ' left as they were.
                            If m_recSelect5.Rows.Count > 0 Then
                                p_shoDebtPool(lngReads) = m_recSelect5.Rows.Count
                                For lngCounter = 0 To m_recSelect5.Rows.Count - 1
                                    p_strDebtPool(lngReads, lngCounter + 1) = Trim(m_recSelect5.Rows(lngCounter).Item("DebtPool").ToString)
                                Next lngCounter
                            End If
                        Else ' If the user trying to be logged in does not have access to the database

                            ' Reached when the Users table has no row for this online ID. Slot 1
                            ' goes on to the first-user path, and so does any slot once a RESET
                            ' has set m_shoNeedInsert; other slots are reported as not set up.
                            Dim shoCheck As Short = 0
                            If lngReads = 1 Then
                                shoCheck = 1
                            End If

                            If m_shoNeedInsert = 1 Then
                                shoCheck = 1
                            End If

                            ' The slot is dropped by blanking strOnlineDB after the message, and
                            ' the method then carries on with the next slot instead of returning.
                            ' The final pass clears the slot's online and user IDs.
                            If shoCheck = 0 Then

                                Dim strNoAccess As String = "You are not set up to access "

                                Select Case lngReads
                                    Case 1
                                        strNoAccess = strNoAccess & "your online accounts on this computer."
                                        strOnlineDB(1) = ""
                                    Case 2
                                        ' p_strOnlineName supplies the name shown for slots 2 to
                                        ' 5, while slot 1 gets a fixed phrase instead. For slot 3
                                        ' the message becomes the opening words, that name and
                                        ' accounts.
                                        strNoAccess = strNoAccess & p_strOnlineName(2)
                                        strOnlineDB(2) = ""
                                    Case 3
                                        strNoAccess = strNoAccess & p_strOnlineName(3)
                                        strOnlineDB(3) = ""
                                    Case 4
                                        strNoAccess = strNoAccess & p_strOnlineName(4)
                                        strOnlineDB(4) = ""
                                    Case 5
                                        strNoAccess = strNoAccess & p_strOnlineName(5)
                                        strOnlineDB(5) = ""
                                End Select
                                strNoAccess = strNoAccess & " accounts."

                                MsgBox(strNoAccess, vbCritical)
                            End If

                            ' The checks below always look at the slot-1 boxes, whichever slot is
                            ' being handled. Each failure empties only the offending box and
                            ' returns before anything is written.
                            If shoCheck = 1 Then    ' Creating your first RPS User

                                ' RESET cannot become a user name, because typing it in any name
                                ' box always takes the reset branch above, so such a user could
                                ' never log in.
                                If UCase(Trim(TxtUserName1.Text)) = "RESET" Then
                                    MsgBox("Invalid User Name Selected!", vbCritical)
                                    TxtUserName1.Text = ""
                                    TxtUserName1.Focus()
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If
                                ' ************************************************************************************************************
                                ' Cannot have a user name with a # or ' in it.
                                ' Also, cannot have a name beginning with  "RPS" (since the appears that this maybe some form of existing user)
                                ' ************************************************************************************************************
                                If UCase(Strings.Left(Trim(TxtUserName1.Text), 3)) = "RPS" Then
                                    MsgBox("You can not have a user name starting with 'RPS'!", MsgBoxStyle.Critical)
                                    TxtUserName1.Text = ""
                                    TxtUserName1.Focus()
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If

                                ' ************************************************************************************************************
                                ' Cannot have a user name or password with a # or ' in it.
                                ' ************************************************************************************************************
                                If InStr(TxtUserName1.Text, "'") > 0 Or InStr(TxtUserName1.Text, "#") > 0 Then
                                    MsgBox("You can not have a user name with a ( # ) or ( ' ) in it!", MsgBoxStyle.Critical)
                                    TxtUserName1.Text = ""
                                    TxtUserName1.Focus()
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If
                                ' The password gets the same quote and hash test as the name.
                                If InStr(TxtPassword1.Text, "'") > 0 Or InStr(TxtPassword1.Text, "#") > 0 Then
                                    MsgBox("You can not have a password with a ( # ) or ( ' ) in it!", MsgBoxStyle.Critical)
                                    TxtPassword1.Text = ""
                                    TxtPassword1.Focus()
                                    cmdOk.Enabled = True
                                    CmdCancel.Enabled = True
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If

                                ' The name and password for the new user come from the boxes of
                                ' the current slot.
                                Select Case lngReads
                                    Case 1
                                        strFirstName = Trim(TxtUserName1.Text)
                                        strLastName = Trim(TxtPassword1.Text)
                                    Case 2
                                        strFirstName = Trim(TxtUserName2.Text)
                                        strLastName = Trim(TxtPassword2.Text)
                                    Case 3
                                        strFirstName = Trim(TxtUserName3.Text)
                                        strLastName = Trim(TxtPassword3.Text)
                                    Case 4
                                        strFirstName = Trim(TxtUserName4.Text)
                                        strLastName = Trim(TxtPassword4.Text)
                                    Case 5
                                        strFirstName = Trim(TxtUserName5.Text)
                                        strLastName = Trim(TxtPassword5.Text)
                                End Select
                                ' A blank name becomes Admin, and that is the name the INSERT, the
                                ' debt-pool row, the settings updates and the message then use.
                                If strFirstName = "" Then
                                    strFirstName = "Admin"
                                End If

                                If p_shoBrisanixSeeLine = 1 Then
                                    LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    Application.DoEvents()
                                End If

                                ' Only slot 1 actually writes the new user. For slots 2 to 5
                                ' nothing is inserted, and the code below sets m_shoRedo and
                                ' returns.
                                If lngReads = 1 Then

                                    strSQL = "INSERT INTO Users (UserName, UserPassword,"
                                    strSQL = strSQL & " ToDoDefault, AdminGen, CourtGen, CourtAdd, CourtDelete,"
                                    strSQL = strSQL & " CourtEdit, FindGen, FindSelect, GarnisheesGen, GarnisheesAdd,"
                                    strSQL = strSQL & " GarnisheesDelete, GarnisheesEdit, ImportGen, LicensingGen, MaintenanceGen,"
                                    strSQL = strSQL & " MaintenanceSelect, SearchesGen, SearchesSelect, OtherAddressesGen, OtherAddressesAdd,"
                                    strSQL = strSQL & " OtherAddressesDelete, OtherAddressesEdit, OwedCreditorGen, OwedCreditorShowNotice, PhoneDialerGen,"
                                    strSQL = strSQL & " PhoneDialerSelect, QuickCollectGen, QuickCollectSelect, StatsGen, ToDoGen,"
                                    strSQL = strSQL & " ToDoSelect, ToDoContractsOut, ToDoExpiringAgree, ToDoExpiringSOL, ToDoGarnishments,"
                                    strSQL = strSQL & " ToDoLastDate, ToDoLatePayments, ToDoPossGarnishments, ToDoPrintLetters, ToDoReviews,"
                                    strSQL = strSQL & " ToDoReviewsFuture, ToDoVerifyLetters, AccChangeStatus, AccChangeAssign, AccChangeJCPay,"
                                    strSQL = strSQL & " AccChangeJCPer, AccChangeJDPay, AccDeleteAcc, AccDeleteDocs, AccEditNotes,"
                                    strSQL = strSQL & " AccViewAllPay, AccRemoveJD, AccRestoreRecords, AccViewJCInfo, AccViewJCPay,"
                                    strSQL = strSQL & " AccViewJDPay, AccViewRestDocs, PrefGen, PrefUsers, MenuAddAcc,"
                                    strSQL = strSQL & " MenuFind, MenuSeeAll,"
                                    strSQL = strSQL & " OnlineID"
                                    strSQL = strSQL & ") VALUES ('" & strFirstName & "', '" & strLastName & "',"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE, TRUE, TRUE, TRUE,"
                                    strSQL = strSQL & " TRUE, TRUE,"
                                    ' The new row's OnlineID is p_strCompanyID rather than the
                                    ' slot's strOnlineDB entry.
                                    strSQL = strSQL & " '" & p_strCompanyID & "');"

                                    ' The in-memory rights for the slot are set to match the new
                                    ' row. The new user is therefore signed in with full rights in
                                    ' this same pass, without the row being read back.
                                    p_strSeeType(lngReads, 1) = "7"
                                    p_strSeeType(lngReads, 2) = "2"
                                    p_strSeeType(lngReads, 3) = "7"
                                    p_shoToDoDefault(lngReads, 1) = 1
                                    p_shoToDoDefault(lngReads, 2) = 1
                                    p_shoToDoDefault(lngReads, 3) = 1
                                    p_shoToDoDefault(lngReads, 4) = 1

                                    p_shoAdminGen(lngReads) = 1
                                    p_shoCourtGen(lngReads) = 1
                                    p_shoCourtAdd(lngReads) = 1
                                    p_shoCourtDelete(lngReads) = 1
                                    p_shoCourtEdit(lngReads) = 1
                                    p_shoFindGen(lngReads) = 1
                                    p_shoFindSelect(lngReads) = 1
                                    p_shoGarnisheesGen(lngReads) = 1
                                    p_shoGarnisheesAdd(lngReads) = 1
                                    p_shoGarnisheesDelete(lngReads) = 1
                                    p_shoGarnisheesEdit(lngReads) = 1
                                    p_shoImportGen(lngReads) = 1
                                    p_shoLicensingGen(lngReads) = 1
                                    p_shoMaintenanceGen(lngReads) = 1
                                    p_shoMaintenanceSelect(lngReads) = 1
                                    p_shoSearchesGen(lngReads) = 1
                                    p_shoSearchesSelect(lngReads) = 1
                                    p_shoOtherAddressesGen(lngReads) = 1
                                    p_shoOtherAddressesAdd(lngReads) = 1
                                    p_shoOtherAddressesDelete(lngReads) = 1
                                    p_shoOtherAddressesEdit(lngReads) = 1
                                    p_shoOwedCreditorGen(lngReads) = 1
                                    p_shoOwedCreditorShowNotice(lngReads) = 1
                                    p_shoPhoneDialerGen(lngReads) = 1
                                    p_shoPhoneDialerSelect(lngReads) = 1
                                    p_shoQuickCollectGen(lngReads) = 1
                                    p_shoQuickCollectSelect(lngReads) = 1
                                    p_shoStatsGen(lngReads) = 1
                                    p_shoToDoGen(lngReads) = 1
                                    p_shoToDoSelect(lngReads) = 1
                                    p_shoToDoContractsOut(lngReads) = 1
                                    p_shoToDoExpiringAgree(lngReads) = 1
                                    p_shoToDoExpiringSOL(lngReads) = 1
                                    p_shoToDoGarnishments(lngReads) = 1
                                    p_shoToDoLastDate(lngReads) = 1
                                    p_shoToDoLatePayments(lngReads) = 1
                                    p_shoExportSearchesGen(lngReads) = 1
                                    p_shoToDoPossGarnishments(lngReads) = 1
                                    p_shoToDoPrintLetters(lngReads) = 1
                                    p_shoToDoReviews(lngReads) = 1
                                    p_shoToDoReviewsFuture(lngReads) = 1
                                    p_shoToDoVerifyLetters(lngReads) = 1
                                    p_shoAccChangeStatus(lngReads) = 1
                                    p_shoAccChangeAssign(lngReads) = 1
                                    p_shoAccChangeJCPay(lngReads) = 1
                                    p_shoAccChangeJCPer(lngReads) = 1
                                    p_shoAccChangeJDPay(lngReads) = 1
                                    p_shoAccDeleteAcc(lngReads) = 1
                                    p_shoAccDeleteDocs(lngReads) = 1
                                    p_shoAccEditNotes(lngReads) = 1
                                    p_shoAccViewAllPay(lngReads) = 1
                                    p_shoAccRemoveJD(lngReads) = 1
                                    p_shoAccRestoreRecords(lngReads) = 1
                                    p_shoAccViewJCInfo(lngReads) = 1
                                    p_shoAccViewJCPay(lngReads) = 1
                                    p_shoAccViewJDPay(lngReads) = 1
                                    p_shoAccViewRestDocs(lngReads) = 1
                                    p_shoPrefGen(lngReads) = 1
                                    p_shoPrefUsers(lngReads) = 1
                                    p_shoMenuAddAcc(lngReads) = 1
                                    p_shoMenuFind(lngReads) = 1
                                    p_shoMenuSeeAll(lngReads) = 1

                                    ' WriteOnline receives the INSERT through m_strSQL, with
                                    ' m_shoUseDatabase naming slot 1.
                                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                        GetConnection()
                                    End If
                                    m_shoUseDatabase = lngReads
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    WriteOnline()

                                    ' A debt pool named Main is attached to the new user.
                                    ' RecordStamp is the current UTC time turned into text by
                                    ' string concatenation, so its format follows the current
                                    ' culture's date and time pattern.
                                    strSQL = "INSERT INTO UserDebtPools (UserName, DebtPool, RecordStamp, OnlineID"
                                    strSQL = strSQL & ") VALUES ('" & strFirstName & "', '" & "Main" & "', '" & Now.ToUniversalTime & "', '" & p_strCompanyID & "');"

                                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                        GetConnection()
                                    End If
                                    m_shoUseDatabase = lngReads
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    ' The same UserDebtPools statement is sent through WriteMain
                                    ' and then through WriteOnline, with m_shoUseDatabase and
                                    ' m_strSQL set again before each call.
                                    WriteMain()

                                    m_shoUseDatabase = lngReads
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    WriteOnline()

                                    ' ***************************************************************************************************
                                    ' Adding the ability to create a pool the first time a database account is used
                                    ' This is only for the first time a database is used
                                    ' ***************************************************************************************************
                                    p_strDebtPool(1, 1) = "Main"

                                    ' Each block of settings updates runs in its own Try with an
                                    ' empty Catch, so an error is ignored and login continues.
                                    ' Inside the second block, an error also skips the statements
                                    ' after the one that failed.
                                    Try
                                        strSQL = "UPDATE ProgramSettings SET"
                                        strSQL = strSQL & " AssignDeleted = '" & strFirstName & "'"
                                        strSQL = strSQL & ", AssignDefault = '" & strFirstName & "';"
                                        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                            GetConnection()
                                        End If
                                        ' These updates run on m_command directly rather than
                                        ' through the m_strSQL helpers. The ProgramSettings update
                                        ' has no WHERE, so it sets AssignDeleted and AssignDefault
                                        ' on every row of that table.
                                        m_command.CommandText = strSQL
                                        m_command.ExecuteNonQuery()
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        strSQL = "UPDATE PreferencesOther SET"
                                        strSQL = strSQL & " AssignDeleted = '" & strFirstName & "'"
                                        strSQL = strSQL & ", AssignDefault = '" & strFirstName & "'"
                                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                        strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "';"
                                        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                            GetConnection()
                                        End If
                                        m_command.CommandText = strSQL
                                        m_command.ExecuteNonQuery()

                                        ' The PreferencesOther row just updated is read back
                                        ' through ReadDataMain into m_recSelect5 to get its
                                        ' RecordID. That ID is then recorded in DranoRenRI
                                        ' together with the company ID and the table name.
                                        strSQL = "SELECT RecordID FROM PreferencesOther"
                                        strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "';"
                                        m_strSQL = strSQL
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        m_strWhichRead = "5"
                                        ReadDataMain()
                                        Dim strRecord As String = ""
                                        If m_recSelect5.Rows.Count > 0 Then
                                            strRecord = Trim(m_recSelect5.Rows(0).Item("RecordID").ToString)

                                            Dim strTable As String = "PreferencesOther"

                                            ' This INSERT is built directly in m_strSQL and
                                            ' written with WriteMain. m_strErrorLine still holds
                                            ' the value set for the RecordID read.
                                            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                            m_strSQL = m_strSQL & ") VALUES ("
                                            m_strSQL = m_strSQL & "'" & strRecord & "'"
                                            m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                                            m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                                            m_strSQL = m_strSQL & ", '" & strTable & "'"
                                            m_strSQL = m_strSQL & ");"
                                            WriteMain()

                                        End If

                                    Catch ex As Exception
                                    End Try

                                End If

                                ' For slots 2 to 5 the first-user path ends here. m_shoRedo is
                                ' raised and the method returns with m_shoWhereToGo at 0, without
                                ' re-enabling the buttons.
                                If lngReads > 1 Then
                                    m_shoRedo = 1
                                    m_shoWhereToGo = 0
                                    Exit Sub
                                End If

                                ' The new name is written back to the slot's box in upper case so
                                ' the user-ID copy below picks it up. The message shows the name
                                ' and password as they were stored.
                                shoNewUser = 1
                                Select Case lngReads
                                    Case 1
                                        TxtUserName1.Text = UCase(strFirstName)
                                    Case 2
                                        TxtUserName2.Text = UCase(strFirstName)
                                    Case 3
                                        TxtUserName3.Text = UCase(strFirstName)
                                    Case 4
                                        TxtUserName4.Text = UCase(strFirstName)
                                    Case 5
                                        TxtUserName5.Text = UCase(strFirstName)
                                End Select
                                MsgBox("You have been set up with the user name '" & strFirstName & "' with the password '" & strLastName & "'. Remember this user name and password or you will not be able to get back in.", MsgBoxStyle.Information)
                            End If
                        End If

                        ' After each processed slot, the attempt is abandoned if no slot remains
                        ' active. For example, a single filled slot reported as not set up leaves
                        ' all five entries blank, and the form is closed.
                        shoActive = 0
                        For lngCounter = 1 To 5
                            If strOnlineDB(lngCounter) > "" Then
                                shoActive = 1
                            End If
                        Next lngCounter
                        If shoActive = 0 Then
                            m_shoWhereToGo = 0
                            ' Close is called with m_shoWhereToGo already 0, and the method
                            ' returns straight after, so AfterLogin is not reached.
                            Close()
                            m_shoWhereToGo = 0
                            Exit Sub
                        End If

                        Me.Panel3.Visible = False
                        ' p_strUserID gets the trimmed, upper-cased text of all five name boxes,
                        ' not only the current slot's. This repeats after each processed slot, and
                        ' the final pass then blanks the entries of dropped slots.
                        For lngCounter = 1 To 5
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            Select Case lngCounter
                                Case 1
                                    p_strUserID(lngCounter) = Trim(UCase(TxtUserName1.Text))
                                Case 2
                                    p_strUserID(lngCounter) = Trim(UCase(TxtUserName2.Text))
                                Case 3
                                    p_strUserID(lngCounter) = Trim(UCase(TxtUserName3.Text))
                                Case 4
                                    p_strUserID(lngCounter) = Trim(UCase(TxtUserName4.Text))
                                Case 5
                                    p_strUserID(lngCounter) = Trim(UCase(TxtUserName5.Text))
                            End Select
                        Next lngCounter
                    End If

                    m_shoUseDatabase = 0
                Next lngReads
            End If

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
            End If

            ' Final pass over all slots: a slot blanked in strOnlineDB loses its online ID and
            ' user ID, so only slots that passed every check keep them.
            For lngReads = 1 To 5   ' Get information about each acivated database
                If strOnlineDB(lngReads) = "" Then
                    p_strOnlineID(lngReads) = ""
                    p_strUserID(lngReads) = ""
                End If
                ' Each remaining slot reads its DocPaths row, with the online ID quote-doubled.
                ' The three paths are stored untrimmed, and when no row is found the slot's path
                ' entries keep their earlier values.
                If p_strOnlineID(lngReads) > "" Then
                    strSQL = "SELECT AttDocsPath, MergeDocsPath, NonSchDocsPath FROM DocPaths"
                    strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(lngReads), "'", "''") & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "5"
                    ReadDataMain()
                    If m_recSelect5.Rows.Count > 0 Then
                        p_strAttDocsPath(lngReads) = m_recSelect5.Rows(0).Item("AttDocsPath").ToString
                        p_strMergeDocsPath(lngReads) = m_recSelect5.Rows(0).Item("MergeDocsPath").ToString
                        p_strNonSchDocsPath(lngReads) = m_recSelect5.Rows(0).Item("NonSchDocsPath").ToString
                    End If
                End If
            Next lngReads

            ' CheckForOnlineData runs only when slot 1 is active, with p_shoDataBase set to 1 just
            ' before. On the master path slot 1 is always blank, so this step is skipped.
            If strOnlineDB(1) > "" Then
                p_shoDataBase = 1
                CheckForOnlineData()
            End If
            ' AfterLogin is reached on every path that did not return earlier, including the
            ' master path and a first-user login in slot 1.
            Call AfterLogin()

        End If ' Trim(TxtUserName1.Text) = "" And Trim(TxtUserName2.Text) = "" Then
    End Sub
End Class
