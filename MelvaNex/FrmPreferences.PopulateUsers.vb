' Loads user and state APR data into the preferences form's controls. Each method builds SQL into
' m_strSQL, stores its own source line in m_strErrorLine for error messages, sets m_strWhichRead
' to "1", then calls a read routine and reads the rows back from m_strSelect1's table,
' m_recSelect1. Those fields must be set before the read call, which depends on them. m_recSelect1
' is shared, so its rows have to be used before another read into it replaces them. All three
' queries keep only rows for the current database's OnlineID whose WipeRow is not true.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads one user's name, password and permission flags into the form, taking the user name
    ''' typed in txtUserIdNumber as the key. If no row matches, every text box and check box keeps
    ''' whatever it showed before.
    ''' </summary>
    Private Sub PopulateUserFields()

        Dim strLine As String
        strLine = "SELECT Users.* FROM Users"
        ' Doubling each single quote keeps a name that contains an apostrophe inside the SQL
        ' literal, so O'Neil is sent as O''Neil.
        strLine = strLine & " WHERE UserName = '" & Replace(txtUserIdNumber.Text, "'", "''") & "'" 'ADDED 2/27/2021
        ' A NULL WipeRow counts as not wiped, so only rows explicitly set to True are left out.
        strLine = strLine & " AND (WipeRow = False OR WipeRow IS NULL)" ' 1/29/2021
        strLine = strLine & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strLine
        ' GetFileLineNumber gives the line of this statement when debug symbols are present and 0
        ' otherwise. The read routines put it into their failure message.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Key "1" makes the read fill m_recSelect1, which is the table the code below reads.
        m_strWhichRead = "1"
        ReadOnline()

        If m_recSelect1.Rows.Count > 0 Then

            Dim strTemp As String

            ' Only the first row is used when several rows share the same user name and OnlineID.
            strTemp = Trim(m_recSelect1.Rows(0)("UserName").ToString)
            ' A non-empty string always sorts after "", so this test only skips blank values. A
            ' blank name or password leaves the text box unchanged rather than clearing it.
            If strTemp > "" Then txtUserName.Text = strTemp

            strTemp = Trim(m_recSelect1.Rows(0)("UserPassword").ToString)
            If strTemp > "" Then txtUserPassword.Text = strTemp

            ' Every flag below follows the same pattern: uncheck the box, then check it only when
            ' the column's text is "true" in any letter case. A Boolean True gives "True" and
            ' checks the box. A NULL gives "" and a numeric 1 or -1 gives "1" or "-1", so all
            ' three leave the box unchecked.
            chkAdminGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AdminGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkAdminGen.Checked = True

            chkCourtGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("CourtGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkCourtGen.Checked = True

            chkCourtAdd.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("CourtAdd").ToString)
            If UCase(strTemp) = "TRUE" Then chkCourtAdd.Checked = True

            chkCourtDelete.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("CourtDelete").ToString)
            If UCase(strTemp) = "TRUE" Then chkCourtDelete.Checked = True

            chkCourtEdit.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("CourtEdit").ToString)
            If UCase(strTemp) = "TRUE" Then chkCourtEdit.Checked = True

            chkFindGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("FindGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkFindGen.Checked = True

            chkFindSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("FindSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkFindSelect.Checked = True

            chkGarnisheesGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("GarnisheesGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkGarnisheesGen.Checked = True

            chkGarnisheesAdd.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("GarnisheesAdd").ToString)
            If UCase(strTemp) = "TRUE" Then chkGarnisheesAdd.Checked = True

            chkGarnisheesDelete.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("GarnisheesDelete").ToString)
            If UCase(strTemp) = "TRUE" Then chkGarnisheesDelete.Checked = True

            chkGarnisheesEdit.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("GarnisheesEdit").ToString)
            If UCase(strTemp) = "TRUE" Then chkGarnisheesEdit.Checked = True

            chkImportGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ImportGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkImportGen.Checked = True

            chkExportSearchesGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ExportSearchesGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkExportSearchesGen.Checked = True

            chkLicensingGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("LicensingGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkLicensingGen.Checked = True

            chkMaintenanceGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("MaintenanceGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkMaintenanceGen.Checked = True

            chkMaintenanceSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("MaintenanceSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkMaintenanceSelect.Checked = True

            chkSearchesGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("SearchesGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkSearchesGen.Checked = True

            chkSearchesSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("SearchesSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkSearchesSelect.Checked = True

            chkOtherAddressesGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OtherAddressesGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkOtherAddressesGen.Checked = True

            chkOtherAddressesAdd.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OtherAddressesAdd").ToString)
            If UCase(strTemp) = "TRUE" Then chkOtherAddressesAdd.Checked = True

            chkOtherAddressesDelete.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OtherAddressesDelete").ToString)
            If UCase(strTemp) = "TRUE" Then chkOtherAddressesDelete.Checked = True

            chkOtherAddressesEdit.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OtherAddressesEdit").ToString)
            If UCase(strTemp) = "TRUE" Then chkOtherAddressesEdit.Checked = True

            chkOwedCreditorGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OwedCreditorGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkOwedCreditorGen.Checked = True

            chkOwedCreditorShowNotice.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("OwedCreditorShowNotice").ToString)
            If UCase(strTemp) = "TRUE" Then chkOwedCreditorShowNotice.Checked = True

            chkPhoneDialerGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("PhoneDialerGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkPhoneDialerGen.Checked = True

            chkPhoneDialerSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("PhoneDialerSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkPhoneDialerSelect.Checked = True

            chkQuickCollectGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("QuickCollectGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkQuickCollectGen.Checked = True

            chkQuickCollectSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("QuickCollectSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkQuickCollectSelect.Checked = True

            chkStatsGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("StatsGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkStatsGen.Checked = True

            chkToDoGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoGen.Checked = True

            chkToDoSelect.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoSelect").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoSelect.Checked = True

            chkToDoContractsOut.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoContractsOut").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoContractsOut.Checked = True

            chkToDoExpiringAgree.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoExpiringAgree").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoExpiringAgree.Checked = True

            chkToDoExpiringSOL.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoExpiringSOL").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoExpiringSOL.Checked = True

            chkToDoGarnishments.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoGarnishments").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoGarnishments.Checked = True

            chkToDoLastDate.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoLastDate").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoLastDate.Checked = True

            chkToDoLatePayments.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoLatePayments").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoLatePayments.Checked = True

            chkToDoPossGarnishments.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoPossGarnishments").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoPossGarnishments.Checked = True

            chkToDoPrintLetters.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoPrintLetters").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoPrintLetters.Checked = True

            chkToDoReviews.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoReviews").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoReviews.Checked = True

            chkToDoReviewsFuture.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoReviewsFuture").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoReviewsFuture.Checked = True

            chkToDoVerifyLetters.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("ToDoVerifyLetters").ToString)
            If UCase(strTemp) = "TRUE" Then chkToDoVerifyLetters.Checked = True

            chkAccChangeStatus.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccChangeStatus").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccChangeStatus.Checked = True

            chkAccChangeAssign.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccChangeAssign").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccChangeAssign.Checked = True

            chkAccChangeJCPay.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccChangeJCPay").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccChangeJCPay.Checked = True

            chkAccChangeJCPer.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccChangeJCPer").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccChangeJCPer.Checked = True

            chkAccChangeJDPay.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccChangeJDPay").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccChangeJDPay.Checked = True

            chkAccDeleteAcc.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccDeleteAcc").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccDeleteAcc.Checked = True

            chkAccDeleteDocs.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccDeleteDocs").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccDeleteDocs.Checked = True

            chkAccEditNotes.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccEditNotes").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccEditNotes.Checked = True

            chkAccViewAllPay.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccViewAllPay").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccViewAllPay.Checked = True

            chkAccRemoveJD.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccRemoveJD").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccRemoveJD.Checked = True

            chkAccRestoreRecords.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccRestoreRecords").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccRestoreRecords.Checked = True

            chkAccViewJCInfo.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccViewJCInfo").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccViewJCInfo.Checked = True

            chkAccViewJCPay.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccViewJCPay").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccViewJCPay.Checked = True

            chkAccViewJDPay.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccViewJDPay").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccViewJDPay.Checked = True

            chkAccViewRestDocs.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("AccViewRestDocs").ToString)
            If UCase(strTemp) = "TRUE" Then chkAccViewRestDocs.Checked = True

            chkPrefGen.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("PrefGen").ToString)
            If UCase(strTemp) = "TRUE" Then chkPrefGen.Checked = True

            chkPrefUsers.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("PrefUsers").ToString)
            If UCase(strTemp) = "TRUE" Then chkPrefUsers.Checked = True

            'MENU OPTIONS
            chkMenuAddAcc.Checked = False
            ' The menu flags follow the same rule as the permissions above.
            strTemp = Trim(m_recSelect1.Rows(0)("MenuAddAcc").ToString)
            If UCase(strTemp) = "TRUE" Then chkMenuAddAcc.Checked = True

            chkMenuFind.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("MenuFind").ToString)
            If UCase(strTemp) = "TRUE" Then chkMenuFind.Checked = True

            chkMenuSeeAll.Checked = False
            strTemp = Trim(m_recSelect1.Rows(0)("MenuSeeAll").ToString)
            If UCase(strTemp) = "TRUE" Then chkMenuSeeAll.Checked = True

            ' This runs after every field is loaded, so the values just read count as unchanged
            ' and Save starts disabled.
            m_shoUserChanged = 0
            cmdSaveUser.Enabled = False

            ' The names are compared ignoring case. When the loaded user matches m_strUserId,
            ' renaming, log out and delete are turned off for that record. This method never turns
            ' them back on.
            If UCase(m_strUserId) = UCase(txtUserName.Text) Then
                txtUserName.Enabled = False
                cmdLogOut.Enabled = False
                cmdDeleteUser.Enabled = False
            End If

            ' Holds the name exactly as loaded, before any edit made in the form.
            m_strStartName = txtUserName.Text

        End If

    End Sub
    ''' <summary>
    ''' Fills lstUsers with one formatted line per user and fills lstAssignDeleted and
    ''' lstAssignDefault with the bare user names. Unlike PopulateUserFields, the query has no user
    ''' name filter, so it returns every active user of the current OnlineID.
    ''' </summary>
    Private Sub PopulateUsersList()

        ' The wait cursor shows during the database read and is set back to Default at the end of
        ' the method.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim strTemp As String
        Dim strUser, strPass, strLoggedIn As String
        Dim lngIndex As Long

        ' All three lists are cleared before the read, so they end up empty when no rows come
        ' back.
        lstUsers.Items.Clear()

        lstAssignDeleted.Items.Clear()
        lstAssignDefault.Items.Clear()

        Dim strLine As String
        strLine = "SELECT UserName, UserPassword, LoggedIn FROM Users"
        strLine = strLine & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strLine = strLine & " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strSQL = strLine
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadOnline()


        If m_recSelect1.Rows.Count > 0 Then

            For lngIndex = 0 To m_recSelect1.Rows.Count - 1

                ' strUser and strInitial both keep the trimmed name. strTemp is then reused to
                ' build the display line.
                strTemp = Trim(m_recSelect1.Rows(lngIndex)("UserName").ToString)
                strUser = strTemp

                Dim strInitial As String
                strInitial = strTemp

                strPass = Trim(m_recSelect1.Rows(lngIndex)("UserPassword").ToString)

                ' A NULL LoggedIn gives an empty string, so the line shows "LoggedIn: " with
                ' nothing after it.
                strLoggedIn = Trim(m_recSelect1.Rows(lngIndex)("LoggedIn").ToString)
                strLoggedIn = "LoggedIn: " & strLoggedIn

                strTemp = strTemp & Space(20)
                ' The name is padded and then cut to 18 characters, so the LoggedIn text always
                ' starts at column 19. For example, "ann" becomes "ann" followed by 15 spaces and
                ' then "LoggedIn: True". A 25-character name loses its last 7 characters here, but
                ' it stays whole in the hidden part added after it.
                strTemp = Strings.Left(strTemp, 18) & strLoggedIn
                'The lines below are not added to the visible list, so the double-click can
                'use them as hidden sub-items to assign the values to the columns.
                strTemp = strTemp & Space(100) & "#" & strPass
                ' strPass has to go first. Because of the weird  issue 
                'of the last character in the string not being captured by VB
                strTemp = strTemp & Space(100) & "#" & strInitial
                'Don't delete this comment, because the stupid VB control
                'deletes the last intentional character of the string, for 
                'strings less than 100 characters long.  Apparently it
                'recognizes the Space as an unintentional end-of-line character.

                If p_shoPrefUsers(p_shoDataBase) = 1 Then
                    ' lstUsers gets entries only when p_shoPrefUsers for the current database is
                    ' 1. Otherwise it stays empty, while the two assignment lists are still
                    ' filled.
                    lstUsers.Items.Add(strTemp)

                End If
                ' The assignment lists get the bare trimmed name for every row, with none of the
                ' padding or hidden fields.
                lstAssignDeleted.Items.Add(strUser)
                lstAssignDefault.Items.Add(strUser)

            Next lngIndex

        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills lstHistory with one fixed-width line per StateAPRHistory row. Each line has four
    ''' columns: start date, entered date, new APR and state name. Unlike the other two methods,
    ''' this one reads through ReadData.
    ''' </summary>
    Private Sub PopulateStateAPRHistory()

        Dim lngIndex As Long
        Dim strState, strTemp, strBegin, strEnter, strNewAPR As String

        Dim strLine As String
        strLine = "SELECT StateAPRHistory.* FROM StateAPRHistory"
        strLine = strLine & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strLine = strLine & " AND (WipeRow = False OR WipeRow IS NULL)"
        ' ORDER BY defaults to ascending, so the oldest start date is listed first.
        strLine = strLine & " ORDER BY StartDate;"
        m_strSQL = strLine
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ' ReadData clears m_recSelect1 before filling it and resets m_strWhichRead and
        ' m_shoUseDatabase afterwards.
        ReadData()

        ' The list is cleared after the read and before the loop, so a result with no rows leaves
        ' it empty.
        lstHistory.Items.Clear()

        If m_recSelect1.Rows.Count > 0 Then

            For lngIndex = 0 To m_recSelect1.Rows.Count - 1

                ' CDate parses the column text, and assigning the result to a String formats it
                ' again as a date in the current culture. StartDate and EnteredDate must therefore
                ' hold parseable dates, because CDate cannot convert the empty text that a NULL
                ' gives.
                strBegin = CDate(Trim(m_recSelect1.Rows(lngIndex)("StartDate").ToString))
                strEnter = CDate(Trim(m_recSelect1.Rows(lngIndex)("EnteredDate").ToString))
                strNewAPR = Trim(m_recSelect1.Rows(lngIndex)("NewAPR").ToString)

                ' With m_shoStateNumber 0, each row shows its own StateName. With 1 to 4, every
                ' row shows the same text from the matching text box. Any other value leaves
                ' strState unchanged: 30 blanks on the first row, and after that the previous
                ' row's padded name.
                Select Case m_shoStateNumber

                    Case 0
                        strState = Trim(m_recSelect1.Rows(lngIndex)("StateName").ToString)

                    Case 1
                        strState = txtState1.Text

                    Case 2
                        strState = txtState2.Text

                    Case 3
                        strState = txtState3.Text

                    Case 4
                        strState = txtState4.Text

                End Select

                ' Each field is padded and then cut to a fixed width, so values longer than the
                ' width are truncated. For example, an APR of "12.5" becomes "12.5" plus 11
                ' spaces.
                strBegin = strBegin & Space(15)
                strBegin = Strings.Left(strBegin, 15)

                strEnter = strEnter & Space(15)
                strEnter = Strings.Left(strEnter, 15)

                strNewAPR = strNewAPR & Space(15)
                strNewAPR = Strings.Left(strNewAPR, 15)

                ' The state column is 30 wide, so each line is 75 characters. The columns line up
                ' only in a fixed-width font.
                strState = strState & Space(30)
                strState = Strings.Left(strState, 30)

                strTemp = strBegin & strEnter & strNewAPR & strState
                lstHistory.Items.Add(strTemp)

            Next lngIndex

        End If

    End Sub

End Class
