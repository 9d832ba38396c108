' Drives the attached-documents part of the account form and the form's command buttons.
' EnableButtons and DisableButtons switch the main command set together. The name handlers rebuild
' the debtor tab captions and the mailing name. The document handlers list, add and remove
' attached documents by building SQL text into m_strSQL and calling ReadData, WriteData or
' WriteMain. Query results come back in m_recSelect1 or m_recSelect2, chosen by m_strWhichRead.
' PopulateDocList reloads lstDocList1 after each save or removal, and CmdDelete1_Click later
' parses the entry text it builds.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the main command set back on after DisableButtons. CmdSave is the one exception: it is
    ''' enabled only when m_shoIsLockedJ is 0, so a locked account keeps Save off even when
    ''' everything else is available.
    ''' </summary>
    Private Sub EnableButtons()
        chkSaveOnNext.Enabled = True
        cmdPrevious.Enabled = True
        cmdNext.Enabled = True
        ' A nonzero lock flag leaves CmdSave exactly as it was, so if DisableButtons ran earlier
        ' it stays disabled.
        If m_shoIsLockedJ = 0 Then
            CmdSave.Enabled = True
        End If
        cmdCourtsSheriffs.Enabled = True
        cmdOtherAddresses.Enabled = True
        cmdRequestClose.Enabled = True
        CmdCancel.Enabled = True
        cmdChecksIssued.Enabled = True
        cmdSaveCheck.Enabled = True
        cmdDeleteCheck.Enabled = True
        cmdViewUsers.Enabled = True
        cmdPopRestore.Enabled = True
        CmdLockUnlock.Enabled = True
        cmdLockUnlockCreditor1.Enabled = True
        cmdLockUnlockCreditor2.Enabled = True
        CmdLockUnlockDebtor.Enabled = True
        CmdRecordPayment.Enabled = True
        cmdRemove.Enabled = True
        cmdDeleteAccount.Enabled = True
        cmdViewAllPayments.Enabled = True
        cmdNewGarnishees.Enabled = True
        CmdAddGarnishment.Enabled = True
        CmdDeleteGarn.Enabled = True
        cmdCourtsSheriffs.Enabled = True
        cmdOtherAddresses.Enabled = True
        cmdNewEmployOrBank1.Enabled = True
        cmdNewEmployOrBank2.Enabled = True
        cmdPayAsYouGo1.Enabled = True
        cmdMonthlyStatement1.Enabled = True
        cmdStatementOfAccount1.Enabled = True
        cmdJDStatementOfAccount.Enabled = True

        ' These print, letter, spell-check and submit buttons follow the same on/off pattern as
        ' the account buttons above, so both routines must be kept in step when a button is added.
        cmdPrint.Enabled = True
        cmdOpenLetter3.Enabled = True
        cmdSpellCheck.Enabled = True
        cmdSpellCheck1.Enabled = True
        cmdSpellCheck2.Enabled = True
        cmdSpellCheck3.Enabled = True
        CmdSpellCheckG.Enabled = True
        cmdSubmit.Enabled = True
        cmdSubmit1.Enabled = True
        cmdSubmit2.Enabled = True


    End Sub
    ''' <summary>
    ''' Mirror of EnableButtons: it turns off the same controls, including CmdSave regardless of the
    ''' lock flag.
    ''' </summary>
    Private Sub DisableButtons()
        chkSaveOnNext.Enabled = False
        cmdPrevious.Enabled = False
        cmdNext.Enabled = False
        CmdSave.Enabled = False
        cmdCourtsSheriffs.Enabled = False
        cmdOtherAddresses.Enabled = False
        cmdRequestClose.Enabled = False
        CmdCancel.Enabled = False
        cmdChecksIssued.Enabled = False
        cmdSaveCheck.Enabled = False
        cmdDeleteCheck.Enabled = False
        cmdViewUsers.Enabled = False
        cmdPopRestore.Enabled = False
        CmdLockUnlock.Enabled = False
        cmdLockUnlockCreditor1.Enabled = False
        cmdLockUnlockCreditor2.Enabled = False
        CmdLockUnlockDebtor.Enabled = False
        CmdRecordPayment.Enabled = False
        cmdRemove.Enabled = False
        cmdDeleteAccount.Enabled = False
        cmdViewAllPayments.Enabled = False
        cmdNewGarnishees.Enabled = False
        CmdAddGarnishment.Enabled = False
        CmdDeleteGarn.Enabled = False
        cmdCourtsSheriffs.Enabled = False
        cmdOtherAddresses.Enabled = False
        cmdNewEmployOrBank1.Enabled = False
        cmdNewEmployOrBank2.Enabled = False
        cmdPayAsYouGo1.Enabled = False
        cmdMonthlyStatement1.Enabled = False
        cmdStatementOfAccount1.Enabled = False
        cmdJDStatementOfAccount.Enabled = False

        cmdPrint.Enabled = False
        cmdOpenLetter3.Enabled = False
        cmdSpellCheck.Enabled = False
        cmdSpellCheck1.Enabled = False
        cmdSpellCheck2.Enabled = False
        cmdSpellCheck3.Enabled = False
        CmdSpellCheckG.Enabled = False
        cmdSubmit.Enabled = False
        cmdSubmit1.Enabled = False
        cmdSubmit2.Enabled = False

        ' Visibility of cmdDeleteAccount is changed only here, so a later EnableButtons re-enables
        ' it but leaves it hidden.
        cmdDeleteAccount.Visible = False
    End Sub
    ''' <summary>
    ''' Builds "Last, First" for debtor 1. For "Smith" and "John" this gives "Smith, John", and with
    ''' only a first name it gives ", John" because Trim strips spaces only. The radio button gets
    ''' the full text, while the tab gets at most 20 characters padded with two spaces on each side.
    ''' </summary>
    Private Sub NameDebtorTab1()
        Dim strName As String

        strName = txtD_LAST_NAME1.Text
        ' Comparing with > "" is true for any non-empty string, so the comma is added whenever a
        ' first name exists, even when the last name is empty.
        If txtD_FIRST_NAME1.Text > "" Then
            strName = strName & ", "
        End If
        strName = strName & txtD_FIRST_NAME1.Text
        strName = Trim(strName)
        rdoDebtor1.Text = strName
        ' A 25-character name such as "Abcdefghijklmnop, Qrstuv" is cut to its first 20 characters
        ' for the tab only; rdoDebtor1 already has the full name.
        If Len(strName) > 20 Then
            strName = Strings.Left(strName, 20)
        End If
        ' When both names are blank the tab keeps its previous caption instead of being cleared.
        If strName > "" Then
            TabDebtor1.Text = "  " & strName & "  "
        End If
    End Sub
    ''' <summary>
    ''' Same as NameDebtorTab1 but for the debtor 2 text boxes, radio button and tab.
    ''' </summary>
    Private Sub NameDebtorTab2()
        Dim strName As String

        strName = txtD_LAST_NAME2.Text
        If txtD_FIRST_NAME2.Text > "" Then
            strName = strName & ", "
        End If
        strName = strName & txtD_FIRST_NAME2.Text
        strName = Trim(strName)
        rdoDebtor2.Text = strName
        If Len(strName) > 20 Then
            strName = Strings.Left(strName, 20)
        End If
        If strName > "" Then
            TabDebtor2.Text = "  " & strName & "  "
        End If
    End Sub
    ''' <summary>
    ''' Runs when the debtor 1 last or first name box loses focus. It optionally applies UpLow,
    ''' refreshes the mailing name, updates the tab caption and calls PopDebtorPullName.
    ''' </summary>
    Private Sub Debtor1Name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_LAST_NAME1.Leave, txtD_FIRST_NAME1.Leave
        ' Case conversion runs only when chkUpLowD1 is checked and the box is not blank. The
        ' trimmed, lower-cased text goes to UpLow through m_strSender, and whatever UpLow leaves
        ' in m_strSender is written back to the box.
        If chkUpLowD1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If

        ' A mailing name that is blank or equal to just the last or just the first name is treated
        ' as generated and rebuilt as "First Last".
        If Trim(txtD_MAILNAME1.Text) = "" Or Trim(txtD_MAILNAME1.Text) = Trim(txtD_LAST_NAME1.Text) Or Trim(txtD_MAILNAME1.Text) = Trim(txtD_FIRST_NAME1.Text) Then
            txtD_MAILNAME1.Text = Trim(txtD_FIRST_NAME1.Text & " " & txtD_LAST_NAME1.Text)
        End If
        ' m_strDebtor1LastNameChanged and m_strDebtor1FirstNameChanged hold the names seen at the
        ' last rebuild. Any difference overwrites txtD_MAILNAME1, including a custom mailing name,
        ' and then the stored values are updated so leaving an unchanged box does nothing more.
        If Trim(txtD_LAST_NAME1.Text) <> m_strDebtor1LastNameChanged _
            Or Trim(txtD_FIRST_NAME1.Text) <> m_strDebtor1FirstNameChanged Then
            txtD_MAILNAME1.Text = Trim(txtD_FIRST_NAME1.Text & " " & txtD_LAST_NAME1.Text)
            m_strDebtor1LastNameChanged = Trim(txtD_LAST_NAME1.Text)
            m_strDebtor1FirstNameChanged = Trim(txtD_FIRST_NAME1.Text)
        End If
        '''''''''''''''''''''''change Debtor name on tab if changed
        Call NameDebtorTab1()
        ' The pull-name list is refreshed after the tab so it sees the new names.
        Call PopDebtorPullName()
    End Sub
    ''' <summary>
    ''' Court-name boxes get the same optional UpLow treatment, controlled by the debtor 1 checkbox.
    ''' </summary>
    Private Sub Name4Court1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_Name4Court1.Leave
        If chkUpLowD1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If
        Call PopDebtorPullName()
    End Sub
    ''' <summary>
    ''' Same as Name4Court1_Leave, but the debtor 2 checkbox chkUpLowD2 controls it.
    ''' </summary>
    Private Sub Name4Court2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_Name4Court2.Leave
        If chkUpLowD2.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            Call UpLow()
            sender.text = m_strSender
        End If
        Call PopDebtorPullName()
    End Sub
    ''' <summary>
    ''' Unlike the debtor handlers, no checkbox or blank test is applied: both attorney boxes always
    ''' go through UpLow, even when empty.
    ''' </summary>
    Private Sub Attorney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttorneyAddress.Leave, txtAttorney.Leave
        m_strSender = Trim(LCase(sender.text))
        Call UpLow()
        sender.text = m_strSender
    End Sub
    ''' <summary>
    ''' Removes the attached document selected in lstDocList1. It deletes the file from the
    ''' attached-documents folder, queues the path in DocDelete for three days later, and flags
    ''' matching AttachedDocuments rows as NeedDelete. It then rewrites the DranoRenRI rows for each
    ''' online user and reloads the list.
    ''' </summary>
    Private Sub CmdDelete1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete1.Click
        ' The permission array is indexed by the current database p_shoDataBase, and a value of 0
        ' stops the routine before anything changes.
        If p_shoAccDeleteDocs(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to Remove attached documents!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim strMsg As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String
        Dim Response As MsgBoxResult
        Dim strDocName As String
        Dim strFileName As String
        Dim strActionType As String
        Dim strInSQL As String
        Dim shoCount As Short
        Dim shoCount1 As Short
        Dim shoLetterBlank As Short

        ' With nothing selected, no data changes, but the button re-enabling at the end still
        ' runs.
        If lstDocList1.SelectedIndex > -1 Then
            strFileName = lstDocList1.Text
            ' Entries look like DocName, two spaces, AddedOn, 300 spaces, "#", OnlineDocName. The
            ' loop keeps only the text after the last "#", so "Memo ... #ab#c.doc" becomes
            ' "ab#c.doc" and then "c.doc".
            Do
                strFileName = Strings.Right(strFileName, Len(strFileName) - InStr(strFileName, "#"))
            Loop While InStr(strFileName, "#") <> 0
            strDocName = lstDocList1.Text
            ' Removes the file name plus 10 more characters (the "#" and nine padding spaces) from
            ' the end, then Trim drops the remaining padding, leaving "DocName  AddedOn" for the
            ' prompt.
            strDocName = Trim(Strings.Left(strDocName, Len(strDocName) - Len(strFileName) - 10))
            strMsg = "Do you want to remove " & strDocName & "?"
            ' DefaultButton2 makes No the default, so pressing Enter cancels the removal.
            strStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            strTitle = "REMOVE Document?"
            Response = MsgBox(strMsg, strStyle, strTitle)
            If Response = MsgBoxResult.No Then
                Exit Sub
            End If
            ' cmdDelete1 is not re-enabled below; it stays off until the user clicks a list entry
            ' again.
            cmdDelete1.Enabled = False
            CmdSave.Enabled = False
            CmdCancel.Enabled = False
            cmdChecksIssued.Enabled = False
            cmdSaveCheck.Enabled = False
            cmdDeleteCheck.Enabled = False
            cmdViewUsers.Enabled = False
            cmdPopRestore.Enabled = False

            cmdCourtsSheriffs.Enabled = False
            cmdOtherAddresses.Enabled = False
            cmdRequestClose.Enabled = False

            ' If the document being removed is the one open in the editor, the editor is cleared
            ' and locked, and shoLetterBlank marks that its change flag must be reset after the
            ' list reloads.
            If txtAttachedIDNumber1.Text = strFileName Then
                Call DisableFields1()
                Call ClearFields1()
                cmdLetterSave1.Enabled = False
                CboDebtorName5.Enabled = False
                chkRestrict1.Enabled = False
                ChkOJCDoc.Enabled = False
                ChkJDDoc.Enabled = False
                shoLetterBlank = 1
            End If

            Dim datDeleteAfter As Date
            ' A failure to delete the file, for example because it is already gone, is ignored,
            ' and the DocDelete row is still written.
            Try
                Kill(p_strAttDocsPath(p_shoDataBase) & "\" & strFileName)
            Catch ex As Exception
            End Try
            ' The queued delete date is today plus 3 days; the Date is put into the SQL by default
            ' string conversion.
            datDeleteAfter = DateAdd(DateInterval.Day, 3, Today)
            strInSQL = "INSERT INTO DocDelete (DocName, DeleteDate"
            strInSQL = strInSQL & ") VALUES ("
            strInSQL = strInSQL & "'" & Replace(p_strAttDocsPath(p_shoDataBase) & "\" & strFileName, "'", "''") & "'"
            strInSQL = strInSQL & ", '" & datDeleteAfter & "'"
            strInSQL = strInSQL & ");"

            ' Records the current source line number in m_strErrorLine before each database call.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strInSQL
            Call WriteMain()

            Dim strRecordID As String

            strInSQL = "SELECT RecordID FROM AttachedDocuments"
            strInSQL = strInSQL & " WHERE OnlineDocName = '" & Replace(strFileName, "'", "''") & "'"
            ' Rows already flagged NeedDelete are skipped, so removing the same file twice does
            ' not flag or requeue them again.
            strInSQL = strInSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strInSQL = strInSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strSQL = strInSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            Call ReadData()

            ' Several AttachedDocuments rows may share one OnlineDocName, and each one is flagged
            ' and requeued separately.
            If m_recSelect2.Rows.Count > 0 Then
                For shoCount = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(shoCount).Item("RecordID").ToString)
                    strInSQL = "UPDATE AttachedDocuments SET NeedDelete = True"
                    strInSQL = strInSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strInSQL = strInSQL & " WHERE RecordID = '" & strRecordID & "'"
                    strInSQL = strInSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strInSQL
                    Call WriteData()

                    strActionType = "AttachedDocuments"
                    ' Only untagged DranoRenRI rows for this record and table are deleted before
                    ' the fresh inserts, so tagged rows remain alongside the new ones.
                    strInSQL = "DELETE FROM DranoRenRI"
                    strInSQL = strInSQL & " WHERE RecordID = '" & strRecordID & "'"
                    strInSQL = strInSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strInSQL = strInSQL & " AND WhichTable = '" & strActionType & "'"
                    strInSQL = strInSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strInSQL
                    Call WriteData()

                    ' One row is inserted per online user, with users indexed from 1 to
                    ' p_shoOnlineUsers for this database. A count of 0 inserts nothing.
                    For shoCount1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strInSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strInSQL = strInSQL & ") VALUES ("
                        strInSQL = strInSQL & "'" & strRecordID & "'"
                        strInSQL = strInSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strInSQL = strInSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCount1) & "'"
                        strInSQL = strInSQL & ", '" & strActionType & "'" '' AttachedDocuments
                        strInSQL = strInSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strInSQL
                        Call WriteData()
                    Next shoCount1
                Next shoCount
            End If

            ' The reload excludes rows just flagged NeedDelete, so the removed document disappears
            ' from the list.
            Call PopulateDocList()
            If shoLetterBlank = 1 Then
                ' Reset after the reload so leaving or starting a new letter does not prompt to
                ' save the cleared editor.
                m_shoLetterChanged1 = 0
            End If
        End If
        cmdCourtsSheriffs.Enabled = True
        cmdOtherAddresses.Enabled = True
        cmdRequestClose.Enabled = True
        If m_shoIsLockedJ = 0 Then
            CmdSave.Enabled = True
        End If
        CmdCancel.Enabled = True
        cmdChecksIssued.Enabled = True
        cmdSaveCheck.Enabled = True
        cmdDeleteCheck.Enabled = True
        cmdViewUsers.Enabled = True
        cmdPopRestore.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Starts a new letter in editor 1. If m_shoLetterChanged1 marks unsaved changes, it first
    ''' offers to save them, then clears and unlocks the fields whatever the answer.
    ''' </summary>
    Private Sub CmdNew1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew1.Click
        Dim strMsg As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String
        Dim Response As MsgBoxResult
        Dim strDocName As String

        ' cmdNew1 stays disabled here; CmdLetterSave1_Click turns it back on after a save.
        cmdNew1.Enabled = False
        If m_shoLetterChanged1 = 1 Then
            m_shoLetterChanged1 = 0
            cmdLetterSave1.Enabled = False
            CboDebtorName5.Enabled = False
            chkRestrict1.Enabled = False
            ChkOJCDoc.Enabled = False
            ChkJDDoc.Enabled = False
            strDocName = Trim(txtLetterName1.Text)
            strMsg = "Do you want to save changes to " & strDocName & "?"
            strStyle = MsgBoxStyle.YesNo
            strTitle = "Save Document?"
            Response = MsgBox(strMsg, strStyle, strTitle)
            ' Answering No discards the edits, because ClearFields1 below runs either way.
            If Response = MsgBoxResult.Yes Then
                Call SaveLetterPath1()
                m_shoLetterChanged1 = 0
                Call PopulateDocList()
                cmdNew1.Enabled = False
                ' The document list is usable only when an attached-documents folder is set for
                ' the current database.
                If p_strAttDocsPath(p_shoDataBase) > "" Then
                    lstDocList1.Enabled = True
                Else
                    lstDocList1.Enabled = False
                End If
            End If
        End If
        Call ClearFields1()
        Call EnableFields1()
        CboDebtorName5.Enabled = True
        chkRestrict1.Enabled = True
        ChkOJCDoc.Enabled = True
        ChkJDDoc.Enabled = True
        ' Cleared after EnableFields1 and ClearFields1, so their field changes are not counted as
        ' user edits.
        m_shoLetterChanged1 = 0
        txtLetterName1.Focus()
    End Sub
    ''' <summary>
    ''' Saves the letter in editor 1 through SaveLetterPath1, locking the form's buttons while it
    ''' runs. Afterwards it clears the editor, reloads the list and restores the buttons. A blank
    ''' letter name does nothing at all.
    ''' </summary>
    Private Sub CmdLetterSave1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLetterSave1.Click
        Cursor.Current = Cursors.WaitCursor

        If Trim(txtLetterName1.Text) > "" Then
            ' A document marked with ChkOJCDoc needs a creditor on the account. The creditor is
            ' checked and saved first, and without one the save stops with a message.
            If ChkOJCDoc.Checked = True Then
                If Trim(txtC_CreditorsIDName1.Text) > "" Then
                    Call CheckCreditor1()
                    Call SaveCreditor1()
                Else
                    MsgBox("You do not have a creditor attached to this account", MsgBoxStyle.OkOnly)
                    Exit Sub
                End If
            End If
            lstDocList1.Enabled = False
            cmdDelete1.Enabled = False
            cmdCourtsSheriffs.Enabled = False
            cmdOtherAddresses.Enabled = False
            cmdRequestClose.Enabled = False
            CmdSave.Enabled = False
            CmdCancel.Enabled = False
            cmdViewUsers.Enabled = False
            cmdPopRestore.Enabled = False

            cmdNew1.Enabled = False
            CmdNamePath1.Enabled = False
            cmdLetterSave1.Enabled = False
            CboDebtorName5.Enabled = False
            chkRestrict1.Enabled = False
            ChkOJCDoc.Enabled = False
            ChkJDDoc.Enabled = False
            ' The list is reloaded after SaveLetterPath1 so it shows the database state that
            ' follows the save.
            Call SaveLetterPath1()
            Call DisableFields1()
            Call ClearFields1()
            Call PopulateDocList()
            If p_strAttDocsPath(p_shoDataBase) > "" Then
                lstDocList1.Enabled = True
                cmdNew1.Enabled = True
            Else
                lstDocList1.Enabled = False
                cmdNew1.Enabled = False
            End If
            cmdLetterSave1.Enabled = False
            CboDebtorName5.Enabled = False
            chkRestrict1.Enabled = False
            ChkOJCDoc.Enabled = False
            ChkJDDoc.Enabled = False
            cmdCourtsSheriffs.Enabled = True
            cmdOtherAddresses.Enabled = True
            cmdRequestClose.Enabled = True
            ' The same lock rule as EnableButtons applies when Save is restored.
            If m_shoIsLockedJ = 0 Then
                CmdSave.Enabled = True
            End If
            CmdCancel.Enabled = True
            cmdViewUsers.Enabled = True
            cmdPopRestore.Enabled = True
            CboDebtorName5.Text = ""
            m_shoLetterChanged1 = 0
        End If


        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds lstDocList1 from AttachedDocuments for m_strAccountNumber and the current OnlineID,
    ''' in AutoNumber order. Entries carry the hidden file name after the padding and "#" that
    ''' CmdDelete1_Click depends on.
    ''' </summary>
    Private Sub PopulateDocList()
        Cursor.Current = Cursors.WaitCursor

        Dim strAddedOn As String = ""
        Dim strDocName As String
        Dim strOnlineDocName As String
        Dim lngCount As Long
        Dim strInSQL As String

        lstDocList1.Items.Clear()
        lblAttachedDocumentsNotice.Visible = False
        strInSQL = "SELECT OnlineDocName, DocName, AddedOn"
        strInSQL = strInSQL & " FROM AttachedDocuments"
        strInSQL = strInSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        ' Users whose restricted-view permission is 0 get only unrestricted documents, with a null
        ' flag counting as unrestricted.
        If p_shoAccViewRestDocs(p_shoDataBase) = 0 Then
            strInSQL = strInSQL & " AND (RestrictedDoc = False OR RestrictedDoc IS NULL)"
        End If
        strInSQL = strInSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strInSQL = strInSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strInSQL = strInSQL & " ORDER BY AutoNumber;"
        m_strSQL = strInSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        Call ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect1.Rows.Count - 1
                Try
                    strOnlineDocName = Trim(m_recSelect1.Rows(lngCount).Item("OnlineDocName").ToString)
                    strDocName = Trim(m_recSelect1.Rows(lngCount).Item("DocName").ToString)
                    strAddedOn = Trim(m_recSelect1.Rows(lngCount).Item("AddedOn").ToString)
                    strDocName = strDocName & Space(2) & strAddedOn
                    ' The 300 spaces push the "#" and file name past the visible part of the
                    ' entry. CmdDelete1_Click subtracts this padding when it recovers the document
                    ' name.
                    strDocName = strDocName & Space(300) & "#" & strOnlineDocName
                    lstDocList1.Items.Add(strDocName)
                Catch ex As Exception
                    MsgBox("There was an error populating the attached document list.")
                End Try
            Next lngCount
        End If
        ' strAddedOn keeps its value from the last row read, so the notice shows the AddedOn of
        ' the newest entry by AutoNumber, and it is shown only when the list has items.
        lblAttachedDocumentsNotice.Text = "Attached Document " & strAddedOn
        If lstDocList1.Items.Count > 0 Then
            lblAttachedDocumentsNotice.Visible = True
        End If
        ' Without an attached-documents folder the list is disabled and Label409 asks the user to
        ' choose one.
        If p_strAttDocsPath(p_shoDataBase) > "" Then
            lstDocList1.Enabled = True
            Label409.Text = ""
        Else
            lstDocList1.Enabled = False
            Label409.Text = "You need to select a folder for your attached documents!"
        End If


        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Delete is enabled only once an entry is actually selected, which gives CmdDelete1_Click a
    ''' selection to parse.
    ''' </summary>
    Private Sub LstDocList1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDocList1.Click
        If lstDocList1.SelectedIndex > -1 Then
            cmdDelete1.Enabled = True
        End If
    End Sub
End Class
