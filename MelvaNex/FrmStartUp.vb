' Startup hand-off form: it waits for another application to post a screen request in a shared
' local database, copies settings and per-database permission flags from that database into global
' variables, looks up company IDs on the online registration database, and then opens the
' requested screen. frmStartUp_Shown drives the sequence. It polls the ToApps table and three
' ToFromAppsPermissions tables through m_ConnectionW, and TimerToFrom raises m_shoClose to cut
' each poll short. Database writes are tried up to three times. ShutDown writes reset values into
' ToApps and FromApps before closing. Closing the form ends the whole process, while
' TimerStillHere keeps stamping FromApps.StillHere once a screen is open.
Imports System.Data.OleDb

Public Class FrmStartUp
    ''' <summary>
    ''' Connection to the online registration database, built from p_strOnlinePath4 when the form is
    ''' constructed. GetConnection4 copies the global into ConnectionString again before each open,
    ''' so a later change to p_strOnlinePath4 takes effect on the next reconnect.
    ''' </summary>
    Private m_Connection4 As OleDbConnection = New OleDbConnection(p_strOnlinePath4)
    ''' <summary>
    ''' Connection to the local exchange database that holds ToApps, FromApps and the permission
    ''' tables. GetConnectionW never reassigns its connection string, so it keeps whatever
    ''' p_strOnlinePathW held when the form was created.
    ''' </summary>
    Private m_ConnectionW As OleDbConnection = New OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' Adapter for the registration lookups; frmStartUp_Shown builds a new one for each of the five
    ''' OnlineID queries.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter
    ''' <summary>
    ''' Collects CompanyID rows for one database slot. It is cleared only before the first of its
    ''' five fills, so rows from all five OnlineID columns accumulate in this one table.
    ''' </summary>
    Private m_recSelect1 As DataTable = New DataTable
    Private m_recSelect5 As DataTable = New DataTable
    ''' <summary>
    ''' Shared buffer for every read on the local connection. Each fill is preceded by Clear, so
    ''' Rows(0) is always the row of the table just queried.
    ''' </summary>
    Private m_recSelect1W As DataTable = New DataTable
    ''' <summary>
    ''' Single command reused for all writes on the local connection. Each caller sets CommandText,
    ''' and ShutDown clears Parameters around its parameterised update so positional values do not
    ''' carry over into later statements.
    ''' </summary>
    Private m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' Chooses ShutDown's path: 0 closes at once without touching the database, and 1 first resets
    ''' ToApps and FromApps. The connection helpers set 0 because the user has just declined to
    ''' reconnect, so no further write should be attempted.
    ''' </summary>
    Private m_shoWhereToGo As Short
    ''' <summary>
    ''' Set to 1 by TimerToFrom's tick and tested by each polling loop in frmStartUp_Shown as its
    ''' timeout. Nothing here sets it back to 0, so after the first tick every later loop makes just
    ''' one pass.
    ''' </summary>
    Private m_shoClose As Short
    ''' <summary>
    ''' Source line recorded by the caller of WriteDataW and shown in its final error message.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' Statement that WriteDataW executes; callers must set it before calling.
    ''' </summary>
    Private m_strSQL As String
    Private m_lngReturn As Long

    ''' <summary>
    ''' Ends this form, optionally handing control back first. With m_shoWhereToGo = 1 it empties
    ''' ToApps.WhichScreen and then updates FromApps. Each write gets three tries with a pause of
    ''' p_shoTimer * 2 milliseconds between them, and the ToApps reset is already committed if the
    ''' FromApps write later fails. Every path ends the process, either through Me.Close and the
    ''' FormClosed handler or through End.
    ''' </summary>
    Private Sub ShutDown()
        Dim strSQL As String

        ' Path used when m_shoWhereToGo is still 0, including when a connection helper has just
        ' set it after the user refused to retry.
        If m_shoWhereToGo = 0 Then
            Me.Close()
        Else

            ' Emptying WhichScreen removes the request this form acted on, so a later run of the
            ' polling loop in frmStartUp_Shown waits for a fresh screen name instead of seeing the
            ' old one.
            strSQL = "UPDATE ToApps SET WhichScreen = '';"

            ' GetConnectionW closes a Broken connection before reopening it and prompts the user
            ' after ten consecutive failures.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_commandW.CommandText = strSQL
            ' Leaves the statement with no bound values; the retries below reuse this same
            ' CommandText and empty collection.
            m_commandW.Parameters.Clear()
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex As Exception
                If p_shoCloseOut = 1 Then 'called by closeApps and don't close if can't write ToApps record
                    Me.Close()
                    Exit Sub
                End If
                ' Example: a pw_shoTimer of 250 gives a 500 ms pause before the second attempt.
                ' The Sleep runs on the UI thread, so the form does not repaint while it waits.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strSQL
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex3 As Exception
                        ' Third failure of the WhichScreen reset: after the message, End stops the
                        ' process immediately, so the FromApps update below never runs.
                        MsgBox("MelvaNex failed to close correctly (causing DraraFen to not restart or close). You will have to use your Task Manager to shut down DraraFen.exe. Use Ctrl-Alt-Delete to start your task manager. You can also call support at 555-0100 for help or you can try restarting your computer.")
                        End 'so that DraraFen will not relaunch without MelvaNex - this causes screen paint problems.
                    End Try
                End Try
            End Try

            ' Builds the hand-back row for FromApps. The two ? placeholders are filled
            ' positionally from p_strFromScreen and p_strLastList, while the account count is
            ' trimmed and written inline as quoted text.
            strSQL = "UPDATE FromApps SET"
            strSQL = strSQL & " pw_strFromScreen = ?"
            ' Trim turns the numeric global into text, so a count of 3 is written as
            ' pw_shoNeedAccountCount = '3'.
            strSQL = strSQL & ", pw_shoNeedAccountCount = '" & Trim(p_shoNeedAccountCount) & "'"
            strSQL = strSQL & ", pw_strLastList = ?"
            strSQL = strSQL & ", SendHome = '1'"
            strSQL = strSQL & ", InStats = False"
            strSQL = strSQL & ", NeedPermissions = '0'" 'shut down to clear out cached data in DraraFen
            strSQL = strSQL & ";"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_commandW.CommandText = strSQL
            m_commandW.Parameters.Clear()
            ' OleDb matches ? placeholders by order, not by name, so these two AddWithValue calls
            ' must stay in the same order as pw_strFromScreen and pw_strLastList in the SQL. A
            ' global holding Nothing is replaced with an empty string before binding.
            m_commandW.Parameters.AddWithValue("?", If(p_strFromScreen, ""))
            m_commandW.Parameters.AddWithValue("?", If(p_strLastList, ""))
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex As Exception
                ' Same rule as for the first update: under p_shoCloseOut = 1 a single failed
                ' attempt closes the form without retrying, and FromApps is left as it was.
                If p_shoCloseOut = 1 Then
                    Me.Close()
                    Exit Sub
                End If
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                ' The two values added above are still attached, so each retry resends the same
                ' parameters.
                m_commandW.CommandText = strSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strSQL
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex3 As Exception
                        MsgBox("MelvaNex failed to close correctly (causing DraraFen to not restart or close). You will have to use your Task Manager to shut down DraraFen.exe. Use Ctrl-Alt-Delete to start your task manager. You can also call support at 555-0100 for help or you can try restarting your computer.")
                        End 'so that DraraFen will not relaunch without MelvaNex - this causes screen paint problems.
                    End Try
                End Try
            End Try
            ' Removes the two bound values so the next statement run through m_commandW, such as
            ' WriteDataW's heartbeat, starts with an empty parameter list.
            m_commandW.Parameters.Clear()

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closing this form by any route stops the whole process through End. This is also how
    ''' Me.Close in ShutDown and CheckInternet4 ends the program.
    ''' </summary>
    Private Sub frmStartUp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Opens m_Connection4 when it is Closed, closing it first if it is Broken. On Error GoTo with
    ''' Resume re-executes the statement that failed. The first nine failures retry immediately, and
    ''' from the tenth on the user is asked whether to keep trying. Example: nine failed opens
    ''' followed by a success return silently. A tenth failure shows the prompt, and because
    ''' shoError is never reset, every further failure prompts again.
    ''' </summary>
    Private Sub GetConnection4()

        Dim shoError As Short

        On Error GoTo Err_Renamed

        ' A Broken connection has to be closed before it can be opened again; closing it moves
        ' State to Closed for the check below.
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If

        If m_Connection4.State = ConnectionState.Closed Then
            ' Takes the address from the global at reconnect time rather than the one captured
            ' when the field was built.
            m_Connection4.ConnectionString = p_strOnlinePath4
            m_Connection4.Open()
        End If

        ' Restores the arrow cursor, which the retry branch below switches to a wait cursor.
        Cursor.Current = Cursors.Default
        Exit Sub

Err_Renamed:

        ' Counts failures within this call only; shoError starts at 0 each time the method is
        ' entered.
        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMessage As String = "Online server is busy (RPS4). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim lngReturn As Long
        Dim icon, buttons As MsgBoxStyle
        buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        lngReturn = MsgBox(strMessage, buttons, strTitle)
        ' Declining sets m_shoWhereToGo to 0, so ShutDown closes the form without any database
        ' writes and the process ends through FormClosed.
        If lngReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ShutDown()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Resume re-runs the failed statement. With shoError already at 10 or more, another
            ' failure comes straight back to this prompt.
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Applies the same retry scheme as GetConnection4 to the local connection: nine silent
    ''' immediate retries, then a Yes/No prompt on each further failure. Every read and write on the
    ''' local database calls it first when the connection is Closed or Broken.
    ''' </summary>
    Private Sub GetConnectionW()

        Dim shoError As Short

        On Error GoTo Err_Renamed

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

Err_Renamed:

        shoError = shoError + 1
        If shoError < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        Dim strMessage As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim lngReturn As Long
        Dim icon, buttons As MsgBoxStyle

        buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        lngReturn = MsgBox(strMessage, buttons, strTitle)
        ' Setting 0 before ShutDown matters here. ShutDown's other path would call back into this
        ' method on the same failing connection.
        If lngReturn = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (local W). DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ShutDown()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Timeout for the polling loops in frmStartUp_Shown. Each loop enables TimerToFrom before it
    ''' starts and disables it afterwards. A tick only raises m_shoClose, which the loop sees at its
    ''' next Until test.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles TimerToFrom.Tick

        m_shoClose = 1

    End Sub

    Private Sub frmStartUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs the whole startup hand-off on the UI thread. It polls ToApps until WhichScreen is set
    ''' and copies settings into globals. Next it polls each of the three permission tables until
    ''' its ToFrom column reads ToTo, then resets those flags. Finally it looks up company IDs on
    ''' the registration database for each online ID, starts the heartbeat timer and opens the
    ''' requested screen. A failed read, a missing row or a timeout calls ShutDown with
    ''' m_shoWhereToGo = 1 and leaves.
    ''' </summary>
    Private Sub frmStartUp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim I As Long

        Dim strR As String
        Dim strTempString As String
        Dim strTempDString As String = ""
        Dim strTempCString As String = ""
        Dim strTempSString As String = ""
        Dim strTempScreen As String = ""
        Dim strTempFromTo As String = ""
        Dim lngReturn As Long
        Dim buttons As MsgBoxStyle
        Dim strTempSQL As String
        Dim strPaths(5) As String
        Dim shoDevTest As Short

        shoDevTest = 0
        If shoDevTest = 1 Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Dim strMessage As String = "Alex, do you want to close MelvaNex so you can start the VB code version?"
            Dim strTitle As String

            buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
            strTitle = "Close?"
            lngReturn = MsgBox(strMessage, buttons, strTitle)
            If lngReturn = MsgBoxResult.Yes Then
                End
            End If

        End If
        ' Starts the timeout for the ToApps poll. The loop ends when WhichScreen is non-empty or
        ' when the timer has raised m_shoClose.
        TimerToFrom.Enabled = True

        Do
            ' Pumps queued window messages so TimerToFrom's Tick can run between queries. Without
            ' it the UI thread never returns to the message loop and m_shoClose could never
            ' change.
            Application.DoEvents()
            'Get TempString

            strR = "SELECT ToApps.* FROM ToApps;"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            ' A new adapter is built on each pass. The fill below gets three tries, and a third
            ' failure shuts down with the reset writes.
            m_daDataAdapterW = New OleDbDataAdapter(strR, m_ConnectionW)
            Try
                ' Fill appends to existing rows, so without this Clear a second poll would add
                ' another copy and Rows(0) would keep returning the stale first row.
                m_recSelect1W.Clear()
                m_daDataAdapterW.Fill(m_recSelect1W)
            Catch ex As Exception
                ' p_shoTimer is loaded from ToApps only further down, so the first pauses use
                ' whatever value the global held when this handler started.
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_recSelect1W.Clear()
                    m_daDataAdapterW.Fill(m_recSelect1W)
                Catch excep2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    Try
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_recSelect1W.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1W)
                    Catch excep3 As Exception
                        m_shoWhereToGo = 1
                        ShutDown()
                        Exit Sub
                    End Try
                End Try
            End Try
            ' Only the first row is read. Numeric settings go through Val, which takes the leading
            ' number of the text: "12" gives 12, "7px" gives 7 and an empty field gives 0.
            If m_recSelect1W.Rows.Count > 0 Then
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoBrisanixTest").ToString)
                p_shoBrisanixTest = Val(strR)
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoNameLengthMain").ToString)
                p_shoNameLengthMain = Val(strR)
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoTimer").ToString)
                ' From here on, every retry pause in this form uses this value times two, in
                ' milliseconds.
                p_shoTimer = Val(strR)
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_dblHeightPer").ToString)
                p_dblHeightPer = Val(strR)
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_dblWidthPer").ToString)
                p_dblWidthPer = Val(strR)
                strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMaster").ToString)
                p_shoMaster = Val(strR)
                ' Text settings are copied as trimmed strings; a database Null becomes an empty
                ' string through ToString.
                p_strBrisanixID = Trim(m_recSelect1W.Rows(0).Item("pw_strBrisanixID").ToString)
                p_strHankID = Trim(m_recSelect1W.Rows(0).Item("pw_strHankID").ToString)
                p_strConnectionString = Trim(m_recSelect1W.Rows(0).Item("pw_strConnectionString").ToString)
                p_strPathPath = Trim(m_recSelect1W.Rows(0).Item("pw_strPathPath").ToString)
                p_strMainPassword = Trim(m_recSelect1W.Rows(0).Item("pw_strMainPassword").ToString)
                p_strInitialDirectoryLetters = Trim(m_recSelect1W.Rows(0).Item("pw_strInitialDirectoryLetters").ToString)
                p_strDraraFenPath = Trim(m_recSelect1W.Rows(0).Item("pw_strDraraFenPath").ToString)
                p_strOnlinePathDB1 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathDB1").ToString)
                p_strOnlinePathDB2 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathDB2").ToString)
                p_strOnlinePathDB3 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathDB3").ToString)
                p_strOnlinePathDB4 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathDB4").ToString)
                p_strOnlinePathDB5 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathDB5").ToString)
                p_strOnlinePathMD = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePathMD").ToString)
                p_strCompanyID = Trim(m_recSelect1W.Rows(0).Item("pw_strCompanyID").ToString)
                ' Six online IDs are copied but only five user IDs and five online names, each
                ' array filled from index 1.
                p_strOnlineID(1) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID1s").ToString)
                p_strOnlineID(2) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID2s").ToString)
                p_strOnlineID(3) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID3s").ToString)
                p_strOnlineID(4) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID4s").ToString)
                p_strOnlineID(5) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID5s").ToString)
                p_strOnlineID(6) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineID6s").ToString)
                p_strUserID(1) = Trim(m_recSelect1W.Rows(0).Item("pw_strUserID1s").ToString)
                p_strUserID(2) = Trim(m_recSelect1W.Rows(0).Item("pw_strUserID2s").ToString)
                p_strUserID(3) = Trim(m_recSelect1W.Rows(0).Item("pw_strUserID3s").ToString)
                p_strUserID(4) = Trim(m_recSelect1W.Rows(0).Item("pw_strUserID4s").ToString)
                p_strUserID(5) = Trim(m_recSelect1W.Rows(0).Item("pw_strUserID5s").ToString)
                p_strOnlineName(1) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineName1").ToString)
                p_strOnlineName(2) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineName2").ToString)
                p_strOnlineName(3) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineName3").ToString)
                p_strOnlineName(4) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineName4").ToString)
                p_strOnlineName(5) = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlineName5").ToString)
                ' Names the form to open at the end of this handler; it is also the value the loop
                ' waits on.
                strTempScreen = Trim(m_recSelect1W.Rows(0).Item("WhichScreen").ToString)
                p_strLastList = Trim(m_recSelect1W.Rows(0).Item("pw_strLastList").ToString)
                p_strComputerNumber = Trim(m_recSelect1W.Rows(0).Item("pw_strComputerNumber").ToString)
                p_strOnlinePath5 = Trim(m_recSelect1W.Rows(0).Item("pw_strOnlinePath5").ToString)
                ' Three color codes are kept as text and mapped to button colors after the loop.
                strTempDString = Trim(m_recSelect1W.Rows(0).Item("mw_strDefaultColor").ToString)
                strTempCString = Trim(m_recSelect1W.Rows(0).Item("mw_strColor").ToString)
                strTempSString = Trim(m_recSelect1W.Rows(0).Item("mw_strFontColor").ToString)
            End If
            ' An empty ToApps table ends startup at once instead of polling again.
            If m_recSelect1W.Rows.Count = 0 Then
                m_shoWhereToGo = 1
                ShutDown()
                Exit Sub
            End If
        Loop Until strTempScreen > "" Or m_shoClose = 1
        TimerToFrom.Enabled = False
        ' An empty name here means the timer fired before a screen was requested.
        If strTempScreen = "" Then
            m_shoWhereToGo = 1
            ShutDown()
            Exit Sub
        End If
        ' Copies the five database paths into an array so one loop can test them all.
        strPaths(1) = p_strOnlinePathDB1
        strPaths(2) = p_strOnlinePathDB2
        strPaths(3) = p_strOnlinePathDB3
        strPaths(4) = p_strOnlinePathDB4
        strPaths(5) = p_strOnlinePathDB5
        For I = 1 To 5

            ' A path containing \RPDB\ marks that slot as local; InStr returns a 1-based position,
            ' or 0 when the marker is absent. Slots without the marker are not written here, so
            ' they keep their earlier value.
            If InStr(strPaths(I), "\RPDB\") > 0 Then
                p_shoUseLocalOnline(I) = 1
            End If
        Next I

        ' Val turns the stored code into 1 to 7, and the matching design-time button's color is
        ' copied: "3" takes cmdDefault3.BackColor. Any other value, including 0 from an empty
        ' field, leaves p_clrBackColorDefault unchanged.
        I = Val(strTempDString)
        Select Case I
            Case 1
                p_clrBackColorDefault = cmdDefault1.BackColor
            Case 2
                p_clrBackColorDefault = cmdDefault2.BackColor
            Case 3
                p_clrBackColorDefault = cmdDefault3.BackColor
            Case 4
                p_clrBackColorDefault = cmdDefault4.BackColor
            Case 5
                p_clrBackColorDefault = cmdDefault5.BackColor
            Case 6
                p_clrBackColorDefault = cmdDefault6.BackColor
            Case 7
                p_clrBackColorDefault = cmdDefault7.BackColor 'this is the title bar color in RP
        End Select
        ' Same mapping for the move color, taken from the cmdColor buttons.
        I = Val(strTempCString)
        Select Case I
            Case 1
                p_clrBackColorMove = cmdColor1.BackColor
            Case 2
                p_clrBackColorMove = cmdColor2.BackColor
            Case 3
                p_clrBackColorMove = cmdColor3.BackColor
            Case 4
                p_clrBackColorMove = cmdColor4.BackColor
            Case 5
                p_clrBackColorMove = cmdColor5.BackColor
            Case 6
                p_clrBackColorMove = cmdColor6.BackColor
            Case 7
                p_clrBackColorMove = cmdColor7.BackColor
        End Select
        ' The font color comes from the ForeColor of the same cmdDefault buttons used for the
        ' default back color, not from the cmdColor set.
        I = Val(strTempSString)
        Select Case I
            Case 1
                p_clrFontColorDefault = cmdDefault1.ForeColor
            Case 2
                p_clrFontColorDefault = cmdDefault2.ForeColor
            Case 3
                p_clrFontColorDefault = cmdDefault3.ForeColor
            Case 4
                p_clrFontColorDefault = cmdDefault4.ForeColor
            Case 5
                p_clrFontColorDefault = cmdDefault5.ForeColor
            Case 6
                p_clrFontColorDefault = cmdDefault6.ForeColor
            Case 7
                p_clrFontColorDefault = cmdDefault7.ForeColor
        End Select
        ' Restarts the timeout for the first permission table.
        TimerToFrom.Enabled = True

        Do
            Application.DoEvents()
            strR = "SELECT ToFromAppsPermissions1.* FROM ToFromAppsPermissions1;"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            ' Polls ToFromAppsPermissions1 with the same three-try fill as the ToApps loop. A row
            ' that does not yet read ToTo simply means another pass.
            m_daDataAdapterW = New OleDbDataAdapter(strR, m_ConnectionW)
            Try
                m_recSelect1W.Clear()
                m_daDataAdapterW.Fill(m_recSelect1W)
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_recSelect1W.Clear()
                    m_daDataAdapterW.Fill(m_recSelect1W)
                Catch excep2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    Try
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_recSelect1W.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1W)
                    Catch excep3 As Exception
                        m_shoWhereToGo = 1
                        ShutDown()
                        Exit Sub
                    End Try
                End Try
            End Try
            ' Column names are built per slot. For I = 2 the first lookup reads pw_shoAdminGen2s,
            ' because Trim(I) turns the number into the text "2". Each table therefore needs all
            ' five numbered columns for every flag read here.
            If m_recSelect1W.Rows.Count > 0 Then
                For I = 1 To 5
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAdminGen" & Trim(I) & "s").ToString)
                    p_shoAdminGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoCourtGen" & Trim(I) & "s").ToString)
                    p_shoCourtGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoCourtAdd" & Trim(I) & "s").ToString)
                    p_shoCourtAdd(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoCourtDelete" & Trim(I) & "s").ToString)
                    p_shoCourtDelete(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoCourtEdit" & Trim(I) & "s").ToString)
                    p_shoCourtEdit(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoFindGen" & Trim(I) & "s").ToString)
                    p_shoFindGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoFindSelect" & Trim(I) & "s").ToString)
                    p_shoFindSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoGarnisheesGen" & Trim(I) & "s").ToString)
                    p_shoGarnisheesGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoGarnisheesAdd" & Trim(I) & "s").ToString)
                    p_shoGarnisheesAdd(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoGarnisheesDelete" & Trim(I) & "s").ToString)
                    p_shoGarnisheesDelete(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoGarnisheesEdit" & Trim(I) & "s").ToString)
                    p_shoGarnisheesEdit(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoImportGen" & Trim(I) & "s").ToString)
                    p_shoImportGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoLicensingGen" & Trim(I) & "s").ToString)
                    p_shoLicensingGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMaintenanceGen" & Trim(I) & "s").ToString)
                    p_shoMaintenanceGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMaintenanceSelect" & Trim(I) & "s").ToString)
                    p_shoMaintenanceSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoSearchesGen" & Trim(I) & "s").ToString)
                    p_shoSearchesGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoSearchesSelect" & Trim(I) & "s").ToString)
                    p_shoSearchesSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOtherAddressesGen" & Trim(I) & "s").ToString)
                    p_shoOtherAddressesGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOtherAddressesAdd" & Trim(I) & "s").ToString)
                    p_shoOtherAddressesAdd(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOtherAddressesDelete" & Trim(I) & "s").ToString)
                    p_shoOtherAddressesDelete(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOtherAddressesEdit" & Trim(I) & "s").ToString)
                    p_shoOtherAddressesEdit(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOwedCreditorGen" & Trim(I) & "s").ToString)
                    p_shoOwedCreditorGen(I) = Val(strR)
                Next I
                ' ToFrom is read after the flags of the same row. The loop rereads the whole row
                ' until it sees ToTo, so the flags from the final pass are the ones kept.
                strTempFromTo = Trim(m_recSelect1W.Rows(0).Item("ToFrom").ToString)
            End If
        Loop Until UCase(strTempFromTo) = UCase("ToTo") Or m_shoClose = 1
        TimerToFrom.Enabled = False
        ' On a timeout without ToTo, startup ends; flags loaded on earlier passes stay in the
        ' globals.
        If UCase(strTempFromTo) <> UCase("ToTo") Then
            m_shoWhereToGo = 1
            ShutDown()
            Exit Sub
        End If
        ' Reset so that the next loop waits for its own table's ToTo and is not ended by this
        ' table's value.
        strTempFromTo = ""
        TimerToFrom.Enabled = True

        ' Second permission table, polled under the same retry and timeout rules as the first.
        Do

            Application.DoEvents()
            strR = "SELECT ToFromAppsPermissions2.* FROM ToFromAppsPermissions2;"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_daDataAdapterW = New OleDbDataAdapter(strR, m_ConnectionW)
            Try
                m_recSelect1W.Clear()
                m_daDataAdapterW.Fill(m_recSelect1W)
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_recSelect1W.Clear()
                    m_daDataAdapterW.Fill(m_recSelect1W)
                Catch excep2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    Try
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_recSelect1W.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1W)
                    Catch excep3 As Exception
                        m_shoWhereToGo = 1
                        ShutDown()
                        Exit Sub
                    End Try
                End Try
            End Try
            If m_recSelect1W.Rows.Count > 0 Then
                For I = 1 To 5
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccChangeStatus" & Trim(I) & "s").ToString)
                    p_shoAccChangeStatus(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccChangeAssign" & Trim(I) & "s").ToString)
                    p_shoAccChangeAssign(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccChangeJCPay" & Trim(I) & "s").ToString)
                    p_shoAccChangeJCPay(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccChangeJCPer" & Trim(I) & "s").ToString)
                    p_shoAccChangeJCPer(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccChangeJDPay" & Trim(I) & "s").ToString)
                    p_shoAccChangeJDPay(I) = Val(strR)

                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccDeleteAcc" & Trim(I) & "s").ToString)
                    p_shoAccDeleteAcc(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccDeleteDocs" & Trim(I) & "s").ToString)
                    p_shoAccDeleteDocs(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccEditNotes" & Trim(I) & "s").ToString)
                    p_shoAccEditNotes(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccViewAllPay" & Trim(I) & "s").ToString)
                    p_shoAccViewAllPay(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccRemoveJD" & Trim(I) & "s").ToString)
                    p_shoAccRemoveJD(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccRestoreRecords" & Trim(I) & "s").ToString)
                    p_shoAccRestoreRecords(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccViewJCInfo" & Trim(I) & "s").ToString)
                    p_shoAccViewJCInfo(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccViewJCPay" & Trim(I) & "s").ToString)
                    p_shoAccViewJCPay(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccViewJDPay" & Trim(I) & "s").ToString)
                    p_shoAccViewJDPay(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoAccViewRestDocs" & Trim(I) & "s").ToString)
                    p_shoAccViewRestDocs(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoPrefGen" & Trim(I) & "s").ToString)
                    p_shoPrefGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoPrefUsers" & Trim(I) & "s").ToString)
                    p_shoPrefUsers(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMenuAddAcc" & Trim(I) & "s").ToString)
                    p_shoMenuAddAcc(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMenuFind" & Trim(I) & "s").ToString)
                    p_shoMenuFind(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoMenuSeeAll" & Trim(I) & "s").ToString)
                    p_shoMenuSeeAll(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoPhoneDialerGen" & Trim(I) & "s").ToString)
                    p_shoPhoneDialerGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoPhoneDialerSelect" & Trim(I) & "s").ToString)
                    p_shoPhoneDialerSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoQuickCollectGen" & Trim(I) & "s").ToString)
                    p_shoQuickCollectGen(I) = Val(strR)
                Next I
                strTempFromTo = Trim(m_recSelect1W.Rows(0).Item("ToFrom").ToString)
            End If
        Loop Until UCase(strTempFromTo) = UCase("ToTo") Or m_shoClose = 1
        TimerToFrom.Enabled = False
        If UCase(strTempFromTo) <> UCase("ToTo") Then
            m_shoWhereToGo = 1
            ShutDown()
            Exit Sub
        End If
        ' Reset again before polling the third table.
        strTempFromTo = ""
        TimerToFrom.Enabled = True
        ' Third table. Unlike the first two, its timeout check comes only after the ToFrom flags
        ' are cleared below.
        Do
            Application.DoEvents()
            strR = "SELECT ToFromAppsPermissions3.* FROM ToFromAppsPermissions3;"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_daDataAdapterW = New OleDbDataAdapter(strR, m_ConnectionW)
            Try
                m_recSelect1W.Clear()
                m_daDataAdapterW.Fill(m_recSelect1W)
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_recSelect1W.Clear()
                    m_daDataAdapterW.Fill(m_recSelect1W)
                Catch excep2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    Try
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_recSelect1W.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1W)
                    Catch excep3 As Exception
                        m_shoWhereToGo = 1
                        ShutDown()
                        Exit Sub
                    End Try
                End Try
            End Try
            If m_recSelect1W.Rows.Count > 0 Then
                ' Same per-slot column naming as the other tables; pw_shoUseLO is also read from
                ' this table.
                For I = 1 To 5
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoOwedCreditorShowNotice" & Trim(I) & "s").ToString)
                    p_shoOwedCreditorShowNotice(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoGen" & Trim(I) & "s").ToString)
                    p_shoToDoGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoSelect" & Trim(I) & "s").ToString)
                    p_shoToDoSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoContractsOut" & Trim(I) & "s").ToString)
                    p_shoToDoContractsOut(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoExpiringAgree" & Trim(I) & "s").ToString)
                    p_shoToDoExpiringAgree(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoExpiringSOL" & Trim(I) & "s").ToString)
                    p_shoToDoExpiringSOL(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoGarnishments" & Trim(I) & "s").ToString)
                    p_shoToDoGarnishments(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoLastDate" & Trim(I) & "s").ToString)
                    p_shoToDoLastDate(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoLatePayments" & Trim(I) & "s").ToString)
                    p_shoToDoLatePayments(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoExportSearchesGen" & Trim(I) & "s").ToString)
                    p_shoExportSearchesGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoPrintLetters" & Trim(I) & "s").ToString)
                    p_shoToDoPrintLetters(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoPossGarnishments" & Trim(I) & "s").ToString)
                    p_shoToDoPossGarnishments(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoQuickCollectSelect" & Trim(I) & "s").ToString)
                    p_shoQuickCollectSelect(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoStatsGen" & Trim(I) & "s").ToString)
                    p_shoStatsGen(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoVerifyLetters" & Trim(I) & "s").ToString)
                    p_shoToDoVerifyLetters(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoReviewsFuture" & Trim(I) & "s").ToString)
                    p_shoToDoReviewsFuture(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoToDoReviews" & Trim(I) & "s").ToString)
                    p_shoToDoReviews(I) = Val(strR)
                    strR = Trim(m_recSelect1W.Rows(0).Item("pw_shoUseLO" & Trim(I) & "s").ToString)
                    p_shoUseLO(I) = Val(strR)
                Next I
                strTempFromTo = Trim(m_recSelect1W.Rows(0).Item("ToFrom").ToString)
            End If
        Loop Until UCase(strTempFromTo) = UCase("ToTo") Or m_shoClose = 1
        TimerToFrom.Enabled = False

        ' Clears the ToFrom flag of each permission table in the order 1, 2, 3, so the next
        ' hand-off has to set ToTo afresh. Each update gets three tries, and a third failure ends
        ' the process through End.
        strTempSQL = "UPDATE ToFromAppsPermissions1 SET ToFrom = '';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_commandW.CommandText = strTempSQL
        Try
            m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_commandW.CommandText = strTempSQL
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strTempSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    MsgBox("MelvaNex failed to close correctly (causing DraraFen to not restart or close). You will have to use your Task Manager to shut down DraraFen.exe. Use Ctrl-Alt-Delete to start your task manager. You can also call support at 555-0100 for help or you can try restarting your computer.")
                    End 'so that DraraFen will not relaunch without MelvaNex - this causes screen paint problems.
                End Try
            End Try
        End Try

        ' Same reset for the second table.
        strTempSQL = "UPDATE ToFromAppsPermissions2 SET ToFrom = '';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_commandW.CommandText = strTempSQL
        Try
            m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_commandW.CommandText = strTempSQL
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strTempSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    MsgBox("MelvaNex failed to close correctly (causing DraraFen to not restart or close). You will have to use your Task Manager to shut down DraraFen.exe. Use Ctrl-Alt-Delete to start your task manager. You can also call support at 555-0100 for help or you can try restarting your computer.")
                    End 'so that DraraFen will not relaunch without MelvaNex - this causes screen paint problems.
                End Try
            End Try
        End Try

        ' Same reset for the third table.
        strTempSQL = "UPDATE ToFromAppsPermissions3 SET ToFrom = '';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_commandW.CommandText = strTempSQL
        Try
            m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_commandW.CommandText = strTempSQL
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strTempSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    MsgBox("MelvaNex failed to close correctly (causing DraraFen to not restart or close). You will have to use your Task Manager to shut down DraraFen.exe. Use Ctrl-Alt-Delete to start your task manager. You can also call support at 555-0100 for help or you can try restarting your computer.")
                    End 'so that DraraFen will not relaunch without MelvaNex - this causes screen paint problems.
                End Try
            End Try
        End Try

        ' Checked only after the three resets, so all flags are cleared even when the third table
        ' timed out and startup now shuts down.
        If UCase(strTempFromTo) <> UCase("ToTo") Then
            m_shoWhereToGo = 1
            ShutDown()
            Exit Sub
        End If
        'get all companyIDs for each onlineUsers and save them

        p_shoDataBase = 1

        ' Walks database slots 1 to 5 through the global p_shoDataBase, which is left at 6 when
        ' the loop ends. Slots with an empty online ID are skipped, and their p_shoOnlineUsers
        ' entry is not written.
        Do

            ' Any non-empty online ID compares greater than the empty string.
            If p_strOnlineID(p_shoDataBase) > "" Then
                strR = "SELECT CompanyID FROM RPSUsers"
                strR = strR & " WHERE OnlineID = ?;"
                ' Each query first pings public hosts. If none answer, CheckInternet4 warns and
                ' closes the form, which ends the process before the query runs.
                CheckInternet4()

                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If

                ' The same ID is matched against OnlineID and then OnlineID2 to OnlineID5 in five
                ' separate queries, each bound through one positional parameter.
                m_daDataAdapter = New OleDbDataAdapter(strR, m_Connection4)
                m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", p_strOnlineID(p_shoDataBase))
                ' Cleared only here, so the four fills that follow append to these rows, and a
                ' company that matches in two columns appears twice.
                m_recSelect1.Clear()
                ' GetConnection4 has already opened the connection, so Fill leaves it open between
                ' the five queries.
                m_daDataAdapter.Fill(m_recSelect1)
                strR = "SELECT CompanyID FROM RPSUsers"
                strR = strR & " WHERE OnlineID2 = ?;"
                CheckInternet4()

                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strR, m_Connection4)
                m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", p_strOnlineID(p_shoDataBase))
                m_daDataAdapter.Fill(m_recSelect1)
                strR = "SELECT CompanyID FROM RPSUsers"
                strR = strR & " WHERE OnlineID3 = ?;"
                CheckInternet4()

                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strR, m_Connection4)
                m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", p_strOnlineID(p_shoDataBase))
                m_daDataAdapter.Fill(m_recSelect1)
                strR = "SELECT CompanyID FROM RPSUsers"
                strR = strR & " WHERE OnlineID4 = ?;"
                CheckInternet4()

                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strR, m_Connection4)
                m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", p_strOnlineID(p_shoDataBase))
                m_daDataAdapter.Fill(m_recSelect1)
                strR = "SELECT CompanyID FROM RPSUsers"
                strR = strR & " WHERE OnlineID5 = ?;"
                CheckInternet4()

                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strR, m_Connection4)
                m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", p_strOnlineID(p_shoDataBase))
                m_daDataAdapter.Fill(m_recSelect1)
                ' The count covers all five queries. Example: two matches on OnlineID and one on
                ' OnlineID3 give 3, stored at indexes 1 to 3 of p_strOnlineUsers for this slot.
                p_shoOnlineUsers(p_shoDataBase) = m_recSelect1.Rows.Count
                If m_recSelect1.Rows.Count > 0 Then
                    ' DataTable rows are 0-based while the destination is 1-based, hence the I +
                    ' 1.
                    For I = 0 To m_recSelect1.Rows.Count - 1
                        strTempString = m_recSelect1.Rows(I).Item("CompanyID").ToString
                        p_strOnlineUsers(p_shoDataBase, I + 1) = strTempString
                    Next I
                End If

            End If
            ' Advances for skipped slots too; the Until test stops after slot 5.
            p_shoDataBase = p_shoDataBase + 1
        Loop Until p_shoDataBase > 5

        ' The heartbeat starts only after every startup step has succeeded.
        TimerStillHere.Enabled = True

        ' Each known WhichScreen value opens its form, compared without regard to case. A name not
        ' listed here opens nothing, while the heartbeat keeps running.
        If UCase(strTempScreen) = UCase("Preferences") Then
            FrmPreferences.Show()
        End If
        If UCase(strTempScreen) = UCase("MDMenu") Then
            FrmMDMenu.Show()
        End If
        If UCase(strTempScreen) = UCase("StatsMenu") Then
            FrmStatsMenu.Show()
        End If
        If UCase(strTempScreen) = UCase("Import") Then
            FrmImport.Show()
        End If
        If UCase(strTempScreen) = UCase("Export") Then
            FrmExport.Show()
        End If
        If UCase(strTempScreen) = UCase("PaidSearches") Then
            FrmPaidSearches.Show()
        End If

    End Sub

    ''' <summary>
    ''' Heartbeat that writes the current time into FromApps.StillHere through WriteDataW. The timer
    ''' is disabled during the write so no tick can re-enter while WriteDataW sleeps or while a
    ''' reconnect prompt runs its own message loop. The interval is set to 5000 ms, so each later
    ''' tick comes five seconds after the previous write finished.
    ''' </summary>
    Private Sub TimerStillHere_Tick(sender As Object, e As EventArgs) Handles TimerStillHere.Tick
        Dim strSQL As String
        Dim dtmstillhere As Date
        TimerStillHere.Enabled = False
        TimerStillHere.Interval = 5000
        dtmstillhere = Now
        ' Concatenation turns the Date into text in the current culture's format, which is written
        ' as a quoted literal.
        strSQL = "UPDATE FromApps SET StillHere = '" & dtmstillhere & "';"
        ' Records this frame's source line for WriteDataW's error message; GetFileLineNumber gives
        ' 0 when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        TimerStillHere.Enabled = True

    End Sub
    ''' <summary>
    ''' Runs m_strSQL on the local connection, up to three times, pausing p_shoTimer * 2
    ''' milliseconds between tries. With p_shoCloseOut = 1 it gives up after the first failure
    ''' without a message. After a third failure it shows the statement, m_strErrorLine and the
    ''' exception details, then returns without closing anything, so the caller carries on.
    ''' </summary>
    Private Sub WriteDataW()

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' Set once; the retries reuse this text along with any parameters still attached to
        ' m_commandW.
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            If p_shoCloseOut = 1 Then
                Exit Sub
            End If
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch excep2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch excep3 As Exception
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excep3.Message & "    " & excep3.StackTrace & "    " & excep3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@appvendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether the machine is online by pinging three public hosts in order and stopping at
    ''' the first reply. Any reply sets p_shoHasInternet4 to 1. Otherwise it sets 0, warns the user
    ''' and closes the form, which ends the process through FormClosed.
    ''' </summary>
    Private Sub CheckInternet4()

        Dim strAdd(3) As String
        Dim strFoundID(3) As Short
        Dim I As Short

        strAdd(1) = "www.google.com"
        strAdd(2) = "www.yahoo.com"
        strAdd(3) = "www.appvendor.example"

        For I = 1 To 3
            Try
                If My.Computer.Network.Ping(strAdd(I)) Then
                    strFoundID(I) = 1
                    I = 3
                Else
                    strFoundID(I) = 0
                End If
            Catch ex As Exception
                ' A ping that throws, for example when a name does not resolve, counts as no
                ' reply.
                strFoundID(I) = 0
            End Try
        Next I
        ' Slot 1 is reused to hold the total number of replies. Because the loop stops at the
        ' first reply, the total is 0 or 1.
        strFoundID(1) = strFoundID(1) + strFoundID(2) + strFoundID(3)
        If strFoundID(1) > 0 Then
            p_shoHasInternet4 = 1
        Else
            p_shoHasInternet4 = 0
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", MsgBoxStyle.Critical)
            Me.Close()
        End If

    End Sub


End Class
