' Handles leaving the first two state-name boxes on the preferences form. Each handler trims and
' validates the entry, rebuilds the state drop-down, and, when an existing name has been renamed,
' carries the new name into stored records. An entry is rejected if it matches another state box
' or contains an apostrophe or pound sign; the box is then cleared and gets focus back. A rename
' updates StateAPRHistory, Payment1 and Payment2 by matching the old name in m_strState1 or
' m_strState2 plus the current OnlineID, then for each affected record replaces untagged DranoRen
' rows with one row per online user. Every statement passes through the shared m_strSQL field
' before WriteData or ReadData, and the old name is replaced only after all statements have run.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ' used to find out which Read call is being used

    Private Sub txtState1_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles txtState1.Leave
        ' Each statement is built here in pieces, then copied to m_strSQL, because WriteData and
        ' ReadData take their text from that field rather than from a parameter.
        Dim strSQL As String = ""
        Dim lngMaxRows As Long
        Dim lngCounter As Long
        Dim strAcctNumb As String
        Dim strTable As String
        Dim strRecID As String
        ' Set to 1 by either validation pass. The apostrophe and pound check runs only when the
        ' duplicate check left it at 0, so a name shows one message at most.
        Dim shoBadChar As Short
        Dim strTest As String
        Dim shoUsers As Short

        'remove spaces from the start and end
        Sender.text = Trim(Sender.text)
        shoBadChar = 0

        ' Sender is the box raising Leave; its Text is reached late-bound because Sender is typed
        ' Object. After trimming, "  Ohio " becomes "Ohio". An empty box skips the duplicate
        ' check, so several boxes may be blank at the same time.
        If Sender.text > "" Then
            'Make sure that these fields can not take the same value
            If Sender.Text = txtState2.Text Then
                shoBadChar = 1
            End If

            If Sender.Text = txtState3.Text Then
                shoBadChar = 1
            End If

            If Sender.Text = txtState4.Text Then
                shoBadChar = 1
            End If
        End If

        ' A rejected entry is cleared and focus returns to the box. The drop-down is not rebuilt
        ' on this path, and m_strState1 keeps the old name.
        If shoBadChar = 1 Then
            MsgBox(Sender.Text() & " is already being used.")
            Sender.text = ""
            Sender.Focus()
        Else

            'don't allow apostrophes or pound signs
            strTest = Sender.text

            ' InStr returns a 1-based position or 0, so any occurrence counts; for example,
            ' "O'Hare" gives 2 and sets the flag. The name is later written inside single-quoted
            ' SQL literals.
            If InStr(strTest, "'") > 0 Then shoBadChar = 1
            If InStr(strTest, "#") > 0 Then shoBadChar = 1

            If shoBadChar = 1 Then
                MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.")
                Sender.text = ""
                Sender.Focus()
            Else

                'Visual shows list of States in drop down list
                cboStateName.Items.Clear()

                ' The drop-down is rebuilt from all four boxes in order, skipping blanks, so it
                ' reflects a box that was just cleared. For example, "Ohio", "", "Iowa", "" gives
                ' two items.
                If Not txtState1.Text = "" Then cboStateName.Items.Add(txtState1.Text)
                If Not txtState2.Text = "" Then cboStateName.Items.Add(txtState2.Text)
                If Not txtState3.Text = "" Then cboStateName.Items.Add(txtState3.Text)
                If Not txtState4.Text = "" Then cboStateName.Items.Add(txtState4.Text)

                'if the State1 value has changed
                If Not txtState1.Text = m_strState1 And Not m_strState1 = "" And Not txtState1.Text = "" Then

                    ' Reached only when there was an earlier name, the box is non-empty and the
                    ' text differs. For example, m_strState1 "Ohio" with the box at "Iowa"
                    ' qualifies. A first entry (m_strState1 "") or a cleared box does not, and
                    ' m_strState1 is assigned only inside this branch.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                    'Update history table
                    strSQL = "UPDATE StateAPRHistory SET StateName = '" & txtState1.Text & "'"
                    ' Now.ToUniversalTime is concatenated as text, so the stamp is written in the
                    ' current culture's date format inside quotes.
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    ' The WHERE clause matches on the old name in m_strState1, which is why that
                    ' field is overwritten only after every table has been updated.
                    strSQL = strSQL & " WHERE StateName = '" & m_strState1 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    ' Stores the source line number of this statement in m_strErrorLine before
                    ' each database call. StackFrame(True) asks for file information, and
                    ' GetFileLineNumber gives 0 when no symbol file is available.
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()

                    ' The DranoRenWipe refresh runs only when m_lngReturn is above zero after the
                    ' history update; the Payment steps below run either way.
                    If m_lngReturn > 0 Then
                        ' Untagged DranoRenWipe rows for this OnlineID are removed first, so the
                        ' inserts below add one new row per online user next to any tagged rows
                        ' that were kept.
                        strSQL = "DELETE FROM DranoRenWipe"
                        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                        m_strSQL = strSQL
                        WriteData()

                        'Refresh the entire table 
                        For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)

                            ' Users are indexed from 1 to p_shoOnlineUsers for the current
                            ' database. With a count of 0 the body never runs, and only the delete
                            ' above takes effect.
                            strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"

                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                            strSQL = strSQL & ");"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()
                        Next shoUsers
                    End If

                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'Update payment table
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                    strSQL = "SELECT AccountNumber FROM Payment1"
                    ' Account numbers are read before the UPDATE below, because afterwards no
                    ' Payment1 row carries the old name. Reversing the two steps would find no
                    ' rows and skip the per-account refresh.
                    strSQL = strSQL & " WHERE StateName = '" & m_strState1 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    ' "P1" selects which read ReadData performs; the matching rows are taken from
                    ' m_recSelectP1 after the update.
                    m_strWhichRead = "P1"
                    ReadData()

                    strSQL = "UPDATE Payment1 SET StateName = '" & txtState1.Text & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE StateName = '" & m_strState1 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()


                    ' Example: 2 matching accounts and 3 online users give lngMaxRows = 1 and, per
                    ' account, one delete plus three inserts. That is 8 writes on top of the
                    ' Payment1 update.
                    If m_recSelectP1.Rows.Count > 0 Then

                        'loop through the table and issue updates
                        lngMaxRows = m_recSelectP1.Rows.Count - 1

                        ' The table name appears both in the delete's WHERE clause and in each
                        ' insert, so DranoRenRI rows for Payment1 stay apart from rows with the
                        ' same RecordID under another table name.
                        strTable = "Payment1"

                        For lngCounter = 0 To lngMaxRows

                            ' Rows index from 0, hence the Count - 1 bound. ToString turns a
                            ' DBNull field into an empty string, and Trim strips padding before
                            ' the value becomes the RecordID.
                            strAcctNumb = Trim(m_recSelectP1.Rows(lngCounter).Item("AccountNumber").ToString)
                            strRecID = strAcctNumb

                            ' Only untagged DranoRenRI rows for this record, OnlineID and table
                            ' are deleted; tagged ones survive next to the new per-user rows.
                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & strRecID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()

                            For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                                ''to each user
                                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"

                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strRecID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                                strSQL = strSQL & ", '" & strTable & "'"
                                strSQL = strSQL & ");"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                                m_strSQL = strSQL
                                WriteData()
                            Next shoUsers
                        Next lngCounter
                    End If
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ''update payment2
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''

                    strSQL = "SELECT AccountNumber FROM Payment2"
                    strSQL = strSQL & " WHERE StateName = '" & m_strState1 & "'"
                    ' Payment2 rows with NeedDelete = TRUE are left out of the account list, so
                    ' they get no DranoRenMultA refresh. The UPDATE below has no such condition
                    ' and renames them too.
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    ' Reuses the "P1" read and so m_recSelectP1, taking the place of the Payment1
                    ' account list, which is no longer needed here.
                    m_strWhichRead = "P1"
                    ReadData()

                    strSQL = "UPDATE Payment2 SET StateName = '" & txtState1.Text & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

                    ' As with Payment1, this UPDATE follows the SELECT so the old name can still
                    ' find the accounts to refresh.
                    strSQL = strSQL & " WHERE StateName = '" & m_strState1 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()

                    If m_recSelectP1.Rows.Count > 0 Then

                        'loop through the table
                        lngMaxRows = m_recSelectP1.Rows.Count - 1

                        For lngCounter = 0 To lngMaxRows

                            strAcctNumb = Trim(m_recSelectP1.Rows(lngCounter).Item("AccountNumber").ToString)

                            ' DranoRenMultA rows are matched by AccountNumber and OnlineID only;
                            ' no table name is stored, unlike DranoRenRI.
                            strSQL = "DELETE FROM DranoRenMultA"
                            strSQL = strSQL & " WHERE AccountNumber = '" & strAcctNumb & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()

                            '' for each user
                            For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"

                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strAcctNumb & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                                strSQL = strSQL & ");"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                                m_strSQL = strSQL
                                WriteData()
                            Next shoUsers
                        Next lngCounter
                    End If

                    ' The remembered name now moves to the new value. The next Leave compares
                    ' against it, so leaving the box again without editing does nothing.
                    m_strState1 = txtState1.Text
                    ' Set to 1 just before PopulateStateAPRHistory is called; the State2 handler
                    ' sets 2 at the same point.
                    m_shoStateNumber = 1

                    PopulateStateAPRHistory()
                    ' The cursor is restored only on the rename path; the validation paths never
                    ' change it.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            End If
        End If
    End Sub

    Private Sub txtState2_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles txtState2.Leave
        ' Same steps as the State1 handler, keyed on txtState2 and m_strState2. A change to the
        ' SQL or validation in one handler needs the same change in the other.
        Dim strSQL As String = ""

        Dim shoBadChar As Short
        Dim strTest As String
        Dim shoUsers As Short

        Dim lngCounter As Long
        Dim lngMaxRows As Long
        Dim strAcctNumb As String
        Dim strTable As String
        Dim strRecID As String

        'remove spaces from the start and end
        Sender.text = Trim(Sender.text)
        shoBadChar = 0

        ' Here the duplicate check compares against boxes 1, 3 and 4. For example, typing "Iowa"
        ' while txtState1 holds "Iowa" rejects the entry with "Iowa is already being used."
        If Sender.text > "" Then
            'Make sure that these fields can not take the same value
            If Sender.Text = txtState1.Text Then
                shoBadChar = 1
            End If

            If Sender.Text = txtState3.Text Then
                shoBadChar = 1
            End If

            If Sender.Text = txtState4.Text Then
                shoBadChar = 1
            End If
        End If

        If shoBadChar = 1 Then
            MsgBox(Sender.Text & " is already being used.")
            Sender.text = ""
            Sender.Focus()
        Else

            'don't allow apostrophes or pound signs
            strTest = Sender.text

            ' Either character sets the flag, wherever it appears in the trimmed text.
            If InStr(strTest, "'") > 0 Then shoBadChar = 1
            If InStr(strTest, "#") > 0 Then shoBadChar = 1

            If shoBadChar = 1 Then
                MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.")
                Sender.text = ""
                Sender.Focus()
            Else

                'Visual shows list of States in drop down list
                cboStateName.Items.Clear()

                ' Rebuilt the same way as in the State1 handler, so the drop-down order is always
                ' box 1 to box 4, whichever box was left.
                If Not txtState1.Text = "" Then cboStateName.Items.Add(txtState1.Text)
                If Not txtState2.Text = "" Then cboStateName.Items.Add(txtState2.Text)
                If Not txtState3.Text = "" Then cboStateName.Items.Add(txtState3.Text)
                If Not txtState4.Text = "" Then cboStateName.Items.Add(txtState4.Text)

                'if the State2 value has changed
                If Not txtState2.Text = m_strState2 And Not m_strState2 = "" And Not txtState2.Text = "" Then

                    ' m_strState2 is assigned only inside this branch, so when it starts empty it
                    ' stays empty after this handler, and no stored record is touched.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                    'Update history table
                    strSQL = "UPDATE StateAPRHistory SET StateName = '" & txtState2.Text & "'"

                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

                    strSQL = strSQL & " WHERE StateName = '" & m_strState2 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()

                    ' As above, the DranoRenWipe rows are refreshed only when m_lngReturn is above
                    ' zero after the history update.
                    If m_lngReturn > 0 Then
                        strSQL = "DELETE FROM DranoRenWipe"
                        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                        m_strSQL = strSQL
                        WriteData()

                        ' One insert per online user, each carrying the current OnlineID.
                        For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"

                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                            strSQL = strSQL & ");"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()
                        Next shoUsers
                    End If

                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'Update payment table
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    strSQL = "SELECT AccountNumber FROM Payment1"
                    ' The lookup uses the old name m_strState2, so it must run before the rename
                    ' below.
                    strSQL = strSQL & " WHERE StateName = '" & m_strState2 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "P1"
                    ReadData()

                    strSQL = "UPDATE Payment1 SET StateName = '" & txtState2.Text & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE StateName = '" & m_strState2 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()

                    If m_recSelectP1.Rows.Count > 0 Then

                        'loop through the table and issue updates
                        lngMaxRows = m_recSelectP1.Rows.Count - 1

                        ' Rows written for this loop name Payment1 in WhichTable, just as in the
                        ' State1 handler.
                        strTable = "Payment1"

                        For lngCounter = 0 To lngMaxRows

                            strAcctNumb = Trim(m_recSelectP1.Rows(lngCounter).Item("AccountNumber").ToString)
                            strRecID = strAcctNumb

                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & strRecID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()

                            ' For each account, the untagged rows were just removed, so these
                            ' inserts add one row per user.
                            For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                                ''to each user
                                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strRecID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                                strSQL = strSQL & ", '" & strTable & "'"
                                strSQL = strSQL & ");"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                                m_strSQL = strSQL
                                WriteData()
                            Next shoUsers
                        Next lngCounter
                    End If
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ''update payment2
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    strSQL = "SELECT AccountNumber FROM Payment2"
                    ' This Payment2 lookup has no NeedDelete condition, so every Payment2 row with
                    ' the old name and this OnlineID gets a DranoRenMultA refresh.
                    strSQL = strSQL & " WHERE StateName = '" & m_strState2 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    ' The Payment1 results in m_recSelectP1 are replaced here, since they were
                    ' fully used in the loop above.
                    m_strWhichRead = "P1"
                    ReadData()

                    strSQL = "UPDATE Payment2 SET StateName = '" & txtState2.Text & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE StateName = '" & m_strState2 & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                    m_strSQL = strSQL
                    WriteData()

                    If m_recSelectP1.Rows.Count > 0 Then


                        'loop through the table
                        lngMaxRows = m_recSelectP1.Rows.Count - 1

                        ' Example: 3 accounts give lngMaxRows = 2, so the counter runs 0, 1, 2.
                        For lngCounter = 0 To lngMaxRows

                            strAcctNumb = Trim(m_recSelectP1.Rows(lngCounter).Item("AccountNumber").ToString)

                            strSQL = "DELETE FROM DranoRenMultA"
                            strSQL = strSQL & " WHERE AccountNumber = '" & strAcctNumb & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                            m_strSQL = strSQL
                            WriteData()

                            'for each online user
                            For shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strAcctNumb & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUsers) & "'"
                                strSQL = strSQL & ");"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber

                                m_strSQL = strSQL
                                WriteData()

                            Next shoUsers
                        Next lngCounter
                    End If

                    ' Updated last, so every WHERE clause above still matched the old name.
                    m_strState2 = txtState2.Text
                    m_shoStateNumber = 2

                    ' PopulateStateAPRHistory runs after m_shoStateNumber is set to 2 and the
                    ' history rows carry the new name.
                    PopulateStateAPRHistory()
                    ' The wait cursor set at the start of the rename is cleared only after the
                    ' refresh.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            End If
        End If
    End Sub
End Class
