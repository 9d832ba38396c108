' Drains the company's queue table DranoRenRI and copies each queued record from the source side
' to the target side, scanning six online slots in turn. For each queue entry it takes the table's
' field list from RP<table> and, where that table exists, RP<table>1. It reads the source row,
' normalises and quotes each value, inserts a bare target row if none exists, and sends one UPDATE
' per field list. It then deletes the entry and, for slot 6, re-queues it for the slot's other
' users. The read and write helpers get their statement through Me.m_strSQL and their read kind
' through m_strWhichRead, so both are assigned just before each call. Shared p_ flags are polled
' throughout, each Exit Sub and the normal end set m_shoStartTimer to 1, and
' p_strRecordStatusUp/Down and p_dteSyncRI report progress.
Partial Public Class frmSyncRI

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps scanning slots 1 to 6 until a stop flag is raised. Locals such as m_shoOL, m_shoGo and
    ''' m_shoTime are declared once at method scope and start at 0, so they carry their values from
    ''' one queue row, slot or Do pass to the next unless reassigned.
    ''' </summary>
    Private Sub SyncRI()

        Dim i As Int16
        Dim intCount As Int64
        Dim m_shoL As Int16
        Dim m_curLoop As Int64
        Dim m_recRI As Int64
        Dim m_strRecordID As String
        Dim m_shoF As Int64
        Dim m_strField() As String
        Dim m_strValue() As String
        Dim m_shoType() As String
        Dim m_dteTime As Date
        Dim m_shoR As Int16
        Dim m_shoP As Int16
        Dim m_shoOU As Int16
        Dim m_shoLoop As Int16
        ' This local shadows the class field of the same name. Statements are built here and
        ' copied into Me.m_strSQL before each helper call, while the field-list adapter further
        ' down is given the local directly.
        Dim m_strSQL As String
        Dim m_strUseKey As String
        Dim m_strWhichTable As String
        Dim m_shoGo As Int16
        Dim m_shoOL As Int16
        Dim m_shoAllDone As Int16
        Dim m_shoNodeCount As Int16
        Dim m_shoCountCP As Int64
        Dim m_strWholeString As String
        Dim m_strOneCharacter As String
        Dim m_strSingle As String

        ' With no connection, nothing is read and the method returns at once, still raising
        ' m_shoStartTimer as every other exit does.
        If p_shoNoConnection = 1 Then
            m_shoStartTimer = 1
            Exit Sub
        End If

        p_strLabel5 = "In SyncRI"
        Application.DoEvents()

        ' Slots 1 to 255 hold one table's field names, values and types, and slot 0 is never used,
        ' so a field list of up to 255 rows fits.
        ReDim m_strField(255)
        ReDim m_strValue(255)
        ReDim m_shoType(255)

        Dim m_shoTime As Int16
        Dim m_shoStayInSub As Int16
        ' Counts processed queue rows across all slots and all Do passes. It is not reset per
        ' slot, so the SyncIDTable poll further down happens after every eighth row overall, e.g.
        ' after rows 8, 16, 24.
        m_shoTime = 0
        Dim m_strTable As String
        ' Queue table; each entry names a record by WhichTable, RecordID and OnlineID, and WhoFor
        ' says which company should process it.
        m_strTable = "DranoRenRI"
        Do

            ' Slots 1 to 5 read only queue entries whose OnlineID equals that slot's ID. Slot 6
            ' reads every entry for this company whatever its OnlineID, and only slot 6 deletes
            ' entries up front and re-queues them for other users.
            For i = 1 To 6

                ' The shared flags can change while DoEvents runs other handlers, so they are
                ' tested before each slot; any raised flag ends the method.
                If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Or p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                    m_shoStartTimer = 1
                    Exit Sub
                End If

                m_shoWhichOnline = i

                ' An empty or Nothing ID is not greater than "", so unused slots are skipped
                ' entirely.
                If p_strOnlineID(m_shoWhichOnline) > "" Then

                    ' Publishes the slot number as text, e.g. "3" while slot 3 is processed.
                    p_strSyncRI = Trim(m_shoWhichOnline)

                    ' DISTINCT collapses duplicate queue rows for the same record, so a record
                    ' queued twice is copied once per pass.
                    m_strSQL = "SELECT DISTINCT WhichTable, RecordID, OnlineID FROM " & m_strTable
                    m_strSQL = m_strSQL & " WHERE WhoFor = '" & p_strCompanyID & "'"
                    If m_shoWhichOnline = 6 Then
                        m_strSQL = m_strSQL & ";"
                    Else
                        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"

                    End If

                    ' StackFrame(True) captures file information, so this stores the current
                    ' source line number (0 when no symbol file is present) next to the statement
                    ' text that follows.
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Me.m_strSQL = m_strSQL
                    m_strWhichRead = "A"
                    ' Cleared so the queue read is not flagged as a ReviewsRemarks access. It is
                    ' raised again only before reads and writes of that table.
                    m_shoReviewsRemarks = 0
                    ReadSyncFrom()

                    If m_recSelectA.Rows.Count > 0 Then

                        ' Each row is one queued record. The flags are tested again here because a
                        ' large queue can run long, with DoEvents letting other code set them.
                        For m_recRI = 0 To m_recSelectA.Rows.Count - 1

                            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Or p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                                m_shoStartTimer = 1
                                Exit Sub
                            End If

                            ' Refreshed many times per record so that the timestamp keeps moving
                            ' while a long copy runs.
                            p_dteSyncRI = Now()
                            Application.DoEvents()

                            m_strRecordID = Trim(m_recSelectA.Rows(m_recRI).Item("RecordID").ToString)
                            m_strWhichTable = Trim(m_recSelectA.Rows(m_recRI).Item("WhichTable").ToString)
                            m_strOnlineID = Trim(m_recSelectA.Rows(m_recRI).Item("OnlineID").ToString)

                            ' Default key column. If the table name is in both lists, IDNumber
                            ' wins because its list is checked second. Matching ignores case, so
                            ' an entry "debtors" matches WhichTable "Debtors".
                            m_strUseKey = "RecordID"
                            If p_shoUseAccountNumber > 0 Then
                                For m_shoL = 1 To p_shoUseAccountNumber
                                    If UCase(m_strWhichTable) = UCase(p_strUseAccountNumber(m_shoL)) Then
                                        m_strUseKey = "AccountNumber"
                                    End If
                                Next
                            End If

                            If p_shoUseIDNumber > 0 Then
                                For m_shoL = 1 To p_shoUseIDNumber
                                    If UCase(m_strWhichTable) = UCase(p_strUseIDNumber(m_shoL)) Then
                                        m_strUseKey = "IDNumber"
                                    End If
                                Next
                            End If

                            ' Finds which of slots 1 to 5 owns this OnlineID, and the first equal
                            ' slot wins. If none matches, m_shoOL keeps the value from the
                            ' previous row (0 on the first row). That value later picks the user
                            ' list for re-queueing.
                            Select Case m_strOnlineID

                                Case p_strOnlineID(1)
                                    m_shoOL = 1

                                Case p_strOnlineID(2)
                                    m_shoOL = 2

                                Case p_strOnlineID(3)
                                    m_shoOL = 3

                                Case p_strOnlineID(4)
                                    m_shoOL = 4

                                Case p_strOnlineID(5)
                                    m_shoOL = 5

                            End Select

                            m_dteTime = Now()
                            Application.DoEvents()
                            ' For m_recRI = 2 out of 10 queued rows this gives "Record 3  of  10".
                            m_strRecord = "Record " & Trim(m_recRI + 1) & "  of  " & Trim(m_recSelectA.Rows.Count)

                            ' Slot 6 shows its progress on the Up line and clears Down; slots 1 to
                            ' 5 do the reverse.
                            If m_shoWhichOnline = 6 Then
                                p_strRecordStatusDown = ""
                                p_strRecordStatusUp = m_strRecord
                            Else
                                p_strRecordStatusDown = m_strRecord
                                p_strRecordStatusUp = ""
                            End If

                            Application.DoEvents()

                            p_dteSyncRI = Now()
                            Application.DoEvents()

                            ' Becomes 1 once any INSERT or UPDATE below returns with m_lngReturn
                            ' still 0. At the end of the row it decides whether the queue entry is
                            ' deleted.
                            m_shoAllDone = 0

                            ' Pass 1 uses field list RP<table> and pass 2 uses RP<table>1, e.g.
                            ' RPDebtors then RPDebtors1. Each pass re-reads the source row and
                            ' sends its own UPDATE, so one table's columns can be split over two
                            ' lists.
                            For m_shoLoop = 1 To 2

                                p_dteSyncRI = Now()
                                Application.DoEvents()

                                If m_shoLoop = 1 Then
                                    m_strSQL = "SELECT RP" & m_strWhichTable & ".* FROM RP" & m_strWhichTable & ";"
                                Else
                                    m_strSQL = "SELECT RP" & m_strWhichTable & "1.* FROM RP" & m_strWhichTable & "1;"
                                End If

                                Try
                                    m_shoR = 0
                                    ' Reopens the working connection only when it is closed or
                                    ' broken, so an open one is reused across passes and rows.
                                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                        GetConnectionW()
                                    End If
                                    m_daDataAdapterW = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionW)
                                    ' Cleared before the Fill, so a skipped Fill (no connection)
                                    ' leaves an empty list rather than the previous pass's rows.
                                    m_recSelectW.Clear()
                                    If p_shoNoConnection = 0 Then
                                        m_daDataAdapterW.Fill(m_recSelectW)
                                    End If
                                Catch ex As Exception
                                    m_shoR = 1
                                    ' Only some tables have the second list (RP...1), so the second read
                                    ' failing just skips it. A failed first read stops the run and keeps
                                    ' the queue row.
                                    If m_shoLoop = 1 Then
                                        m_shoStartTimer = 1
                                        Exit Sub
                                    End If
                                End Try

                                ' m_shoR is 1 only when the read threw; in that case this pass
                                ' neither reads the source nor writes.
                                If m_shoR = 0 Then

                                    If m_shoLoop = 2 Then
                                        ' Thread.Sleep takes milliseconds and blocks this thread,
                                        ' so the form stops repainting for p_shoTimer ms before
                                        ' the second pass.
                                        Threading.Thread.Sleep(p_shoTimer)
                                    End If

                                    Application.DoEvents()
                                    ' The list's rows fill slots 1 to n in the order the list
                                    ' returns them. That order later becomes the column order in
                                    ' the UPDATE.
                                    m_shoNodeCount = m_recSelectW.Rows.Count
                                    If m_recSelectW.Rows.Count > 0 Then
                                        For intCount = 0 To m_recSelectW.Rows.Count - 1
                                            m_strField(intCount + 1) = Trim(m_recSelectW.Rows(intCount).Item("FieldName").ToString)
                                            m_shoType(intCount + 1) = Trim(m_recSelectW.Rows(intCount).Item("FieldType").ToString)
                                        Next
                                    End If

                                    ' Reads the source copy of the queued record, matched on the
                                    ' chosen key column and OnlineID.
                                    m_strSQL = "SELECT " & m_strWhichTable & ".* FROM " & m_strWhichTable
                                    m_strSQL = m_strSQL & " WHERE " & m_strUseKey & " = '" & m_strRecordID & "'"
                                    m_strSQL = m_strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    Me.m_strSQL = m_strSQL

                                    ' Chooses the read kind for ReadSyncFrom. Tables not named
                                    ' here, ReviewsRemarks among them, use "SyncACD".
                                    Select Case UCase(m_strWhichTable)

                                        Case UCase("CreditorPayments")
                                            m_strWhichRead = "CP"

                                        Case UCase("Creditors")
                                            m_strWhichRead = "C"

                                        Case UCase("Debtors")
                                            m_strWhichRead = "D"

                                        Case UCase("DebtorIndex")
                                            m_strWhichRead = "DI"

                                        Case UCase("Expenses")
                                            m_strWhichRead = "EX"

                                        Case UCase("Garnishments")
                                            m_strWhichRead = "GARN"

                                        Case UCase("Judgment")
                                            m_strWhichRead = "J"

                                        Case UCase("Payment1")
                                            m_strWhichRead = "P1"

                                        Case UCase("Payment2")
                                            m_strWhichRead = "P2"

                                        Case UCase("POELocates")
                                            m_strWhichRead = "POE"

                                        Case UCase("NonScheduledLetters")
                                            m_strWhichRead = "NSL"

                                        Case Else
                                            m_strWhichRead = "SyncACD"

                                    End Select

                                    ' Raised before the source read of a ReviewsRemarks record. It
                                    ' stays raised until a later queue-table write resets it to 0.
                                    If UCase(m_strWhichTable) = UCase("ReviewsRemarks") Then
                                        m_shoReviewsRemarks = 1
                                    End If

                                    ReadSyncFrom()

                                    ' Takes the row count from the result set that matches the
                                    ' read kind chosen above. This Select Case, the one above and
                                    ' the one in the value loop list the same tables, so each
                                    ' table is counted and read from the set it was loaded into.
                                    Select Case UCase(m_strWhichTable)

                                        Case UCase("CreditorPayments")
                                            m_shoCountCP = m_recSelectSyncCP.Rows.Count

                                        Case UCase("Creditors")
                                            m_shoCountCP = m_recSelectSyncC.Rows.Count

                                        Case UCase("DebtorIndex")
                                            m_shoCountCP = m_recSelectSyncDI.Rows.Count

                                        Case UCase("Debtors")
                                            m_shoCountCP = m_recSelectSyncD.Rows.Count

                                        Case UCase("Expenses")
                                            m_shoCountCP = m_recSelectSyncEX.Rows.Count

                                        Case UCase("Garnishments")
                                            m_shoCountCP = m_recSelectSyncGarn.Rows.Count

                                        Case UCase("Judgment")
                                            m_shoCountCP = m_recSelectSyncJ.Rows.Count

                                        Case UCase("Payment1")
                                            m_shoCountCP = m_recSelectSyncP1.Rows.Count

                                        Case UCase("Payment2")
                                            m_shoCountCP = m_recSelectSyncP2.Rows.Count

                                        Case UCase("POELocates")
                                            m_shoCountCP = m_recSelectSyncPOE.Rows.Count

                                        Case UCase("NonScheduledLetters")
                                            m_shoCountCP = m_recSelectSyncNSL.Rows.Count

                                        Case Else
                                            m_shoCountCP = m_recSelectSyncACD.Rows.Count

                                    End Select

                                    m_shoGo = 0

                                    ' m_shoGo is 1 when the source row is missing. Each pass that
                                    ' reads its field list resets it, so the last such pass
                                    ' decides whether slot 6 re-queues the entry.
                                    If m_shoCountCP = 0 Then

                                        m_shoGo = 1

                                    End If

                                    If m_shoCountCP > 0 Then

                                        ' Only row 0 of the source result is copied. Each field
                                        ' name from the list must exist as a column there, since
                                        ' DataRow.Item by name throws on an unknown column.
                                        For intCount = 1 To m_shoNodeCount

                                            Select Case UCase(m_strWhichTable)

                                                Case UCase("Creditors")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncC.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("CreditorPayments")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncCP.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("DebtorIndex")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncDI.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Debtors")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncD.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Expenses")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncEX.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Garnishments")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncGarn.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Judgment")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncJ.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Payment1")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncP1.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("Payment2")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncP2.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("POELocates")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncPOE.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case UCase("NonScheduledLetters")
                                                    m_strValue(intCount) = Trim(m_recSelectSyncNSL.Rows(0).Item(m_strField(intCount)).ToString)

                                                Case Else
                                                    m_strValue(intCount) = Trim(m_recSelectSyncACD.Rows(0).Item(m_strField(intCount)).ToString)

                                            End Select

                                            ' WhoOpened is always sent as an empty string,
                                            ' whatever the source holds.
                                            If UCase(m_strField(intCount)) = "WHOOPENED" Then
                                                m_strValue(intCount) = ""
                                            End If

                                            ' This test is case-sensitive and matches only
                                            ' lower-case "bit", unlike the UPDATE builder. For
                                            ' such fields, any value other than True in some
                                            ' letter case becomes "False", e.g. "" or "0" becomes
                                            ' "False".
                                            If m_shoType(intCount) = "bit" Then
                                                If UCase(m_strValue(intCount)) <> "TRUE" Then
                                                    m_strValue(intCount) = "False"
                                                End If
                                            End If

                                            ' An empty money or numeric value becomes "0", so the
                                            ' unquoted SET below reads "Amount = 0" instead of the
                                            ' invalid "Amount = ".
                                            If UCase(m_shoType(intCount)) = UCase("money") Or UCase(m_shoType(intCount)) = UCase("numeric") Then
                                                If m_strValue(intCount) = "" Then
                                                    m_strValue(intCount) = "0"
                                                End If
                                            End If

                                        Next

                                        'problem with ' is a string
                                        For intCount = 1 To m_shoNodeCount
                                            ' Only text and memo values are rescanned here. Each
                                            ' single quote is doubled, so O'Brien becomes O''Brien
                                            ' and stays inside the quoted literal in the UPDATE.
                                            If UCase(m_shoType(intCount)) = UCase("text") Or UCase(m_shoType(intCount)) = UCase("memo") Then
                                                m_strWholeString = m_strValue(intCount)
                                                If InStr(m_strWholeString, "'") > 0 Then
                                                    m_strSingle = ""
                                                    ' The copy is rebuilt character by character; a
                                                    ' quote is written twice because the extra "'" goes
                                                    ' in before the character itself.
                                                    For m_shoF = 1 To Len(m_strWholeString)
                                                        m_strOneCharacter = Mid(m_strWholeString, m_shoF, 1)
                                                        If m_strOneCharacter = "'" Then
                                                            m_strSingle = m_strSingle & "'"
                                                        End If
                                                        m_strSingle = m_strSingle & m_strOneCharacter
                                                    Next
                                                    m_strValue(intCount) = m_strSingle
                                                End If
                                            End If
                                        Next

                                        'open up record if not there
                                        If m_shoLoop = 1 Then

                                            ' In pass 1 only, checks whether the target already
                                            ' holds a row with this key and OnlineID. If not, a
                                            ' bare row is created so that the UPDATEs of both
                                            ' passes have a row to change.
                                            m_strSQL = "SELECT " & m_strUseKey & " FROM " & m_strWhichTable
                                            m_strSQL = m_strSQL & " WHERE " & m_strUseKey & " = '" & m_strRecordID & "'"
                                            m_strSQL = m_strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            Me.m_strSQL = m_strSQL

                                            If UCase(m_strWhichTable) = UCase("ReviewsRemarks") Then
                                                m_shoReviewsRemarks = 1
                                            End If

                                            m_strWhichRead = "X"
                                            ReadSyncTo()

                                            ' The bare row carries just the key and OnlineID;
                                            ' every other column is filled by the UPDATE below.
                                            ' Nothing is inserted while SyncRI is being closed.
                                            If m_recSelectX.Rows.Count = 0 And p_shoCloseSyncRI = 0 Then
                                                m_strSQL = "INSERT INTO " & m_strWhichTable & " ("
                                                m_strSQL = m_strSQL & m_strUseKey & ", OnlineID"
                                                m_strSQL = m_strSQL & ") VALUES ("
                                                m_strSQL = m_strSQL & "'" & m_strRecordID & "'"
                                                m_strSQL = m_strSQL & ", '" & m_strOnlineID & "');"
                                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                                Me.m_strSQL = m_strSQL

                                                If UCase(m_strWhichTable) = UCase("ReviewsRemarks") Then
                                                    m_shoReviewsRemarks = 1
                                                End If

                                                ' Reset before the write so that a 0 afterwards
                                                ' means WriteSyncTo itself left it at 0.
                                                m_lngReturn = 0

                                                WriteSyncTo()

                                                If m_lngReturn = 0 Then
                                                    m_shoAllDone = 1
                                                End If

                                            End If

                                        End If

                                        ' Fields are appended in list order, the first without a
                                        ' leading comma. Numeric, bit and money values go in
                                        ' unquoted, datetime values as a quoted fixed string or
                                        ' NULL, and every other type quoted. E.g. Amount (money,
                                        ' "12.5") and Note (text, "x") give "UPDATE T SET Amount =
                                        ' 12.5, Note = 'x' WHERE ...".
                                        m_strSQL = "UPDATE " & m_strWhichTable & " SET "

                                        m_shoP = 0

                                        ' Type names are compared upper-cased here, so "Numeric"
                                        ' and "numeric" are treated alike.
                                        If UCase(m_shoType(1)) = UCase("numeric") _
                                                    Or UCase(m_shoType(1)) = UCase("bit") _
                                                    Or UCase(m_shoType(1)) = UCase("money") Then
                                            m_strSQL = m_strSQL & m_strField(1) & " = " & m_strValue(1)
                                            m_shoP = 1
                                        End If

                                        If UCase(m_shoType(1)) = UCase("datetime") Then
                                            ' Values that IsDate rejects, empty ones included, are
                                            ' written as NULL. Others are parsed with the current
                                            ' culture and rewritten as yyyy-MM-dd HH:mm:ss with
                                            ' invariant digits, so the target always receives one
                                            ' fixed layout.
                                            If IsDate(m_strValue(1)) = False Then 'fix for bad dates
                                                m_strSQL = m_strSQL & m_strField(1) & " = NULL"
                                            Else
                                                m_strSQL = m_strSQL & m_strField(1) & " = '" & Date.Parse(m_strValue(1)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                            End If
                                            m_shoP = 1
                                        End If

                                        If m_shoP = 0 Then
                                            m_strSQL = m_strSQL & m_strField(1) & " = '" & m_strValue(1) & "'"
                                        End If

                                        ' Fields 2 onward follow the same three rules as field 1,
                                        ' each prefixed with ", ". With a one-field list this loop
                                        ' does not run.
                                        For intCount = 2 To m_shoNodeCount

                                            p_dteSyncRI = Now()
                                            Application.DoEvents()

                                            m_shoP = 0

                                            If UCase(m_shoType(intCount)) = UCase("numeric") _
                                                    Or UCase(m_shoType(intCount)) = UCase("bit") _
                                                    Or UCase(m_shoType(intCount)) = UCase("money") Then
                                                m_strSQL = m_strSQL & ", " & m_strField(intCount) & " = " & m_strValue(intCount)
                                                m_shoP = 1
                                            End If

                                            If UCase(m_shoType(intCount)) = UCase("datetime") Then
                                                If IsDate(m_strValue(intCount)) = False Then 'fix for bad dates
                                                    m_strSQL = m_strSQL & ", " & m_strField(intCount) & " = NULL"
                                                Else
                                                    m_strSQL = m_strSQL & ", " & m_strField(intCount) & " = '" & Date.Parse(m_strValue(intCount)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                                End If
                                                m_shoP = 1
                                            End If

                                            If m_shoP = 0 Then
                                                m_strSQL = m_strSQL & ", " & m_strField(intCount) & " = '" & m_strValue(intCount) & "'"
                                            End If

                                        Next

                                        ' The UPDATE targets the same key and OnlineID as the
                                        ' source read, so it touches the row found or inserted
                                        ' above.
                                        m_strSQL = m_strSQL & " WHERE " & m_strUseKey & " = '" & m_strRecordID & "'"
                                        m_strSQL = m_strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        Me.m_strSQL = m_strSQL

                                        If UCase(m_strWhichTable) = UCase("ReviewsRemarks") Then
                                            m_shoReviewsRemarks = 1
                                        End If

                                        m_lngReturn = 0

                                        ' m_shoAllDone is raised if this write leaves m_lngReturn
                                        ' at 0, even when the earlier INSERT did not.
                                        WriteSyncTo()

                                        If m_lngReturn = 0 Then
                                            m_shoAllDone = 1
                                        End If

                                    End If

                                End If

                                ' Inside the pass loop only the first five flags are tested; the
                                ' three record-check flags are tested after both passes finish.
                                If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Then
                                    m_shoStartTimer = 1
                                    Exit Sub
                                End If

                            Next

                            ' The entry is removed for every WhoFor, because the WHERE filters
                            ' only on RecordID, WhichTable and OnlineID. This delete and the
                            ' re-queue inserts go through WriteSyncTo.
                            If m_shoWhichOnline = 6 Then

                                m_strSQL = "DELETE FROM " & m_strTable

                                m_strSQL = m_strSQL & " WHERE RecordID = '" & m_strRecordID & "'"
                                m_strSQL = m_strSQL & " AND WhichTable = '" & m_strWhichTable & "'"
                                m_strSQL = m_strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                Me.m_strSQL = m_strSQL

                                m_shoReviewsRemarks = 0
                                WriteSyncTo()

                                ' When the deciding pass found the source row, one entry is added
                                ' for each user of slot m_shoOL other than this company. E.g. with
                                ' users A, B and this company in the slot, entries are added for A
                                ' and B only.
                                If m_shoGo = 0 Then
                                    For m_shoOU = 1 To p_shoOnlineUsers(m_shoOL)
                                        If p_strOnlineUsers(m_shoOL, m_shoOU) = p_strCompanyID Then
                                            Continue For
                                        End If
                                        m_strSQL = "INSERT INTO " & m_strTable & " ("
                                        m_strSQL = m_strSQL & "RecordID, WhichTable, OnlineID, WhoFor"
                                        m_strSQL = m_strSQL & ") VALUES ("
                                        m_strSQL = m_strSQL & "'" & m_strRecordID & "'"
                                        m_strSQL = m_strSQL & ", '" & m_strWhichTable & "'"
                                        m_strSQL = m_strSQL & ", '" & m_strOnlineID & "'"
                                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(m_shoOL, m_shoOU) & "'"
                                        m_strSQL = m_strSQL & ");"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        Me.m_strSQL = m_strSQL

                                        m_shoReviewsRemarks = 0
                                        WriteSyncTo()

                                    Next
                                End If

                            End If

                            ' Runs when no write above left m_lngReturn at 0, for instance when
                            ' the source row was missing. The entry is then removed through
                            ' WriteSyncFrom. Otherwise the entry stays; slot 6 has already removed
                            ' its copy above.
                            If m_shoAllDone = 0 And p_shoCloseSyncRI = 0 Then

                                m_strSQL = "DELETE FROM " & m_strTable

                                m_strSQL = m_strSQL & " WHERE RecordID = '" & m_strRecordID & "'"
                                m_strSQL = m_strSQL & " AND WhichTable = '" & m_strWhichTable & "'"
                                m_strSQL = m_strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                Me.m_strSQL = m_strSQL

                                m_shoReviewsRemarks = 0
                                WriteSyncFrom()

                            End If

                            ' After the eighth row the counter wraps to 0 and SyncIDTable is
                            ' polled, then counting starts again.
                            m_shoTime = m_shoTime + 1

                            If m_shoTime >= 8 Then

                                m_shoTime = 0

                                p_dteSyncRI = Now()
                                Application.DoEvents()

                                ' ReadWTick is handed its statement in m_strSQLTick; the row is
                                ' then read from m_recSelectW, replacing the field list held
                                ' there, which the next pass reloads anyway.
                                m_strSQLTick = "SELECT SyncID, ReLog FROM SyncIDTable;"
                                ReadWTick()

                                If m_recSelectW.Rows.Count > 0 Then
                                    m_strWholeString = Trim(m_recSelectW.Rows(0).Item("ReLog").ToString)
                                    ' A ReLog value of True only raises p_shoReLog; the flag check
                                    ' after this block then ends the method.
                                    If UCase(m_strWholeString) = UCase("True") Then
                                        p_shoReLog = 1
                                    End If
                                    m_strWholeString = Trim(m_recSelectW.Rows(0).Item("SyncID").ToString)
                                    ' An empty SyncID marks a normal close and ends the method at
                                    ' once, without the later flag checks.
                                    If m_strWholeString = "" Then
                                        p_shoNormalClose = 1
                                        m_shoStartTimer = 1
                                        Exit Sub
                                    End If
                                End If

                            End If

                            ' Tested after every queue row so that a flag raised by the poll or
                            ' during DoEvents stops the run before the next entry.
                            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Or p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                                m_shoStartTimer = 1
                                Exit Sub
                            End If

                        Next

                    End If

                    ' Tested once the slot's queue is exhausted, before moving on to the next
                    ' slot.
                    If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Or p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                        m_shoStartTimer = 1
                        Exit Sub
                    End If

                End If

                If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Or p_shoNormalClose = 1 Or p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                    m_shoStartTimer = 1
                    Exit Sub
                End If

            Next

            ' The Do repeats the full six-slot scan. It ends only with one of these flags set, the
            ' same set the Exit Sub checks test.
            m_shoStayInSub = 0
            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI = 1 Then
                m_shoStayInSub = 1
            End If

            If p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Or p_shoNormalClose = 1 Then
                m_shoStayInSub = 1
            End If

        Loop Until m_shoStayInSub = 1

        ' The normal exit raises m_shoStartTimer too, like each Exit Sub above.
        m_shoStartTimer = 1

    End Sub

End Class
