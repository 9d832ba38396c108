' Saves a letterhead record to LetterHeaders and a debt pool record to DebtPools, each from the
' form's input fields. Both methods follow the same path: validate the name, check for a duplicate
' when the record is new or renamed, then insert or update. The SQL is built as text and run
' through ReadData or WriteData, which take m_strSQL, m_strErrorLine and m_strWhichRead as
' form-level inputs. After each write that changes data, untagged DranoRenWipe rows for this
' OnlineID are deleted and one row is logged for each online user. Flags such as m_shoHeaderIsNew
' and m_shoSkipSaveHeader carry state between these methods and the rest of the form.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    '--- Letter Head components

    Private Sub SaveHeaders()

        '--- used to set focus
        m_shoSkipSaveHeader = 0

        '--- need to see if is a new row of data or not
        '--- if both name are the same then not new, otherwise need to see if exists in the Header table
        '------------------------------------------------------------------------------------------------
        If Trim(Me.txtHeaderName.Text) = "" Then
            ' A blank name ends the save with nothing written and the skip flag left at 0.
            Exit Sub
        End If

        ' Despite its name, l_shoNameSame is set to 1 when the name has changed.
        Dim l_shoNameSame As Short, l_strSQL As String

        '--- Make sure that the header name does not contain an apostrophe or #
        If InStr(Me.txtHeaderName.Text, "'") > 0 _
                Or InStr(Me.txtHeaderName.Text, "#") > 0 Then
            ' The header name is later placed into SQL literals without escaping, so apostrophes
            ' and "#" are rejected here instead.
            MsgBox("You can not have a header name " _
                    & "with a ( # ) or ( ' ) in it!",
                    MsgBoxStyle.Critical)
            Me.txtHeaderName.Text = ""
            Me.txtHeaderName.Focus()
            ' The flag tells the caller that focus was moved back to the name box.
            m_shoSkipSaveHeader = 1
        Else
            Cursor.Current = Cursors.WaitCursor


            '--- determine if this is a header name change from the original name.
            '--- if changed we will have to search the main tables to change their header names
            '--------------------------------------------------------------------------------------------
            If UCase(m_strStartHeaderName) <> UCase(Me.txtHeaderName.Text) _
                    And m_strStartHeaderName > "" Then
                ' The comparison ignores case and needs an existing start name. Renaming "main" to
                ' "Main" leaves the flag at 0 and skips the duplicate check, but the update below
                ' still renames the row.
                l_shoNameSame = 1
            End If

            If m_shoHeaderIsNew = 1 Or l_shoNameSame = 1 Then

                '--- If changed then we need to check if the new name already exists
                '------------------------------------------------------------------------------
                l_strSQL = "SELECT HeaderName FROM LetterHeaders"
                ' Rows flagged by WipeRow are ignored, so a name held only by a wiped row can be
                ' reused.
                l_strSQL = l_strSQL & " WHERE HeaderName = '" & Me.txtHeaderName.Text & "'"
                l_strSQL = l_strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = l_strSQL
                ' The current source line is recorded so ReadData or WriteData can report where a
                ' failing statement was built.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' "1" sends the result to m_recSelect1, which the row count below reads.
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    MsgBox("Header Name already exists. You" _
                            & " need to rename this header.",
                            MsgBoxStyle.Critical)

                    ' On a duplicate the method exits with the wait cursor still set and the input
                    ' fields unchanged.
                    m_shoSkipSaveHeader = 1
                    Me.txtHeaderName.Focus()
                    Exit Sub
                End If
            End If


            Dim l_lngCount As Long, l_strCharacter As String, l_strRewrite As String


            '--- Double any apostrophes in the input fields
            '-------------------------------------------------------------------------------
            Dim l_strText As String = Trim(Me.txtCoNameLH.Text)
            Dim l_shoCount As Short
            ' The field is rewritten in the textbox with each apostrophe doubled, because the
            ' INSERT and UPDATE below read the textboxes directly. The field is trimmed only when
            ' it contains an apostrophe. Example: O'Neil becomes O''Neil.
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtCoNameLH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtContactLH.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtContactLH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtAddress1LH.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtAddress1LH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtAddress2LH.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtAddress2LH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtPhoneLH.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtPhoneLH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtWebsiteLH.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtWebsiteLH.Text = l_strRewrite
            End If

            l_strText = Trim(Me.txtEnvelopeReturnName.Text)
            If InStr(l_strText, "'") > 0 Then
                l_strRewrite = ""
                For l_lngCount = 1 To Len(l_strText)
                    l_strCharacter = Mid(l_strText, l_lngCount, 1)
                    If l_strCharacter = "'" Then
                        l_strRewrite = l_strRewrite & "'"
                    End If
                    l_strRewrite = l_strRewrite & l_strCharacter
                Next l_lngCount
                Me.txtEnvelopeReturnName.Text = l_strRewrite
            End If

            ' New header: insert the row, then log the change for every online user.
            If m_shoHeaderIsNew = 1 Then

                '--- Insert the new Header into the table
                '------------------------------------------------------------
                l_strSQL = "INSERT INTO LetterHeaders ("
                l_strSQL = l_strSQL & "HeaderName, CoNameLH, ContactLH, Address1LH,"
                l_strSQL = l_strSQL & " Address2LH, PhoneLH, WebsiteLH, EnvelopeReturnName,"
                l_strSQL = l_strSQL & " RecordStamp, OnlineID"
                l_strSQL = l_strSQL & ") VALUES ("
                l_strSQL = l_strSQL & "'" & Trim(Me.txtHeaderName.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtCoNameLH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtContactLH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtAddress1LH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtAddress2LH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtPhoneLH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtWebsiteLH.Text) & "'"
                l_strSQL = l_strSQL & ", '" & Trim(Me.txtEnvelopeReturnName.Text) & "'"
                ' The UTC time is turned into text with the current culture's default date format.
                l_strSQL = l_strSQL & ", '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                '--- Wipe any data from the DranoRenWipe table with nothing
                '--- in the Tagged column for this OnlineID
                l_strSQL = "DELETE FROM DranoRenWipe"
                ' Only rows with an empty or Null Tagged value are deleted. Tagged rows for this
                ' OnlineID are kept.
                l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                '--- Log the record on the DranoRenWipe table.
                '--- The OnlineID to tell what data to sync down
                '--- The WhoFor field to tell which UserName to apply it to
                For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)

                    ' One row is added per user slot, from 1 to p_shoOnlineUsers for this
                    ' database. A count of 0 adds none.
                    l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCount
            End If

            ' Existing header: the row is found by its start name, so a rename changes HeaderName
            ' on the same row.
            If m_shoHeaderIsNew = 0 Then
                '--- Update the Header Database with the change
                '--------------------------------------------------------------------------
                l_strSQL = "UPDATE LetterHeaders SET"
                l_strSQL = l_strSQL & " HeaderName = '" & Trim(Me.txtHeaderName.Text) & "'"
                l_strSQL = l_strSQL & ", CoNameLH = '" & Trim(Me.txtCoNameLH.Text) & "'"
                l_strSQL = l_strSQL & ", ContactLH = '" & Trim(Me.txtContactLH.Text) & "'"
                l_strSQL = l_strSQL & ", Address1LH = '" & Trim(Me.txtAddress1LH.Text) & "'"
                l_strSQL = l_strSQL & ", Address2LH = '" & Trim(Me.txtAddress2LH.Text) & "'"
                l_strSQL = l_strSQL & ", PhoneLH = '" & Trim(Me.txtPhoneLH.Text) & "'"
                l_strSQL = l_strSQL & ", WebsiteLH = '" & Trim(Me.txtWebsiteLH.Text) & "'"
                l_strSQL = l_strSQL & ", EnvelopeReturnName = '" & Trim(Me.txtEnvelopeReturnName.Text) & "'"
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                ' The start name is escaped here because it is not validated the way the new name
                ' in the textbox is.
                l_strSQL = l_strSQL & " WHERE HeaderName = '" & Replace(m_strStartHeaderName, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()
                ' The change is logged for the online users only when WriteData leaves m_lngReturn
                ' above zero.
                If m_lngReturn > 0 Then

                    '--- Wipe any data from the DranoRenWipe table with nothing
                    '--- in the Tagged column for this OnlineID
                    l_strSQL = "DELETE FROM DranoRenWipe"
                    l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()

                    '--- Log the record on the DranoRenWipe table.
                    '--- The OnlineID to tell what data to sync down
                    '--- The WhoFor field to tell which UserName to apply it to
                    For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)

                        l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                        l_strSQL = l_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = l_strSQL
                        WriteData()
                    Next l_shoCount
                End If

                ' Pools that point at the old header name are moved to the new one, so pools stay
                ' attached after a rename. When the name is unchanged, the update still refreshes
                ' their RecordStamp.
                l_strSQL = "UPDATE DebtPools SET"
                l_strSQL = l_strSQL & " HeaderName = '" & Trim(Me.txtHeaderName.Text) & "'"
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & " WHERE HeaderName = '" & Replace(m_strStartHeaderName, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()
                ' Logs to DranoRenWipe again when WriteData leaves m_lngReturn above zero. A
                ' rename that moves pools therefore clears and logs a second time.
                If m_lngReturn > 0 Then

                    '--- Wipe any data from the DranoRenWipe table with nothing
                    '--- in the Tagged column for this OnlineID
                    l_strSQL = "DELETE FROM DranoRenWipe"
                    l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()

                    '--- Log the record on the DranoRenWipe table.
                    '--- The OnlineID to tell what data to sync down
                    '--- The WhoFor field to tell which UserName to apply it to
                    For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)

                        l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                        l_strSQL = l_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = l_strSQL
                        WriteData()
                    Next l_shoCount
                End If

                ' The default header follows a rename only when the name really changed.
                If l_shoNameSame = 1 Then
                    m_strDefaultHeader = Me.txtHeaderName.Text
                End If

            End If

            '--- Put the input fields back to their entered text
            Me.txtCoNameLH.Text = Replace(Me.txtCoNameLH.Text, "''", "'")
            ' Undoes the doubling from above, so the textboxes show the text as entered. Example:
            ' O''Neil returns to O'Neil.
            Me.txtContactLH.Text = Replace(Me.txtContactLH.Text, "''", "'")
            Me.txtAddress1LH.Text = Replace(Me.txtAddress1LH.Text, "''", "'")
            Me.txtAddress2LH.Text = Replace(Me.txtAddress2LH.Text, "''", "'")
            Me.txtPhoneLH.Text = Replace(Me.txtPhoneLH.Text, "''", "'")
            Me.txtWebsiteLH.Text = Replace(Me.txtWebsiteLH.Text, "''", "'")
            Me.txtEnvelopeReturnName.Text = Replace(Me.txtEnvelopeReturnName.Text, "''", "'")

            ' Only the header named exactly "Main", matched with case, refreshes the cached
            ' letterhead fields.
            If Me.txtHeaderName.Text = "Main" Then
                m_strEnvelopeReturnName = Trim(Me.txtEnvelopeReturnName.Text)
                '--- Letter Head components
                m_strCoNameLH = Trim(Me.txtCoNameLH.Text)
                m_strContactLH = Trim(Me.txtContactLH.Text)

                m_strAddress1LH = Trim(Me.txtAddress1LH.Text)
                m_strAddress2LH = Trim(Me.txtAddress2LH.Text)
                m_strPhoneLH = Trim(Me.txtPhoneLH.Text)
                m_strWebsiteLH = Trim(Me.txtWebsiteLH.Text)
            End If

            ' The flags are reset and the save button disabled, so the same edit is not saved
            ' twice.
            m_shoHeaderIsNew = 0
            m_shoHeaderChanged = 0

            Me.cmdSaveHeader.Enabled = False

            Cursor.Current = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Saves the debt pool named in txtDebtPool together with its header from cboHeaderName. It
    ''' follows the same validate, duplicate-check and insert-or-update path as SaveHeaders, using
    ''' the m_shoPoolIsNew and m_shoSkipSavePool flags.
    ''' </summary>
    Private Sub SavePools()

        '--- used to set focus
        m_shoSkipSavePool = 0

        '--- need to see if is a new row of data or not
        '--- if both name are the same then not new, otherwise need to see if exists in the Pool table
        '------------------------------------------------------------------------------------------------
        If Trim(Me.txtDebtPool.Text) = "" Then
            ' A blank pool name ends the save without a write.
            Exit Sub
        End If

        Dim l_shoNameSame As Short, l_strSQL As String

        '--- Make sure that the Debt Pool name does not contain an apostrophe or #
        If InStr(Me.txtDebtPool.Text, "'") > 0 _
                Or InStr(Me.txtDebtPool.Text, "#") > 0 Then
            ' The pool name goes into SQL unescaped, so apostrophes and "#" are rejected here.
            MsgBox("You can not have a Debt Pool name" _
                    & " with a ( # ) or ( ' ) in it!",
                    MsgBoxStyle.Critical)
            Me.txtDebtPool.Text = ""
            Me.txtDebtPool.Focus()
            m_shoSkipSavePool = 1
        Else
            Cursor.Current = Cursors.WaitCursor


            '--- determine if this is a Debt Pool name change from the original name.
            '--------------------------------------------------------------------------------------------
            If UCase(m_strStartDebtPool) <> UCase(Me.txtDebtPool.Text) _
                    And m_strStartDebtPool > "" Then
                ' Set to 1 when the name changed, ignoring case. A case-only change skips the
                ' duplicate check below.
                l_shoNameSame = 1
            End If

            If m_shoPoolIsNew = 1 Or l_shoNameSame = 1 Then

                '--- If changed then we need to check if the new name already exists
                '------------------------------------------------------------------------------
                l_strSQL = "SELECT DebtPool FROM DebtPools"
                ' Active pools only: rows flagged by WipeRow do not block reuse of a name.
                l_strSQL = l_strSQL & " WHERE DebtPool = '" & Me.txtDebtPool.Text & "'"
                l_strSQL = l_strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = l_strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ' ReadData reads m_strSQL, so m_strSQL and m_strWhichRead must be set before this
                ' call.
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    MsgBox("Debt Pool Name already exists. You" _
                            & " need to rename this Pool.",
                            MsgBoxStyle.Critical)

                    m_shoSkipSavePool = 1
                    Me.txtDebtPool.Focus()
                    Exit Sub
                End If
            End If

            Dim l_shoCount As Short

            ' New pool: insert the row, then log it for each online user as SaveHeaders does.
            If m_shoPoolIsNew = 1 Then

                '--- Insert the new Pool into the table
                '------------------------------------------------------------
                l_strSQL = "INSERT INTO DebtPools ("
                l_strSQL = l_strSQL & "DebtPool, HeaderName, RecordStamp, OnlineID"
                l_strSQL = l_strSQL & ") VALUES ("
                l_strSQL = l_strSQL & "'" & Trim(Me.txtDebtPool.Text) & "'"
                ' Only the header name is escaped here, since a name chosen in the combo box is
                ' not checked for apostrophes.
                l_strSQL = l_strSQL & ", '" & Replace(Trim(Me.cboHeaderName.Text), "'", "''") & "'"
                l_strSQL = l_strSQL & ", '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                '--- Wipe any data from the DranoRenWipe table with nothing
                '--- in the Tagged column for this OnlineID
                l_strSQL = "DELETE FROM DranoRenWipe"
                l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                '--- Log the record on the DranoRenWipe table.
                '--- The OnlineID to tell what data to sync down
                '--- The WhoFor field to tell which UserName to apply it to
                For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)

                    l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCount
            End If

            ' Existing pool: the row is found by its start name and updated with the new name and
            ' header. Renaming a pool touches no other table in this method.
            If m_shoPoolIsNew = 0 Then
                '--- Update the Pool Database with the change
                '--------------------------------------------------------------------------
                l_strSQL = "UPDATE DebtPools SET"
                l_strSQL = l_strSQL & " DebtPool = '" & Trim(Me.txtDebtPool.Text) & "'"
                l_strSQL = l_strSQL & ", HeaderName = '" & Replace(Trim(Me.cboHeaderName.Text), "'", "''") & "'"
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                l_strSQL = l_strSQL & " WHERE DebtPool = '" & Replace(m_strStartDebtPool, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()
                ' The change is logged for the online users only when WriteData leaves m_lngReturn
                ' above zero.
                If m_lngReturn > 0 Then

                    '--- Wipe any data from the DranoRenWipe table with nothing
                    '--- in the Tagged column for this OnlineID
                    l_strSQL = "DELETE FROM DranoRenWipe"
                    l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()

                    '--- Log the record on the DranoRenWipe table.
                    '--- The OnlineID to tell what data to sync down
                    '--- The WhoFor field to tell which UserName to apply it to
                    For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)

                        l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                        l_strSQL = l_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = l_strSQL
                        WriteData()
                    Next l_shoCount
                End If

                ' The default pool follows a rename only when the name changed.
                If l_shoNameSame = 1 Then
                    m_strDefaultPool = Me.txtDebtPool.Text
                End If
            End If

            ' Resetting the flags and disabling the save button marks the pool as saved.
            m_shoPoolIsNew = 0
            m_shoPoolChanged = 0
            Me.cmdSavePool.Enabled = False
            Cursor.Current = Cursors.Default
        End If
    End Sub

End Class
