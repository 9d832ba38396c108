' Keeps a set of database connections usable and rebuilds the form's lists from them. Each
' GetConnection routine runs the same loop: it closes the connection if it is Broken and opens it
' if it is Closed. On an error it retries silently until that routine's own Static counter reaches
' ten, then asks the user whether to keep trying, and a No answer sets exit flags and closes the
' form. ResetLists locks the controls, runs the list-building steps in a fixed order behind a
' progress panel, then unlocks them. PopulateCreditorList hands its query to ReadData through
' shared fields and reads the rows back from m_recSelect1, while Load fills the database picker
' and closes the form when that picker stays empty.
Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes sure m_Connection is open before a caller uses it. Any error from Close or Open jumps
    ''' to PROC_ERR. For example, starting from a count of 0, failures one to nine raise the count
    ''' to 1 through 9 and each resumes at PROC_RETRY. The tenth failure makes it 10, which is not
    ''' below 10, so the user is prompted. That gives ten attempts in all before the first prompt.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo PROC_ERR
        ' Static keeps this count across retries; a successful connect resets it. Once ten
        ' failures in a row have built up, every later failure goes straight to the prompt.
        Static m_shoRetry As Short

PROC_RETRY:

        ' A Broken connection has to be closed here because the next check only opens a Closed
        ' one. Without this step a Broken connection would pass both checks untouched and reach
        ' the counter reset as if it had connected.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        ' Only the Closed state leads to Open, so a connection that is already Open is left as it
        ' is and calling this routine again costs only two state reads.
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        ' Puts back the arrow cursor, which the Yes branch below switches to the wait cursor
        ' before retrying.
        Cursor.Current = Cursors.Default

        ' A success clears the Static count, so the next failure streak again gets ten silent
        ' attempts before any prompt.
        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        ' Each error from Close or Open lands here, and this count alone decides between a silent
        ' retry and the prompt.
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            ' Resume re-runs both state checks against whatever state the failed call left, so a
            ' connection that went Broken during Open is closed before the next attempt.
            Resume PROC_RETRY
        End If

        ' The cursor goes back to the arrow before the message box, so the prompt does not appear
        ' under a wait cursor.
        Cursor.Current = Cursors.Default
        Dim strServer As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        ' On No, the routine sets m_shoWhereToGo to 0 and m_shoSkipShutDown to 1 before Me.Close,
        ' then falls through to End Sub. The caller therefore resumes with the connection still
        ' not open.
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            ' Yes answers have no limit, so this loop ends only on a successful open or a No.
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If

    End Sub
    ''' <summary>
    ''' Same retry loop for m_Connection7A. Unlike GetConnection, its success path leaves the cursor
    ''' as it is, so a wait cursor set by the Yes branch is not reset here.
    ''' </summary>
    Private Sub GetConnection7A()
        On Error GoTo PROC_ERR
        ' This counter is separate from the other GetConnection routines, since each Static
        ' belongs to its own method.
        Static m_shoRetry As Short

PROC_RETRY:
        If m_Connection7A.State = ConnectionState.Broken Then
            m_Connection7A.Close()
        End If

        If m_Connection7A.State = ConnectionState.Closed Then
            m_Connection7A.Open()
        End If

        ' Success clears only this routine's counter; the other routines' counts are unaffected.
        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Local server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        ' The No branch sets the same two flags as GetConnection before closing the form.
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same retry loop for m_ConnectionDB1, with an online-server prompt. On No it writes
    ''' p_shoSkipShutDown, a different field from the m_shoSkipShutDown written by GetConnection,
    ''' GetConnection7A, DB2 to DB5, H and W.
    ''' </summary>
    Private Sub GetConnectionDB1()
        On Error GoTo PROC_ERR
        ' Static, so the failure count survives between calls and is cleared only by a successful
        ' open.
        Static m_shoRetry As Short

PROC_RETRY:

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        ' Reaching here means the connection is open or in a state other than Broken and Closed.
        m_shoRetry = 0
        Exit Sub
PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' This is the p_ field, not the m_ field set in the sibling routines.
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionDB2. On No it sets m_shoSkipShutDown, like GetConnection.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        ' Ten failures in a row are needed before the user sees the prompt.
        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionDB3, with the same online prompt and the m_shoSkipShutDown flag.
    ''' </summary>
    Private Sub GetConnectionDB3()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionDB4, with the same online prompt and flags as DB2.
    ''' </summary>
    Private Sub GetConnectionDB4()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionDB5, matching DB2 to DB4 in its prompt and flags.
    ''' </summary>
    Private Sub GetConnectionDB5()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionH. Like GetConnection, it restores the arrow cursor on success,
    ''' and its closing message names the (H) database.
    ''' </summary>
    Private Sub GetConnectionH()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:

        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If

        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.Open()
        End If

        ' Without this line a wait cursor set by an earlier Yes answer would stay on after a
        ' successful retry.
        Cursor.Current = Cursors.Default
        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your (H) database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If

    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionHDB1. Like DB1, on No it writes p_shoSkipShutDown rather than
    ''' m_shoSkipShutDown.
    ''' </summary>
    Private Sub GetConnectionHDB1()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionHDB1.State = ConnectionState.Broken Then
            m_ConnectionHDB1.Close()
        End If

        If m_ConnectionHDB1.State = ConnectionState.Closed Then
            m_ConnectionHDB1.Open()
        End If

        m_shoRetry = 0
        Exit Sub
PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionHDB2, with the HDB1 flags.
    ''' </summary>
    Private Sub GetConnectionHDB2()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionHDB2.State = ConnectionState.Broken Then
            m_ConnectionHDB2.Close()
        End If

        If m_ConnectionHDB2.State = ConnectionState.Closed Then
            m_ConnectionHDB2.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionHDB3, with the HDB1 flags.
    ''' </summary>
    Private Sub GetConnectionHDB3()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionHDB3.State = ConnectionState.Broken Then
            m_ConnectionHDB3.Close()
        End If

        If m_ConnectionHDB3.State = ConnectionState.Closed Then
            m_ConnectionHDB3.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionHDB4, with the HDB1 flags.
    ''' </summary>
    Private Sub GetConnectionHDB4()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionHDB4.State = ConnectionState.Broken Then
            m_ConnectionHDB4.Close()
        End If

        If m_ConnectionHDB4.State = ConnectionState.Closed Then
            m_ConnectionHDB4.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If

    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionHDB5, with the HDB1 flags.
    ''' </summary>
    Private Sub GetConnectionHDB5()
        On Error GoTo PROC_ERR
        Static m_shoRetry As Short

PROC_RETRY:
        If m_ConnectionHDB5.State = ConnectionState.Broken Then
            m_ConnectionHDB5.Close()
        End If

        If m_ConnectionHDB5.State = ConnectionState.Closed Then
            m_ConnectionHDB5.Open()
        End If

        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default
        Dim strServer As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Same loop for m_ConnectionW, with the local-server prompt. Like GetConnection, it restores
    ''' the cursor after a successful open.
    ''' </summary>
    Private Sub GetConnectionW()
        On Error GoTo PROC_ERR
        ' Static failure count for this connection only, reset after each successful connect.
        Static m_shoRetry As Short

PROC_RETRY:

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        ' Resets any wait cursor left by a retry before returning.
        Cursor.Current = Cursors.Default
        m_shoRetry = 0
        Exit Sub

PROC_ERR:
        m_shoRetry = m_shoRetry + 1

        If m_shoRetry < 10 Then
            Resume PROC_RETRY
        End If

        Cursor.Current = Cursors.Default

        Dim strServer As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strMessage2 As String = "Server Busy - Retry?"
        Dim intAnswer As MsgBoxResult = MsgBox(strServer, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, strMessage2)

        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume PROC_RETRY
        End If
    End Sub
    ''' <summary>
    ''' Closes m_Connection, m_Connection7A, DB1 to DB5 and W when each is Open or Broken, and skips
    ''' any that are already Closed. m_ConnectionH and the HDB connections are not touched here.
    ''' There is no error handler, so an exception from Close reaches the caller.
    ''' </summary>
    Private Sub CloseConnections()

        ' VB's Or evaluates both sides; here both are only State reads, so the result matches
        ' OrElse.
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection7A.State = ConnectionState.Open Or m_Connection7A.State = ConnectionState.Broken Then
            m_Connection7A.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    ''' <summary>
    ''' Advances the shared progress bar, builds one query, lets ReadData run it, and fills
    ''' lstNameList with one entry per distinct creditor row. The list is cleared first, so each
    ''' call starts from an empty list.
    ''' </summary>
    Private Sub PopulateCreditorList()
        lstNameList.Items.Clear()
        ' The counter wraps to 0 once it passes m_shoBarMax2, which ResetLists also sets as
        ' ProgressBar2.Maximum. For example, with a maximum of 9, a value of 9 steps to 10 and is
        ' reset to 0, so Value never goes past Maximum.
        m_shoStatusBar2 = m_shoStatusBar2 + 1
        If m_shoStatusBar2 > m_shoBarMax2 Then m_shoStatusBar2 = 0
        ProgressBar2.Value = m_shoStatusBar2
        ProgressBar2.Refresh()
        ' DoEvents lets the bar repaint and lets queued window messages run before the query
        ' starts.
        Application.DoEvents()

        Dim strTempSQL As String
        Dim lngCount As Long
        Dim strName As String
        Dim strTempName As String
        Dim strFullName As String
        Dim shoContinue As Short
        Dim shoReadType As Short
        ' shoReadType chooses the WhoAssigned filter: 0 means no filter, and the later assignments
        ' override the default of 1. If p_shoQuickCollectSelect is 1 and neither radio button is
        ' checked, it ends at 0 and every assignee's creditors are listed. If rdoSelect is
        ' checked, the last line wins and it becomes 2.
        shoReadType = 1

        If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then shoReadType = 0 '1 = My contacts 2 = Select contacts 
        If rdoMyAccounts.Checked = True Then shoReadType = 1
        If rdoSelect.Checked = True Then shoReadType = 2

        ' The join matches both CreditorID and OnlineID, so a creditor with several judgments
        ' comes back once per judgment; the duplicate scan below removes those repeats.
        strTempSQL = "SELECT Creditors.C_CreditorsIDName, Creditors.idnumber"
        strTempSQL = strTempSQL & " FROM Creditors INNER JOIN Judgment ON"
        strTempSQL = strTempSQL & " (Judgment.CreditorID = Creditors.IDNUMBER) AND"
        strTempSQL = strTempSQL & " (Judgment.OnlineID = Creditors.OnlineID)"
        strTempSQL = strTempSQL & " WHERE Creditors.Active_Creditor = TRUE"
        strTempSQL = strTempSQL & " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
        ' Doubling each single quote keeps a quote in the user ID inside the SQL string literal.
        ' The & "" turns a Nothing entry into an empty string before Replace runs.
        If shoReadType = 1 Then strTempSQL = strTempSQL & " AND Judgment.WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase) & "", "'", "''") & "'"
        If shoReadType = 2 Then strTempSQL = strTempSQL & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
        ' p_shoDataBase indexes the p_ arrays, so rows are limited to the OnlineID of the database
        ' slot that is currently chosen.
        strTempSQL = strTempSQL & " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase) & "", "'", "''") & "';"

        ' ReadData takes its input from these fields and the loop below reads its result from
        ' m_recSelect1, so all three must be set before the call. m_strErrorLine gets this
        ' statement's source line number when debug symbols are available and 0 otherwise.
        m_strSQL = strTempSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            For lngCount = 0 To m_recSelect1.Rows.Count - 1
                strName = Trim(m_recSelect1.Rows(lngCount).Item("C_CreditorsIDName").ToString)
                strFullName = Trim(m_recSelect1.Rows(lngCount).Item("idnumber").ToString)
                ' Each item is the name, 100 spaces, "#" and the idnumber. The padding pushes the
                ' ID far to the right while keeping it in the item's text after the "#".
                strName = strName & Space(100) & "#" & strFullName

                ' The scan starts at -1 and increments before each read, so item 0 is checked
                ' first. It stops at the first exact match or at the last item. For example, with
                ' the list holding "A…#1", a second "A…#1" row matches at index 0 and is not
                ' added. The empty-list guard is needed because Items(0) would throw.
                shoContinue = 1
                If lstNameList.Items.Count > 0 Then
                    Dim shoCount As Short = -1
                    Dim shoStop As Short = 0
                    Do
                        shoCount = shoCount + 1
                        strTempName = lstNameList.Items(shoCount)
                        If strTempName = strName Then shoContinue = 0
                        If shoContinue = 0 Then shoStop = 1
                        If shoCount = (lstNameList.Items.Count - 1) Then shoStop = 1
                    Loop Until shoStop = 1
                End If

                If shoContinue = 1 Then
                    lstNameList.Items.Add(strName)
                End If

            Next lngCount
        End If

    End Sub
    ''' <summary>
    ''' One handler serves all three reset buttons, so every one of them runs the same rebuild.
    ''' </summary>
    Private Sub CmdResetList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetList1.Click, cmdResetList2.Click, cmdResetList3.Click
        ResetLists()
    End Sub
    ''' <summary>
    ''' Controls are disabled first because the DoEvents calls inside the rebuild process user
    ''' input. A click on any of these controls during a rebuild therefore has no effect.
    ''' </summary>
    Private Sub ResetLists()
        Cursor.Current = Cursors.WaitCursor
        cmdExit.Enabled = False
        cmdResetList1.Enabled = False
        cmdResetList2.Enabled = False
        cmdResetList3.Enabled = False
        CmdManualDialer.Enabled = False

        cmdPopSelectAccounts.Enabled = False
        lstStates.Enabled = False
        lstNameList.Enabled = False
        Panel5.Enabled = False
        Panel2.Enabled = False
        Panel6.Enabled = False
        Panel7.Enabled = False
        ChkSkipC1.Enabled = False
        ChkSkipC2.Enabled = False
        ChkSkipC3.Enabled = False
        ChkSkipC4.Enabled = False
        ChkSkipC5.Enabled = False
        ChkSkipC6.Enabled = False
        ChkSkipC7.Enabled = False
        ChkSkipC8.Enabled = False
        ChkSkipC9.Enabled = False

        ' With rdoSpread unchecked, the lists are rebuilt from the database. With it checked, only
        ' the ten count labels are zeroed and no query runs.
        If rdoSpread.Checked = False Then
            ' Maximum is set before Value is reset, and PopulateCreditorList wraps its counter at
            ' this same m_shoBarMax2.
            ProgressBar2.Maximum = m_shoBarMax2
            ProgressBar2.Minimum = 0
            ProgressBar2.Value = 0
            m_shoStatusBar2 = 0
            Panel4.BringToFront()
            Panel4.Visible = True
            Application.DoEvents()
            ' Label15 shows the source line reached, so if the form stalls, the last number shown
            ' points to the step that was running.
            Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

            Label2.Text = "Processing Step 1 of 9"
            Application.DoEvents()
            ' ChkSkipC1 skips only the creditor list. PopulateListBoxes and PopStatus run on every
            ' rebuild, and ChkSkipC2 gates PopCheckList. ChkSkipC3 to ChkSkipC9 are only disabled
            ' and re-enabled in this routine.
            If ChkSkipC1.Checked = False Then PopulateCreditorList()
            Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

            PopulateListBoxes()
            Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

            PopStatus()
            Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

            Label2.Text = "Processing Step 9 of 9"
            Application.DoEvents()
            If ChkSkipC2.Checked = False Then PopCheckList()
            Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

        Else
            ' Each of these ten labels is set to "0" rather than cleared, so it still shows a
            ' number in spread mode.
            lblWIPDue.Text = "0"
            lblSOLDue.Text = "0"
            lblAgreementsDue.Text = "0"
            lblLatePayments.Text = "0"
            lblReviewLettersDue.Text = "0"
            lblActiveGarnishments.Text = "0"
            lblPossGarnishments.Text = "0"
            lblContractsOut.Text = "0"
            lblVerifyAddresses1.Text = "0"
            lblReviewsDue.Text = "0"
        End If


        ' Panel2 is re-enabled only when p_shoQuickCollectSelect is 1 for the current database,
        ' the same flag that lets PopulateCreditorList drop the WhoAssigned filter; otherwise it
        ' stays disabled after a reset.
        Panel4.Visible = False
        cmdResetList1.Enabled = True
        cmdResetList2.Enabled = True
        cmdResetList3.Enabled = True
        cmdExit.Enabled = True
        CmdManualDialer.Enabled = True
        cmdPopSelectAccounts.Enabled = True
        lstStates.Enabled = True
        lstNameList.Enabled = True
        Panel5.Enabled = True
        If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then Panel2.Enabled = True
        Panel6.Enabled = True
        Panel7.Enabled = True
        ChkSkipC1.Enabled = True
        ChkSkipC2.Enabled = True
        ChkSkipC3.Enabled = True
        ChkSkipC4.Enabled = True
        ChkSkipC5.Enabled = True
        ChkSkipC6.Enabled = True
        ChkSkipC7.Enabled = True
        ChkSkipC8.Enabled = True
        ChkSkipC9.Enabled = True

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' SetResolution runs first, then lstDB gets one entry for each of slots 1 to 5 that has an
    ''' OnlineID and a QuickCollectGen flag of 1.
    ''' </summary>
    Private Sub FrmCollection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetResolution()
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        Dim shoCount As Short
        For shoCount = 1 To 5
            If p_strOnlineID(shoCount) > "" And p_shoQuickCollectGen(shoCount) = 1 Then
                ' The entry is the slot's name, 200 spaces and the slot number as text, so slot 3
                ' ends in "3" and the number stays in the item's text.
                Me.lstDB.Items.Add(p_strOnlineName(shoCount) & Space(200) & Trim(shoCount))
            End If
        Next shoCount

        ' With no slot qualifying, the form sets p_shoDontCloseMain to 1 and closes itself right
        ' after the warning.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            Me.Close()
        End If

    End Sub
End Class
