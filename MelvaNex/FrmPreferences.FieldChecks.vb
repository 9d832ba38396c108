' Handles the preferences form's user list and checks text fields when focus leaves them.
' Double-clicking a user entry takes the ID after its last '#' and, if m_shoUserChanged is set,
' offers to save the current user first. It then clears the user fields, enables the permission
' controls and loads the chosen user. The Leave handlers reject apostrophes (and '#' in the case
' number prefix), normalise dates and numbers, and raise day counts to set minimums. Most handlers
' skip their checks while m_shoFirstThrough is 0, and a rejected field is blanked and given focus
' again.
Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Private Sub lstUsers_DoubleClick(sender As Object, e As EventArgs) Handles lstUsers.DoubleClick
        Dim strText As String
        Dim strBuilder As String
        Dim strPart As String
        Dim strTitle As String
        Dim strOldUser As String
        If lstUsers.SelectedIndex > -1 Then
            cmdSaveUser.Enabled = False
            strText = lstUsers.Text
            ' The full entry text is kept because strText is cut down to the ID, while the
            ' "LoggedIn: Yes" marker is checked near the end.
            strOldUser = lstUsers.Text
' Each pass drops everything up to and including the first '#', which leaves the text after the
' last '#'. For example, "Ann#LoggedIn: Yes#42" becomes "LoggedIn: Yes#42" and then "42". An entry
' with no '#' is kept whole, because InStr returns 0 and Right takes the full length.
Top:
            strText = Microsoft.VisualBasic.Right(strText, Len(strText) - InStr(strText, "#"))
            If InStr(strText, "#") Then GoTo Top
            lstUsers.SelectedIndex = -1

            ' Double-clicking the user who is already loaded changes nothing.
            If txtUserIdNumber.Text = strText Then Exit Sub
            If m_shoUserChanged = 1 Then
                ' The flag is cleared before the prompt, so answering No discards the pending
                ' edits.
                m_shoUserChanged = 0
                strPart = Trim(txtUserName.Text)
                strBuilder = "Do you want to save changes to " & strPart & "?"
                Dim buttons As MsgBoxStyle, result As MsgBoxResult
                buttons = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
                strTitle = "Save Changes First?"
                result = MsgBox(strBuilder, buttons, strTitle)
                If result = MsgBoxResult.Yes Then
                    Cursor.Current = Cursors.WaitCursor
                    ' The list is disabled while saving, then repopulated so it shows the saved
                    ' data before the new user is loaded.
                    lstUsers.Enabled = False
                    SaveUsers()
                    m_shoUserChanged = 0
                    PopulateUsersList()
                    cmdNewUser.Enabled = True
                    lstUsers.Enabled = True
                End If
            End If

            Cursor.Current = Cursors.WaitCursor
            ' Fields are cleared before the new ID is set, so PopulateUserFields fills them for
            ' that ID.
            ClearUserFields()
            txtUserIdNumber.Text = strText
            txtUserName.Enabled = True
            txtUserPassword.Enabled = True
            cmdDeleteUser.Enabled = False
            ' Log Out stays disabled unless the original entry text shows the user as logged in.
            cmdLogOut.Enabled = False
            cmdNewUser.Enabled = True
            chkAdminGen.Enabled = True
            chkCourtGen.Enabled = True
            chkCourtAdd.Enabled = True
            chkCourtDelete.Enabled = True
            chkCourtEdit.Enabled = True
            chkFindGen.Enabled = True
            chkFindSelect.Enabled = True
            chkGarnisheesGen.Enabled = True
            chkGarnisheesAdd.Enabled = True
            chkGarnisheesDelete.Enabled = True
            chkGarnisheesEdit.Enabled = True
            chkImportGen.Enabled = True
            chkExportSearchesGen.Enabled = True
            chkLicensingGen.Enabled = True
            chkMaintenanceGen.Enabled = True
            chkMaintenanceSelect.Enabled = True
            chkSearchesGen.Enabled = True
            chkSearchesSelect.Enabled = True
            chkOtherAddressesGen.Enabled = True
            chkOtherAddressesAdd.Enabled = True
            chkOtherAddressesDelete.Enabled = True
            chkOtherAddressesEdit.Enabled = True
            chkOwedCreditorGen.Enabled = True
            chkOwedCreditorShowNotice.Enabled = True
            chkPhoneDialerGen.Enabled = True
            chkPhoneDialerSelect.Enabled = True
            chkQuickCollectGen.Enabled = True
            chkQuickCollectSelect.Enabled = True
            chkStatsGen.Enabled = True
            chkToDoGen.Enabled = True
            chkToDoSelect.Enabled = True
            chkToDoContractsOut.Enabled = True
            chkToDoExpiringAgree.Enabled = True
            chkToDoExpiringSOL.Enabled = True
            chkToDoGarnishments.Enabled = True
            chkToDoLastDate.Enabled = True
            chkToDoLatePayments.Enabled = True
            chkToDoPossGarnishments.Enabled = True
            chkToDoPrintLetters.Enabled = True
            chkToDoReviews.Enabled = True
            chkToDoReviewsFuture.Enabled = True
            chkToDoVerifyLetters.Enabled = True

            chkAccChangeStatus.Enabled = True
            chkAccChangeAssign.Enabled = True
            chkAccChangeJCPay.Enabled = True
            chkAccChangeJCPer.Enabled = True
            chkAccChangeJDPay.Enabled = True
            chkAccDeleteAcc.Enabled = True
            chkAccDeleteDocs.Enabled = True
            chkAccEditNotes.Enabled = True
            chkAccViewAllPay.Enabled = True
            chkAccRemoveJD.Enabled = True
            chkAccRestoreRecords.Enabled = True
            chkAccViewJCInfo.Enabled = True
            chkAccViewJCPay.Enabled = True
            chkAccViewJDPay.Enabled = True
            chkAccViewRestDocs.Enabled = True
            TabControl3.Enabled = True
            ' When the selected ID matches p_strUserID at index p_shoDataBase (trimmed,
            ' case-insensitive), the two preference permissions are locked. The current user
            ' therefore cannot change their own preference access.
            If UCase(Trim(txtUserIdNumber.Text)) = UCase(Trim(p_strUserID(p_shoDataBase))) Then
                chkPrefGen.Enabled = False
                chkPrefUsers.Enabled = False
            Else
                chkPrefGen.Enabled = True
                chkPrefUsers.Enabled = True
            End If
            chkMenuAddAcc.Enabled = True
            chkMenuFind.Enabled = True
            chkMenuSeeAll.Enabled = True
            If InStr(strOldUser, "LoggedIn: Yes") > 0 Then cmdLogOut.Enabled = True
            ' The user is loaded and marked as existing (m_shoUserIsNew = 0), not new.
            PopulateUserFields()
            m_shoUserIsNew = 0
        End If
        ' This runs whether or not an entry was selected.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub CasenumberPrefix_Leave(sender As Object, e As EventArgs) Handles txtColCaseNumberPrefix.Leave
        ' While m_shoFirstThrough is 0, no checks are made.
        If m_shoFirstThrough = 0 Then Exit Sub
        Dim intProblem As Short
        If InStr(sender.text, "'") > 0 Then intProblem = 1
        If InStr(sender.text, "#") > 0 Then intProblem = 1
        If intProblem = 1 Then
            MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.")
            sender.text = ""
            sender.Focus()
        Else
            ' The reserved-prefix warning only applies to text longer than four characters and
            ' does not change the text. "RPS12" triggers it; "RPS1" does not.
            If Len(sender.text) > 4 Then
                If UCase(Microsoft.VisualBasic.Left(sender.text, 3)) = "RPS" Then MsgBox("'RPS' is a reserved word and can not be used at the beginning of your case number.", MsgBoxStyle.Critical)
            End If
            ' An empty prefix defaults to "COLL". A prefix rejected for ' or # stays blank because
            ' this line is in the other branch.
            If txtColCaseNumberPrefix.Text = "" Then txtColCaseNumberPrefix.Text = "COLL"
        End If
    End Sub

    Private Sub CheckDateFields_Leave(Sender As Object, e As EventArgs) Handles txtDate.Leave
        If Sender.Text = "" Then Exit Sub
        If IsDate(Sender.Text) Then
            ' A valid date is rewritten as CDate renders it for the current culture. Blank text is
            ' allowed, and there is no m_shoFirstThrough check here.
            Sender.Text = CStr(CDate(Sender.Text))
        Else
            MsgBox(Sender.Text & " is not a valid date.")
            Sender.text = ""
            Sender.Focus()
        End If
    End Sub

    Private Sub CheckNumberFields_Leave(sender As Object, e As EventArgs) Handles txtSearch04_Days.Leave, txtSearch05_Days.Leave, txtSearch06_Days.Leave, txtSearch07_Days.Leave, txtSearch08_Days.Leave, txtSearch09_Days.Leave, txtSearch10_Days.Leave, txtSearch15_Days.Leave, txtSearch14_Days.Leave, txtSearch13_Days.Leave, txtSearch12_Days.Leave, txtSearch11_Days.Leave, txtSkipTrace_Days.Leave, txtSearch02_Days.Leave, txtSearch03_Days.Leave, txtSOL_J.Leave, txtCreditorsPercent_J.Leave, txtSOL_C.Leave, txtCreditorsPercent_C.Leave, txtMyFee_J.Leave, txtMyFee_C.Leave, txtNewAPR.Leave
        If m_shoFirstThrough = 0 Then Exit Sub
        ' Blank becomes "0" before the numeric test, so an empty field is stored as zero. A
        ' rejected entry is blanked, and leaving the field again turns it into "0".
        If sender.text = "" Then sender.text = "0"
        If Not IsNumeric(sender.Text) Then
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    Private Sub NumbersNeedingMinimums_Leave(sender As Object, e As EventArgs) Handles txtAccountClosed.Leave, txtAccountPurged.Leave, txtJDPurged.Leave, txtVerifyDays.Leave, txtExpiringAgreement.Leave, txtExpiringSOL.Leave
        Dim temp As Long
        ' Val reads the leading number and Int rounds down. "12.7abc" becomes 12, "abc" becomes 0,
        ' and "-3.5" becomes -4.
        temp = Int(Val(sender.text))
        sender.text = Trim(Str(temp))
        ' All six minimums are enforced on every call, whichever field lost focus. A field can be
        ' raised before the user ever leaves it.
        If Val(txtAccountClosed.Text) < 7 Then txtAccountClosed.Text = "7"
        If Val(txtAccountPurged.Text) < 1 Then txtAccountPurged.Text = "1"
        If Val(txtJDPurged.Text) < 8 Then txtJDPurged.Text = "8"
        If Val(txtVerifyDays.Text) < 60 Then txtVerifyDays.Text = "60"
        If Val(txtExpiringAgreement.Text) < 60 Then txtExpiringAgreement.Text = "60"
        If Val(txtExpiringSOL.Text) < 60 Then txtExpiringSOL.Text = "60"
        ' Settlement is only replaced when it is zero or not numeric; any other value, even a
        ' negative one, is kept.
        If Val(txtSettlement.Text) = 0 Then txtSettlement.Text = "100"

    End Sub

    Private Sub TextFields_Leave(Sender As Object, e As EventArgs) Handles txtPrefix.Leave, txtPostfix.Leave, txtCounty.Leave, txtCourt.Leave, txtState.Leave
        If m_shoFirstThrough = 0 Then Exit Sub
        ' Text is trimmed before checking, so a field holding only spaces becomes empty and is
        ' accepted.
        Sender.text = Trim(Sender.text)
        Dim intProblem As Short
        If Sender.Text = "" Then Exit Sub
        Dim x As String
        x = Sender.text
        If InStr(x, "'") > 0 Then intProblem = 1
        If intProblem <> 0 Then
            MsgBox("You can not use Apostrophes ( ' ) in this field.")
            Sender.text = ""
            Sender.Focus()
        End If
    End Sub

    Private Sub Passwords_Leave(Sender As Object, e As EventArgs)
        ' Rejection works as in the text fields but uses the critical icon, and the field is not
        ' trimmed.
        If InStr(Sender.Text, "'") > 0 Then
            MsgBox("You can not use Apostrophes ( ' ) in this field", MsgBoxStyle.Critical)
            Sender.Text = ""
            Sender.Focus()
        End If
    End Sub

End Class
