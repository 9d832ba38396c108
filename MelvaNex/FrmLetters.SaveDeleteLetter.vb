' Handles saving, deleting and opening letters listed in lstNameList, whose entries pack a display
' name, a path after a single "#" and a record ID after the final "##". Saving and double-clicking
' both go through SaveRecord and PopulateNameList, and each locks buttons while working and then
' restores only some of them. Deleting flags the NonScheduledLetters row with NeedDelete and
' rebuilds its DranoRenRI rows, one per online user, through WriteData, which receives each
' statement in m_strSQL. The two Short flags carry state between handlers: a value of 1 in
' m_shoLetterChanged triggers a save prompt before another letter is opened, and both flags are
' reset to 0 after a save or load.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    Dim m_shoLetterChanged As Short
    Dim m_shoIsNew As Short

#Region "Windows Form Designer generated code "
#End Region
    Private Sub cmdLetterSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetterSave.Click
        Cursor.Current = Cursors.WaitCursor

        ' Trim turns an all-space name into the empty string, and only the empty string compares
        ' <= "", so a blank name skips the save and just restores the cursor.
        If Trim(txtLetterName.Text) <= "" Then

            GoTo ExitButton
        End If

        ' Controls are locked so no list click or button can run during SaveRecord; cmdAdd,
        ' cmdDelete and the check boxes stay disabled afterwards, leaving the form with no letter
        ' loaded.
        lstNameList.Enabled = False
        cmdAdd.Enabled = False
        cmdDelete.Enabled = False
        DisableBrowse()
        cmdSave.Enabled = False
        cmdCancel.Enabled = False
        cmdNew.Enabled = False
        cmdNamePath.Enabled = False

        cmdLetterSave.Enabled = False
        chkCourtSheriff.Enabled = False
        chkOtherAddress.Enabled = False
        chkGarnishees.Enabled = False
        chkAccount.Enabled = False
        chkNone.Enabled = False

        SaveRecord()
        DisableFields()
        ClearFields()
        PopulateNameList()

        cmdNew.Enabled = True
        lstNameList.Enabled = True
        cmdLetterSave.Enabled = False
        cmdSave.Enabled = True
        EnableBrowse()
        cmdCancel.Enabled = True

        ' Clearing both flags lets the next double-click open a letter without the save prompt.
        m_shoIsNew = 0
        m_shoLetterChanged = 0

ExitButton:
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Cursor.Current = Cursors.WaitCursor

        If lstNameList.SelectedIndex <= -1 Then

            GoTo ExitButton
        End If

        Dim l_strMsgText As String
        Dim l_strTitleBarText As String
        Dim l_intStyle As MsgBoxStyle
        Dim User_Response As MsgBoxResult
        Dim l_RecordID As String
        Dim l_FieldName As String
        Dim l_ExtensionID As String
        Dim l_DisplayName As String
        Dim l_shoExtLength As Short
        Dim l_shoNameLength As Short

        ' Splits the entry; for "Notice#C:\a.doc##17" the loop strips through the first "#" of
        ' each "##", leaving "#17", and the next line drops that "#" to give the record ID "17".
        l_ExtensionID = lstNameList.Text

        Do
            l_ExtensionID = Strings.Right(l_ExtensionID, Len(l_ExtensionID) - InStr(l_ExtensionID, "##"))
        Loop While InStr(l_ExtensionID, "##") <> 0

        l_ExtensionID = Strings.Right(l_ExtensionID, Len(l_ExtensionID) - 1)

        l_shoNameLength = Len(lstNameList.Text)
        ' The +2 covers the "##", so here the length is 2 + 2 = 4 and Left leaves
        ' "Notice#C:\a.doc"; the next loop keeps the text after its last "#", giving "C:\a.doc".
        l_shoExtLength = Len(l_ExtensionID) + 2
        l_FieldName = Strings.Left(lstNameList.Text, l_shoNameLength - l_shoExtLength)

        Do
            l_FieldName = Strings.Right(l_FieldName, Len(l_FieldName) - InStr(l_FieldName, "#"))
        Loop While InStr(l_FieldName, "#") <> 0
        l_RecordID = lstNameList.Text
        ' Removes the field name, its "#" and the "##" plus ID, keeping 19 - 8 - 1 - 4 = 6
        ' characters, "Notice", which is used only in the prompt.
        l_RecordID = Trim(Strings.Left(l_RecordID, Len(l_RecordID) - Len(l_FieldName) - 1 - l_shoExtLength))

        l_strMsgText = "Do you want to remove " & l_RecordID & "?"

        ' DefaultButton2 makes No the default, so pressing Enter cancels the removal.
        l_intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2

        l_strTitleBarText = "REMOVE Document?"

        User_Response = MsgBox(l_strMsgText, l_intStyle, l_strTitleBarText)

        If User_Response = MsgBoxResult.No Then

            Exit Sub
        End If

        cmdAdd.Enabled = False
        cmdDelete.Enabled = False
        DisableBrowse()
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        Dim l_shoSelectItem As Short

        ' If the letter being deleted is the one open in the editor, its fields are cleared;
        ' l_shoSelectItem starts at 0 and records this for the flag reset after the list is
        ' rebuilt.
        If txtLetterRI.Text = l_ExtensionID Then
            DisableFields()
            ClearFields()
            cmdLetterSave.Enabled = False

            l_shoSelectItem = 1
        End If

        Dim l_strTableName As String
        l_strTableName = "NonScheduledLetters"

        Dim l_intCounter As Short
        Dim l_strSQL As String
        ' The letter row is only flagged with NeedDelete and stamped with the current UTC time,
        ' not removed; quotes in the ID are doubled for the SQL literal.
        l_strSQL = "UPDATE " & l_strTableName & " SET NeedDelete = True"
        l_strSQL = l_strSQL & ", RecordStamp = '" & CStr(Now.ToUniversalTime) & "'"
        l_strSQL = l_strSQL & " WHERE RecordID = '" & Replace(l_ExtensionID, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' WriteData takes no arguments, so the statement and the current source line number (0
        ' when no debug symbols are available) are passed through these fields just before each
        ' call.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL

        Call WriteData()

        ' Untagged DranoRenRI rows for this record are removed first, so the loop below leaves one
        ' fresh row per online user; tagged rows are kept.
        l_strSQL = "DELETE FROM DranoRenRI"
        l_strSQL = l_strSQL & " WHERE RecordID = '" & Replace(l_ExtensionID, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " AND WhichTable = '" & l_strTableName & "'"
        l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL

        Call WriteData()

        ' Runs once for each entry from 1 to p_shoOnlineUsers for the current database; with zero
        ' users no rows are inserted.
        For l_intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)

            l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & Replace(l_ExtensionID, "'", "''") & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_intCounter) & "'"
            l_strSQL = l_strSQL & ", '" & l_strTableName & "'"
            l_strSQL = l_strSQL & ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL

            Call WriteData()

        Next l_intCounter

        PopulateNameList()
        If l_shoSelectItem = 1 Then
            m_shoLetterChanged = 0
        End If


' Both the early exit and the normal path land here and re-enable save, browse and cancel;
' cmdDelete stays disabled until another list click.
ExitButton:
        cmdSave.Enabled = True
        EnableBrowse()
        cmdCancel.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub lstNameList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNameList.Click

        ' Delete is enabled only when a list entry is actually selected.
        If lstNameList.SelectedIndex <= -1 Then

            GoTo ExitButton
        End If

        cmdDelete.Enabled = True

ExitButton:
    End Sub

    Private Sub lstNameList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNameList.DoubleClick

        If lstNameList.SelectedIndex <= -1 Then

            GoTo ExitButton
        End If

        Dim l_FieldName As String
        Dim l_ExtensionID As String
        Dim l_DisplayName As String
        Dim l_shoExtLength As Short
        Dim l_shoNameLength As Short

        Dim l_strMsgText As String
        Dim l_strTitleBarText As String
        Dim l_intStyle As MsgBoxStyle
        Dim User_Response As MsgBoxResult

        ' Same parsing as cmdDelete_Click; it must finish before the selection is cleared below,
        ' because lstNameList.Text depends on the selection.
        l_ExtensionID = lstNameList.Text

        Do
            l_ExtensionID = Strings.Right(l_ExtensionID, Len(l_ExtensionID) - InStr(l_ExtensionID, "##"))
        Loop While InStr(l_ExtensionID, "##") <> 0

        l_ExtensionID = Strings.Right(l_ExtensionID, Len(l_ExtensionID) - 1)

        l_shoNameLength = Len(lstNameList.Text)
        l_shoExtLength = Len(l_ExtensionID) + 2
        l_FieldName = Strings.Left(lstNameList.Text, l_shoNameLength - l_shoExtLength)

        Do
            l_FieldName = Strings.Right(l_FieldName, Len(l_FieldName) - InStr(l_FieldName, "#"))
        Loop While InStr(l_FieldName, "#") <> 0
        lstNameList.SelectedIndex = -1

        ' Double-clicking the letter that is already loaded does nothing further.
        If txtLetterRI.Text = l_ExtensionID Then
            Exit Sub
        End If

        cmdLetterSave.Enabled = False

        ' Unsaved edits to the current letter are offered for saving before it is replaced;
        ' choosing No discards them, because the flag has already been reset.
        If m_shoLetterChanged = 1 Then
            m_shoLetterChanged = 0

            l_strMsgText = Trim(txtLetterName.Text)
            l_strMsgText = "Do you want to save changes to " & l_strMsgText & "?"

            l_intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo

            l_strTitleBarText = "Save Changes First?"

            User_Response = MsgBox(l_strMsgText, l_intStyle, l_strTitleBarText)

            If User_Response = MsgBoxResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                lstNameList.Enabled = False

                SaveRecord()
                m_shoLetterChanged = 0

                PopulateNameList()

                cmdNew.Enabled = True
                lstNameList.Enabled = True
            End If
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The path and ID are set after ClearFields and before EnableFields and PopulateFields
        ' load the chosen letter.
        ClearFields()
        txtLetterPath.Text = l_FieldName
        txtLetterRI.Text = l_ExtensionID

        EnableFields()
        PopulateFields()

        cmdDelete.Enabled = False
        cmdNew.Enabled = True

        m_shoIsNew = 0

ExitButton:
        Cursor.Current = Cursors.Default
    End Sub

End Class
