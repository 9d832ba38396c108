' Undoes the state renames made on the preferences form when its cancel button is clicked, then
' sets three colour settings and closes the form. For each of four state slots whose starting name
' differs from its current name, ParkState first moves the StateAPRHistory and Payment1 rows under
' the current name to a holding name, and that slot's field is set to the holding name. Each
' slot's block then renames those rows back to the starting name. It also re-creates DranoRenWipe
' entries for every online user when m_lngReturn is above zero, and re-creates DranoRenRI entries
' per user for each Payment1 account it moved. Every statement is built in the shared m_strSQL
' field before WriteData or ReadData is called, and each slot's Payment1 SELECT runs before the
' Payment1 update that takes those rows off the holding name.
Partial Public Class FrmPreferences
    Inherits Form

    ''' <summary>
    ''' Steps run strictly in order: all parking first, then slot 1 to 4 in turn, then the colour
    ''' copy and close; a slot whose starting and current names are equal is neither parked nor
    ''' restored.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click

        ' Reused by all four slot blocks; each block overwrites it with its own starting name
        ' before building any SQL.
        Dim strValue As String
        ' The wait cursor stays until every rename and entry write below has been issued, and is
        ' reset just before the form closes.
        Cursor.Current = Cursors.WaitCursor

        ' Every changed name is first moved to a short unique holding name, so a swapped or reused
        ' name cannot be matched by a later block. The blocks below then rename from that name.
        Dim strPark As String = "~" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Holding names have the form tilde, eight hex digits from the Guid, slot digit, so "~"
        ' plus 8 plus 1 gives ten characters and the four slots never share one. With slot 1
        ' changed from Alpha to Beta and slot 2 from Beta to Alpha, the Beta rows go to the "1"
        ' holding name and the Alpha rows to the "2" one, so block 1 restores only Alpha and block
        ' 2 only Beta.
        If m_strStateStart1 <> m_strState1 Then m_strState1 = ParkState(m_strState1, strPark & "1")
        If m_strStateStart2 <> m_strState2 Then m_strState2 = ParkState(m_strState2, strPark & "2")
        If m_strStateStart3 <> m_strState3 Then m_strState3 = ParkState(m_strState3, strPark & "3")
        If m_strStateStart4 <> m_strState4 Then m_strState4 = ParkState(m_strState4, strPark & "4")

        ' m_strState1 now holds the holding name, so every WHERE clause in this block matches the
        ' parked rows rather than the name shown on the form.
        If m_strStateStart1 <> m_strState1 Then
            strValue = m_strStateStart1
            ' Doubles each single quote so the starting name can sit inside a quoted SQL literal;
            ' for example Hawai'i becomes Hawai''i. A name with no quote, including an empty one,
            ' skips the loop and is used unchanged.
            If InStr(strValue, "'") > 0 Then
                Dim strFix As String = ""
                Dim strHold As String
                Dim lngPointer As Long
                ' Mid is one-based, so the loop runs from 1 to Len; each quote character is
                ' written twice, first by the If and then by the line after it.
                For lngPointer = 1 To Len(strValue)
                    strHold = Mid(strValue, lngPointer, 1)
                    If strHold = "'" Then
                        strFix = strFix & "'"
                    End If
                    strFix = strFix & strHold
                Next lngPointer
                strValue = strFix
            End If

            ' strValue has already had its quotes doubled above, so it is placed directly into the
            ' literal rather than passed through SqlText, which would double them a second time.
            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & strValue & "'"
            ' Now.ToUniversalTime is turned into text by the & operator, using the current
            ' culture's date format, and that text is what RecordStamp receives.
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "' WHERE StateName = '" & SqlText(m_strState1) & "'"
            ' Every statement in this method is limited to the current database's online ID,
            ' p_strOnlineID(p_shoDataBase), so rows of other online IDs are never renamed.
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' Records this statement's source line number as text before each database call;
            ' StackFrame returns 0 for it when no symbol file is available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' The DranoRenWipe entries are written only when m_lngReturn is above zero after the
            ' history update.
            If m_lngReturn > 0 Then
                ' Only untagged entries, where Tagged is empty or NULL, are removed for this
                ' online ID; entries with any other Tagged value stay.
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
                Dim shoPointer As Short
                ' One row is inserted per online user at indexes 1 to the user count for this
                ' database; a count of zero or less inserts nothing.
                For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                Next shoPointer
            End If

            ' This SELECT must come before the Payment1 update further down, because once that
            ' update runs no Payment1 row carries the holding name any more.
            m_strSQL = "SELECT AccountNumber FROM Payment1"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState1) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "P1"
            ReadData()

            ' Uses the same quote-doubled starting name as the history update, so both tables end
            ' under an identical name.
            m_strSQL = "UPDATE Payment1 SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState1) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' When no payment rows carried the old name, no DranoRenRI entries are written.
            If m_recSelectP1.Rows.Count > 0 Then
                Dim shoPointer As Short
                Dim lngPointer As Long
                Dim strData As String
                Dim strWhichTable As String
                Dim strRecordID As String
                ' DataRow indexes are zero-based, so the loop ends at Count - 1; each selected
                ' account gets its own delete and one insert per online user.
                For lngPointer = 0 To m_recSelectP1.Rows.Count - 1
                    ' ToString turns a DBNull account number into an empty string, and Trim strips
                    ' surrounding spaces, so the RecordID written is the trimmed value.
                    strData = Trim(m_recSelectP1.Rows(lngPointer)("AccountNumber").ToString())
                    strWhichTable = "Payment1"
                    ' Quotes in the account number are doubled so it can be placed inside the
                    ' quoted RecordID literal in both the DELETE and the INSERTs.
                    strRecordID = SqlText(strData)
                    ' Clears untagged DranoRenRI entries for this record, online ID and the
                    ' Payment1 table before the per-user rows are added.
                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                    ' Inner loop over the same user index range as the DranoRenWipe inserts; each
                    ' user gets one row for this account.
                    For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strRecordID & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next shoPointer
                Next lngPointer
            End If

        End If
        ' Slot 2 follows the same steps as slot 1; its WHERE clauses use its own holding name, so
        ' slot 1's restore cannot have touched these rows.
        If m_strStateStart2 <> m_strState2 Then
            ' Starts from slot 2's starting name and applies the same quote doubling, for example
            ' Hawai'i to Hawai''i.
            strValue = m_strStateStart2
            If InStr(strValue, "'") > 0 Then
                Dim strFix As String = ""
                Dim strHold As String
                Dim lngPointer As Long
                For lngPointer = 1 To Len(strValue)
                    strHold = Mid(strValue, lngPointer, 1)
                    If strHold = "'" Then
                        strFix = strFix & "'"
                    End If
                    strFix = strFix & strHold
                Next lngPointer
                strValue = strFix
            End If

            ' Renames slot 2's parked history rows back; m_strState2 now holds the "2" holding
            ' name.
            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState2) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' Tests m_lngReturn again after this slot's history update, so with several slots
            ' changed the DranoRenWipe delete and inserts can run once per slot.
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
                Dim shoPointer As Short
                For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                Next shoPointer
            End If

            ' Read before the Payment1 update below, while the rows still carry slot 2's holding
            ' name.
            m_strSQL = "SELECT AccountNumber FROM Payment1"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState2) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "P1"
            ReadData()

            ' Moves slot 2's parked payment rows back to the starting name and stamps them with
            ' the current UTC time as text.
            m_strSQL = "UPDATE Payment1 SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState2) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' An empty selection skips the DranoRenRI work for this slot.
            If m_recSelectP1.Rows.Count > 0 Then
                Dim shoPointer As Short
                Dim lngPointer As Long
                Dim strData As String
                Dim strWhichTable As String
                Dim strRecordID As String
                For lngPointer = 0 To m_recSelectP1.Rows.Count - 1
                    ' Same trimming and DBNull handling as slot 1 before the account number is
                    ' escaped.
                    strData = Trim(m_recSelectP1.Rows(lngPointer)("AccountNumber").ToString())
                    strWhichTable = "Payment1"
                    strRecordID = SqlText(strData)
                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                    ' Adds one DranoRenRI row per online user for this account, as in slot 1.
                    For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strRecordID & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next shoPointer
                Next lngPointer
            End If
        End If
        ' Slot 3 repeats the restore; skipped entirely when its starting and current names match,
        ' since it was not parked either.
        If m_strStateStart3 <> m_strState3 Then
            strValue = m_strStateStart3
            ' Quote doubling as in the earlier slots; a name without quotes is used unchanged.
            If InStr(strValue, "'") > 0 Then
                Dim strFix As String = ""
                Dim strHold As String
                Dim lngPointer As Long
                For lngPointer = 1 To Len(strValue)
                    strHold = Mid(strValue, lngPointer, 1)
                    If strHold = "'" Then
                        strFix = strFix & "'"
                    End If
                    strFix = strFix & strHold
                Next lngPointer
                strValue = strFix
            End If

            ' Renames slot 3's parked history rows, found under the holding name now in
            ' m_strState3, back to the starting name.
            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState3) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' Same DranoRenWipe refresh, taken only when m_lngReturn is above zero after this
            ' update.
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
                Dim shoPointer As Short
                For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                Next shoPointer
            End If

            ' The SELECT must precede the Payment1 rename so the parked accounts can still be
            ' found by the holding name.
            m_strSQL = "SELECT AccountNumber FROM Payment1"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState3) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "P1"
            ReadData()

            ' Restores slot 3's payment rows; RecordStamp is set here, not during parking.
            m_strSQL = "UPDATE Payment1 SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState3) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' Without payment rows under the holding name no DranoRenRI entries are written for
            ' slot 3.
            If m_recSelectP1.Rows.Count > 0 Then
                Dim shoPointer As Short
                Dim lngPointer As Long
                Dim strData As String
                Dim strWhichTable As String
                Dim strRecordID As String
                For lngPointer = 0 To m_recSelectP1.Rows.Count - 1
                    ' Account number trimmed and then escaped by SqlText into strRecordID.
                    strData = Trim(m_recSelectP1.Rows(lngPointer)("AccountNumber").ToString())
                    strWhichTable = "Payment1"
                    strRecordID = SqlText(strData)
                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                    ' One insert per online user, indexes 1 to the user count.
                    For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strRecordID & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next shoPointer
                Next lngPointer
            End If
        End If
        ' Slot 4 is the last restore; it runs only when its starting and current names differ.
        If m_strStateStart4 <> m_strState4 Then
            strValue = m_strStateStart4
            ' Same quote doubling as the other slots before the name is placed in SQL.
            If InStr(strValue, "'") > 0 Then
                Dim strFix As String = ""
                Dim strHold As String
                Dim lngPointer As Long
                For lngPointer = 1 To Len(strValue)
                    strHold = Mid(strValue, lngPointer, 1)
                    If strHold = "'" Then
                        strFix = strFix & "'"
                    End If
                    strFix = strFix & strHold
                Next lngPointer
                strValue = strFix
            End If

            ' Renames slot 4's parked history rows back to the starting name.
            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState4) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' DranoRenWipe refresh again gated by m_lngReturn after this slot's history update.
            If m_lngReturn > 0 Then
                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
                Dim shoPointer As Short
                For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                Next shoPointer
            End If

            ' Read first, while slot 4's payment rows still carry the holding name.
            m_strSQL = "SELECT AccountNumber FROM Payment1"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState4) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "P1"
            ReadData()

            ' Restores slot 4's payment rows and stamps them with the current UTC time.
            m_strSQL = "UPDATE Payment1 SET StateName = '" & strValue & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(m_strState4) & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
            ' Rows selected above drive the DranoRenRI delete and per-user inserts; none selected
            ' means none written.
            If m_recSelectP1.Rows.Count > 0 Then
                Dim shoPointer As Short
                Dim lngPointer As Long
                Dim strData As String
                Dim strWhichTable As String
                Dim strRecordID As String
                For lngPointer = 0 To m_recSelectP1.Rows.Count - 1
                    strData = Trim(m_recSelectP1.Rows(lngPointer)("AccountNumber").ToString())
                    strWhichTable = "Payment1"
                    strRecordID = SqlText(strData)
                    ' Removes only untagged entries for this account, online ID and table before
                    ' re-inserting.
                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()
                    ' Per-user inserts for slot 4's accounts, as in the earlier slots.
                    For shoPointer = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strRecordID & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoPointer) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next shoPointer
                Next lngPointer
            End If
        End If

        ' Sets the three p_ colour settings from the form's m_ fields; this runs only after all
        ' four slot blocks.
        p_clrBackColorMove = m_clrBackColorMove
        p_clrBackColorDefault = m_clrBackColorDefault
        p_clrFontColorDefault = m_clrFontColorDefault

        ' Puts back the normal cursor now that every database call has been issued.
        Cursor.Current = Cursors.Default

        ' The form closes only after all renames, entry writes and colour copies above are done.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can be placed inside a quoted SQL literal; for
    ''' example Hawai'i becomes Hawai''i, and text without quotes comes back unchanged.
    ''' </summary>
    Private Function SqlText(ByVal strText As String) As String
        Return Replace(strText, "'", "''")
    End Function

    ''' <summary>
    ''' Moves the history and payment rows stored under strState to strPark and returns strPark.
    ''' </summary>
    Private Function ParkState(ByVal strState As String, ByVal strPark As String) As String
        ' strPark is placed unescaped because, as built by the caller, it holds only a tilde, hex
        ' digits and a slot digit, none of which is a quote.
        m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & strPark & "'"
        ' strState is the slot's current name; only rows of this online ID that still carry it are
        ' moved.
        m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(strState) & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' RecordStamp is not changed while parking; the restore in the cancel handler sets it when
        ' it renames the rows back.
        WriteData()
        ' The same holding name is given to Payment1 rows, so the restore blocks can find them
        ' there as well as in StateAPRHistory.
        m_strSQL = "UPDATE Payment1 SET StateName = '" & strPark & "'"
        m_strSQL = m_strSQL & " WHERE StateName = '" & SqlText(strState) & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        WriteData()
        ' Returns the holding name so the caller can store it in the slot field, which the later
        ' WHERE clauses then use.
        Return strPark
    End Function

End Class
