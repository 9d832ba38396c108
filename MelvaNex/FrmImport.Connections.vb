' Holds the import form's database plumbing: opening, retrying and closing its eight connections,
' adapting SQL text for the online server, finding free account and case numbers, and building
' time-based IDs. Most methods build a statement in the shared m_strSQL, record the calling line
' in m_strErrorLine, and then call ReadOnline or WriteOnline, which consume that text. For reads,
' m_strWhichRead is set first, and the rows are then taken from m_recSelectRI or m_recSelectID.
' CheckCollAccountNumber drives NextColCaseNumber in a loop, and each step rewrites the stored
' counter and the DranoRenRI rows. Each GetConnection variant keeps its own static failure counter
' and may close the form through p_shoCloseOut.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the case counter by one, saves it to PreferencesOther for this OnlineID, then
    ''' rebuilds the DranoRenRI rows for that PreferencesOther record: one row for each online user,
    ''' after dropping the untagged ones.
    ''' </summary>
    Private Sub NextColCaseNumber()

        Dim lngNextColCaseNumber As Long
        Dim shoRecord_Index As Short
        Dim strTable As String
        Dim strRecordID As String

        ' Val reads the leading digits and ignores leading zeros, and text with no digits gives 0.
        ' So "0041" becomes 41, then 42. Str gives " 42" with a sign space, which Trim removes,
        ' and the stored value becomes "42" without its zeros.
        lngNextColCaseNumber = Val(m_strNextColCase)
        lngNextColCaseNumber = lngNextColCaseNumber + 1
        m_strNextColCase = Trim(Str(lngNextColCaseNumber))

        m_strSQL = "SELECT RecordID FROM PreferencesOther"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' Stores the source line of this call site so a failure inside ReadOnline or WriteOnline
        ' can be traced to the statement. GetFileLineNumber returns 0 when no debug symbols are
        ' present. The same pattern comes before every later read and write.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The result is read from m_recSelectRI just below, so this read is tagged "RI".
        m_strWhichRead = "RI"
        ReadOnline()
        ' If no PreferencesOther row matches, RecordID stays empty. The DELETE and INSERTs below
        ' still run, keyed on the empty string.
        strRecordID = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        End If

        ' The counter is stored as quoted text. RecordStamp is the UTC time turned to text by
        ' string concatenation, so its format follows the current culture.
        m_strSQL = "UPDATE PreferencesOther SET NextColCaseNumber = '" & m_strNextColCase & "'"
        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteOnline()

        '========== Remove In Waiting To Linger Table ============
        strTable = "PreferencesOther"
        ' Only rows whose Tagged is empty or NULL are removed, so tagged rows for this record
        ' survive and are not duplicated by the loop below. strTable is a fixed literal and needs
        ' no quote escaping.
        m_strSQL = "DELETE FROM DranoRenRI"
        m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND WhichTable = '" & strTable & "'"
        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteOnline()

        ' Users are indexed from 1 to the count for the current database. With a count of 0, no
        ' rows are inserted and the record is left with no pending DranoRenRI entries.
        For shoRecord_Index = 1 To p_shoOnlineUsers(p_shoDataBase)
            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL & "'" & Replace(strRecordID, "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoRecord_Index), "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & strTable & "'"
            m_strSQL = m_strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteOnline()
        Next shoRecord_Index
        '========== End Remove Waiting To Linger Table ===========

    End Sub

    ''' <summary>
    ''' Rewrites bare TRUE and FALSE after "= ", ", " and "&lt;&gt; " into quoted text, but only
    ''' where FindOutsideQuotes finds them outside string literals. It does nothing when the
    ''' database chosen by m_shoUseDatabase is flagged 1 in p_shoUseLocalOnline.
    ''' </summary>
    Private Sub OnlineSQL()

        Dim lngChrPosition As Long

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Transforme True en 'True'
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each pass quotes one occurrence. The inserted "= 'TRUE'" cannot match again because a
        ' quote follows the space, so the loop ends once no match is left.
        Do While True
            lngChrPosition = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngChrPosition > 0 Then
                ' The cut removes the six characters of "= TRUE". For "SET A = TRUE WHERE" (length
                ' 18), the match is at 7. Left(6) gives "SET A ", and Right(18 - 7 - 5 = 6) gives
                ' " WHERE", so the result is "SET A = 'TRUE' WHERE".
                m_strSQL = Strings.Left(m_strSQL, lngChrPosition - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngChrPosition - 5)
            Else
                Exit Do
            End If
        Loop

        Do While True
            lngChrPosition = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngChrPosition > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngChrPosition - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngChrPosition - 5)
            Else
                Exit Do
            End If
        Loop

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Transforme False en 'False'
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Do While True
            ' "= FALSE" is seven characters long, so the tail keeps Len - position - 6 characters.
            lngChrPosition = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngChrPosition > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngChrPosition - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngChrPosition - 6)
            Else
                Exit Do
            End If
        Loop

        Do While True
            lngChrPosition = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngChrPosition > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngChrPosition - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngChrPosition - 6)
            Else
                Exit Do
            End If
        Loop

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Transforme <> False en <> 'False'
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Do While True
            ' "<> FALSE" is eight characters long, hence the -7. It runs after the "= FALSE" pass,
            ' which never matches here because ">" precedes the space.
            lngChrPosition = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngChrPosition > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngChrPosition - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngChrPosition - 7)
            Else
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Returns the form to its idle state: hides Panel2, allows Start and Exit again, and blocks
    ''' the import button until a new run enables it.
    ''' </summary>
    Private Sub ResetButtons()

        Panel2.Visible = False
        cmdExit.Enabled = True
        cmdStart.Enabled = True
        cmdDoImport.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens m_Connection if needed. A Broken connection is closed first, because Open only works
    ''' from Closed. One that is already Open or Connecting is left untouched.
    ''' </summary>
    Private Sub GetConnection()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        ' Static, so the count survives between calls. Each GetConnection variant has its own
        ' separate counter.
        Static intOpenCounter As Short

        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        ' Clears any wait cursor set by the retry prompt below once the open succeeds.
        Cursor.Current = Cursors.Default

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        ' If shutdown is already under way, it returns without reopening and without prompting.
        If p_shoCloseOut = 1 Then Exit Sub
        ' Static keeps this counter across calls; a successful open resets it. The first nine
        ' failures in a row retry at once with no delay, and after that every failure goes to
        ' the prompt.
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            ' Resume re-runs the statement that failed, which is the Close or Open above.
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Your local server is busy. Do you want to try to reconnect?"
        ' Yes retries with no limit. No marks the application for shutdown and closes this form,
        ' leaving the connection closed.
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", _
                   MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other variants, this has no retry and no prompt. Any exception is swallowed, only
    ''' the cursor is reset, and m_Connection5 may be left closed when the method returns.
    ''' </summary>
    Private Sub GetConnection5()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        Try

            If m_Connection5.State = ConnectionState.Broken Then
                m_Connection5.Close()
            End If
            If m_Connection5.State = ConnectionState.Closed Then
                m_Connection5.Open()
            End If

            Cursor.Current = Cursors.Default

            Exit Sub

        Catch excep As Exception
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same retry pattern as GetConnection, but for m_ConnectionDB1: nine immediate
    ''' retries, then a Yes/No prompt on every further failure. It does not reset the cursor on
    ''' success.
    ''' </summary>
    Private Sub GetConnectionDB1()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        ' Only a successful open clears the failure count.
        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        ' This counter and those in the DB2 to DB5 variants are separate, so failures on one
        ' connection do not bring another to its prompt sooner.
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Online server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            ' Choosing No ends the application through p_shoCloseOut, just like the local
            ' connection.
            MsgBox("You need an internet connection to run DraraFen", _
                  MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Handles m_ConnectionDB2 with the same retry, prompt and shutdown rules as GetConnectionDB1.
    ''' </summary>
    Private Sub GetConnectionDB2()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Online server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                   MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Handles m_ConnectionDB3 with the same retry, prompt and shutdown rules as GetConnectionDB1.
    ''' </summary>
    Private Sub GetConnectionDB3()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Online server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                   MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If


    End Sub

    ''' <summary>
    ''' Handles m_ConnectionDB4 with the same retry, prompt and shutdown rules as GetConnectionDB1.
    ''' </summary>
    Private Sub GetConnectionDB4()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Online server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                   MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Handles m_ConnectionDB5 with the same retry, prompt and shutdown rules as GetConnectionDB1.
    ''' </summary>
    Private Sub GetConnectionDB5()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        If intOpenCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Online server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                    MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Handles m_ConnectionW. Its limit is lower than the other variants.
    ''' </summary>
    Private Sub GetConnectionW()

        '******************************************************
        'Keep trying to connect when the database is locked
        '******************************************************
        On Error GoTo PROC_ERR
        Static intOpenCounter As Short

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default

        intOpenCounter = 0
        Exit Sub

PROC_ERR:
        If p_shoCloseOut = 1 Then Exit Sub
        intOpenCounter = intOpenCounter + 1
        ' Failures 1 to 7 retry at once. The eighth and every later failure before a success go to
        ' the prompt.
        If intOpenCounter < 8 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim Message As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim Result As MsgBoxResult = MsgBox(Message, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If Result = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (DraraFenW.mdb). DraraFen will now close.", _
                    MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Closes each of the eight connections that is Open or Broken. Closed connections are skipped,
    ''' and so are connections in other states such as Connecting.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open _
          Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection5.State = ConnectionState.Open _
         Or m_Connection5.State = ConnectionState.Broken Then
            m_Connection5.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open _
          Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open _
          Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open _
         Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open _
         Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open _
        Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Open _
           Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Advances the case counter until prefix plus counter is not yet an AccountNumber in Judgment
    ''' for this OnlineID. For example, with prefix "C" and counter "41", if C41 exists the counter
    ''' is saved as 42, and if C42 is free the loop stops.
    ''' </summary>
    Private Sub CheckCollAccountNumber()
        Dim shoExist As Short

        Do
            '======== Show The Busy Cursor =========================
            Cursor.Current = Cursors.WaitCursor

            '======== Declare No Existing Record ===================
            shoExist = 0

            '======== Read The Judgment Table Online ===============
            m_strSQL = "SELECT AccountNumber FROM Judgment"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strCasePrefix & m_strNextColCase, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "ID"
            ' The result is taken from m_recSelectID, so this read is tagged "ID".
            ReadOnline()

            If m_recSelectID.Rows.Count > 0 Then
                shoExist = 1
            End If
            If shoExist = 1 Then
                ' Each collision also writes to PreferencesOther and DranoRenRI through
                ' NextColCaseNumber. The loop has no upper bound.
                NextColCaseNumber()
            End If
        Loop Until shoExist = 0

        '======== Show The Default Cursor =====================
        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' Makes m_strAccountNumber unique within Judgment for this OnlineID by adding "-1", "-2" and
    ''' so on. If A100 and A100-1 both exist, the result is A100-2.
    ''' </summary>
    Private Sub CheckAccountNumber()
        Dim shoExist As Short
        Dim strIncrement As String
        ' A local Short starts at 0, so the first suffix tried is "-1".
        Dim shoCount As Short

        strIncrement = ""
        Do
            '======== Show The Busy Cursor =========================
            Cursor.Current = Cursors.WaitCursor

            '======== Declare No Existing Record ===================
            shoExist = 0

            '======== Read The Judgment Table Online ===============
            m_strSQL = "SELECT AccountNumber FROM Judgment"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber & strIncrement, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "ID"
            ReadOnline()

            If m_recSelectID.Rows.Count > 0 Then
                shoExist = 1
            End If
            If shoExist = 1 Then
                shoCount = shoCount + 1
                ' The suffix always replaces the previous one, never stacks on it: A100-1 is
                ' followed by A100-2, not A100-1-2.
                strIncrement = "-" & Trim(Str(shoCount))
            End If
        Loop Until shoExist = 0
        m_strAccountNumber = m_strAccountNumber & strIncrement

        '======== Show The Default Cursor =====================
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' The database number is the last character of the list entry's text. "Database 3" selects 3,
    ''' a non-digit gives 0, and only one digit is read. sender is late-bound as a ListBox.
    ''' </summary>
    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Force the selection of the database depending on the figure
        'at the end of the text
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If sender.SelectedIndex > -1 Then
            ' Val of the single trailing character sets p_shoDataBase, which the other methods use
            ' to index p_strOnlineID and the user arrays.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))
            Panel1.Visible = False
            ' Lets the hidden panel repaint before DoOnShow starts its work.
            Application.DoEvents()
            DoOnShow()
        End If

    End Sub

    ''' <summary>
    ''' Builds m_strNewIDNumber from the current UTC time as yyyyMMddHHmmss digits, followed by
    ''' p_strComputerNumber. A time of 2:07:09 PM contributes "140709".
    ''' </summary>
    Private Sub NewIDNumber()
        ' These m_-prefixed names are locals, not fields, so they start empty on each call.
        Dim m_strNumberOnly As String

        m_strNumberOnly = ""
        Dim intCounter As Long
        Dim m_DateNow As DateTime
        m_DateNow = Now.ToUniversalTime
        Dim m_strNow As String
        m_strNow = m_DateNow.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim m_strChar As String

        ' The invariant format string yields digits only, so this filter lets all 14 characters
        ' through unchanged.
        For intCounter = 1 To Len(m_strNow)
            m_strChar = Mid(m_strNow, intCounter, 1)
            If m_strChar <> " " And m_strChar <> ":" And m_strChar <> "/" Then m_strNumberOnly += m_strChar
        Next intCounter

        ' Two calls on the same computer within one second would build the same ID. The sleep that
        ' follows lasts over a second, so the next call on this thread sees a later timestamp.
        m_strNewIDNumber = m_strNumberOnly & p_strComputerNumber

        'Slow down the procedure a little bit
        '1 second is the smallest unit for the DraraFen database
        Threading.Thread.Sleep(1100)

    End Sub


End Class
