' Handles the closing of the preferences form by choosing where control goes next and, on the main
' path, writing the session's state to the database before closing the start-up form. If
' p_shoHasInternet4 is 0, the start-up form closes at once and nothing is written. If the form was
' opened from the Letters screen, the Letters form is shown instead. Otherwise five UPDATE
' statements run in a fixed order: clear ToApps.WhichScreen, record the screen and list in
' FromApps, then copy the shared permission arrays into three permissions tables. Each write
' reopens m_ConnectionW when needed, sets m_strSQL and m_strErrorLine, then calls WriteDataW with
' no arguments.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Private Sub frmPreferences_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        ' When this flag is 0, the start-up form is closed and the handler returns before any
        ' database work, so neither FromApps nor the permissions tables are updated on this path.
        If p_shoHasInternet4 = 0 Then
            FrmStartUp.Close()
            Exit Sub
        End If
        'was this button clicked from within the Letters screen?
        If m_shoGoLetters = 1 Then
            ' The flag is cleared before the Letters form is shown, so a later close of this form
            ' takes the normal path unless the flag is set to 1 again. This branch also skips all
            ' writes and does not close FrmStartUp.
            m_shoGoLetters = 0
            FrmLetters.Show()
            Exit Sub
        End If
        ' The form is hidden before the database writes, so the user no longer sees it while the
        ' five statements run.
        Me.Hide()
        Me.WindowState = Not Me.ShowInTaskbar
        ' This screen name is stored in pw_strFromScreen by the FromApps update below, so it must
        ' be set before that statement is built.
        p_strFromScreen = "preferences"
        ' There is no WHERE clause, so every row in ToApps gets an empty WhichScreen.
        Dim strSQL As String = "UPDATE ToApps SET WhichScreen = '';"
        ' The connection is reopened only when it is Closed or Broken. Any other state, such as
        ' Open, is used as it is. The same check comes before each of the five writes.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' StackFrame(True) requests file information, and GetFileLineNumber returns the line of
        ' this statement in the current frame. It returns 0 when no debug symbols are available.
        ' The value is kept in m_strErrorLine next to m_strSQL for the write that follows.
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        ' WriteDataW takes no arguments. Both shared fields are assigned just before each call, so
        ' every write depends on them being set in this order.
        WriteDataW()
        ' Single quotes in p_strLastList are doubled so the value stays one SQL string literal.
        ' For example, O'Neil becomes 'O''Neil'. p_shoNeedAccountCount is converted with CStr and
        ' trimmed. SendHome and NeedPermissions are written as the quoted text '1', while InStats
        ' is written unquoted as False.
        strSQL = "UPDATE FromApps SET" & " pw_strFromScreen = '" & p_strFromScreen & "'" & ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'" & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'" & ", SendHome = " & "'" & "1" & "'" & ", InStats = " & "False" & ", NeedPermissions = " & "'" & "1" & "'" & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataW()
        ' The first column is written outside the loops without a leading comma. Every later
        ' column is added with a ", " prefix, which keeps the SET list well formed. That is why
        ' the AdminGen loop below starts at 2 rather than 1.
        strSQL = "UPDATE ToFromAppsPermissions1 SET" & " pw_shoAdminGen1s = '" & Trim(CStr(p_shoAdminGen(1))) & "'"
        Dim lonCount As Long
        For lonCount = 2 To 5
            ' Column names are the permission name, the index and a trailing "s". For example,
            ' lonCount = 3 with p_shoAdminGen(3) = 1 adds ", pw_shoAdminGen3s = '1'". Trim turns
            ' the Long into the text 3, and every value is written as a quoted string.
            strSQL = strSQL & ", pw_shoAdminGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAdminGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            ' Each permission array is read at indexes 1 to 5 only, so index 0 is never written.
            ' An array with an upper bound below 5 would throw when the loop reaches the missing
            ' index.
            strSQL = strSQL & ", pw_shoCourtGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoCourtGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoCourtAdd" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoCourtAdd(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoCourtDelete" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoCourtDelete(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoCourtEdit" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoCourtEdit(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoFindGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoFindGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoFindSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoFindSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoGarnisheesGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesAdd" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoGarnisheesAdd(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesDelete" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoGarnisheesDelete(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesEdit" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoGarnisheesEdit(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoImportGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoImportGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoLicensingGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoLicensingGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoMaintenanceGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoMaintenanceGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoMaintenanceSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoMaintenanceSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoSearchesGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoSearchesGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoSearchesSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoSearchesSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOtherAddressesGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesAdd" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOtherAddressesAdd(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesDelete" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOtherAddressesDelete(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesEdit" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOtherAddressesEdit(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoOwedCreditorGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOwedCreditorGen(CInt(lonCount)))) & "'"
        Next lonCount
        ' The statement ends by setting ToFrom to the literal 'From' and a semicolon. Like the
        ' others, it has no WHERE clause, so every row of ToFromAppsPermissions1 receives these
        ' values.
        strSQL = strSQL & ", ToFrom = '" & "From" & "'" & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        ' Table 1 is written here, before table 2's statement is built. strSQL is then reassigned
        ' rather than appended to, so nothing from this statement carries into the next.
        WriteDataW()
        ' Table 2 follows the same pattern. The first AccChangeStatus column is written here, and
        ' its loop covers indexes 2 to 5, so each array still contributes columns 1 through 5.
        strSQL = "UPDATE ToFromAppsPermissions2 SET" & " pw_shoAccChangeStatus1s = '" & Trim(CStr(p_shoAccChangeStatus(1))) & "'"
        For lonCount = 2 To 5
            strSQL = strSQL & ", pw_shoAccChangeStatus" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccChangeStatus(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeAssign" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccChangeAssign(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJCPay" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccChangeJCPay(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJCPer" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccChangeJCPer(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJDPay" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccChangeJDPay(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccDeleteAcc" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccDeleteAcc(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccDeleteDocs" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccDeleteDocs(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccEditNotes" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccEditNotes(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewAllPay" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccViewAllPay(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccRemoveJD" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccRemoveJD(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccRestoreRecords" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccRestoreRecords(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJCInfo" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccViewJCInfo(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJCPay" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccViewJCPay(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJDPay" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccViewJDPay(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewRestDocs" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoAccViewRestDocs(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            ' The preference arrays p_shoPrefGen and p_shoPrefUsers are stored in the same table
            ' as the account and menu permissions. Their columns follow the same pattern, such as
            ' pw_shoPrefUsers2s for index 2.
            strSQL = strSQL & ", pw_shoPrefGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoPrefGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoPrefUsers" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoPrefUsers(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoMenuAddAcc" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoMenuAddAcc(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoMenuFind" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoMenuFind(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoMenuSeeAll" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoMenuSeeAll(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoPhoneDialerGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoPhoneDialerGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoPhoneDialerSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoPhoneDialerSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoQuickCollectGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoQuickCollectGen(CInt(lonCount)))) & "'"
        Next lonCount
        ' The same ToFrom = 'From' ending and semicolon are appended as for table 1.
        strSQL = strSQL & ", ToFrom = '" & "From" & "'" & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        ' Writes the table 2 statement. Writes happen strictly in sequence, so table 1 has been
        ' written before this call, whatever the outcome of that write.
        WriteDataW()
        ' Table 3 starts with the first OwedCreditorShowNotice column and loops from 2, which
        ' gives the same comma handling as the two tables before it.
        strSQL = "UPDATE ToFromAppsPermissions3 SET" & " pw_shoOwedCreditorShowNotice1s = '" & Trim(CStr(p_shoOwedCreditorShowNotice(1))) & "'"
        For lonCount = 2 To 5
            strSQL = strSQL & ", pw_shoOwedCreditorShowNotice" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoOwedCreditorShowNotice(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoContractsOut" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoContractsOut(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoExpiringAgree" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoExpiringAgree(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoExpiringSOL" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoExpiringSOL(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoGarnishments" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoGarnishments(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoLastDate" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoLastDate(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoLatePayments" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoLatePayments(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoExportSearchesGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoExportSearchesGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoPrintLetters" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoPrintLetters(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoPossGarnishments" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoPossGarnishments(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoQuickCollectSelect" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoQuickCollectSelect(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoStatsGen" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoStatsGen(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoVerifyLetters" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoVerifyLetters(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoReviewsFuture" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoReviewsFuture(CInt(lonCount)))) & "'"
        Next lonCount
        For lonCount = 1 To 5
            strSQL = strSQL & ", pw_shoToDoReviews" & Trim(lonCount) & "s = '" & Trim(CStr(p_shoToDoReviews(CInt(lonCount)))) & "'"
        Next lonCount
        ' The same ToFrom = 'From' ending and semicolon are appended as for the other two tables.
        strSQL = strSQL & ", ToFrom = '" & "From" & "'" & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        ' This is the last of the five writes. The connection check, line capture and shared-field
        ' assignment before it are the same as for the earlier statements.
        WriteDataW()
        ' Connections are closed only after the last write has been issued. Moving this call
        ' earlier would leave later writes to reopen m_ConnectionW through the Closed check.
        CloseConnections()
        ' The start-up form is closed on this path and on the path where p_shoHasInternet4 is 0,
        ' but not on the Letters path.
        FrmStartUp.Close()
    End Sub
End Class
