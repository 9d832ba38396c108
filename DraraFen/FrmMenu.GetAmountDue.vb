' Computes a tiered charge for each of up to five online databases and writes it to a local
' settings table and a remote user table. It also opens the per-database connections with silent
' retries and a reconnect prompt, handles the switch-user and orphaned-list buttons, and fills the
' debtor and creditor list boxes with fixed-width rows. Reads go through shared fields:
' m_shoUseDatabase chooses the database, and m_strSQL, m_strErrorLine and m_strWhichRead must be
' set before ReadData or ReadOnline is called. The results come back in m_recSelect1,
' m_recSelect2, m_recSelect3 or m_recSelectUsers, so nested reads must each use a different result
' field.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.OleDb
Imports System.Math
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form
#Region " Windows Code"

#End Region

    ''' <summary>
    ''' For each of slots 1 to 5 that has an online ID, counts the active users, maps the slot's
    ''' account count onto a tier and price, and adds a per-user surcharge at the top tier only. Two
    ''' special IDs then override the amount, and the result is written out. Example: 650 accounts
    ''' give tier 999 at 50; with 7 users the surcharge is (7-3)*5 = 20, so 70 is due.
    ''' </summary>
    Private Sub GetAmountDue()
        Dim shoMaxAccounts As Short
        Dim strUse1 As String
        Dim curAmountDue As Decimal
        Dim strTemp As String
        Dim strSQL As String
        Dim lngx As Long
        Dim curExtraUserPrice As Decimal
        Dim strOSVersion As String
        Dim shoRealUsers As Short

        ' The OS label starts empty, and any exception leaves whatever had been set. Under
        ' Win32NT, a major version of 5 or 6 with a minor version not listed leaves it empty,
        ' while any other unlisted major version gives "Unknown".
        strOSVersion = ""
        Try
            Select Case Environment.OSVersion.Platform
                Case PlatformID.Win32S
                    strOSVersion = "Win 3.1"
                Case PlatformID.Win32Windows
                    ' The Win9x family shares one platform value, so those releases are told apart
                    ' by minor version alone.
                    Select Case Environment.OSVersion.Version.Minor
                        Case 0
                            strOSVersion = "Win95"
                        Case 10
                            strOSVersion = "Win98"
                        Case 90
                            strOSVersion = "WinME"
                        Case Else
                            strOSVersion = "Unknown"
                    End Select
                Case PlatformID.Win32NT
                    Select Case Environment.OSVersion.Version.Major
                        Case 3
                            strOSVersion = "NT 3.51"
                        Case 4
                            strOSVersion = "NT 4.0"
                        Case 5
                            Select Case Environment.OSVersion.Version.Minor
                                Case 0
                                    strOSVersion = "Win2000"
                                Case 1
                                    strOSVersion = "WinXP"
                                Case 2
                                    strOSVersion = "Win2003"
                            End Select
                        Case 6
                            Select Case Environment.OSVersion.Version.Minor
                                Case 0
                                    strOSVersion = "Vista/Win2008Server"
                                Case 1
                                    strOSVersion = "Windows 7/Win2008Server R2"
                                Case 2
                                    strOSVersion = "Win8/Win2012Server"
                            End Select
                        Case Else
                            strOSVersion = "Unknown"
                    End Select
                Case PlatformID.WinCE
                    strOSVersion = "Win CE"
            End Select
        Catch ex As Exception

        End Try

        ' Each slot index is both the database selector and the index into p_strOnlineID and
        ' m_lngAccountCount.
        For lngx = 1 To 5
            m_shoUseDatabase = lngx
            ' A slot with an empty online ID is skipped entirely: no read, no update.
            If p_strOnlineID(lngx) > "" Then
                strSQL = "SELECT UserName FROM Users"
                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(lngx), "'", "''") & "'"
                ' A row counts as an active user when WipeRow is False or has never been set
                ' (NULL).
                strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
                m_shoUseDatabase = lngx
                m_strSQL = strSQL
                ' Records this statement's source line number for the read helper; it is 0 when no
                ' debug symbols are available.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Users"
                ReadOnline()
                ' The raw active-user count for this slot; it is later raised to a floor of 3 for
                ' billing.
                shoRealUsers = m_recSelectUsers.Rows.Count
                ' Only slot 1 publishes its user count to the program-wide p_shoMaxUsers.
                If lngx = 1 Then p_shoMaxUsers = m_recSelectUsers.Rows.Count
                ' Each threshold test overrides the previous one, and the thresholds rise, so the
                ' last one exceeded wins. Example: 250 accounts pass >200 but not >300, giving
                ' tier 300; 5 or fewer keep tier 5.
                shoMaxAccounts = 5
                If m_lngAccountCount(lngx) > 5 Then shoMaxAccounts = 25
                If m_lngAccountCount(lngx) > 25 Then shoMaxAccounts = 100
                If m_lngAccountCount(lngx) > 100 Then shoMaxAccounts = 200
                If m_lngAccountCount(lngx) > 200 Then shoMaxAccounts = 300
                If m_lngAccountCount(lngx) > 300 Then shoMaxAccounts = 400
                If m_lngAccountCount(lngx) > 400 Then shoMaxAccounts = 500
                If m_lngAccountCount(lngx) > 500 Then shoMaxAccounts = 600
                If m_lngAccountCount(lngx) > 600 Then shoMaxAccounts = 999
                ' Maps each tier to a base price: 5→0, 25→5, 100→10, 200→15, 300→20, 400→25,
                ' 500→30, 600→35, 999→50.
                If shoMaxAccounts = 5 Then curAmountDue = 0
                If shoMaxAccounts = 25 Then curAmountDue = 5
                If shoMaxAccounts = 100 Then curAmountDue = 10
                If shoMaxAccounts = 200 Then curAmountDue = 15
                If shoMaxAccounts = 300 Then curAmountDue = 20
                If shoMaxAccounts = 400 Then curAmountDue = 25
                If shoMaxAccounts = 500 Then curAmountDue = 30
                If shoMaxAccounts = 600 Then curAmountDue = 35
                If shoMaxAccounts = 999 Then curAmountDue = 50
                If lngx = 1 Then
                    p_shoMaxAccounts = shoMaxAccounts
                    ' For slot 1 the published user count is also floored at 3.
                    If shoRealUsers < 3 Then p_shoMaxUsers = 3
                End If
                ' At least 3 users are always billed, so users beyond 3 cost 5 each. The surcharge
                ' is dropped unless the tier is 999. Example: 2 real users are billed as 3, giving
                ' 0 extra.
                If shoRealUsers < 3 Then shoRealUsers = 3
                curExtraUserPrice = shoRealUsers - 3
                If curExtraUserPrice < 0 Then curExtraUserPrice = 0
                curExtraUserPrice = curExtraUserPrice * 5
                If shoMaxAccounts <> 999 Then curExtraUserPrice = 0
                curAmountDue = curAmountDue + curExtraUserPrice
                ' These overrides run after the surcharge is added, so they replace the whole
                ' amount. If both IDs matched, the second assignment would win.
                If p_strOnlineID(lngx) = p_strBrisanixID Then curAmountDue = 0
                If p_strOnlineID(lngx) = p_strDalvoVoID Then curAmountDue = 10
                ' Only slot 1 writes to the local ProgramSettings table, through m_command. Values
                ' are stored as quoted text. FormatCurrency with -1 uses the regional default
                ' number of decimal places and currency symbol.
                If lngx = 1 Then
                    strTemp = "UPDATE ProgramSettings SET " &
                    "NumberOfAccounts = '" & CInt(shoMaxAccounts) & "'," &
                    " NumberOfUsers = '" & Trim(Str(shoRealUsers)) & "'," &
                    " AmountDue = '" &
                    FormatCurrency(curAmountDue, -1, vbUseDefault, vbUseDefault, vbUseDefault) & "';"
                    ' Reopens the local connection if it is closed or broken, so the update does
                    ' not run on a dead connection.
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    m_command.CommandText = strTemp
                    m_command.ExecuteNonQuery()
                End If
                ' Every active slot updates its own remote row, matched on CompanyID = the slot's
                ' online ID, and sets InfoChanged to 'True'. NumberLocalUsers receives the floored
                ' count (at least 3), while ActualUsers receives the raw row count. Example: with
                ' 2 users these are 3 and 2.
                strUse1 = "UPDATE RPSUsers SET" &
                " AmountDue = '" &
                FormatCurrency(curAmountDue, -1, vbUseDefault, vbUseDefault, vbUseDefault) & "'"
                strUse1 = strUse1 & ", InfoChanged = 'True'"
                strUse1 = strUse1 & ", NumberLocalUsers = '" & shoRealUsers & "'"
                strUse1 = strUse1 & ", ActualUsers = '" & Trim(Str(m_recSelectUsers.Rows.Count)) & "'"
                ' The OS label is sent only with slot 1's row.
                If lngx = 1 Then strUse1 = strUse1 & ", OpSystem = '" & strOSVersion & "'"
                strUse1 = strUse1 & " WHERE CompanyID = '" & Replace(p_strOnlineID(lngx), "'", "''") & "';"
                ' CheckInternet4 is called before connection 4 is checked and, if needed, reopened
                ' for the remote update.
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                m_command4.CommandText = strUse1
                m_command4.ExecuteNonQuery()
            End If
            ' Cleared after each slot, including skipped ones, so no later read targets this
            ' database by accident.
            m_shoUseDatabase = 0
        Next lngx
    End Sub

    ''' <summary>
    ''' Opens the connection for database slot 1. A broken connection is closed first so that the
    ''' Closed test reopens it with p_strOnlinePathDB(1). Resume retries the failing statement: the
    ''' first 9 errors retry silently, and from the 10th on every failure asks the user. Yes retries
    ''' with a wait cursor, and the counter is never reset. No closes the form with m_shoWhereToGo =
    ''' 0 and p_shoSkipShutDown = 1.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB(1)
            m_ConnectionDB1.Open()
        End If
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Online server is busy (DB1 - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You need an internet connection to run DraraFen (DB1 - Main Menu)", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same retry-then-prompt pattern as the slot 1 method, for m_ConnectionDB2 and
    ''' p_strOnlinePathDB(2).
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB(2)
            m_ConnectionDB2.Open()
        End If
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Online server is busy (DB2 - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You need an internet connection to run DraraFen (DB2 - Main Menu)", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same retry-then-prompt pattern as the slot 1 method, for m_ConnectionDB3 and
    ''' p_strOnlinePathDB(3).
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB(3)
            m_ConnectionDB3.Open()
        End If
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Online server is busy (DB3 - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You need an internet connection to run DraraFen (DB3 - Main Menu)", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same retry-then-prompt pattern as the slot 1 method, for m_ConnectionDB4 and
    ''' p_strOnlinePathDB(4).
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB(4)
            m_ConnectionDB4.Open()
        End If
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Online server is busy (DB4 - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You need an internet connection to run DraraFen (DB4 - Main Menu)", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same retry-then-prompt pattern as the slot 1 method, for m_ConnectionDB5 and
    ''' p_strOnlinePathDB(5).
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB(5)
            m_ConnectionDB5.Open()
        End If
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Online server is busy (DB5 - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You need an internet connection to run DraraFen (DB5 - Main Menu)", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Opens the local database connection with the same 9 silent retries followed by a prompt. No
    ''' connection string is assigned here, so the one already on m_ConnectionW is used. On success
    ''' the cursor is reset to the default.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoResponse As Short
        Dim shoAns As Short
        Dim strMsg As String

        On Error GoTo On_Error
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
On_Error:
        shoResponse = shoResponse + 1
        If shoResponse < 10 Then Resume
        Windows.Forms.Cursor.Current = Cursors.Default
        strMsg = "Your local server is busy (DraraFenW.mdb - Main Menu). Do you want to try to reconnect?"
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo, "Server Busy - Retry?")    ' Define message.
        If shoAns = vbNo Then    ' Evaluate response.
            MsgBox("You have failed to connect to your local database (DraraFenW.mdb - Main Menu). DraraFen will now close.", vbCritical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Close()
        Else
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Switching users is refused while p_lngTotalSyncUp is above 0 and any configured slot has
    ''' more than one online user. Otherwise the user confirms, and p_shoReLog = 1 is set before the
    ''' form closes.
    ''' </summary>
    Private Sub CmdReLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReLog.Click
        Dim strMsg As String
        Dim strTitle As String
        Dim shoAns As Short
        Dim shoLook As Short
        Dim shoPass As Short
        If p_lngTotalSyncUp > 0 Then    ' This next section makes sure there are no pending syncups before the user relogs in.
            For shoLook = 1 To 5
                If p_strOnlineID(shoLook) > "" Then    ' Check to see if there are users
                    ' A slot with only one online user does not block the switch.
                    If p_shoOnlineUsers(shoLook) > 1 Then shoPass = 1
                End If
            Next shoLook
            If shoPass = 1 Then
                MsgBox("You have accounts to sync up to the online database! It is unwise to log out of DraraFen before they are done uploading. Doing so can cause serious data lose the next time you start DraraFen, since other remote users may be accessing and changing the same accounts - you will overwrite their work. Therefore, DraraFen will not switch users at this time. Try again after the up sync number (upper left of Main Menu Screen) reaches 0 (zero)", vbCritical)
                Exit Sub
            End If
        End If
        strMsg = "Are You Sure You Want To Switch Users?"
        strTitle = "Switch Users?"
        ' vbDefaultButton2 makes No the default answer, so pressing Enter does not switch users.
        shoAns = MsgBox(strMsg, vbCritical Or vbYesNo Or vbDefaultButton2, strTitle)    ' Define message.
        If shoAns = vbYes Then    ' Evaluate response.
            p_shoReLog = 1
            Close()
        End If
    End Sub

    Private Sub CmdOrphaned_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOrphaned.Click
        'prepare listbox to print orphaned accounts on reports
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Marks the list type as orphaned before Populate_Main rebuilds the main list.
        p_strLastList = "orphaned"
        Populate_Main()
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the accounts of debtor p_strFindIDNumber in database p_shoDataBase. The account
    ''' numbers come from debtorindex into m_recSelect3. For each one, the judgment row goes into
    ''' m_recSelect1 and the creditor name into m_recSelect2. Each nested read fills a different
    ''' result field, so the outer m_recSelect3 loop is not overwritten.
    ''' </summary>
    Private Sub PopDebtorAccounts()
        Dim strMain As String
        Dim strNumber As String
        Dim strTemp As String
        Dim lngx As Long
        Dim strStatus As String
        Dim strWho As String
        Dim strLawyer As String
        Dim shoStatus As Short

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        lstDebtorMainList.Items.Clear()
        lstDebtorMainList.Items.Add("Debtor Screen")
        strMain = "SELECT AccountNumber FROM debtorindex" &
                    " WHERE idnumber = '" &
                    Replace(p_strFindIDNumber, "'", "''") & "'"
        strMain = strMain & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strMain = strMain &
                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strMain
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "3"
        ReadData()
        If m_recSelect3.Rows.Count > 0 Then
            For lngx = 0 To m_recSelect3.Rows.Count - 1
                ' Each debtorindex row gives one account number, which drives the judgment lookup
                ' below.
                strNumber = Trim(m_recSelect3.Rows(lngx)("AccountNumber").ToString)
                strMain = "SELECT creditorid, AccountSubStatus," &
                        " WhoAssigned FROM Judgment WHERE"
                strMain = strMain & " AccountNumber = '" & Replace(strNumber, "'", "''") & "'"
                strMain = strMain &
                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strMain
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadData()    ' Opens up Judgment file for reading.
                ' Accounts with no judgment row in this database add no line to the list.
                If m_recSelect1.Rows.Count > 0 Then
                    strLawyer = ""
                    shoStatus = 1
                    If shoStatus = 1 Then
                        ' Only the first judgment row of an account is used.
                        strLawyer = Trim(m_recSelect1.Rows(0)("creditorid").ToString)
                        If strLawyer > "" Then    ' Look up which creditor this account was assigned.
                            strMain = "SELECT c_creditorsidname FROM Creditors WHERE"
                            strMain = strMain & " idnumber = '" & Replace(strLawyer, "'", "''") & "'"
                            strMain = strMain & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                            strMain = strMain &
                                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                            m_strSQL = strMain
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strWhichRead = "2"
                            ReadData()
                            ' Cleared before the lookup so that an unknown creditor ID shows as
                            ' blank, not as the raw ID.
                            strLawyer = ""
                            If m_recSelect2.Rows.Count > 0 Then strLawyer = Trim(m_recSelect2.Rows(0)("c_creditorsidname").ToString)
                            m_recSelect2.Dispose()
                        End If
                        strTemp = ""
                        If strLawyer > "" Then
                            ' Padding to 25 and cutting to 20 gives a 20-column name that
                            ' truncates longer names. With no creditor name the column is absent,
                            ' and the status starts the line.
                            strTemp = strLawyer & Space(25)
                            strTemp = Strings.Left(strTemp, 20)
                        End If
                        ' The status and creditor part is padded and cut to 35 columns, then
                        ' followed by a space, WhoAssigned, a space and "#" with the account
                        ' number. Example: a blank creditor with status "Open" gives " :Open" plus
                        ' 29 spaces.
                        strStatus = " :" & Trim(m_recSelect1.Rows(0)("AccountSubStatus").ToString)
                        strWho = Trim(m_recSelect1.Rows(0)("WhoAssigned").ToString)
                        strTemp = strTemp & strStatus
                        strTemp = strTemp & Space(40)
                        strTemp = Strings.Left(strTemp, 35) & Space(1) & strWho & Space(1)
                        strTemp = strTemp & "#" & strNumber
                        lstDebtorMainList.Items.Add(strTemp)
                    End If
                End If
            Next lngx
        End If
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the judgments of creditor p_strFindIDNumber in the current database, read once into
    ''' m_recSelect1 ordered by status then name. The rows are emitted in three passes over the same
    ''' rows: statuses other than contract, closed and purged first, then contract, then closed and
    ''' purged. A blank spacer row and a "*** status ***" heading are added each time the status
    ''' changes.
    ''' </summary>
    Private Sub PopCreditorAccounts()
        Dim strMain As String
        Dim strNumber As String
        Dim strTemp As String
        Dim lngx As Long
        Dim strCreditor As String
        Dim strSpaces As String
        Dim shoUse As Short
        Dim strSts As String
        Dim strTemp2 As String

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        strTemp = ""
        lstCreditorMainList.Items.Clear()
        lstCreditorMainList.Items.Add("Creditor Screen")
        ' Spacer and heading rows end with 150 spaces and a '#' tag, like account rows end with
        ' '#'-marked fields.
        strSpaces = Space(150)
        strSpaces = strSpaces & "#gomerisagoodboy"    ' Gomer is the dummy creditor ID so the header will show

        ' The slot is fixed for the whole method and sets m_shoUseDatabase so ReadData queries
        ' that database; it is reset to 0 at the end.
        shoUse = p_shoDataBase

        m_shoUseDatabase = shoUse

        strTemp2 = ""

        ' With no online ID for this slot, only the "Creditor Screen" header row is listed.
        If p_strOnlineID(shoUse) > "" Then

            strMain = "SELECT JD_Agreement_Name, AccountNumber, AccountSubStatus" &
                " FROM Judgment"

            strMain = strMain & " WHERE CreditorID = '" &
                        Replace(p_strFindIDNumber, "'", "''") & "'"

            strMain = strMain &
                " AND OnlineID = '" & Replace(p_strOnlineID(shoUse), "'", "''") & "'" &
                " ORDER BY AccountSubStatus, JD_Agreement_Name;"

            m_shoUseDatabase = shoUse
            m_strSQL = strMain
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngx = 0 To m_recSelect1.Rows.Count - 1
                    strNumber = Trim(m_recSelect1.Rows(lngx)("AccountNumber").ToString)
                    strCreditor = Trim(m_recSelect1.Rows(lngx)("JD_Agreement_Name").ToString)
                    strSts = Trim(m_recSelect1.Rows(lngx)("AccountSubStatus").ToString)
                    ' The match is a case-insensitive prefix test. Example: "Closed - Paid" starts
                    ' with "CLOSED" once uppercased and is left for the third pass; "contract
                    ' pending" is left for the second pass.
                    If UCase(Strings.Left(strSts, 6)) = UCase("Closed") Then Continue For
                    If UCase(Strings.Left(strSts, 6)) = UCase("Purged") Then Continue For
                    If UCase(Strings.Left(strSts, 8)) = UCase("Contract") Then Continue For

                    ' The query sorts by status, so rows with the same status arrive together and
                    ' each status run gets one heading. strTemp2 carries over between passes, and
                    ' the three groups do not overlap, so no run is split.
                    If strSts <> strTemp2 Then  ' here is the heading spot
                        strTemp = "*** " & strSts & " ***" & strSpaces
                        lstCreditorMainList.Items.Add(strSpaces)
                        lstCreditorMainList.Items.Add(strTemp)
                        strTemp2 = strSts
                    End If
                    ' Row layout: the name is padded or cut to 30 columns, then 3 spaces and "#"
                    ' with the account number, 100 spaces, "####" with the online ID, and "#####"
                    ' with the slot number. Example: a 5-character name gets 25 trailing spaces
                    ' before the 3-space gap.
                    strTemp = strCreditor & Space(30)
                    strTemp = Strings.Left(strTemp, 30) & Space(3) & "#"
                    strTemp = strTemp & strNumber
                    strTemp = strTemp & Space(100)
                    strTemp = strTemp & "####" & p_strOnlineID(shoUse)
                    strTemp = strTemp & "#####" & Trim(CStr(shoUse))
                    lstCreditorMainList.Items.Add(strTemp)
                Next lngx

                'pull out the "contract" accounts....
                For lngx = 0 To m_recSelect1.Rows.Count - 1
                    ' Second pass: only statuses starting with "Contract" (case-insensitive) are
                    ' listed, with the same heading and row layout.
                    strNumber = Trim(m_recSelect1.Rows(lngx)("AccountNumber").ToString)
                    strCreditor = Trim(m_recSelect1.Rows(lngx)("JD_Agreement_Name").ToString)
                    strSts = Trim(m_recSelect1.Rows(lngx)("AccountSubStatus").ToString)
                    If UCase(Strings.Left(strSts, 8)) <> UCase("Contract") Then Continue For

                    If strSts <> strTemp2 Then   ' here is the heading spot
                        strTemp = "*** " & strSts & " ***" & strSpaces
                        lstCreditorMainList.Items.Add(strSpaces)
                        lstCreditorMainList.Items.Add(strTemp)
                        strTemp2 = strSts
                    End If

                    strTemp = strCreditor & Space(30)
                    strTemp = Strings.Left(strTemp, 30) & Space(3) & "#"
                    strTemp = strTemp & strNumber
                    strTemp = strTemp & Space(100)
                    strTemp = strTemp & "####" & p_strOnlineID(shoUse)
                    strTemp = strTemp & "#####" & Trim(CStr(shoUse))
                    lstCreditorMainList.Items.Add(strTemp)
                Next lngx

                'then the closed and purged accounts....
                For lngx = 0 To m_recSelect1.Rows.Count - 1
                    ' Third pass: only statuses starting with "Closed" or "Purged" are listed, so
                    ' these accounts appear last.
                    strNumber = Trim(m_recSelect1.Rows(lngx)("AccountNumber").ToString)
                    strCreditor = Trim(m_recSelect1.Rows(lngx)("JD_Agreement_Name").ToString)
                    strSts = Trim(m_recSelect1.Rows(lngx)("AccountSubStatus").ToString)
                    If UCase(Strings.Left(strSts, 6)) <> UCase("Closed") And UCase(Strings.Left(strSts, 6)) <> UCase("Purged") Then Continue For

                    If strSts <> strTemp2 Then   ' here is the heading spot
                        strTemp = "*** " & strSts & " ***" & strSpaces
                        lstCreditorMainList.Items.Add(strSpaces)
                        lstCreditorMainList.Items.Add(strTemp)
                        strTemp2 = strSts
                    End If

                    strTemp = strCreditor & Space(30)
                    strTemp = Strings.Left(strTemp, 30) & Space(3) & "#"
                    strTemp = strTemp & strNumber
                    strTemp = strTemp & Space(100)
                    strTemp = strTemp & "####" & p_strOnlineID(shoUse)
                    strTemp = strTemp & "#####" & Trim(CStr(shoUse))
                    lstCreditorMainList.Items.Add(strTemp)
                Next lngx
            End If
        End If

        ' Resetting the selector keeps later reads from hitting this database unless they set it
        ' themselves.
        m_shoUseDatabase = 0
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
End Class
