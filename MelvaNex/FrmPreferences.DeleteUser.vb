' Deletes the user selected in lstUsers and moves that user's work to another user. After a
' confirmation prompt, and a check that the user is not named in either assignment label, it locks
' the form, deletes the user's Users and UserDebtPools rows, then reassigns or clears the user's
' name in DebtorLetters, Judgment, Payment1 and the WhoOpened columns of five more tables. Each
' statement is built as text, stored in m_strSQL with m_strErrorLine, and run through WriteData,
' WriteOnline or, for selects, ReadData, which fills m_recSelectP1 when m_strWhichRead is "P1".
' For every record it reassigns, it replaces the untagged DranoRenRI rows with one row per entry
' in p_strOnlineUsers. ProgressBar1 tracks the fixed steps and ProgressBar2 tracks each per-record
' loop.
Partial Public Class FrmPreferences
    Inherits Form

    ''' <summary>
    ''' Runs entirely on the UI thread, so the Application.DoEvents calls between steps are what let
    ''' the panel and progress bars repaint during the long run of SQL statements.
    ''' </summary>
    Private Sub cmdDeleteUser_Click(sender As Object, e As EventArgs) Handles cmdDeleteUser.Click
        ' The normal path resets the cursor at the end of the handler, but the two Exit Sub
        ' returns leave before that reset and before any control is disabled.
        Cursor.Current = Cursors.WaitCursor

        Dim strMessage As String
        Dim strTitle As String
        Dim styleButtons As MsgBoxStyle
        Dim lngAnswer As MsgBoxResult
        Dim strUseName As String
        Dim strUseID As String
        Dim strAssign As String
        Dim shoChar As Short
        Dim strAssignName As String
        Dim lngTemp As Long
        Dim lngActive As Long
        Dim strValue As String
        Dim shoRow As Short
        Dim strSQL As String
        Dim shoWho As Short
        Dim strIDNumber As String
        Dim strWhichTable As String

        ' With nothing selected, the handler skips straight to the restore block at the end, which
        ' re-enables buttons that were never disabled.
        If lstUsers.SelectedIndex > -1 Then

            ' The ID is whatever follows the last "#" in the list text, for example "Smith
            ' #4#112" becomes "4#112" and then "112". With no "#" at all, InStr returns 0, Right
            ' keeps the whole string and the loop stops after one pass.
            strUseID = lstUsers.Text
            Do
                strUseID = Microsoft.VisualBasic.Right(strUseID, Len(strUseID) - InStr(strUseID, "#"))
            Loop While InStr(strUseID, "#") <> 0

            ' The display name is the first 15 characters of the list text with spaces trimmed, so
            ' a name longer than 15 characters is cut short here and later compared and matched in
            ' its shortened form.
            strUseName = Trim(Microsoft.VisualBasic.Left(lstUsers.Text, 15))
            strMessage = "Do you want to delete:  " & strUseName & " ?"
            ' DefaultButton2 makes No the default, so pressing Enter cancels the delete. Only an
            ' explicit Yes gets past the check below.
            styleButtons = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
            strTitle = "Delete User?"
            lngAnswer = MsgBox(strMessage, styleButtons, strTitle)
            If lngAnswer = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Compares the untrimmed label text as written. The trimmed, upper-cased comparisons
            ' further down only matter for labels that differ from the name in case or surrounding
            ' spaces.
            If strUseName = lblAssignDefault.Text Or strUseName = lblAssignDeleted.Text Then
                MsgBox("You can not Delete this user until you change who is assigned unassigned accounts or who gets accounts from deleted users!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Locks the form so no save, navigation or second delete can start while DoEvents
            ' keeps processing input during the work. cmdDeleteUser, cmdLogOut, cmdSave1 and
            ' TabControl3 are not re-enabled by the restore block at the end.
            cmdDeleteUser.Enabled = False
            cmdLogOut.Enabled = False
            cmdEnter.Enabled = False
            cmdCloseIndy.Enabled = False
            CmdSave.Enabled = False
            cmdSave1.Enabled = False
            cmdCreditorsWith.Enabled = False
            cmdCreditorsWithOut.Enabled = False
            CmdCancel.Enabled = False
            cmdGoLetters.Enabled = False
            cmdSaveGoLetters.Enabled = False
            TabControl3.Enabled = False

            ' Panel46 holds the progress display and is raised above the other controls so it
            ' stays visible while the tabs are disabled.
            Panel46.BringToFront()
            Panel46.Visible = True
            ' The fixed steps below advance ProgressBar1 22 times in total, so it ends at 22 of
            ' this maximum of 27 and never exceeds it.
            ProgressBar1.Maximum = 27
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ProgressBar2.Visible = True
            Application.DoEvents()

            ' Compares the raw ID with the user currently loaded in the edit fields. This must
            ' happen before the ID is quote-doubled, or a name containing a quote would no longer
            ' match.
            If txtUserIdNumber.Text = strUseID Then
                txtUserName.Enabled = False
                txtUserPassword.Enabled = False
                chkAdminGen.Enabled = False
                chkCourtGen.Enabled = False
                chkCourtAdd.Enabled = False
                chkCourtDelete.Enabled = False
                chkCourtEdit.Enabled = False
                chkFindGen.Enabled = False
                chkFindSelect.Enabled = False
                chkGarnisheesGen.Enabled = False
                chkGarnisheesAdd.Enabled = False
                chkGarnisheesDelete.Enabled = False
                chkGarnisheesEdit.Enabled = False
                chkImportGen.Enabled = False
                chkExportSearchesGen.Enabled = False
                chkLicensingGen.Enabled = False
                chkMaintenanceGen.Enabled = False
                chkMaintenanceSelect.Enabled = False
                chkSearchesGen.Enabled = False
                chkSearchesSelect.Enabled = False
                chkOtherAddressesGen.Enabled = False
                chkOtherAddressesAdd.Enabled = False
                chkOtherAddressesDelete.Enabled = False
                chkOtherAddressesEdit.Enabled = False
                chkOwedCreditorGen.Enabled = False
                chkOwedCreditorShowNotice.Enabled = False
                chkPhoneDialerGen.Enabled = False
                chkPhoneDialerSelect.Enabled = False
                chkQuickCollectGen.Enabled = False
                chkQuickCollectSelect.Enabled = False
                chkStatsGen.Enabled = False
                chkToDoGen.Enabled = False
                chkToDoSelect.Enabled = False
                chkToDoContractsOut.Enabled = False
                chkToDoExpiringAgree.Enabled = False
                chkToDoExpiringSOL.Enabled = False
                chkToDoGarnishments.Enabled = False
                chkToDoLastDate.Enabled = False
                chkToDoLatePayments.Enabled = False
                chkToDoPossGarnishments.Enabled = False
                chkToDoPrintLetters.Enabled = False
                chkToDoReviews.Enabled = False
                chkToDoReviewsFuture.Enabled = False
                chkToDoVerifyLetters.Enabled = False
                chkAccChangeStatus.Enabled = False
                chkAccChangeAssign.Enabled = False
                chkAccChangeJCPay.Enabled = False
                chkAccChangeJCPer.Enabled = False
                chkAccChangeJDPay.Enabled = False
                chkAccDeleteAcc.Enabled = False
                chkAccDeleteDocs.Enabled = False
                chkAccEditNotes.Enabled = False
                chkAccViewAllPay.Enabled = False
                chkAccRemoveJD.Enabled = False
                chkAccRestoreRecords.Enabled = False
                chkAccViewJCInfo.Enabled = False
                chkAccViewJCPay.Enabled = False
                chkAccViewJDPay.Enabled = False
                chkAccViewRestDocs.Enabled = False
                chkPrefGen.Enabled = False
                chkPrefUsers.Enabled = False
                chkMenuAddAcc.Enabled = False
                chkMenuFind.Enabled = False
                chkMenuSeeAll.Enabled = False
                ' ClearUserFields empties the editor for the user being deleted. shoChar = 1
                ' records this case so m_shoUserChanged can be reset after the deletes finish.
                ClearUserFields()
                cmdSaveUser.Enabled = False
                shoChar = 1
            End If

            ' Doubles each single quote so the ID stays inside the SQL string literals built
            ' below, for example O'Day becomes O''Day.
            strUseID = Replace(strUseID, "'", "''")

            ' shoRow starts at 0 and counts the completed fixed steps that drive ProgressBar1.
            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' The UserName column is matched against the ID taken from after the "#", not against
            ' the display name. Rows with WipeRow set to True are left alone.
            strSQL = "DELETE FROM Users WHERE UserName = '" & strUseID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
            ' Stores the source line number of this statement in m_strErrorLine before the SQL is
            ' run. It comes from the debug symbols and is 0 when none are available.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' Runs through WriteData, not WriteOnline as the Users delete does. The check that
            ' follows depends on m_lngReturn, which this call sets.
            strSQL = "DELETE FROM UserDebtPools WHERE UserName = '" & strUseID & "'"
            strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' m_lngReturn comes from the UserDebtPools delete just above. Only when that delete
            ' removed rows are the untagged DranoRenWipe entries replaced by one per online user;
            ' tagged entries are kept.
            If m_lngReturn > 0 Then
                strSQL = "DELETE FROM DranoRenWipe"
                strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteData()
                ' Adds one row per online-user slot, numbered 1 to p_shoOnlineUsers. A count of 0
                ' leaves DranoRenWipe with only its tagged rows.
                For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    ' User names are quote-doubled here because they come from p_strOnlineUsers
                    ' and were not prepared in advance.
                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoWho), "'", "''") & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Next
            End If

            ' strAssign is the user who receives the deleted user's records. If it is the user
            ' being deleted, it becomes empty, so the updates below write '' into the assignment
            ' columns.
            strAssign = Trim(lblAssignDeleted.Text)
            If UCase(strAssign) = UCase(strUseName) Then
                strAssign = ""
                lblAssignDeleted.Text = ""
            End If
            ' Blanks the default-assignment label when it names the deleted user, with the
            ' comparison ignoring case and outer spaces.
            If UCase(strUseName) = UCase(Trim(lblAssignDefault.Text)) Then
                lblAssignDefault.Text = ""
            End If

            ' Doubles each quote by hand, which gives the same result as Replace. For example,
            ' O'Hara is copied character by character to O''Hara. A name with no quote skips the
            ' loop.
            If InStr(strAssign, "'") > 0 Then
                strAssignName = ""
                For lngTemp = 1 To Len(strAssign)
                    strValue = Mid(strAssign, lngTemp, 1)
                    If strValue = "'" Then
                        strAssignName = strAssignName & "'"
                    End If
                    strAssignName = strAssignName & strValue
                Next
                strAssign = strAssignName
            End If

            ' Quote-doubled only after both label comparisons, which need the name as displayed.
            strUseName = Replace(strUseName, "'", "''")

            ' Collects the deleted user's letters into m_recSelectP1 before any update, so their
            ' IDs are still known after WhoAssigned is rewritten. Letters flagged NeedDelete are
            ' skipped.
            strSQL = "SELECT RecordID FROM DebtorLetters"
            strSQL = strSQL & " WHERE WhoAssigned = '" & strUseName & "'"
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "P1"
            ReadData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' ProgressBar2 is reset to the row count, so one tick equals one record. Each later
            ' loop sets its own maximum.
            If m_recSelectP1.Rows.Count > 0 Then
                ProgressBar2.Maximum = m_recSelectP1.Rows.Count
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                For lngActive = 0 To m_recSelectP1.Rows.Count - 1
                    ProgressBar2.Value = lngActive + 1
                    Application.DoEvents()
                    ' RecordID is trimmed and quote-doubled before going into the UPDATE, DELETE
                    ' and INSERT statements.
                    strIDNumber = Replace(Trim(m_recSelectP1.Rows(lngActive).Item("RecordID").ToString), "'", "''")

                    ' Letters are updated one at a time by RecordID rather than with one UPDATE
                    ' filtered by WhoAssigned. RecordStamp gets the current UTC time converted to
                    ' text in the default date format.
                    strSQL = "UPDATE DebtorLetters SET WhoAssigned = '" & strAssign & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE RecordID = '" & strIDNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    strWhichTable = "DebtorLetters"
                    ' Replaces this record's untagged DranoRenRI rows with a fresh set, one per
                    ' online user. Tagged rows are kept, so a record can end up with both old
                    ' tagged rows and new ones.
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strIDNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strIDNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoWho), "'", "''") & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteData()
                    Next
                Next
            End If

            ' Runs before the Judgment updates because it matches the user in WhoAssigned,
            ' WhoOpened or any of the ten review slots. After the updates, none of those columns
            ' would still hold the name.
            strSQL = "SELECT AccountNumber FROM Judgment"
            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND (WhoAssigned = '" & strUseName & "'"
            strSQL = strSQL & " OR WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned1 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned2 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned3 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned4 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned5 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned6 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned7 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned8 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned9 = '" & strUseName & "'"
            strSQL = strSQL & " OR ReviewAssigned10 = '" & strUseName & "');"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "P1"
            ReadData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' Unlike the review-slot updates below, this update does not set RecordStamp.
            strSQL = "UPDATE Judgment SET WhoAssigned = '" & strAssign & "'"
            strSQL = strSQL & " WHERE WhoAssigned = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' WhoOpened is cleared to '' rather than set to strAssign, and this goes through
            ' WriteOnline like the Users delete, not WriteData.
            strSQL = "UPDATE Judgment SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' Each review slot is updated by its own statement. A judgment naming the user in
            ' several slots has all of them set to strAssign, and its RecordStamp is rewritten
            ' each time.
            strSQL = "UPDATE Judgment SET ReviewAssigned1 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned1 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned2 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned2 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned3 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned3 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned4 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned4 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned5 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned5 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned6 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned6 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned7 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned7 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned8 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned8 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned9 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned9 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Judgment SET ReviewAssigned10 = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE ReviewAssigned10 = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' m_recSelectP1 still holds the Judgment select from above, because no ReadData runs
            ' between that select and this loop.
            If m_recSelectP1.Rows.Count > 0 Then
                ProgressBar2.Maximum = m_recSelectP1.Rows.Count
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                For lngActive = 0 To m_recSelectP1.Rows.Count - 1
                    ProgressBar2.Value = lngActive + 1
                    Application.DoEvents()
                    ' A Judgment's AccountNumber goes into the RecordID column of DranoRenRI, with
                    ' WhichTable set to "Judgment" to tell it apart from DebtorLetters IDs.
                    strIDNumber = Replace(Trim(m_recSelectP1.Rows(lngActive).Item("AccountNumber").ToString), "'", "''")

                    strWhichTable = "Judgment"
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strIDNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strIDNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoWho), "'", "''") & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteData()
                    Next
                Next
            End If

            ' Read before the Payment1 update so the affected account numbers are still known once
            ' WhoAssigned has changed. This replaces the Judgment rows in m_recSelectP1.
            strSQL = "SELECT AccountNumber FROM Payment1"
            strSQL = strSQL & " WHERE WhoAssigned = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "P1"
            ReadData()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Payment1 SET WhoAssigned = '" & strAssign & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE WhoAssigned = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' Same refresh of DranoRenRI as for Judgment, with WhichTable set to "Payment1".
            If m_recSelectP1.Rows.Count > 0 Then
                ProgressBar2.Maximum = m_recSelectP1.Rows.Count
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                For lngActive = 0 To m_recSelectP1.Rows.Count - 1
                    ProgressBar2.Value = lngActive + 1
                    Application.DoEvents()
                    strIDNumber = Replace(Trim(m_recSelectP1.Rows(lngActive).Item("AccountNumber").ToString), "'", "''")

                    strWhichTable = "Payment1"
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strIDNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()

                    For shoWho = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strIDNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoWho), "'", "''") & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteData()
                    Next
                Next
            End If

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' These five tables only record who opened a row. Each has WhoOpened cleared through
            ' WriteOnline, and no DranoRenRI rows are rebuilt for them.
            strSQL = "UPDATE Courts_Sheriffs SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Creditors SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE OtherAddresses SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            strSQL = "UPDATE Garnishees SET WhoOpened = ''"
            strSQL = strSQL & " WHERE WhoOpened = '" & strUseName & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteOnline()

            shoRow = shoRow + 1
            ProgressBar1.Value = shoRow
            Application.DoEvents()

            ' Rebuilds lstUsers from the data after the deletes, which also clears the selection
            ' that drove this run.
            PopulateUsersList()

            ' Set to 1 after every completed delete so that account counts are marked for
            ' recalculation elsewhere.
            p_shoNeedAccountCount = 1

            ' Only when the deleted user was loaded in the editor is m_shoUserChanged cleared, so
            ' the emptied fields are not treated as unsaved changes.
            If shoChar = 1 Then
                m_shoUserChanged = 0
            End If
        End If

        ' Runs both after a delete and when nothing was selected. cmdSaveUser and the permission
        ' check boxes disabled for the loaded user also stay disabled.
        Panel46.Visible = False
        cmdCloseIndy.Enabled = True
        CmdSave.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        cmdEnter.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True
        ' Puts the cursor back, which only happens on paths that reach the end of the handler.
        Cursor.Current = Cursors.Default

    End Sub

End Class
