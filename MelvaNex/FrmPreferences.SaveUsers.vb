' Validates the user name and password typed on the preferences form, then saves that user's
' permission checkboxes either as a new row or as an update to an existing row. A duplicate-name
' check runs first, through ReadOnline, but only for a new user or a renamed one. A new user also
' gets a companion row in UserDebtPools, and DranoRenWipe is reset with one row for each entry in
' p_strOnlineUsers. The form-level flags m_shoUserIsNew, m_shoUserChanged and m_strStartName
' choose the path, and the form hands each statement to the read and write helpers through
' m_strSQL and m_strErrorLine. When the saved user is the current one (p_strUserID), the in-memory
' p_sho permission arrays are rebuilt from the checkboxes.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form
#Region "SaveUsers"
    ''' <summary>
    ''' Any failed check ends the method early, before anything is written, and leaves the form
    ''' flags and the save button as they were so the user can correct the input and save again.
    ''' </summary>
    Private Sub SaveUsers()
        ' A blank or all-space name is ignored silently: no message is shown and nothing is saved.
        If Trim(txtUserName.Text) = "" Then Exit Sub
        ' The prefix test uses the trimmed, upper-cased first three characters, so "  rpsAdmin" is
        ' rejected as well as "RPSAdmin".
        If UCase(Microsoft.VisualBasic.Left(Trim(txtUserName.Text), 3)) = "RPS" Then
            Call MsgBox("You can not have a user name starting with 'RPS'!", MsgBoxStyle.Critical)
            txtUserName.Text = ""
            txtUserName.Focus()
            Exit Sub
        End If
        ' Chr(39) is the single quote and Chr(35) is '#'. Both are refused in the name because the
        ' name is placed inside quoted literals in every statement built below.
        If InStr(txtUserName.Text, Chr(39)) > 0 Or InStr(txtUserName.Text, Chr(35)) > 0 Then
            Call MsgBox("You can not have a user name with a ( # ) or ( ' ) in it!", MsgBoxStyle.Critical)
            txtUserName.Text = ""
            txtUserName.Focus()
            Exit Sub
        End If
        ' The password is checked for the same two characters, because it too is embedded in a
        ' quoted literal in the INSERT and the UPDATE.
        If InStr(txtUserPassword.Text, Chr(39)) > 0 Or InStr(txtUserPassword.Text, Chr(35)) > 0 Then
            Call MsgBox("You can not have a password with a ( # ) or ( ' ) in it!", MsgBoxStyle.Critical)
            txtUserPassword.Text = ""
            txtUserPassword.Focus()
            Exit Sub
        End If
        Dim strWho As String
        Dim lngRow As Long
        Dim strUser As String
        Dim shoUserExists As Short
        Dim shoChangeValues As Short
        ' The wait cursor is reset to Default only at the end of the method. The duplicate-name
        ' exit below returns without restoring it.
        Cursor.Current = Cursors.WaitCursor
        shoChangeValues = 0
        ' A rename is detected only when there was a starting name (m_strStartName > "" is true
        ' for any non-empty string) and it differs ignoring case. Renaming "bob" to "BOB" does not
        ' count, so the duplicate check is skipped.
        If UCase(m_strStartName) <> UCase(txtUserName.Text) And m_strStartName > "" Then shoChangeValues = 1
        ' An unchanged existing user skips the lookup. Without this guard, an existing user would
        ' always match their own row and could never be saved.
        If m_shoUserIsNew = 1 Or shoChangeValues = 1 Then
            'make sure hes not the same as an existing user
            strWho = "SELECT UserName FROM Users"
            ' The lookup is limited to rows for the current database's OnlineID, picked from
            ' p_strOnlineID by the index p_shoDataBase.
            strWho = strWho & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            ' Rows with WipeRow set to True are excluded. A NULL WipeRow counts as live, so the
            ' name of a wiped user can be reused.
            strWho = strWho & " AND (WipeRow = False OR WipeRow IS NULL);"
            ' m_strSQL, m_strErrorLine and m_strWhichRead are the inputs ReadOnline reads. All
            ' three must be set before the call.
            m_strSQL = strWho
            ' Captures the source line number of this statement through a StackFrame built with
            ' file info. The number is 0 when no debug symbols are available.
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            ' "1" selects m_recSelect1 as the table that receives the result, and that table is
            ' the one scanned below.
            m_strWhichRead = "1"
            Call ReadOnline()
            If m_recSelect1.Rows.Count > 0 Then
                For lngRow = 0 To m_recSelect1.Rows.Count - 1
                    ' Each stored name is trimmed and compared case-insensitively, so a stored "
                    ' Bob " matches a typed "bob".
                    strUser = Trim(m_recSelect1.Rows(CInt(lngRow))("UserName").ToString)
                    ' shoUserExists is never reset to 0 inside the loop, so one match among any
                    ' number of rows marks the name as taken.
                    If UCase(strUser) = UCase(Trim(txtUserName.Text)) Then shoUserExists = 1
                Next
            End If
            ' Unlike the validation exits, the typed name is kept here so the user can edit it
            ' rather than retype it.
            If shoUserExists = 1 Then
                Call MsgBox("User already exists. You need to rename this user.", MsgBoxStyle.Critical)
                txtUserName.Focus()
                Exit Sub
            End If
        End If
        Dim lngWho As Long
        Dim shoGo As Short
        ' m_shoUserIsNew = 1 means the form is holding an unsaved new user. The separate test for
        ' 0 further down handles edits, and any other value skips both branches.
        If m_shoUserIsNew = 1 Then
            'dont forget to add all the fields as new fields come in a gen tab or select!
            strWho = "INSERT INTO Users ("
            strWho = strWho & "UserName, UserPassword, LoggedIn,"
            strWho = strWho & " AdminGen, CourtGen, CourtAdd, CourtDelete, CourtEdit, FindGen,"
            strWho = strWho & " FindSelect, GarnisheesGen, GarnisheesAdd, GarnisheesDelete, GarnisheesEdit,"
            strWho = strWho & " ImportGen, ExportSearchesGen, LicensingGen, MaintenanceGen, MaintenanceSelect, SearchesGen,"
            strWho = strWho & " SearchesSelect, OtherAddressesGen, OtherAddressesAdd, OtherAddressesDelete,"
            strWho = strWho & " OtherAddressesEdit, OwedCreditorGen, OwedCreditorShowNotice, PhoneDialerGen, PhoneDialerSelect,"
            strWho = strWho & " QuickCollectGen, QuickCollectSelect, StatsGen, ToDoGen,"
            strWho = strWho & " ToDoSelect, ToDoContractsOut, ToDoExpiringAgree, ToDoExpiringSOL,"
            strWho = strWho & " ToDoGarnishments, ToDoLastDate, ToDoLatePayments, ToDoPossGarnishments,"
            strWho = strWho & " ToDoPrintLetters, ToDoReviews, ToDoReviewsFuture, ToDoVerifyLetters,"
            strWho = strWho & " AccChangeStatus, AccChangeAssign, AccChangeJCPay, AccChangeJCPer, AccChangeJDPay,"
            strWho = strWho & " AccDeleteAcc, AccDeleteDocs, AccEditNotes, AccViewAllPay, AccRemoveJD,"
            strWho = strWho & " AccRestoreRecords, AccViewJCInfo, AccViewJCPay, AccViewJDPay, AccViewRestDocs,"
            strWho = strWho & " PrefGen, PrefUsers, MenuAddAcc, MenuFind, MenuSeeAll,"
            strWho = strWho & " RecordStamp, CurrentSigned, SignOutTime, OnlineID"
            strWho = strWho & ") VALUES ("
            ' Each value is appended in the same order as the column list above. Adding a column
            ' means adding its value at the matching position, or every later value lands in the
            ' wrong column.
            strWho = strWho & "'" & Trim(txtUserName.Text) & "'"
            strWho = strWho & ", '" & Trim(txtUserPassword.Text) & "'"
            ' A new user always starts with LoggedIn set to the literal 'No'.
            strWho = strWho & ", 'No'"
            ' Concatenating a Boolean writes the text True or False unquoted, so the permission
            ' columns receive boolean literals, matching the False literal used in the lookup
            ' above.
            strWho = strWho & ", " & chkAdminGen.Checked
            strWho = strWho & ", " & chkCourtGen.Checked
            strWho = strWho & ", " & chkCourtAdd.Checked
            strWho = strWho & ", " & chkCourtDelete.Checked
            strWho = strWho & ", " & chkCourtEdit.Checked
            strWho = strWho & ", " & chkFindGen.Checked
            strWho = strWho & ", " & chkFindSelect.Checked
            strWho = strWho & ", " & chkGarnisheesGen.Checked
            strWho = strWho & ", " & chkGarnisheesAdd.Checked
            strWho = strWho & ", " & chkGarnisheesDelete.Checked
            strWho = strWho & ", " & chkGarnisheesEdit.Checked
            strWho = strWho & ", " & chkImportGen.Checked
            strWho = strWho & ", " & chkExportSearchesGen.Checked
            strWho = strWho & ", " & chkLicensingGen.Checked
            strWho = strWho & ", " & chkMaintenanceGen.Checked
            strWho = strWho & ", " & chkMaintenanceSelect.Checked
            strWho = strWho & ", " & chkSearchesGen.Checked
            strWho = strWho & ", " & chkSearchesSelect.Checked
            strWho = strWho & ", " & chkOtherAddressesGen.Checked
            strWho = strWho & ", " & chkOtherAddressesAdd.Checked
            strWho = strWho & ", " & chkOtherAddressesDelete.Checked
            strWho = strWho & ", " & chkOtherAddressesEdit.Checked
            strWho = strWho & ", " & chkOwedCreditorGen.Checked
            strWho = strWho & ", " & chkOwedCreditorShowNotice.Checked
            strWho = strWho & ", " & chkPhoneDialerGen.Checked
            strWho = strWho & ", " & chkPhoneDialerSelect.Checked
            strWho = strWho & ", " & chkQuickCollectGen.Checked
            strWho = strWho & ", " & chkQuickCollectSelect.Checked
            strWho = strWho & ", " & chkStatsGen.Checked
            strWho = strWho & ", " & chkToDoGen.Checked
            strWho = strWho & ", " & chkToDoSelect.Checked
            strWho = strWho & ", " & chkToDoContractsOut.Checked
            strWho = strWho & ", " & chkToDoExpiringAgree.Checked
            strWho = strWho & ", " & chkToDoExpiringSOL.Checked
            strWho = strWho & ", " & chkToDoGarnishments.Checked
            strWho = strWho & ", " & chkToDoLastDate.Checked
            strWho = strWho & ", " & chkToDoLatePayments.Checked
            strWho = strWho & ", " & chkToDoPossGarnishments.Checked
            strWho = strWho & ", " & chkToDoPrintLetters.Checked
            strWho = strWho & ", " & chkToDoReviews.Checked
            strWho = strWho & ", " & chkToDoReviewsFuture.Checked
            strWho = strWho & ", " & chkToDoVerifyLetters.Checked
            strWho = strWho & ", " & chkAccChangeStatus.Checked
            strWho = strWho & ", " & chkAccChangeAssign.Checked
            strWho = strWho & ", " & chkAccChangeJCPay.Checked
            strWho = strWho & ", " & chkAccChangeJCPer.Checked
            strWho = strWho & ", " & chkAccChangeJDPay.Checked
            strWho = strWho & ", " & chkAccDeleteAcc.Checked
            strWho = strWho & ", " & chkAccDeleteDocs.Checked
            strWho = strWho & ", " & chkAccEditNotes.Checked
            strWho = strWho & ", " & chkAccViewAllPay.Checked
            strWho = strWho & ", " & chkAccRemoveJD.Checked
            strWho = strWho & ", " & chkAccRestoreRecords.Checked
            strWho = strWho & ", " & chkAccViewJCInfo.Checked
            strWho = strWho & ", " & chkAccViewJCPay.Checked
            strWho = strWho & ", " & chkAccViewJDPay.Checked
            strWho = strWho & ", " & chkAccViewRestDocs.Checked
            strWho = strWho & ", " & chkPrefGen.Checked
            strWho = strWho & ", " & chkPrefUsers.Checked
            strWho = strWho & ", " & chkMenuAddAcc.Checked
            strWho = strWho & ", " & chkMenuFind.Checked
            strWho = strWho & ", " & chkMenuSeeAll.Checked
            ' RecordStamp, CurrentSigned and SignOutTime all get the current UTC time, converted
            ' to text by the default string conversion and wrapped in quotes.
            strWho = strWho & ", '" & Now.ToUniversalTime & "'"
            strWho = strWho & ", '" & Now.ToUniversalTime & "'"
            strWho = strWho & ", '" & Now.ToUniversalTime & "'"
            ' The OnlineID value ties the new row to the current database, the same key the
            ' duplicate check filtered on.
            strWho = strWho & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strWho
            ' The Users row is written with WriteOnline, while the statements that follow use
            ' WriteData.
            Call WriteOnline()
            ' Every new user gets one UserDebtPools row for the pool 'Main', keyed by the same
            ' trimmed name used for the Users row.
            strWho = "INSERT INTO UserDebtPools ("
            strWho = strWho & "UserName, DebtPool, RecordStamp, OnlineID"
            strWho = strWho & ") VALUES ("
            strWho = strWho & "'" & Trim(txtUserName.Text) & "'"
            strWho = strWho & ", 'Main'"
            strWho = strWho & ", '" & Now.ToUniversalTime & "'"
            strWho = strWho & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strWho
            Call WriteData()
            ' Only untagged DranoRenWipe rows for this OnlineID are removed, meaning rows where
            ' Tagged is empty or NULL. Tagged rows survive and the loop below adds fresh rows next
            ' to them.
            strWho = "DELETE FROM DranoRenWipe"
            strWho = strWho & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strWho = strWho & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strWho
            Call WriteData()
            ' The list of online users is 1-based and its length is read from p_shoOnlineUsers. If
            ' that count is 0, the loop adds no rows, leaving only the tagged rows that were kept.
            For lngWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                strWho = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                strWho = strWho & ") VALUES ("
                strWho = strWho & "'" & p_strOnlineID(p_shoDataBase) & "'"
                ' Each row pairs the current OnlineID with one entry from p_strOnlineUsers for the
                ' same database index. With 3 online users, for example, three rows are inserted.
                strWho = strWho & ", '" & p_strOnlineUsers(p_shoDataBase, lngWho) & "'"
                strWho = strWho & ");"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strWho
                Call WriteData()
            Next
        End If
        ' This branch also runs for a renamed user. Only then has the duplicate check above been
        ' passed, and it also renames the row, because UserName is set from the text box.
        If m_shoUserIsNew = 0 Then
            'dont forget to add all the fields as new fields come in a gen tab or select!
            strWho = "UPDATE Users SET"
            ' LoggedIn, CurrentSigned and SignOutTime are not touched by an update; only the name,
            ' password, permissions and RecordStamp change.
            strWho = strWho & " UserName = '" & Trim(txtUserName.Text) & "'"
            strWho = strWho & ", UserPassword = '" & Trim(txtUserPassword.Text) & "'"
            ' The SET order does not matter here, unlike in the INSERT, but each permission still
            ' needs both a column name and its checkbox.
            strWho = strWho & ", AdminGen = " & chkAdminGen.Checked
            strWho = strWho & ", CourtGen = " & chkCourtGen.Checked
            strWho = strWho & ", CourtAdd = " & chkCourtAdd.Checked
            strWho = strWho & ", CourtDelete = " & chkCourtDelete.Checked
            strWho = strWho & ", CourtEdit = " & chkCourtEdit.Checked
            strWho = strWho & ", FindGen = " & chkFindGen.Checked
            strWho = strWho & ", FindSelect = " & chkFindSelect.Checked
            strWho = strWho & ", GarnisheesGen = " & chkGarnisheesGen.Checked
            strWho = strWho & ", GarnisheesAdd = " & chkGarnisheesAdd.Checked
            strWho = strWho & ", GarnisheesDelete = " & chkGarnisheesDelete.Checked
            strWho = strWho & ", GarnisheesEdit = " & chkGarnisheesEdit.Checked
            strWho = strWho & ", ImportGen = " & chkImportGen.Checked
            strWho = strWho & ", ExportSearchesGen = " & chkExportSearchesGen.Checked
            strWho = strWho & ", LicensingGen = " & chkLicensingGen.Checked
            strWho = strWho & ", MaintenanceGen = " & chkMaintenanceGen.Checked
            strWho = strWho & ", MaintenanceSelect = " & chkMaintenanceSelect.Checked
            strWho = strWho & ", SearchesGen = " & chkSearchesGen.Checked
            strWho = strWho & ", SearchesSelect = " & chkSearchesSelect.Checked
            strWho = strWho & ", OtherAddressesGen = " & chkOtherAddressesGen.Checked
            strWho = strWho & ", OtherAddressesAdd = " & chkOtherAddressesAdd.Checked
            strWho = strWho & ", OtherAddressesDelete = " & chkOtherAddressesDelete.Checked
            strWho = strWho & ", OtherAddressesEdit = " & chkOtherAddressesEdit.Checked
            strWho = strWho & ", OwedCreditorGen = " & chkOwedCreditorGen.Checked
            strWho = strWho & ", OwedCreditorShowNotice = " & chkOwedCreditorShowNotice.Checked
            strWho = strWho & ", PhoneDialerGen = " & chkPhoneDialerGen.Checked
            strWho = strWho & ", PhoneDialerSelect = " & chkPhoneDialerSelect.Checked
            strWho = strWho & ", QuickCollectGen = " & chkQuickCollectGen.Checked
            strWho = strWho & ", QuickCollectSelect = " & chkQuickCollectSelect.Checked
            strWho = strWho & ", StatsGen = " & chkStatsGen.Checked
            strWho = strWho & ", ToDoGen = " & chkToDoGen.Checked
            strWho = strWho & ", ToDoSelect = " & chkToDoSelect.Checked
            strWho = strWho & ", ToDoContractsOut = " & chkToDoContractsOut.Checked
            strWho = strWho & ", ToDoExpiringAgree = " & chkToDoExpiringAgree.Checked
            strWho = strWho & ", ToDoExpiringSOL = " & chkToDoExpiringSOL.Checked
            strWho = strWho & ", ToDoGarnishments = " & chkToDoGarnishments.Checked
            strWho = strWho & ", ToDoLastDate = " & chkToDoLastDate.Checked
            strWho = strWho & ", ToDoLatePayments = " & chkToDoLatePayments.Checked
            strWho = strWho & ", ToDoPossGarnishments = " & chkToDoPossGarnishments.Checked
            strWho = strWho & ", ToDoPrintLetters = " & chkToDoPrintLetters.Checked
            strWho = strWho & ", ToDoReviews = " & chkToDoReviews.Checked
            strWho = strWho & ", ToDoReviewsFuture = " & chkToDoReviewsFuture.Checked
            strWho = strWho & ", ToDoVerifyLetters = " & chkToDoVerifyLetters.Checked
            strWho = strWho & ", AccChangeStatus = " & chkAccChangeStatus.Checked
            strWho = strWho & ", AccChangeAssign = " & chkAccChangeAssign.Checked
            strWho = strWho & ", AccChangeJCPay = " & chkAccChangeJCPay.Checked
            strWho = strWho & ", AccChangeJCPer = " & chkAccChangeJCPer.Checked
            strWho = strWho & ", AccChangeJDPay = " & chkAccChangeJDPay.Checked
            strWho = strWho & ", AccDeleteAcc = " & chkAccDeleteAcc.Checked
            strWho = strWho & ", AccDeleteDocs = " & chkAccDeleteDocs.Checked
            strWho = strWho & ", AccEditNotes = " & chkAccEditNotes.Checked
            strWho = strWho & ", AccViewAllPay = " & chkAccViewAllPay.Checked
            strWho = strWho & ", AccRemoveJD = " & chkAccRemoveJD.Checked
            strWho = strWho & ", AccRestoreRecords = " & chkAccRestoreRecords.Checked
            strWho = strWho & ", AccViewJCInfo = " & chkAccViewJCInfo.Checked
            strWho = strWho & ", AccViewJCPay = " & chkAccViewJCPay.Checked
            strWho = strWho & ", AccViewJDPay = " & chkAccViewJDPay.Checked
            strWho = strWho & ", AccViewRestDocs = " & chkAccViewRestDocs.Checked
            strWho = strWho & ", PrefGen = " & chkPrefGen.Checked
            strWho = strWho & ", PrefUsers = " & chkPrefUsers.Checked
            strWho = strWho & ", MenuAddAcc = " & chkMenuAddAcc.Checked
            strWho = strWho & ", MenuFind = " & chkMenuFind.Checked
            strWho = strWho & ", MenuSeeAll = " & chkMenuSeeAll.Checked
            ' RecordStamp is the only timestamp refreshed on an update, again as UTC time text.
            strWho = strWho & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' The row is located by matching UserName against the trimmed text of txtUserIdNumber,
            ' together with the current OnlineID below, not by the txtUserName value being
            ' written.
            strWho = strWho & " WHERE UserName = '" & Trim(txtUserIdNumber.Text) & "'"
            strWho = strWho & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strWho
            ' The update goes through WriteOnline, the same writer the new-user INSERT into Users
            ' used.
            Call WriteOnline()
        End If
        'update the user screen permits array for myself!
        If UCase(Trim(txtUserName.Text)) = UCase(p_strUserID(p_shoDataBase)) Then
            ' The permission arrays are indexed by database, so only the slot for the current
            ' database (p_shoDataBase) is rebuilt.
            lngWho = p_shoDataBase
            ' Every flag is cleared first and then set to 1 only for checked boxes, so an
            ' unchecked box always ends up as 0. For example, unchecking Court Edit leaves
            ' p_shoCourtEdit at 0 with no explicit assignment.
            p_shoAdminGen(lngWho) = 0
            p_shoCourtGen(lngWho) = 0
            p_shoCourtAdd(lngWho) = 0
            p_shoCourtDelete(lngWho) = 0
            p_shoCourtEdit(lngWho) = 0
            p_shoFindGen(lngWho) = 0
            p_shoFindSelect(lngWho) = 0
            p_shoGarnisheesGen(lngWho) = 0
            p_shoGarnisheesAdd(lngWho) = 0
            p_shoGarnisheesDelete(lngWho) = 0
            p_shoGarnisheesEdit(lngWho) = 0
            p_shoImportGen(lngWho) = 0
            p_shoLicensingGen(lngWho) = 0
            p_shoMaintenanceGen(lngWho) = 0
            p_shoMaintenanceSelect(lngWho) = 0
            p_shoSearchesGen(lngWho) = 0
            p_shoSearchesSelect(lngWho) = 0
            p_shoOtherAddressesGen(lngWho) = 0
            p_shoOtherAddressesAdd(lngWho) = 0
            p_shoOtherAddressesDelete(lngWho) = 0
            p_shoOtherAddressesEdit(lngWho) = 0
            p_shoOwedCreditorGen(lngWho) = 0
            p_shoOwedCreditorShowNotice(lngWho) = 0
            p_shoPhoneDialerGen(lngWho) = 0
            p_shoPhoneDialerSelect(lngWho) = 0
            p_shoQuickCollectGen(lngWho) = 0
            p_shoQuickCollectSelect(lngWho) = 0
            p_shoStatsGen(lngWho) = 0
            p_shoToDoGen(lngWho) = 0
            p_shoToDoSelect(lngWho) = 0
            p_shoToDoContractsOut(lngWho) = 0
            p_shoToDoExpiringAgree(lngWho) = 0
            p_shoToDoExpiringSOL(lngWho) = 0
            p_shoToDoGarnishments(lngWho) = 0
            p_shoToDoLastDate(lngWho) = 0
            p_shoToDoLatePayments(lngWho) = 0
            p_shoExportSearchesGen(lngWho) = 0
            p_shoToDoPossGarnishments(lngWho) = 0
            p_shoToDoPrintLetters(lngWho) = 0
            p_shoToDoReviews(lngWho) = 0
            p_shoToDoReviewsFuture(lngWho) = 0
            p_shoToDoVerifyLetters(lngWho) = 0
            p_shoAccChangeStatus(lngWho) = 0
            p_shoAccChangeAssign(lngWho) = 0
            p_shoAccChangeJCPay(lngWho) = 0
            p_shoAccChangeJCPer(lngWho) = 0
            p_shoAccChangeJDPay(lngWho) = 0
            p_shoAccDeleteAcc(lngWho) = 0
            p_shoAccDeleteDocs(lngWho) = 0
            p_shoAccEditNotes(lngWho) = 0
            p_shoAccViewAllPay(lngWho) = 0
            p_shoAccRemoveJD(lngWho) = 0
            p_shoAccRestoreRecords(lngWho) = 0
            p_shoAccViewJCInfo(lngWho) = 0
            p_shoAccViewJCPay(lngWho) = 0
            p_shoAccViewJDPay(lngWho) = 0
            p_shoAccViewRestDocs(lngWho) = 0
            p_shoPrefGen(lngWho) = 0
            p_shoPrefUsers(lngWho) = 0
            p_shoMenuAddAcc(lngWho) = 0
            p_shoMenuFind(lngWho) = 0
            p_shoMenuSeeAll(lngWho) = 0
            'now retally
            If chkAdminGen.Checked = True Then p_shoAdminGen(lngWho) = 1
            If chkCourtGen.Checked = True Then p_shoCourtGen(lngWho) = 1
            If chkCourtAdd.Checked = True Then p_shoCourtAdd(lngWho) = 1
            If chkCourtDelete.Checked = True Then p_shoCourtDelete(lngWho) = 1
            If chkCourtEdit.Checked = True Then p_shoCourtEdit(lngWho) = 1
            If chkFindGen.Checked = True Then p_shoFindGen(lngWho) = 1
            If chkFindSelect.Checked = True Then p_shoFindSelect(lngWho) = 1
            If chkGarnisheesGen.Checked = True Then p_shoGarnisheesGen(lngWho) = 1
            If chkGarnisheesAdd.Checked = True Then p_shoGarnisheesAdd(lngWho) = 1
            If chkGarnisheesDelete.Checked = True Then p_shoGarnisheesDelete(lngWho) = 1
            If chkGarnisheesEdit.Checked = True Then p_shoGarnisheesEdit(lngWho) = 1
            If chkImportGen.Checked = True Then p_shoImportGen(lngWho) = 1
            If chkExportSearchesGen.Checked = True Then p_shoExportSearchesGen(lngWho) = 1
            If chkLicensingGen.Checked = True Then p_shoLicensingGen(lngWho) = 1
            If chkMaintenanceGen.Checked = True Then p_shoMaintenanceGen(lngWho) = 1
            If chkMaintenanceSelect.Checked = True Then p_shoMaintenanceSelect(lngWho) = 1
            If chkSearchesGen.Checked = True Then p_shoSearchesGen(lngWho) = 1
            If chkSearchesSelect.Checked = True Then p_shoSearchesSelect(lngWho) = 1
            If chkOtherAddressesGen.Checked = True Then p_shoOtherAddressesGen(lngWho) = 1
            If chkOtherAddressesAdd.Checked = True Then p_shoOtherAddressesAdd(lngWho) = 1
            If chkOtherAddressesDelete.Checked = True Then p_shoOtherAddressesDelete(lngWho) = 1
            If chkOtherAddressesEdit.Checked = True Then p_shoOtherAddressesEdit(lngWho) = 1
            If chkOwedCreditorGen.Checked = True Then p_shoOwedCreditorGen(lngWho) = 1
            If chkOwedCreditorShowNotice.Checked = True Then p_shoOwedCreditorShowNotice(lngWho) = 1
            If chkPhoneDialerGen.Checked = True Then p_shoPhoneDialerGen(lngWho) = 1
            If chkPhoneDialerSelect.Checked = True Then p_shoPhoneDialerSelect(lngWho) = 1
            If chkQuickCollectGen.Checked = True Then p_shoQuickCollectGen(lngWho) = 1
            If chkQuickCollectSelect.Checked = True Then p_shoQuickCollectSelect(lngWho) = 1
            If chkStatsGen.Checked = True Then p_shoStatsGen(lngWho) = 1
            If chkToDoGen.Checked = True Then p_shoToDoGen(lngWho) = 1
            If chkToDoSelect.Checked = True Then p_shoToDoSelect(lngWho) = 1
            If chkToDoContractsOut.Checked = True Then p_shoToDoContractsOut(lngWho) = 1
            If chkToDoExpiringAgree.Checked = True Then p_shoToDoExpiringAgree(lngWho) = 1
            If chkToDoExpiringSOL.Checked = True Then p_shoToDoExpiringSOL(lngWho) = 1
            If chkToDoGarnishments.Checked = True Then p_shoToDoGarnishments(lngWho) = 1
            If chkToDoLastDate.Checked = True Then p_shoToDoLastDate(lngWho) = 1
            If chkToDoLatePayments.Checked = True Then p_shoToDoLatePayments(lngWho) = 1
            If chkExportSearchesGen.Checked = True Then p_shoExportSearchesGen(lngWho) = 1
            If chkToDoPossGarnishments.Checked = True Then p_shoToDoPossGarnishments(lngWho) = 1
            If chkToDoPrintLetters.Checked = True Then p_shoToDoPrintLetters(lngWho) = 1
            If chkToDoReviews.Checked = True Then p_shoToDoReviews(lngWho) = 1
            If chkToDoReviewsFuture.Checked = True Then p_shoToDoReviewsFuture(lngWho) = 1
            If chkToDoVerifyLetters.Checked = True Then p_shoToDoVerifyLetters(lngWho) = 1
            If chkAccChangeStatus.Checked = True Then p_shoAccChangeStatus(lngWho) = 1
            If chkAccChangeAssign.Checked = True Then p_shoAccChangeAssign(lngWho) = 1
            If chkAccChangeJCPay.Checked = True Then p_shoAccChangeJCPay(lngWho) = 1
            If chkAccChangeJCPer.Checked = True Then p_shoAccChangeJCPer(lngWho) = 1
            If chkAccChangeJDPay.Checked = True Then p_shoAccChangeJDPay(lngWho) = 1
            If chkAccDeleteAcc.Checked = True Then p_shoAccDeleteAcc(lngWho) = 1
            If chkAccDeleteDocs.Checked = True Then p_shoAccDeleteDocs(lngWho) = 1
            If chkAccEditNotes.Checked = True Then p_shoAccEditNotes(lngWho) = 1
            If chkAccViewAllPay.Checked = True Then p_shoAccViewAllPay(lngWho) = 1
            If chkAccRemoveJD.Checked = True Then p_shoAccRemoveJD(lngWho) = 1
            If chkAccRestoreRecords.Checked = True Then p_shoAccRestoreRecords(lngWho) = 1
            If chkAccViewJCInfo.Checked = True Then p_shoAccViewJCInfo(lngWho) = 1
            If chkAccViewJCPay.Checked = True Then p_shoAccViewJCPay(lngWho) = 1
            If chkAccViewJDPay.Checked = True Then p_shoAccViewJDPay(lngWho) = 1
            If chkAccViewRestDocs.Checked = True Then p_shoAccViewRestDocs(lngWho) = 1
            If chkPrefGen.Checked = True Then p_shoPrefGen(lngWho) = 1
            If chkPrefUsers.Checked = True Then p_shoPrefUsers(lngWho) = 1
            If chkMenuAddAcc.Checked = True Then p_shoMenuAddAcc(lngWho) = 1
            If chkMenuFind.Checked = True Then p_shoMenuFind(lngWho) = 1
            If chkMenuSeeAll.Checked = True Then p_shoMenuSeeAll(lngWho) = 1
        End If
        ' Once saved, the form treats the user as existing and unchanged, so a second save goes
        ' down the UPDATE path rather than inserting again.
        m_shoUserIsNew = 0
        m_shoUserChanged = 0
        ' The save button stays disabled until m_shoUserChanged marks a new edit elsewhere on the
        ' form.
        cmdSaveUser.Enabled = False
        ' The cursor is restored only on this normal completion path.
        Cursor.Current = Cursors.Default

    End Sub
#End Region
End Class
