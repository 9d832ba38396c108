' Runs the work that follows a successful sign-in, then hands off to the DranoRen.exe process and
' closes the form. It records the connection paths and online IDs in SyncIDTable and collects, for
' each of up to five online-ID slots, the CompanyIDs that share that ID. For each slot it marks
' the signed-in user logged out, releases record locks, assigns judgments that have no owner, and
' later marks the user logged in again. When the stored DBUpdated value differs from today's date
' it also runs a maintenance pass: due document files are deleted, activity and status flags are
' recalculated, and per-diem interest is added to balances. The steps share class-level state:
' p_shoDataBase is the current slot, m_strSQL and m_strErrorLine carry each statement to the
' Read/Write helpers, and m_recSelect1 is reused for several result sets, so the order of the
' steps matters.
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal without ending
    ''' it early; for example it's becomes it''s. It is applied to user names, account numbers,
    ''' record IDs and file names before they are placed in the statements below.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Takes no parameters and returns nothing: everything it needs comes from the shared p_/m_
    ''' fields, and its results are written to the databases or left in those fields. It ends by
    ''' calling Close, so nothing on this form should be used once it returns.
    ''' </summary>
    Private Sub AfterLogin()
        Dim sys_accountnumber As String
        Dim sys_balancedue As String
        Dim sys_currentdate As String
        Dim sys_perdiem As String
        Dim sys_creditorid As String
        Dim sys_onlineid As String
        Dim sys_recordstamp As Date
        Dim sys_username As String
        Dim sys_strWhoFor As String
        Dim sys_strWTable As String
        Dim sys_strWherePhrase As String
        Dim sys_deletedate As Date
        Dim sys_strDataBase As String
        Dim sys_shoUpdateMainDB As Short
        Dim sys_strLogin As String
        Dim sys_idnumber As String
        Dim sys_shouldsync As Short
        Dim sys_datUpdateOnline As Date
        Dim intOnlineIDNumber As Integer
        Dim strRandom As String
        Dim datNow1 As Date
        Dim datNow2 As String
        Dim strDataBaseID As String
        Dim sys_strSyncOnline As String
        Dim sys_shoDebtors As Short
        Dim sys_shoOnlineLetter As Short
        Dim strToday As String
        Dim strUserName As String
        Dim sys_shoLoadComplete As Short
        Dim sys_shoWarnUpdate As Short
        ' Number of hours added to the current UTC time to produce the SignOutTime value written
        ' for each slot's user.
        Dim sys_shoFirstTest1 As Short = 9
        Dim strDB As String = ""
        Dim sys_long1 As Long
        Dim sys_long2 As Int64
        Dim sys_shoUser As Short
        Dim sys_strField As String
        Dim sys_shoStartServer As Short
        Dim sys_datServerUpdate As Date

        ' Both timestamps are taken once, so every Users row updated in this run gets the same
        ' CurrentSigned, LastSignedIn and SignOutTime values. For example, 14:00 UTC gives a
        ' SignOutTime of 23:00 on the same day.
        Dim sys_datUpdateCheck As Date = Date.UtcNow
        Dim sys_datUpdateCheck2 As Date = DateAdd(DateInterval.Hour, sys_shoFirstTest1, sys_datUpdateCheck)

        ' Only elements 1 to 5 are filled, one for each MonthStopNotice column, so they line up
        ' with slot numbers 1 to 5. Element 0 is not used.
        Dim sys_strDGM(5) As String
        Dim sys_datDGM As Date
        Dim sys_strUseDGM As String

        ' The panel stays visible for the whole routine and is hidden again just before the
        ' DranoRen.exe launch finishes.
        Panel3.Visible = True

        ' Server mode is chosen by the fifth user ID alone: "rps-01" or "RPS-01" sets
        ' sys_shoStartServer to 1 because both sides are upper-cased. In server mode the Users
        ' table is not cleared and no LoggedIn values are changed.
        If UCase(Strings.Left(p_strUserID(5), 4)) = UCase("RPS-") Then sys_shoStartServer = 1

        'Update External Files
        If p_shoBrisanixSeeLine = 1 Then
            ' Only when p_shoBrisanixSeeLine is 1, the label shows the source line number of this
            ' statement so progress can be followed. DoEvents lets the label repaint, because the
            ' form thread is busy for the whole routine.
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' The UPDATE has no WHERE clause, so every row of SyncIDTable receives these paths and
        ' IDs. SyncID is set to a fixed literal here and replaced by a generated value in the
        ' second, otherwise identical write near the end.
        strDB = "UPDATE SyncIDTable SET"
        strDB = strDB & " MainPath = '" & p_strConnectionString & p_strDraraFenPath & p_strMainPassword & "'"
        strDB = strDB & ", OnlinePath = '" & p_strOnlinePathDB(1) & "'"
        strDB = strDB & ", OnlinePath2 = '" & p_strOnlinePathDB(2) & "'"
        strDB = strDB & ", OnlinePath3 = '" & p_strOnlinePathDB(3) & "'"
        strDB = strDB & ", OnlinePath4 = '" & p_strOnlinePathDB(4) & "'"
        strDB = strDB & ", OnlinePath5 = '" & p_strOnlinePathDB(5) & "'"
        strDB = strDB & ", OnlineID1 = '" & p_strOnlineID(1) & "'"
        strDB = strDB & ", OnlineID2 = '" & p_strOnlineID(2) & "'"
        strDB = strDB & ", OnlineID3 = '" & p_strOnlineID(3) & "'"
        strDB = strDB & ", OnlineID4 = '" & p_strOnlineID(4) & "'"
        strDB = strDB & ", OnlineID5 = '" & p_strOnlineID(5) & "'"
        strDB = strDB & ", SyncID = 'Brisanix'"
        strDB = strDB & ", CompanyID = '" & p_strCompanyID & "'"
        strDB = strDB & ", pw_strDraraFenPath = '" & p_strDraraFenPath & "'"
        strDB = strDB & ", pw_strMainPassPost = '" & p_strMainPassword & "'"
        strDB = strDB & ", pw_strDraraFenPathH = '" & p_strConnectionString & p_strDraraFenPathH & p_strMainPassword & "'"
        strDB = strDB & ", ReLog = False"
        strDB = strDB & ";"
        ' The same guard appears before each connection is used: the connection is reopened
        ' through its Get… routine when it is Closed or Broken, and left alone in any other state.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' Before each statement, m_strErrorLine receives the source line number of that statement.
        ' StackFrame(True) reads file information, and GetFileLineNumber returns 0 when no debug
        ' symbols are present.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The SQL text is passed to the Write/Read helpers through the shared m_strSQL field
        ' rather than as an argument, so m_strSQL must be set before each call.
        m_strSQL = strDB
        WriteDataW()

        SyncCount()

        'Clear Online Users
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Skipped in server mode. Otherwise the Users table reached through WriteMain is emptied,
        ' and it is filled again with the logged-out users copied in the slot loop below.
        If sys_shoStartServer = 0 Then
            strDB = "DELETE Users.* FROM Users;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strDB
            WriteMain()
        End If

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' First pass over the five online-ID slots: collects the companies that share each slot's
        ' online ID and calls CheckForLODatabase once for each non-empty slot.
        For sys_long1 = 1 To 5
            m_shoStatusBar += 1
            ' The progress counter wraps to 0 once it passes m_shoBarMax, so the bar cycles during
            ' long work instead of growing without limit. The same three lines recur throughout
            ' the method.
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            ' The wait cursor is set again on every step because DoEvents lets other messages run,
            ' and those can change Cursor.Current.
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' A string compared with "" using > is True only for a non-empty string, so unused
            ' slots are skipped entirely.
            If p_strOnlineID(sys_long1) > "" Then
                'Company
                strDB = "SELECT CompanyID FROM RPSUsers"
                strDB = strDB & " WHERE OnlineID = '" & p_strOnlineID(sys_long1) & "';"
                ' CheckInternet4 is called before each query on m_Connection4, followed by the
                ' usual Closed/Broken reopen check.
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection4)
                ' The table is cleared only before the first of the five queries. The later Fill
                ' calls add to the rows already loaded, so m_recSelect1 ends up holding companies
                ' found through any of the columns OnlineID to OnlineID5.
                m_recSelect1.Clear()
                m_daDataAdapter.Fill(m_recSelect1)

                strDB = "SELECT CompanyID FROM RPSUsers"
                strDB = strDB & " WHERE OnlineID2 = '" & p_strOnlineID(sys_long1) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection4)
                m_daDataAdapter.Fill(m_recSelect1)

                strDB = "SELECT CompanyID FROM RPSUsers"
                strDB = strDB & " WHERE OnlineID3 = '" & p_strOnlineID(sys_long1) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection4)
                m_daDataAdapter.Fill(m_recSelect1)

                strDB = "SELECT CompanyID FROM RPSUsers"
                strDB = strDB & " WHERE OnlineID4 = '" & p_strOnlineID(sys_long1) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection4)
                m_daDataAdapter.Fill(m_recSelect1)

                strDB = "SELECT CompanyID FROM RPSUsers"
                strDB = strDB & " WHERE OnlineID5 = '" & p_strOnlineID(sys_long1) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection4)
                m_daDataAdapter.Fill(m_recSelect1)

                ' The count includes every row from all five fills. A company whose row matches in
                ' two of the columns is counted and listed twice. For example, 2 rows from
                ' OnlineID and 1 from OnlineID3 give a count of 3.
                p_shoOnlineUsers(sys_long1) = m_recSelect1.Rows.Count
                If m_recSelect1.Rows.Count > 0 Then
                    For sys_long2 = 0 To m_recSelect1.Rows.Count - 1
                        sys_strLogin = m_recSelect1.Rows(sys_long2).Item("CompanyID").ToString
                        ' The company list for a slot is 1-based, so row 0 is stored at position
                        ' 1. The DranoRenRI and DranoRenWipe loops later rely on this by running
                        ' For 1 To the stored count.
                        p_strOnlineUsers(sys_long1, sys_long2 + 1) = sys_strLogin
                    Next sys_long2
                End If

                ' CheckForLODatabase takes its slot from the shared p_shoDataBase, so that field
                ' must be set first.
                p_shoDataBase = sys_long1
                CheckForLODatabase()
            End If

        Next sys_long1

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' Second pass over the slots, driven by p_shoDataBase itself because the code below reads
        ' that shared index. Only slots that have a user ID are processed.
        p_shoDataBase = 1
        Do Until p_shoDataBase > 5
            m_shoStatusBar += 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            If p_strUserID(p_shoDataBase) > "" Then
                If sys_shoStartServer = 0 Then
                    'Update LoggedIn but not Current Server
                    strDB = "UPDATE Users SET LoggedIn = 'No'"
                    strDB = strDB & ", CurrentSigned = '" & sys_datUpdateCheck & "'"
                    strDB = strDB & ", LastSignedIn = '" & sys_datUpdateCheck & "'"
                    strDB = strDB & ", SignOutTime = '" & sys_datUpdateCheck2 & "'"
                    strDB = strDB & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strDB = strDB & " WHERE UserName = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"
                    strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteOnline()

                    'Clear the User's Tables
                    strDB = "SELECT UserName FROM Users WHERE LoggedIn = 'No'"
                    strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strDB
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    ' The "WO" selector is set before ReadData, and the result is read from
                    ' m_recSelectWO.
                    m_strWhichRead = "WO"
                    ReadData()
                    If m_recSelectWO.Rows.Count > 0 Then
                        ' sys_long1 is reused here as a row index. The outer loop runs on
                        ' p_shoDataBase, so reusing it does not disturb the slot loop.
                        For sys_long1 = 0 To m_recSelectWO.Rows.Count - 1
                            sys_username = Trim(m_recSelectWO.Rows(sys_long1).Item("UserName").ToString)

                            ' Each logged-out user read for this online ID is copied into the
                            ' Users table reached through WriteMain, which was emptied earlier
                            ' unless in server mode.
                            strDB = "INSERT INTO Users (UserName, OnlineID, LoggedIn"
                            strDB = strDB & ") VALUES ("
                            strDB = strDB & "'" & SqlText(sys_username) & "'"
                            strDB = strDB & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strDB = strDB & ", 'No'"
                            strDB = strDB & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteMain()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE OtherAddresses SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE Judgment SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE Debtors SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE Creditors SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE Garnishees SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE Courts_Sheriffs SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                            m_shoStatusBar += 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            'Online
                            strDB = "UPDATE PrintLock SET WhoOpened = ''"
                            strDB = strDB & " WHERE WhoOpened = '" & SqlText(sys_username) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteOnline()

                        Next sys_long1
                    End If

                    'Update WhoAssigned
                    strDB = "SELECT AccountNumber FROM Judgment WHERE (WhoAssigned = '' OR WhoAssigned IS NULL)"
                    strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strDB
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "WO"
                    ReadData()
                    If m_recSelectWO.Rows.Count > 0 Then
                        For sys_long1 = 0 To m_recSelectWO.Rows.Count - 1
                            sys_accountnumber = Trim(m_recSelectWO.Rows(sys_long1).Item("AccountNumber").ToString)

                            ' Each unassigned judgment is given to the user ID of the current slot
                            ' and stamped with the current UTC time.
                            strDB = "UPDATE Judgment SET WhoAssigned = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"
                            strDB = strDB & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            strDB = strDB & " WHERE AccountNumber = '" & SqlText(sys_accountnumber) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteData()

                            sys_strWTable = "Judgment"
                            sys_idnumber = sys_accountnumber
                            ' Before new rows are queued, DranoRenRI rows for this record are
                            ' removed, but only the untagged ones. Rows with a Tagged value are
                            ' kept.
                            strDB = "DELETE FROM DranoRenRI"
                            strDB = strDB & " WHERE RecordID = '" & SqlText(sys_idnumber) & "'"
                            strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strDB = strDB & " AND WhichTable = '" & sys_strWTable & "'"
                            strDB = strDB & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strDB
                            WriteData()

                            ' One DranoRenRI row is added for each company listed for this slot in
                            ' the first pass. With 3 companies, 3 rows are inserted; with a count
                            ' of 0 the loop does not run and no rows are added.
                            For sys_shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                                strDB = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                strDB = strDB & ") VALUES ("
                                strDB = strDB & "'" & SqlText(sys_idnumber) & "'"
                                strDB = strDB & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strDB = strDB & ", '" & SqlText(p_strOnlineUsers(p_shoDataBase, sys_shoUser)) & "'"
                                strDB = strDB & ", '" & sys_strWTable & "'"
                                strDB = strDB & ");"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strDB
                                WriteData()

                            Next sys_shoUser
                        Next sys_long1
                    End If
                End If
            End If
            ' The slot index is advanced by hand. It leaves this loop at 6 and is set back to 1
            ' further down.
            p_shoDataBase += 1
        Loop

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' The label text is saved and put back after the wipe block, so text shown while debugging
        ' lines is not lost.
        strToday = LblPanelLabel.Text
        ' A one-shot request: the flag is reset before any writes, so the wipe runs at most once
        ' per request, even if one of the writes below fails.
        If m_shoNeedSyncWipe = 1 Then
            m_shoNeedSyncWipe = 0
            strDB = "DELETE FROM DranoRenWipe"
            strDB = strDB & " WHERE OnlineID = '" & p_strCompanyID & "'"
            strDB = strDB & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strDB
            WriteMain()

            ' DranoRenWipe is filled only with the company list of slot 1, and each row uses
            ' p_strCompanyID as its OnlineID.
            For sys_shoUser = 1 To p_shoOnlineUsers(1)
                strDB = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                strDB = strDB & ") VALUES ("
                strDB = strDB & "'" & p_strCompanyID & "'"
                strDB = strDB & ", '" & SqlText(p_strOnlineUsers(1, sys_shoUser)) & "'"
                strDB = strDB & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strDB
                WriteMain()

            Next sys_shoUser
        End If
        LblPanelLabel.Text = strToday

        p_shoDataBase = 1
        ' Today() is stored as text in the current culture's short-date format. Any difference
        ' from the stored p_strDBUpdated text starts the once-a-day maintenance, and that includes
        ' a change in format.
        strToday = Today()
        'Check to see if we need to update account
        If p_strDBUpdated <> strToday Then m_shoUpdateAccount = 1

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' Once-a-day maintenance. Near its end, DBUpdated is set to today's text, so a second
        ' sign-in on the same day skips it unless m_shoUpdateAccount was set some other way.
        If m_shoUpdateAccount = 1 Then
            'UPDATE Account

            Panel3.Visible = True
            Application.DoEvents()

            ' Every DocDelete row receives today's date first, so the next query can compare it
            ' with each row's DeleteDate.
            strDB = "UPDATE DocDelete SET TodayDate = '" & Today & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strDB
            WriteMain()

            ' Documents whose DeleteDate is today or earlier are due for deletion.
            strDB = "SELECT DocName FROM DocDelete WHERE TodayDate >= DeleteDate;"
            m_strSQL = strDB
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            If m_recSelectMain3.Rows.Count > 0 Then
                For sys_long1 = 0 To m_recSelectMain3.Rows.Count - 1
                    strDataBaseID = Trim(m_recSelectMain3.Rows(sys_long1).Item("DocName").ToString)
                    Try
                        ' A file that cannot be deleted, for example one that is already gone, is
                        ' ignored.
                        Kill(strDataBaseID)
                    Catch ex As Exception
                        'Do Nothing
                    End Try
                    ' The row is removed whether or not Kill succeeded, so a missing file is not
                    ' retried on later days.
                    strDB = "DELETE FROM DocDelete WHERE DocName = '" & SqlText(strDataBaseID) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteMain()
                Next sys_long1
            End If

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If
            'Update Old Data
            For sys_long1 = 1 To 4
                m_shoStatusBar += 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                ' Marked is cleared on every row of these four tables, across all online IDs.
                Select Case sys_long1
                    Case 1
                        strDB = "UPDATE Creditors SET Marked = FALSE;"
                    Case 2
                        strDB = "UPDATE Debtors SET Marked = FALSE;"
                    Case 3
                        strDB = "UPDATE Garnishments SET Marked = FALSE;"
                    Case 4
                        strDB = "UPDATE Judgment SET Marked = FALSE;"
                End Select
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strDB
                WriteMain()
            Next sys_long1

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If

            Application.DoEvents()

            'Update UpdateAccount
            strDB = "UPDATE RPSUsers SET UpdateAccount = 'FALSE'"
            strDB = strDB & " WHERE CompanyID = '" & p_strCompanyID & "';"
            ' UpdateAccount is cleared for this company on m_Connection4 through WriteDataRPS,
            ' after the usual CheckInternet4 and reopen checks.
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strDB
            WriteDataRPS()

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If

            ' The daily stamp is executed directly on m_command after the reopen check, not
            ' through the WriteMain helper.
            strDB = "UPDATE ProgramSettings SET DBUpdated = '" & strToday & "';"
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_command.CommandText = strDB
            m_command.ExecuteNonQuery()

            m_shoStatusBar += 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If

            'Update Old Data
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If
            ' The twelve steps depend on their order. Steps 1 to 3 set every row active. Steps 6,
            ' 9 and 10 then turn activity off for closed, purged or satisfied judgments. Step 10
            ' relies on the DebtorIndex flags that step 6 has just set.
            For sys_long1 = 1 To 12
                m_shoStatusBar += 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                Select Case sys_long1
                    Case 1
                        ' Every DebtorIndex row starts as active. Step 6 later turns off the ones
                        ' whose judgment is finished.
                        strDB = "UPDATE DebtorIndex SET ActiveDebtor = True"
                        strDB = strDB & " WHERE (ActiveDebtor = False OR ActiveDebtor Is Null);"
                    Case 2
                        ' Every creditor starts as active. Step 9 and the OtherCreditors pass
                        ' after the loop then adjust this.
                        strDB = "UPDATE Creditors SET Active_Creditor = True"
                        strDB = strDB & " WHERE (Active_Creditor = False OR Active_Creditor Is Null);"
                    Case 3
                        strDB = "UPDATE Debtors SET Active_Debtor = True"
                        strDB = strDB & " WHERE (Active_Debtor = False OR Active_Debtor Is Null);"
                    Case 4
                        ' Creditors with an empty or NULL name are given a placeholder name.
                        strDB = "UPDATE Creditors SET C_CreditorsIDName = 'UnNamed Creditor' WHERE (C_CreditorsIDName = '' OR C_CreditorsIDName IS NULL);"
                    Case 5
                        ' DebtorLetters rows with an empty IDNumber are deleted. Rows whose
                        ' IDNumber is NULL do not match = '' and are kept.
                        strDB = "DELETE FROM DebtorLetters WHERE IDNumber = '';"
                    Case 6
                        ' Matching on both AccountNumber and OnlineID keeps judgments of one
                        ' online ID from changing index rows of another.
                        strDB = "UPDATE DebtorIndex INNER JOIN Judgment ON"
                        strDB = strDB & " (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                        strDB = strDB & " AND (DebtorIndex.OnlineID = Judgment.OnlineID)"
                        strDB = strDB & " SET DebtorIndex.ActiveDebtor = False"
                        strDB = strDB & " WHERE (Judgment.closed = True OR Judgment.purged = True OR Judgment.satisfied = True);"
                    Case 7
                        ' Steps 7 and 8 set Judgment and Collection as a pair. When a judgment has
                        ' both flags True, step 8 runs last, so the index ends up with Collection
                        ' True and Judgment False.
                        strDB = "UPDATE DebtorIndex INNER JOIN Judgment ON"
                        strDB = strDB & " (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                        strDB = strDB & " AND (DebtorIndex.OnlineID = Judgment.OnlineID)"
                        strDB = strDB & " SET DebtorIndex.Judgment = True"
                        strDB = strDB & ", DebtorIndex.Collection = False"
                        strDB = strDB & " WHERE Judgment.judgment = True;"
                    Case 8
                        strDB = "UPDATE DebtorIndex INNER JOIN Judgment ON"
                        strDB = strDB & " (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                        strDB = strDB & " AND (DebtorIndex.OnlineID = Judgment.OnlineID)"
                        strDB = strDB & " SET DebtorIndex.Collection = True"
                        strDB = strDB & ", DebtorIndex.Judgment = False"
                        strDB = strDB & " WHERE Judgment.Collection = True;"
                    Case 9
                        ' A creditor is made inactive if it is the creditor on at least one
                        ' finished judgment, even when it also has open ones. The OtherCreditors
                        ' pass below turns some of these back on.
                        strDB = "UPDATE Creditors INNER JOIN Judgment ON"
                        strDB = strDB & " (Creditors.IDNUMBER = Judgment.CreditorID)"
                        strDB = strDB & " AND (Creditors.OnlineID = Judgment.OnlineID)"
                        strDB = strDB & " SET Creditors.Active_Creditor = False"
                        strDB = strDB & " WHERE (Judgment.closed = True OR Judgment.purged = True OR Judgment.satisfied = True);"
                    Case 10
                        ' Steps 10 to 12 copy the DebtorIndex flags onto Debtors through IDNUMBER,
                        ' so they must run after steps 6 to 8.
                        strDB = "UPDATE Debtors INNER JOIN DebtorIndex ON"
                        strDB = strDB & " (Debtors.IDNUMBER = DebtorIndex.IDNumber)"
                        strDB = strDB & " AND (Debtors.OnlineID = DebtorIndex.OnlineID)"
                        strDB = strDB & " SET Debtors.Active_Debtor = False"
                        strDB = strDB & " WHERE DebtorIndex.ActiveDebtor = False;"
                    Case 11
                        strDB = "UPDATE Debtors INNER JOIN DebtorIndex ON"
                        strDB = strDB & " (Debtors.IDNUMBER = DebtorIndex.IDNumber)"
                        strDB = strDB & " AND (Debtors.OnlineID = DebtorIndex.OnlineID)"
                        strDB = strDB & " SET Debtors.Judgment = True"
                        strDB = strDB & ", Debtors.Collection = False"
                        strDB = strDB & " WHERE DebtorIndex.Judgment = True;"
                    Case 12
                        strDB = "UPDATE Debtors INNER JOIN DebtorIndex ON"
                        strDB = strDB & " (Debtors.IDNUMBER = DebtorIndex.IDNumber)"
                        strDB = strDB & " AND (Debtors.OnlineID = DebtorIndex.OnlineID)"
                        strDB = strDB & " SET Debtors.Collection = True"
                        strDB = strDB & ", Debtors.Judgment = False"
                        strDB = strDB & " WHERE DebtorIndex.Collection = True;"
                End Select
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strDB
                WriteMain()
            Next sys_long1

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If

            ' Runs after step 9 of the loop. Creditors listed on OtherCreditors for a judgment
            ' that is not satisfied, closed or purged (False or NULL) are set active again.
            strDB = "Select DISTINCT OtherCreditors.CreditorID"
            strDB = strDB & " FROM OtherCreditors INNER JOIN Judgment ON (OtherCreditors.OnlineID = Judgment.OnlineID) AND (OtherCreditors.AccountNumber = Judgment.AccountNumber)"
            strDB = strDB & " WHERE (Judgment.Satisfied = False OR Judgment.Satisfied IS NULL)"
            strDB = strDB & " AND (Judgment.Closed = False OR Judgment.Closed IS NULL)"
            strDB = strDB & " AND (Judgment.Purged = False OR Judgment.Purged IS NULL)"
            ' p_shoDataBase was set back to 1 before this block, so this pass and the per-diem
            ' pass only cover slot 1's online ID.
            strDB = strDB & " AND OtherCreditors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strDB
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                For sys_long2 = 0 To m_recSelect1.Rows.Count - 1
                    sys_creditorid = Trim(m_recSelect1.Rows(sys_long2).Item("CreditorID").ToString)
                    strDB = "UPDATE Creditors SET Active_Creditor = True"
                    strDB = strDB & " WHERE CreditorID = '" & SqlText(sys_creditorid) & "'"
                    strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteMain()
                Next sys_long2
            End If

            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If
            'Adjust the balance on all assignable accounts.
            strDB = "SELECT Payment1.AccountNumber, Payment1.CurrentBalance, Payment1.CurrentDate, Payment1.PerDiem, Payment1.OnlineID"
            strDB = strDB & " FROM Payment1 INNER JOIN Judgment ON ((Payment1.OnlineID = Judgment.OnlineID) AND (Payment1.AccountNumber = Judgment.AccountNumber))"
            ' Only accounts with a per-diem other than empty or "0" are used, and only for
            ' judgment or collection accounts. PerDiem is compared as text.
            strDB = strDB & " WHERE (Payment1.PerDiem > '' AND Payment1.PerDiem <> '0')"
            strDB = strDB & " AND (Judgment.Judgment = True OR Judgment.Collection = True)"
            strDB = strDB & " AND Payment1.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strDB
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                For sys_long2 = 0 To m_recSelect1.Rows.Count - 1
                    m_shoStatusBar += 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    ' Both totals are declared inside the loop, so every account starts from 0 and
                    ' nothing carries over from the row before.
                    Dim dblDueTodayValue As Decimal = 0.0
                    Dim decPerDiemUBCalculated As Decimal = 0.0
                    sys_onlineid = Trim(m_recSelect1.Rows(sys_long2).Item("OnlineID").ToString)
                    sys_accountnumber = Trim(m_recSelect1.Rows(sys_long2).Item("AccountNumber").ToString)
                    sys_strField = Trim(m_recSelect1.Rows(sys_long2).Item("CurrentBalance").ToString)
                    ' A non-empty balance is converted from text to Decimal using the current
                    ' culture. An empty balance stays at 0.
                    If sys_strField > "" Then dblDueTodayValue = sys_strField
                    sys_strField = Trim(m_recSelect1.Rows(sys_long2).Item("PerDiem").ToString)
                    ' Val reads the leading number with "." as the decimal point and stops at the
                    ' first character it cannot use. For example, "2.50" gives 2.5.
                    If sys_strField > "" Then decPerDiemUBCalculated = Val(sys_strField)
                    sys_currentdate = Trim(m_recSelect1.Rows(sys_long2).Item("CurrentDate").ToString)
                    ' An account with no CurrentDate is treated as dated today. The day difference
                    ' is then 0 and its balance is not changed.
                    If sys_currentdate = "" Then sys_currentdate = Today()
                    Dim MonthOneCurrentDate As Date = sys_currentdate
                    Dim MonthOneDateDiff As Short = DateDiff(DateInterval.Day, MonthOneCurrentDate, Today())
                    Dim MonthOnePerDiemRange As Decimal = MonthOneDateDiff * decPerDiemUBCalculated
                    ' Interest is the number of days since CurrentDate multiplied by the per-diem.
                    ' For example, a balance of 1000 with a per-diem of 2.50 and a CurrentDate 10
                    ' days ago becomes 1000 + 10 × 2.5 = 1025.
                    dblDueTodayValue += MonthOnePerDiemRange
                    'Update the balance.
                    strDB = "UPDATE Payment1 SET CurrentBalance = '" & dblDueTodayValue
                    strDB = strDB & "' WHERE AccountNumber = '" & SqlText(sys_accountnumber) & "'"
                    strDB = strDB & " AND OnlineID = '" & SqlText(sys_onlineid) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteMain()
                    ' The same balance is written to LetterTable in the current culture's currency
                    ' format. Under a US culture, 1025 becomes "$1,025.00".
                    strDB = "UPDATE LetterTable SET BalanceDue = '" & FormatCurrency(dblDueTodayValue, , , , )
                    strDB = strDB & "' WHERE AccountNumber = '" & SqlText(sys_accountnumber) & "'"
                    strDB = strDB & " AND OnlineID = '" & SqlText(sys_onlineid) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteMain()
                Next sys_long2
                ' CurrentDate is moved to today for every Payment1 row of this online ID, so the
                ' next run only adds the days since now. This happens only when at least one
                ' account was adjusted.
                strToday = Today()
                strDB = "UPDATE Payment1 SET CurrentDate = '" & strToday & "'"
                strDB = strDB & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strDB
                WriteMain()
            End If
        End If

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' Third pass over the slots. In each online ID where nobody is logged in, the Marked flags
        ' are cleared.
        p_shoDataBase = 1
        Do Until p_shoDataBase > 5
            m_shoStatusBar += 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            If p_strOnlineID(p_shoDataBase) > "" Then
                strDB = "SELECT UserName FROM Users WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strDB = strDB & " AND LoggedIn = 'Yes';"
                ' m_shoUseDatabase tells ReadOnline which slot to read; the result is read from
                ' m_recSelect1.
                m_shoUseDatabase = p_shoDataBase
                m_strSQL = strDB
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadOnline()
                ' Marks are kept while anyone is still logged in for this online ID, and cleared
                ' only when no user has LoggedIn = 'Yes'.
                If m_recSelect1.Rows.Count = 0 Then
                    m_shoStatusBar += 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    For sys_long1 = 1 To 4
                        m_shoStatusBar += 1
                        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                        Select Case sys_long1
                            Case 1
                                strDB = "UPDATE Creditors SET Marked = FALSE WHERE Marked = True"
                                strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            Case 2
                                strDB = "UPDATE Debtors SET Marked = FALSE WHERE Marked = True"
                                strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            Case 3
                                strDB = "UPDATE Garnishments SET Marked = FALSE WHERE Marked = True"
                                strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            Case 4
                                strDB = "UPDATE Judgment SET Marked = FALSE WHERE Marked = True"
                                strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        End Select
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strDB
                        WriteOnline()
                    Next sys_long1
                End If
            End If
            p_shoDataBase += 1
        Loop

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' All five notice flags start off. The loop below turns on only those slots that
        ' p_shoOwedCreditorShowNotice asks for.
        p_shoShowNotice(1) = 0
        p_shoShowNotice(2) = 0
        p_shoShowNotice(3) = 0
        p_shoShowNotice(4) = 0
        p_shoShowNotice(5) = 0

        ' Takes the leading field of today's short date. "3/…" is cut to "3/", and the trailing
        ' slash is dropped to give "3". "11/…" gives "11". Under a month-first format this field
        ' is the month.
        strToday = Today()
        strToday = Strings.Left(strToday, 2)
        If Strings.Right(strToday, 1) = "/" Then strToday = Strings.Left(strToday, 1)

        ' Only the first ProgramSettings row is read. It holds one stop value for each of the five
        ' slots.
        strDB = "SELECT MonthStopNotice1, MonthStopNotice2, MonthStopNotice3, MonthStopNotice4, MonthStopNotice5 FROM ProgramSettings;"
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strDB, m_Connection)
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            sys_strDGM(1) = Trim(m_recSelect1.Rows(0).Item("MonthStopNotice1").ToString)
            sys_strDGM(2) = Trim(m_recSelect1.Rows(0).Item("MonthStopNotice2").ToString)
            sys_strDGM(3) = Trim(m_recSelect1.Rows(0).Item("MonthStopNotice3").ToString)
            sys_strDGM(4) = Trim(m_recSelect1.Rows(0).Item("MonthStopNotice4").ToString)
            sys_strDGM(5) = Trim(m_recSelect1.Rows(0).Item("MonthStopNotice5").ToString)
            For sys_long1 = 1 To 5
                ' A slot shows its notice if p_shoOwedCreditorShowNotice asks for it, unless
                ' today's leading date field equals that slot's MonthStopNotice.
                If p_shoOwedCreditorShowNotice(sys_long1) = 1 Then
                    p_shoShowNotice(sys_long1) = 1
                    ' Val turns both sides into numbers: "3" and "03" both give 3 and match. An
                    ' empty setting gives 0, which never equals a real date field.
                    If Val(strToday) = Val(sys_strDGM(sys_long1)) Then p_shoShowNotice(sys_long1) = 0
                End If
            Next sys_long1
        End If

        'Update LoggedIn but not Current Server
        p_shoDataBase = 1
        ' The slot users who were marked logged out at the start are now marked logged in, again
        ' only outside server mode.
        Do Until p_shoDataBase > 5
            If p_strUserID(p_shoDataBase) > "" Then
                If sys_shoStartServer = 0 Then
                    strDB = "UPDATE Users SET LoggedIn = 'Yes'"
                    strDB = strDB & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strDB = strDB & " WHERE UserName = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"
                    strDB = strDB & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strDB
                    WriteOnline()
                End If
            End If
            p_shoDataBase += 1
        Loop
        ' The shared slot index is left at 1 for code that runs after this method.
        p_shoDataBase = 1

        ' This company's RPSUsers row records the running app version and sets InfoChanged,
        ' through WriteDataRPS on m_Connection4.
        strDB = "UPDATE RPSUsers SET AppVersion = '" & p_strVersion & "'"
        strDB = strDB & ", InfoChanged = 'True'"
        strDB = strDB & " WHERE CompanyID = '" & p_strCompanyID & "';"
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strDB
        WriteDataRPS()

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' From each of the five DranoRen tables, rows addressed to anyone other than this company
        ' are deleted through WriteMain.
        For sys_long1 = 1 To 5
            m_shoStatusBar += 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            Select Case sys_long1
                Case 1
                    strDB = "DELETE FROM DranoRenDeleteA"
                Case 2
                    strDB = "DELETE FROM DranoRenWipe"
                Case 3
                    strDB = "DELETE FROM DranoRenRI"
                Case 4
                    strDB = "DELETE FROM DranoRenRI2"
                Case 5
                    strDB = "DELETE FROM DranoRenRIH"
            End Select
            ' Rows whose WhoFor is NULL are kept, because NULL <> value is not true in SQL.
            strDB = strDB & "  WHERE WhoFor <> '" & p_strCompanyID & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strDB
            WriteMain()
        Next sys_long1

        ' A suspended account gets a critical message, and m_shoWhereToGo is set to 0 at this
        ' point.
        If m_shoSuspend = 1 Then
            MsgBox("Your account has been suspended! Contact customer support at: support@helpdesk.example", vbCritical)
            m_shoWhereToGo = 0
        End If

        ' strUserName receives the last 11 characters of m_dteStart's text, trimmed. Under a US
        ' format that is the time part, such as "9:05:12 AM".
        strUserName = m_dteStart
        strUserName = Trim(Strings.Right(strUserName, 11))

        ' Randomize seeds Rnd from the system timer, so each sign-in produces different digits.
        Randomize()

        strDataBaseID = ""
        For sys_long1 = 1 To 4
            ' Int(97 × Rnd() + 1) lies between 1 and 97. Four such values are joined as text, so
            ' 5, 42, 97 and 13 give "5429713".
            intOnlineIDNumber = Int((97 * Rnd()) + 1)
            strDataBaseID = strDataBaseID & Trim(CStr(intOnlineIDNumber))
        Next sys_long1

        datNow1 = Now()
        datNow2 = datNow1
        ' The time part of the current moment is taken the same way, as its last 11 characters.
        datNow2 = Trim(Strings.Right(datNow2, 11))
        ' The new sync ID joins the start time, the current time and the random digits.
        strDataBaseID = strUserName & datNow2 & strDataBaseID

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' The same SyncIDTable write as at the start, except that SyncID now holds the generated
        ' ID instead of the fixed literal.
        strDB = "UPDATE SyncIDTable SET"
        strDB = strDB & " MainPath = '" & p_strConnectionString & p_strDraraFenPath & p_strMainPassword & "'"
        strDB = strDB & ", OnlinePath = '" & p_strOnlinePathDB(1) & "'"
        strDB = strDB & ", OnlinePath2 = '" & p_strOnlinePathDB(2) & "'"
        strDB = strDB & ", OnlinePath3 = '" & p_strOnlinePathDB(3) & "'"
        strDB = strDB & ", OnlinePath4 = '" & p_strOnlinePathDB(4) & "'"
        strDB = strDB & ", OnlinePath5 = '" & p_strOnlinePathDB(5) & "'"
        strDB = strDB & ", OnlineID1 = '" & p_strOnlineID(1) & "'"
        strDB = strDB & ", OnlineID2 = '" & p_strOnlineID(2) & "'"
        strDB = strDB & ", OnlineID3 = '" & p_strOnlineID(3) & "'"
        strDB = strDB & ", OnlineID4 = '" & p_strOnlineID(4) & "'"
        strDB = strDB & ", OnlineID5 = '" & p_strOnlineID(5) & "'"
        strDB = strDB & ", SyncID = '" & strDataBaseID & "'"
        strDB = strDB & ", CompanyID = '" & p_strCompanyID & "'"
        strDB = strDB & ", pw_strDraraFenPath = '" & p_strDraraFenPath & "'"
        strDB = strDB & ", pw_strMainPassPost = '" & p_strMainPassword & "'"
        strDB = strDB & ", pw_strDraraFenPathH = '" & p_strConnectionString & p_strDraraFenPathH & p_strMainPassword & "'"
        strDB = strDB & ", ReLog = False"
        strDB = strDB & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strDB
        WriteDataW()

        strUserName = p_strUserID(1)
        If strUserName = "" Then strUserName = p_strUserID(2)

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        Dim sys_shoUseTestData As Short = 0
        ' When the company matches either of the two test IDs, the debug build is started and the
        ' normal launch below is skipped.
        If p_strCompanyID = p_strBrisanixTestIDHank Or p_strCompanyID = p_strBrisanixTestIDBrisanix Then
            Try
                ' m_shoWhereToGo is set to 1 before the launch and set back to 0 only if
                ' Process.Start throws.
                m_shoWhereToGo = 1
                Process.Start("E:\Dropbox (Personal)\VB Projects\DranoRen\bin\Debug\DranoRen.exe")
            Catch ex As Exception
                MsgBox("Hey dumby, there was an error starting DranoRen.exe. Please contact customer support!", MsgBoxStyle.Information)
                m_shoWhereToGo = 0
            End Try
            ' Stops the normal launch from also starting a second copy.
            sys_shoUseTestData = 1
        End If

        If sys_shoUseTestData = 0 Then
            ' Companies other than p_strBrisanixID start the installed copy, or the debug build
            ' when p_shoBrisanixTest is not 0.
            If p_strCompanyID <> p_strBrisanixID Then
                Try
                    m_shoWhereToGo = 1
                    If p_shoBrisanixTest = 0 Then
                        Process.Start("C:\DraraFen\Application\Application Files\DranoRen_1_0_0_0\DranoRen.exe")
                    Else
                        Process.Start("E:\Dropbox (Personal)\VB Projects\DranoRen\bin\Debug\DranoRen.exe")
                    End If
                Catch ex As Exception
                    MsgBox("There was an error starting DranoRen.exe. Please contact customer support!", MsgBoxStyle.Information)
                    m_shoWhereToGo = 0
                End Try
            End If
            ' The p_strBrisanixID company always starts the installed copy. The two checks exclude
            ' each other, so at most one process is started here.
            If p_strCompanyID = p_strBrisanixID Then
                Try
                    m_shoWhereToGo = 1
                    Process.Start("C:\DraraFen\Application\Application Files\DranoRen_1_0_0_0\DranoRen.exe")
                Catch ex As Exception
                    MsgBox("There was an error starting DranoRen.exe. Please contact customer support!", MsgBoxStyle.Information)
                    m_shoWhereToGo = 0
                End Try
            End If
        End If

        ' The busy panel is hidden only after the launch attempt, so it covers the whole routine.
        Panel3.Visible = False

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If

        ' p_strFromScreen records that control is leaving through this path, so it must be set
        ' before the form closes.
        p_strFromScreen = "splash"

        ' The form is closed first, and the cursor is then reset from the wait cursor set during
        ' the work.
        Close()
        Cursor.Current = Cursors.Default
    End Sub

End Class
