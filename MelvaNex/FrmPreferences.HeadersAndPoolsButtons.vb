' Runs the header and debt-pool editors of the preferences form. Each New and Save button calls
' SaveHeaders or SavePools. After a completed save the editor is cleared and its list reloaded;
' when m_shoSkipSaveHeader or m_shoSkipSavePool is 1, editing resumes on the same record instead.
' m_shoHeaderChanged and m_shoPoolChanged mark unsaved edits, and the user is asked to save them
' before the editor is replaced. Deleting a pool moves its UserDebtPools and Judgment rows to
' m_strDefaultPool and queues per-user rows in DranoRenWipe and DranoRenRI, with all SQL built in
' the shared m_strSQL field.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a blank header, first offering to save unsaved edits to the current one. The button
    ''' stays disabled afterwards; it is re-enabled by cmdSaveHeader_Click or when the save offered
    ''' here does not go through.
    ''' </summary>
    Private Sub cmdNewHeader_Click(sender As Object, e As EventArgs) Handles cmdNewHeader.Click

        cmdNewHeader.Enabled = False

        If m_shoHeaderChanged = 1 Then
            ' The flag is cleared before asking, so answering No discards the edits and the code
            ' falls through to the new-header state.
            m_shoHeaderChanged = 0
            cmdSaveHeader.Enabled = False

            Dim strBoxText As String
            Dim strBoxStyle As MsgBoxStyle
            Dim strBoxTitle As String
            Dim strHead As String
            strHead = Trim(txtHeaderName.Text)
            strBoxText = "Do you want to save changes to " & strHead & "?"
            strBoxStyle = MsgBoxStyle.YesNo
            strBoxTitle = "Save Header?"
            Dim intResponse As MsgBoxResult

            intResponse = MsgBox(strBoxText, strBoxStyle, strBoxTitle)

            If intResponse = MsgBoxResult.Yes Then

                SaveHeaders()

                ' A value of 1 after SaveHeaders is handled as a save that did not go through.
                ' Editing resumes on the same header with the changed flag set again, and no new
                ' header is started.
                If m_shoSkipSaveHeader = 1 Then
                    cmdNewHeader.Enabled = True
                    lstLetterHeaders.Enabled = True
                    m_shoHeaderChanged = 1
                    EnableHeaderFields()
                    Exit Sub
                End If

                m_shoHeaderChanged = 0
                PopulateHeadersList()
                lstLetterHeaders.Enabled = True
            End If
        End If

        ' From here the editor holds a new, unsaved header, and m_strStartHeaderName is emptied
        ' because there is no stored name for it yet.
        m_shoHeaderIsNew = 1

        ClearHeaderFields()
        EnableHeaderFields()
        cmdSaveHeader.Enabled = False
        m_shoHeaderChanged = 0
        m_strStartHeaderName = ""
        txtHeaderName.Focus()

    End Sub

    ''' <summary>
    ''' Locks the header list, the header fields and the form-level buttons while SaveHeaders runs.
    ''' A name that is blank after trimming jumps straight to the cursor reset with nothing
    ''' disabled.
    ''' </summary>
    Private Sub cmdSaveHeader_Click(sender As Object, e As EventArgs) Handles cmdSaveHeader.Click
        ' this function will select the correct record to update or add a new header

        Cursor.Current = Cursors.WaitCursor

        ' Make sure there is a Header in the Header Name textbox
        If Trim(txtHeaderName.Text) <= "" Then GoTo Leave_Sub

        ' disable all
        ' disable all
        lstLetterHeaders.Enabled = False
        cmdDeleteHeader.Enabled = False

        cmdNewHeader.Enabled = False
        cmdSaveHeader.Enabled = False
        cmdCloseIndy.Enabled = False
        CmdSave.Enabled = False
        cmdEnter.Enabled = False
        cmdSave1.Enabled = False
        cmdCreditorsWith.Enabled = False
        cmdCreditorsWithOut.Enabled = False
        CmdCancel.Enabled = False
        cmdGoLetters.Enabled = False
        cmdSaveGoLetters.Enabled = False
        DisableHeaderFields()

        ' Save data in tblLetters
        SaveHeaders()

        ' On a skipped save only the header list, the New button and the fields are given back.
        ' The fields keep their text because ClearHeaderFields has not run, so the user can
        ' correct them.
        If m_shoSkipSaveHeader = 1 Then
            cmdNewHeader.Enabled = True
            lstLetterHeaders.Enabled = True
            EnableHeaderFields()
            Exit Sub
        End If
        ' After a completed save the editor is emptied, the list is reloaded and both header flags
        ' return to 0.
        ClearHeaderFields()

        PopulateHeadersList()

        cmdNewHeader.Enabled = True
        lstLetterHeaders.Enabled = True
        cmdSaveHeader.Enabled = False

        cmdCloseIndy.Enabled = True
        CmdSave.Enabled = True
        cmdEnter.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True

        m_shoHeaderIsNew = 0
        m_shoHeaderChanged = 0

Leave_Sub:

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Records the chosen default header text in m_strDefaultHeader whenever the selection changes;
    ''' nothing is written to the database here.
    ''' </summary>
    Private Sub cboDefualtHeader_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDefaultHeader.SelectedIndexChanged

        m_strDefaultHeader = Me.CboDefaultHeader.Text

    End Sub

    ''' <summary>
    ''' Deletes the selected debt pool after confirmation and moves everything that used it to
    ''' m_strDefaultPool. With no selection it jumps to Leave_Sub, which still reloads the pool list
    ''' and re-enables the shared buttons.
    ''' </summary>
    Private Sub cmdDeletePool_Click(sender As Object, e As EventArgs) Handles cmdDeletePool.Click

        Cursor.Current = Cursors.WaitCursor

        Dim strBoxText As String
        Dim strBoxStyle As MsgBoxStyle
        Dim strBoxTitle As String
        Dim strDebt As String
        Dim strDebt1 As String
        Dim shoDebt As Short
        Dim intResponse As MsgBoxResult

        If lstDebtPools.SelectedIndex <= -1 Then GoTo Leave_Sub

        strDebt = lstDebtPools.Text

        ' Main is matched exactly as it appears in the list, while the default pool is matched
        ' ignoring case.
        If strDebt = "Main" Then
            MsgBox("You can not delete the 'Main' (default) Debt Pool!", _
              MsgBoxStyle.Critical)
            Exit Sub
        End If
        If UCase(strDebt) = UCase(m_strDefaultPool) Then
            MsgBox("You can not delete the Debt Pool that is being used as the 'default' to replace deleted Debt Pools!", _
              MsgBoxStyle.Critical)
            Exit Sub
        End If
        strBoxText = "Do you want to delete:  " & strDebt & " ?"
        ' DefaultButton2 makes No the preselected answer; only an explicit No cancels, and Yes
        ' proceeds.
        strBoxStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        strBoxTitle = "Delete Pool?"

        intResponse = MsgBox(strBoxText, strBoxStyle, strBoxTitle)

        If intResponse = MsgBoxResult.No Then Exit Sub

        ' The enabled state of the two pool fields is kept so it can be restored at the end when a
        ' pool other than the one being edited is deleted.
        Dim blnPoolEnabled As Boolean = txtDebtPool.Enabled
        Dim blnHeaderEnabled As Boolean = cboHeaderName.Enabled

        txtDebtPool.Enabled = False
        cboHeaderName.Enabled = False

        cmdEnter.Enabled = False
        cmdCloseIndy.Enabled = False
        cmdCreditorsWith.Enabled = False
        cmdCreditorsWithOut.Enabled = False
        CmdCancel.Enabled = False
        cmdGoLetters.Enabled = False
        cmdSaveGoLetters.Enabled = False
        cmdDeletePool.Enabled = False

        ' When the deleted pool is the one loaded in the editor, the fields are emptied and
        ' shoDebt is set to 1. The end of the routine then leaves them disabled and clears
        ' m_shoPoolChanged.
        If txtDebtPool.Text = strDebt Then
            txtDebtPool.Enabled = False
            cboHeaderName.Enabled = False

            txtDebtPool.Text = ""
            cboHeaderName.Text = ""

            cmdSavePool.Enabled = False
            cmdNewPool.Enabled = True

            shoDebt = 1
        End If

        '  Delete from Debtpools table debt pool that is being deleted
        m_strSQL = "DELETE FROM DebtPools WHERE DebtPool = '" & Replace(strDebt, "'", "''") & "'"
        ' p_strOnlineID(p_shoDataBase) scopes every statement in this routine to the current
        ' database's online ID.
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' StackFrame(True) captures file information, so this stores the current source line
        ' number in m_strErrorLine before the write. The number is 0 when no symbol file is
        ' available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        WriteData()

        ' The queue rows are rebuilt only when the delete reports affected rows in m_lngReturn.
        ' Untagged rows for this online ID are removed first, then one row per online user is
        ' inserted. With 3 users that is 1 delete and 3 inserts; with 0 users the For loop does
        ' not run.
        If m_lngReturn > 0 Then
            m_strSQL = "DELETE FROM DranoRenWipe"
            m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            For intSyncUser As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                ' Create the INSERT INTO... SQL
                m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intSyncUser) & "'"
                m_strSQL = m_strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                WriteData()

            Next intSyncUser

        End If

        '  update the UseDebtPools table changing this debt pool for the default debt pool
        m_strSQL = "UPDATE UserDebtPools SET DebtPool = '" & Replace(m_strDefaultPool, "'", "''") & "'"
        ' Now.ToUniversalTime is concatenated as text, so the stamp takes the current culture's
        ' date format.
        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        m_strSQL = m_strSQL & " WHERE DebtPool = '" & Replace(strDebt, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        WriteData()

        ' Same queue rebuild as after the DebtPools delete, triggered this time by rows changed in
        ' UserDebtPools.
        If m_lngReturn > 0 Then
            m_strSQL = "DELETE FROM DranoRenWipe"
            m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            For intSyncUser As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                ' Create the INSERT INTO... SQL
                m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intSyncUser) & "'"
                m_strSQL = m_strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                WriteData()

            Next intSyncUser

        End If

        '  update the Judgment table changing this debt pool for the default debt pool

        m_strSQL = "SELECT AccountNumber FROM Judgment"
        m_strSQL = m_strSQL & " WHERE DebtPool = '" & Replace(strDebt, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' The affected account numbers are read before the UPDATE, because once DebtPool has
        ' changed the WHERE clause would no longer find them. m_strWhichRead is set to "P1" before
        ' ReadData, and the loop below takes its rows from m_recSelectP1.
        m_strWhichRead = "P1"
        ReadData()

        m_strSQL = "UPDATE Judgment SET DebtPool = '" & Replace(m_strDefaultPool, "'", "''") & "'"
        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        m_strSQL = m_strSQL & " WHERE DebtPool = '" & Replace(strDebt, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        WriteData()

        ' One DranoRenRI row per moved account per online user: 4 accounts and 3 users give 4
        ' deletes and 12 inserts.
        If m_recSelectP1.Rows.Count > 0 Then

            For lngP1 As Long = 0 To m_recSelectP1.Rows.Count - 1

                ' Each account number is trimmed and used as the RecordID, with WhichTable fixed
                ' to "Judgment". Its untagged rows are deleted before the per-user inserts.
                strDebt1 = Trim(m_recSelectP1.Rows(lngP1)("AccountNumber").ToString)

                Dim strWhichTable As String = "Judgment"
                Dim strRecordID As String = strDebt1

                m_strSQL = "DELETE FROM DranoRenRI"
                m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                WriteData()

                For intSyncUser As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                    ' Create the INSERT INTO... SQL
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & Replace(strRecordID, "'", "''") & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intSyncUser) & "'"
                    m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                Next intSyncUser

            Next
        End If

        ' A different pool was deleted, so the editor goes back to the state it had before.
        If shoDebt <> 1 Then
            txtDebtPool.Enabled = blnPoolEnabled
            cboHeaderName.Enabled = blnHeaderEnabled
        End If

Leave_Sub:

        ' Reached after a deletion and also when nothing was selected. The pool list is reloaded
        ' and the shared buttons disabled above are enabled again.
        PopulatePoolList()
        ' m_shoPoolChanged is reset only when the editor's own pool was deleted; otherwise pending
        ' edits to the loaded pool stay flagged.
        If shoDebt = 1 Then m_shoPoolChanged = 0
        cmdCloseIndy.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True

        cmdEnter.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same flow as starting a new header, but with SavePools and the pool flags. After a skipped
    ''' save the name box is re-enabled only when it holds Main in any case, while the header combo
    ''' is always re-enabled.
    ''' </summary>
    Private Sub cmdNewPool_Click(sender As Object, e As EventArgs) Handles cmdNewPool.Click

        cmdNewPool.Enabled = False

        If m_shoPoolChanged = 1 Then
            m_shoPoolChanged = 0
            cmdSavePool.Enabled = False

            Dim strBoxText As String
            Dim strBoxStyle As MsgBoxStyle
            Dim strBoxTitle As String
            Dim strHead As String
            strHead = Trim(txtDebtPool.Text)
            strBoxText = "Do you want to save changes to " & strHead & "?"
            strBoxStyle = MsgBoxStyle.YesNo
            strBoxTitle = "Save Pool?"
            Dim intResponse As MsgBoxResult

            intResponse = MsgBox(strBoxText, strBoxStyle, strBoxTitle)

            If intResponse = MsgBoxResult.Yes Then

                SavePools()

                If m_shoSkipSavePool = 1 Then
                    cmdNewPool.Enabled = True
                    lstDebtPools.Enabled = True
                    m_shoPoolChanged = 1

                    ' Main's name box is left editable when returning to a stored pool. Other pool
                    ' names stay locked, and only their header can change.
                    If UCase(txtDebtPool.Text) = "MAIN" Then
                        txtDebtPool.Enabled = True
                    Else
                        txtDebtPool.Enabled = False
                    End If
                    cboHeaderName.Enabled = True
                    Exit Sub
                End If

                m_shoPoolChanged = 0
                PopulatePoolList()
                lstDebtPools.Enabled = True
            End If
        End If

        m_shoPoolIsNew = 1

        txtDebtPool.Enabled = True
        cboHeaderName.Enabled = True
        txtDebtPool.Text = ""
        cboHeaderName.Text = ""
        cmdSavePool.Enabled = False
        m_shoPoolChanged = 0
        m_strStartDebtPool = ""
        txtDebtPool.Focus()

    End Sub

    ''' <summary>
    ''' Locks the pool list, the form-level buttons and both pool fields while SavePools runs. A
    ''' name that is blank after trimming skips straight to the cursor reset.
    ''' </summary>
    Private Sub cmdSavePool_Click(sender As Object, e As EventArgs) Handles cmdSavePool.Click
        ' this function will select the correct record to update or add a new pool

        Cursor.Current = Cursors.WaitCursor

        ' Make sure there is a debt pool in the name textbox
        If Trim(txtDebtPool.Text) <= "" Then GoTo Leave_Sub

        ' disable all
        '  disable all
        lstDebtPools.Enabled = False
        cmdDeletePool.Enabled = False

        cmdNewPool.Enabled = False
        cmdSavePool.Enabled = False
        cmdCloseIndy.Enabled = False
        CmdSave.Enabled = False
        cmdEnter.Enabled = False
        cmdSave1.Enabled = False
        cmdCreditorsWith.Enabled = False
        cmdCreditorsWithOut.Enabled = False
        CmdCancel.Enabled = False
        cmdGoLetters.Enabled = False
        cmdSaveGoLetters.Enabled = False

        txtDebtPool.Enabled = False
        cboHeaderName.Enabled = False

        SavePools()

        If m_shoSkipSavePool = 1 Then
            cmdNewPool.Enabled = True
            lstDebtPools.Enabled = True

            If UCase(txtDebtPool.Text) = "MAIN" Then
                txtDebtPool.Enabled = True
            Else
                txtDebtPool.Enabled = False
            End If
            cboHeaderName.Enabled = True

            Exit Sub
        End If

        ' A completed save empties the editor, reloads the list and returns both pool flags to 0,
        ' leaving cmdSavePool disabled.
        txtDebtPool.Text = ""
        cboHeaderName.Text = ""
        PopulatePoolList()

        cmdNewPool.Enabled = True
        lstDebtPools.Enabled = True
        cmdSavePool.Enabled = False

        cmdCloseIndy.Enabled = True
        CmdSave.Enabled = True
        cmdEnter.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True

        m_shoPoolIsNew = 0
        m_shoPoolChanged = 0

Leave_Sub:

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Delete is disabled for the item "Main" and enabled for any other selected item. With no
    ''' selection nothing changes.
    ''' </summary>
    Private Sub lstDebtPools_Click(sender As Object, e As EventArgs) Handles lstDebtPools.Click

        If lstDebtPools.SelectedIndex <= -1 Then Exit Sub

        If lstDebtPools.Text = "Main" Then
            cmdDeletePool.Enabled = False
        Else
            cmdDeletePool.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the double-clicked pool into the editor, first offering to save unsaved edits to the
    ''' pool currently shown.
    ''' </summary>
    Private Sub lstDebtPools_DoubleClick(sender As Object, e As EventArgs) Handles lstDebtPools.DoubleClick

        ' find the selected record in the debts table and change it
        If lstDebtPools.SelectedIndex <= -1 Then GoTo Leave_Sub

        cmdSavePool.Enabled = False

        Dim strDebtName As String = lstDebtPools.Text
        ' The pool name is captured before the selection is cleared, since lstDebtPools.Text
        ' follows the selection. Double-clicking the pool already loaded exits here with
        ' cmdSavePool left disabled.
        lstDebtPools.SelectedIndex = -1
        If txtDebtPool.Text = strDebtName Then
            Exit Sub
        End If

        txtDebtPool.Enabled = False
        cboHeaderName.Enabled = False

        If m_shoPoolChanged = 1 Then
            ' As in the New handlers, the flag is cleared before asking, so No drops the edits;
            ' this box also shows the Critical icon.
            m_shoPoolChanged = 0

            Dim strBoxText As String
            Dim strBoxStyle As MsgBoxStyle
            Dim strBoxTitle As String
            Dim strHead As String
            strHead = Trim(txtDebtPool.Text)
            strBoxText = "Do you want to save changes to " & strHead & "?"
            strBoxStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
            strBoxTitle = "Save Changes First?"
            Dim intResponse As MsgBoxResult

            intResponse = MsgBox(strBoxText, strBoxStyle, strBoxTitle)

            If intResponse = MsgBoxResult.Yes Then

                Cursor.Current = Cursors.WaitCursor
                lstDebtPools.Enabled = False

                ' Save data in tblPools
                SavePools()

                ' A skipped save keeps the old pool loaded with its changed flag set, and the
                ' double-clicked pool is not loaded.
                If m_shoSkipSavePool = 1 Then
                    cmdNewPool.Enabled = True
                    lstDebtPools.Enabled = True
                    m_shoPoolChanged = 1

                    If UCase(txtDebtPool.Text) = "MAIN" Then
                        txtDebtPool.Enabled = True
                    Else
                        txtDebtPool.Enabled = False
                    End If
                    cboHeaderName.Enabled = True

                    Exit Sub
                End If

                m_shoPoolChanged = 0
                PopulatePoolList()

                cmdNewPool.Enabled = True
                lstDebtPools.Enabled = True
            End If

        End If

        Cursor.Current = Cursors.WaitCursor

        ' The header combo is emptied before PopulatePoolFields, so no header from the previous
        ' pool remains unless PopulatePoolFields sets one.
        cboHeaderName.Text = ""

        txtDebtPool.Text = strDebtName

        PopulatePoolFields()

        If UCase(txtDebtPool.Text) = "MAIN" Then
            txtDebtPool.Enabled = True
        Else
            txtDebtPool.Enabled = False
        End If
        cboHeaderName.Enabled = True

        ' m_shoPoolIsNew = 0 marks the editor as holding a stored pool rather than a new one.
        m_shoPoolIsNew = 0
Leave_Sub:
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stores the chosen replacement pool in m_strDefaultPool. cmdDeletePool_Click uses it both to
    ''' protect that pool from deletion and as the pool that a deleted pool's records are moved to.
    ''' </summary>
    Private Sub cboDefaultPool_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboDefaultPool.SelectedIndexChanged

        m_strDefaultPool = Me.CboDefaultPool.Text

    End Sub

    Private Sub SearchCount_TextChanged(sender As Object, e As EventArgs)
        ' m_shoActivateChanged is set to 1 only when m_shoFirstThrough is 1; otherwise the text
        ' change is ignored here.
        If m_shoFirstThrough = 1 Then m_shoActivateChanged = 1

    End Sub

End Class
