' Starts the background sync work and then supervises it from a form that usually stays hidden. On
' Shown it reads local table settings and the SyncIDTable row. It then looks up the company's
' registry record to build connection strings for up to five online databases, records which
' companies share each online ID, and opens frmSyncRI, frmSyncRI2 and frmSyncRIH. After that,
' StatusTimer (heartbeat, show and relog requests, restart of stalled forms) and TimerSyncCount
' (releasing stale tags and counting pending rows) take turns: each handler disables both timers
' on entry and enables only the other one when it finishes. Queries go through shared fields: the
' SQL goes in m_strSQL or m_strSQLSyncCount and its ? values in m_strSQLParams, and a helper then
' runs it with up to three attempts.
Imports System.Data.OleDb
Imports System.Threading

Public Class frmStartUp

    ''' <summary>
    ''' Main database connection. Its string is copied from p_strOnlinePath when the form is
    ''' constructed, and GetConnection copies it again each time the connection is reopened, so a
    ''' later change to p_strOnlinePath takes effect on the next reopen.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strOnlinePath)
    Dim m_command As New OleDbCommand("", m_Connection)

    ''' <summary>
    ''' Registry connection used by ReadDataRPS and the start-up lookups. GetConnection4 reloads
    ''' p_strOnlinePath4 into it before every open.
    ''' </summary>
    Dim m_Connection4 As New OleDbConnection(p_strOnlinePath4)

    Dim m_Connection3 As New OleDbConnection(p_strConnectionString & p_strPathPath)
    Dim m_command3 As New OleDbCommand("", m_Connection3)

    ''' <summary>
    ''' The five online database connections start with an empty string. GetConnectionDB1 to
    ''' GetConnectionDB5 set p_strOnlinePathDB1 to 5 on the first open, so those strings must be
    ''' final (timeouts appended, unused slots blanked) before TimerSyncCount first runs.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDbConnection("")
    Dim m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Dim m_ConnectionDB2 As New OleDbConnection("")
    Dim m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Dim m_ConnectionDB3 As New OleDbConnection("")
    Dim m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Dim m_ConnectionDB4 As New OleDbConnection("")
    Dim m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Dim m_ConnectionDB5 As New OleDbConnection("")
    Dim m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' Connection for the database holding SyncIDTable and RPTablesLocal. GetConnectionW fills its
    ''' string from p_strOnlinePathW, and it is the one connection CloseConnections closes.
    ''' </summary>
    Dim m_ConnectionW As New OleDbConnection("")
    Dim m_commandW As New OleDbCommand("", m_ConnectionW)


    ''' <summary>
    ''' Adapters are created anew for each query, so each gets a fresh SelectCommand whose
    ''' parameters SetSQLParams fills from m_strSQLParams.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    Dim m_daDataAdapterMainSyncCount As OleDbDataAdapter
    Dim m_daDataAdapterOnlineSyncCount As OleDbDataAdapter
    Dim m_daDataAdapterRPS As OleDbDataAdapter
    Dim m_daDataAdapterW As OleDbDataAdapter

    ''' <summary>
    ''' ReadDataRPS fills m_recSelect1 when m_strWhichRead is "1", m_recSelectRPS for "RPS" and
    ''' m_recSelect otherwise. The online-user loop in FrmStartUp_Shown also appends five result
    ''' sets into m_recSelect1. m_recSelectSyncCount receives each row count read during a
    ''' TimerSyncCount pass, and m_recSelectTimer receives the control row read by StatusTimer.
    ''' </summary>
    Dim m_recSelect As New DataTable
    Dim m_recSelectSyncCount As New DataTable
    Dim m_recSelectTimer As New DataTable
    Dim m_recSelect1 As New DataTable
    Dim m_recSelectRPS As New DataTable
    Dim m_recSelectW As New DataTable

    ''' <summary>
    ''' Set to 1 by Timer1_Tick. This ends the polling loop in FrmStartUp_Shown when no sync ID
    ''' appears in time.
    ''' </summary>
    Dim m_shoOnce As Short
    ''' <summary>
    ''' m_strSQL carries the query for ReadDataRPS, and m_strErrorLine holds the source line number
    ''' of the call site for error messages. The shutdown note and the two time strings are written
    ''' by StatusTimer_Tick and shown in labels by TimerSyncCount_Tick.
    ''' </summary>
    Dim m_strSQL As String
    Dim m_strErrorLine As String
    Dim m_strFormShutDown As String
    Dim m_strSyncTime As String
    Dim m_strDranoRenTime As String

    ''' <summary>
    ''' Chooses the target table for ReadDataRPS. ReadDataRPS resets it to an empty string when it
    ''' finishes, so it must be set again before every call.
    ''' </summary>
    Dim m_strWhichRead As String

    ''' <summary>
    ''' Online database number (1 to 5) used by WriteOnlineSyncCount and ReadOnlineSyncCount; with
    ''' 0, WriteOnlineSyncCount falls back to database 1. m_strSQLSyncCount is the statement run by
    ''' those two helpers and by the main-database helpers.
    ''' </summary>
    Dim m_shoUseSyncCount As Short
    Dim m_strSQLSyncCount As String

    ''' <summary>
    ''' 1 after CheckInternet4 reached at least one host, 0 after a check with no answer. It also
    ''' stays 0 until the first check, and FrmStartUp_FormClosed takes its immediate End branch
    ''' while it is 0.
    ''' </summary>
    Dim m_shoHasInternet4 As Short

    ''' <summary>
    ''' Indexed 1 to 5 by online database and written to SyncIDTable by StatusTimer_Tick. The two
    ''' totals are the row counts from the last TimerSyncCount pass: all online databases combined,
    ''' and the main database.
    ''' </summary>
    Dim m_shoUseLO(5) As Short
    Dim m_lngTotalSyncDown As Long
    Dim m_lngTotalSyncUp As Long

    ''' <summary>
    ''' Counts quiet TimerSyncCount passes, stopping at 5. StatusTimer_Tick launches the record date
    ''' checks only when it reads exactly 1, then sets it to 2. Since the counter never goes back
    ''' down, that launch happens at most once per form instance.
    ''' </summary>
    Dim m_shoStartRecordDateCheck As Short

    ''' <summary>
    ''' Database number read by OnlineSQL and OnlineSQLSyncCount to look up p_shoUseLocalOnline. It
    ''' must be assigned before either is called.
    ''' </summary>
    Dim m_shoUseDatabase As Short

    'values for the ? placeholders of the next query
    Dim m_strSQLParams As New List(Of String)

    Private Sub frmStartUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Runs when the form first appears and performs the whole start-up sequence in order: local
    ''' table settings, the wait for a sync ID, the registry lookups that build the five online
    ''' connection strings, the list of companies sharing each online ID, and finally the launch of
    ''' the sync forms and StatusTimer. Each step reads globals set by the step before, so the order
    ''' matters. It runs on the UI thread and stays responsive only through the Application.DoEvents
    ''' call in its wait loop.
    ''' </summary>
    Private Sub FrmStartUp_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim lngUse1 As Long
        Dim strCommand As String
        Dim strCommand1 As String
        Dim strCommand2 As String
        Dim lngUse4 As Long
        Dim strCompanyID As String
        Dim lngUse5 As Long
        Dim strOnlineID1 As String
        Dim strOnlineID2 As String
        Dim strOnlineID3 As String
        Dim strOnlineID4 As String
        Dim strOnlineID5 As String

        ' strOnlineDB and strOnlinePath are used at indexes 1 to 5; element 0 is not used.
        Dim strOnlineDB(5) As String

        Dim strOnlineDB2 As String
        Dim strOnlineDB3 As String
        Dim strOnlinePath(5) As String
        Dim shoGoodToGo As Short

        shoGoodToGo = 0

        strOnlineID1 = ""
        strOnlineID2 = ""
        strOnlineID3 = ""
        strOnlineID4 = ""
        strOnlineID5 = ""

        ' Reads which local tables take part in sync and on which key field. Each row whose
        ' WhichFieldSync is IDNumber or AccountNumber, compared without regard to case, adds its
        ' TableName to the matching global list.
        strCommand1 = "SELECT RPTablesLocal.* FROM RPTablesLocal WHERE DoesSync = True;"
        ' The W connection is opened only when it is closed or broken. If GetConnectionW cannot
        ' open it, p_shoNoConnection becomes 1, the Fill below is skipped and the table stays
        ' empty.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        m_daDataAdapterW = New OleDbDataAdapter(strCommand1, m_ConnectionW)
        m_recSelectW.Clear()
        If p_shoNoConnection = 0 Then
            m_daDataAdapterW.Fill(m_recSelectW)
        End If
        ' The counters are reset only when rows came back, so with no rows the lists keep what
        ' they held. Each counter is incremented before the store, so the first table lands at
        ' index 1: two IDNumber rows give p_shoUseIDNumber = 2 with entries at 1 and 2.
        If m_recSelectW.Rows.Count > 0 Then
            p_shoUseIDNumber = 0
            p_shoUseAccountNumber = 0
            For lngUse5 = 0 To m_recSelectW.Rows.Count - 1
                strOnlineDB2 = Trim(m_recSelectW.Rows(lngUse5)("WhichFieldSync").ToString)
                strOnlineDB3 = Trim(m_recSelectW.Rows(lngUse5)("TableName").ToString)
                If UCase(strOnlineDB2) = UCase("IDNumber") Then
                    p_shoUseIDNumber += 1
                    p_strUseIDNumber(p_shoUseIDNumber) = strOnlineDB3
                End If
                If UCase(strOnlineDB2) = UCase("AccountNumber") Then
                    p_shoUseAccountNumber += 1
                    p_strUseAccountNumber(p_shoUseAccountNumber) = strOnlineDB3
                End If
            Next
        End If
        If shoGoodToGo = 1 Then
            If p_strCompanyID = p_strBrisanixID Then
                Me.Show()
                Me.ShowInTaskbar = True
                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                Me.Show()
                Dim strTempMessage As String = "Brisanix, do you want to close DranoRen so you can start the VB code version?"
                Dim strTempMessage2 As String
                Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
                strTempMessage2 = "Close?"
                Dim response As MsgBoxResult = MsgBox(strTempMessage, msgStyle, strTempMessage2)
                If response = MsgBoxResult.Yes Then   'User chose Yes.
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        ' When the show flag is 1, the form is put on screen and in the taskbar, with Show called
        ' on both sides of the state change. Otherwise it runs hidden.
        If p_shoShowBrisanix = 1 Then
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.Show()
        Else
            Me.Hide()
        End If

        ' Timer1 bounds the wait: its first tick sets m_shoOnce to 1 and ends the loop even if no
        ' sync ID has appeared. The loop re-reads SyncIDTable until SyncID is non-empty.
        ' Application.DoEvents is what lets that tick run, because this loop holds the UI thread.
        Timer1.Enabled = True
        Do
            strCommand1 = "SELECT SyncIDTable.* FROM SyncIDTable;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_daDataAdapterW = New OleDbDataAdapter(strCommand1, m_ConnectionW)
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then
                m_daDataAdapterW.Fill(m_recSelectW)
            End If
            If m_recSelectW.Rows.Count > 0 Then
                ' Only the first row of SyncIDTable is used. The five OnlineID values read here
                ' decide later which online database slots stay active.
                p_strCompanyID = Trim(m_recSelectW.Rows(0)("CompanyID").ToString)
                p_strSyncID = Trim(m_recSelectW.Rows(0)("SyncID").ToString)
                p_strOnlinePath = Trim(m_recSelectW.Rows(0)("MainPath").ToString)
                p_strOnlinePathH = Trim(m_recSelectW.Rows(0)("pw_strDraraFenPathH").ToString)
                strOnlineID1 = Trim(m_recSelectW.Rows(0)("OnlineID1").ToString)
                strOnlineID2 = Trim(m_recSelectW.Rows(0)("OnlineID2").ToString)
                strOnlineID3 = Trim(m_recSelectW.Rows(0)("OnlineID3").ToString)
                strOnlineID4 = Trim(m_recSelectW.Rows(0)("OnlineID4").ToString)
                strOnlineID5 = Trim(m_recSelectW.Rows(0)("OnlineID5").ToString)
            End If
            Application.DoEvents()
        Loop Until p_strSyncID > "" Or m_shoOnce = 1

        ' The timer is switched off whichever way the loop ended.
        Timer1.Enabled = False

        ' Slot 6 of p_strOnlineID is set to the company ID, separate from the online slots 1 to 5.
        p_strOnlineID(6) = p_strCompanyID

        ' When the wait timed out, the rest of start-up is skipped: this handler then opens no
        ' sync forms and never enables StatusTimer.
        If m_shoOnce = 1 Then
            Exit Sub
        End If

        If p_strCompanyID = p_strBrisanixID Then
            p_shoShowError = 1
        End If
        p_shoShowError = 1

        ' Registry lookup of the company's own record, with the company ID as the single ? value.
        ' CheckInternet4 runs first and closes the form when no host answers.
        strCommand = "SELECT RPSUsers.* FROM RPSUsers WHERE CompanyID = ?;"
        Call CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            Call GetConnection4()
        End If
        m_strSQL = strCommand
        m_strSQLParams.Clear()
        m_strSQLParams.Add(p_strCompanyID)
        ' New StackFrame(True) captures the file line number of this statement, so an error
        ' message from ReadDataRPS can name the call site. Without debug symbols the number comes
        ' back as 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadDataRPS()
        If m_recSelect1.Rows.Count > 0 Then
            ' ConnectString1 to 5 are defaults; a non-empty RPdbN below replaces the matching one
            ' with its OnlineDBInfo entry. p_strOnlineID(1) is the company ID itself, while slots
            ' 2 to 5 come from the record.
            p_strOnlinePathDB1 = Trim(m_recSelect1.Rows(0)("ConnectString1").ToString)
            p_strOnlinePathDB2 = Trim(m_recSelect1.Rows(0)("ConnectString2").ToString)
            p_strOnlinePathDB3 = Trim(m_recSelect1.Rows(0)("ConnectString3").ToString)
            p_strOnlinePathDB4 = Trim(m_recSelect1.Rows(0)("ConnectString4").ToString)
            p_strOnlinePathDB5 = Trim(m_recSelect1.Rows(0)("ConnectString5").ToString)
            p_strOnlineID(1) = p_strCompanyID
            p_strOnlineID(2) = Trim(m_recSelect1.Rows(0)("OnlineID2").ToString)
            p_strOnlineID(3) = Trim(m_recSelect1.Rows(0)("OnlineID3").ToString)
            p_strOnlineID(4) = Trim(m_recSelect1.Rows(0)("OnlineID4").ToString)
            p_strOnlineID(5) = Trim(m_recSelect1.Rows(0)("OnlineID5").ToString)
            ' For N from 1 to 5 the column name is built as "RPdb" plus N, for example "RPdb3". A
            ' non-empty name is looked up in OnlineDBInfo. An empty one leaves the ConnectString
            ' value from above in place.
            For lngUse4 = 1 To 5
                strOnlineDB(lngUse4) = Trim(m_recSelect1.Rows(0)("RPdb" & Trim(lngUse4)).ToString)
                If strOnlineDB(lngUse4) > "" Then
                    strCommand = "SELECT DBConnection, DBConnectionH FROM OnlineDBInfo WHERE OnlineDBName = ?;"
                    Call CheckInternet4()
                    If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                        Call GetConnection4()
                    End If
                    m_strSQL = strCommand
                    m_strSQLParams.Clear()
                    m_strSQLParams.Add(strOnlineDB(lngUse4))
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "RPS"
                    Call ReadDataRPS()
                    ' With no matching OnlineDBInfo row, the slot keeps its ConnectString value. A
                    ' path containing \RPDB\ in any letter case marks the slot in
                    ' p_shoUseLocalOnline. That mark later skips the timeout suffix on the main
                    ' string and the TRUE/FALSE quoting in OnlineSQL and OnlineSQLSyncCount.
                    If m_recSelectRPS.Rows.Count > 0 Then
                        Select Case lngUse4
                            Case 1
                                p_strOnlinePathDB1 = Trim(m_recSelectRPS.Rows(0)("DBConnection").ToString)
                                p_strOnlinePathDB1H = Trim(m_recSelectRPS.Rows(0)("DBConnectionH").ToString)
                                If InStr(UCase(p_strOnlinePathDB1), "\RPDB\") > 0 Then
                                    p_shoUseLocalOnline(1) = 1
                                End If
                            Case 2
                                p_strOnlinePathDB2 = Trim(m_recSelectRPS.Rows(0)("DBConnection").ToString)
                                p_strOnlinePathDB2H = Trim(m_recSelectRPS.Rows(0)("DBConnectionH").ToString)
                                If InStr(UCase(p_strOnlinePathDB2), "\RPDB\") > 0 Then
                                    p_shoUseLocalOnline(2) = 1
                                End If
                            Case 3
                                p_strOnlinePathDB3 = Trim(m_recSelectRPS.Rows(0)("DBConnection").ToString)
                                p_strOnlinePathDB3H = Trim(m_recSelectRPS.Rows(0)("DBConnectionH").ToString)
                                If InStr(UCase(p_strOnlinePathDB3), "\RPDB\") > 0 Then
                                    p_shoUseLocalOnline(3) = 1
                                End If
                            Case 4
                                p_strOnlinePathDB4 = Trim(m_recSelectRPS.Rows(0)("DBConnection").ToString)
                                p_strOnlinePathDB4H = Trim(m_recSelectRPS.Rows(0)("DBConnectionH").ToString)
                                If InStr(UCase(p_strOnlinePathDB4), "\RPDB\") > 0 Then
                                    p_shoUseLocalOnline(4) = 1
                                End If
                            Case 5
                                p_strOnlinePathDB5 = Trim(m_recSelectRPS.Rows(0)("DBConnection").ToString)
                                p_strOnlinePathDB5H = Trim(m_recSelectRPS.Rows(0)("DBConnectionH").ToString)
                                If InStr(UCase(p_strOnlinePathDB5), "\RPDB\") > 0 Then
                                    p_shoUseLocalOnline(5) = 1
                                End If
                        End Select
                    End If
                End If
            Next
            ' Each non-empty string without a timeout keyword gets " ConnectionTimeout = 90;" and
            ' " CommandTimeout = 90;" appended, except that the main string of a slot marked local
            ' is left alone. The keyword test reads only the main string, so the H string is
            ' extended whenever the main one lacks the keyword. Example: a remote "...;Data
            ' Source=x;" becomes "...;Data Source=x; ConnectionTimeout = 90; CommandTimeout =
            ' 90;".
            If InStr(UCase(p_strOnlinePathDB1), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB1 > "" Then
                If p_shoUseLocalOnline(1) = 0 Then
                    p_strOnlinePathDB1 = p_strOnlinePathDB1 & " ConnectionTimeout = 90;"
                End If
                p_strOnlinePathDB1H = p_strOnlinePathDB1H & " ConnectionTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB1), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB1 > "" Then
                If p_shoUseLocalOnline(1) = 0 Then
                    p_strOnlinePathDB1 = p_strOnlinePathDB1 & " CommandTimeout = 90;"
                End If
                p_strOnlinePathDB1H = p_strOnlinePathDB1H & " CommandTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB2), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB2 > "" Then
                If p_shoUseLocalOnline(2) = 0 Then
                    p_strOnlinePathDB2 = p_strOnlinePathDB2 & " ConnectionTimeout = 90;"
                End If
                p_strOnlinePathDB2H = p_strOnlinePathDB2H & " ConnectionTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB2), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB2 > "" Then
                If p_shoUseLocalOnline(2) = 0 Then
                    p_strOnlinePathDB2 = p_strOnlinePathDB2 & " CommandTimeout = 90;"
                End If
                p_strOnlinePathDB2H = p_strOnlinePathDB2H & " CommandTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB3), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB3 > "" Then
                If p_shoUseLocalOnline(3) = 0 Then
                    p_strOnlinePathDB3 = p_strOnlinePathDB3 & " ConnectionTimeout = 90;"
                End If
                p_strOnlinePathDB3H = p_strOnlinePathDB3H & " ConnectionTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB3), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB3 > "" Then
                If p_shoUseLocalOnline(3) = 0 Then
                    p_strOnlinePathDB3 = p_strOnlinePathDB3 & " CommandTimeout = 90;"
                End If
                p_strOnlinePathDB3H = p_strOnlinePathDB3H & " CommandTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB4), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB4 > "" Then
                If p_shoUseLocalOnline(4) = 0 Then
                    p_strOnlinePathDB4 = p_strOnlinePathDB4 & " ConnectionTimeout = 90;"
                End If
                p_strOnlinePathDB4H = p_strOnlinePathDB4H & " ConnectionTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB4), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB4 > "" Then
                If p_shoUseLocalOnline(4) = 0 Then
                    p_strOnlinePathDB4 = p_strOnlinePathDB4 & " CommandTimeout = 90;"
                End If
                p_strOnlinePathDB4H = p_strOnlinePathDB4H & " CommandTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB5), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB5 > "" Then
                If p_shoUseLocalOnline(5) = 0 Then
                    p_strOnlinePathDB5 = p_strOnlinePathDB5 & " ConnectionTimeout = 90;"
                End If
                p_strOnlinePathDB5H = p_strOnlinePathDB5H & " ConnectionTimeout = 90;"
            End If
            If InStr(UCase(p_strOnlinePathDB5), "COMMANDTIMEOUT") = 0 And p_strOnlinePathDB5 > "" Then
                If p_shoUseLocalOnline(5) = 0 Then
                    p_strOnlinePathDB5 = p_strOnlinePathDB5 & " CommandTimeout = 90;"
                End If
                p_strOnlinePathDB5H = p_strOnlinePathDB5H & " CommandTimeout = 90;"
            End If

            strOnlinePath(1) = p_strOnlinePathDB1
            strOnlinePath(2) = p_strOnlinePathDB2
            strOnlinePath(3) = p_strOnlinePathDB3
            strOnlinePath(4) = p_strOnlinePathDB4
            strOnlinePath(5) = p_strOnlinePathDB5
            For lngUse4 = 1 To 5
                If strOnlinePath(lngUse4) > "" Then
                    If strOnlineDB(lngUse4) = "7" Then
                    End If
                End If
            Next
            p_strOnlinePathDB1 = strOnlinePath(1)
            p_strOnlinePathDB2 = strOnlinePath(2)
            p_strOnlinePathDB3 = strOnlinePath(3)
            p_strOnlinePathDB4 = strOnlinePath(4)
            p_strOnlinePathDB5 = strOnlinePath(5)
        End If

        ' SyncIDTable has the final say. A slot whose OnlineID there is empty is switched off by
        ' clearing its ID and both connection strings, even if the registry supplied values. An
        ' empty ID makes the online-user loop below and TimerSyncCount skip that slot.
        If strOnlineID1 = "" Then
            p_strOnlineID(1) = ""
            p_strOnlinePathDB1 = ""
            p_strOnlinePathDB1H = ""
        End If
        If strOnlineID2 = "" Then
            p_strOnlineID(2) = ""
            p_strOnlinePathDB2 = ""
            p_strOnlinePathDB2H = ""
        End If
        If strOnlineID3 = "" Then
            p_strOnlineID(3) = ""
            p_strOnlinePathDB3 = ""
            p_strOnlinePathDB3H = ""
        End If
        If strOnlineID4 = "" Then
            p_strOnlineID(4) = ""
            p_strOnlinePathDB4 = ""
            p_strOnlinePathDB4H = ""
        End If
        If strOnlineID5 = "" Then
            p_strOnlineID(5) = ""
            p_strOnlinePathDB5 = ""
            p_strOnlinePathDB5H = ""
        End If

        ' For each active online ID, collects every company in RPSUsers that lists that ID in any
        ' of the five OnlineID columns. m_recSelect1 is cleared only before the first of the five
        ' queries, so the five result sets accumulate; a company matching in two columns appears
        ' twice.
        For lngUse1 = 1 To 5
            If p_strOnlineID(lngUse1) > "" Then
                strCommand = "SELECT CompanyID FROM RPSUsers"
                strCommand = strCommand & " WHERE OnlineID = ?;"
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(strCommand, m_Connection4)
                ' The parameter list is built once. Each following SetSQLParams call rebuilds the
                ' new adapter's parameters from the same single value.
                m_strSQLParams.Clear()
                m_strSQLParams.Add(p_strOnlineID(lngUse1))
                Call SetSQLParams(m_daDataAdapter.SelectCommand)
                m_recSelect1.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapter.Fill(m_recSelect1)
                End If

                strCommand = "SELECT CompanyID FROM RPSUsers"
                strCommand = strCommand & " WHERE OnlineID2 = ?;"
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(strCommand, m_Connection4)
                Call SetSQLParams(m_daDataAdapter.SelectCommand)
                If p_shoNoConnection = 0 Then
                    m_daDataAdapter.Fill(m_recSelect1)
                End If

                strCommand = "SELECT CompanyID FROM RPSUsers"
                strCommand = strCommand & " WHERE OnlineID3 = ?;"
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(strCommand, m_Connection4)
                Call SetSQLParams(m_daDataAdapter.SelectCommand)
                If p_shoNoConnection = 0 Then
                    m_daDataAdapter.Fill(m_recSelect1)

                End If
                strCommand = "SELECT CompanyID FROM RPSUsers"
                strCommand = strCommand & " WHERE OnlineID4 = ?;"
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(strCommand, m_Connection4)
                Call SetSQLParams(m_daDataAdapter.SelectCommand)
                If p_shoNoConnection = 0 Then
                    m_daDataAdapter.Fill(m_recSelect1)
                End If
                strCommand = "SELECT CompanyID FROM RPSUsers"
                strCommand = strCommand & " WHERE OnlineID5 = ?;"
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(strCommand, m_Connection4)
                Call SetSQLParams(m_daDataAdapter.SelectCommand)
                If p_shoNoConnection = 0 Then
                    m_daDataAdapter.Fill(m_recSelect1)
                End If
                ' The accumulated row count and company IDs are stored per slot, with the IDs from
                ' index 1: three rows for slot 2 fill p_strOnlineUsers(2, 1) to
                ' p_strOnlineUsers(2, 3).
                p_shoOnlineUsers(lngUse1) = m_recSelect1.Rows.Count
                If m_recSelect1.Rows.Count > 0 Then
                    For lngUse5 = 0 To m_recSelect1.Rows.Count - 1
                        strCompanyID = m_recSelect1.Rows(lngUse5)("CompanyID").ToString()
                        p_strOnlineUsers(lngUse1, lngUse5 + 1) = strCompanyID
                    Next
                End If
            End If
        Next
        ' The stall checks in StatusTimer measure from these stamps, so they are set to the
        ' current time before frmSyncRI, frmSyncRI2 and frmSyncRIH start.
        p_dteSyncOther = Now
        p_dteSyncRI = Now
        p_dteSyncRI2 = Now
        p_dteSyncRIH = Now
        frmSyncRI.Show()
        frmSyncRI2.Show()
        frmSyncRIH.Show()

        ' Hands control to the timer loop: StatusTimer runs first and then alternates with
        ' TimerSyncCount.
        StatusTimer.Enabled = True
        TimerSyncCount.Enabled = False

    End Sub

    ''' <summary>
    ''' One sync count pass over online databases 1 to 5 and then the main database. For each of
    ''' five tables it releases tags older than four minutes and counts rows addressed to this
    ''' company. The counts decide m_shoUseLO, the labels, whether frmSyncOther is kept open and
    ''' whether the record date checks may start. The pass ends by either closing the form or
    ''' re-enabling StatusTimer.
    ''' </summary>
    Private Sub TimerSyncCount_Tick(sender As Object, e As EventArgs) Handles TimerSyncCount.Tick
        Dim lngUse0 As Long
        Dim lngUse1 As Long
        Dim lngUse2 As Long
        Dim strCommand As String
        Dim strTable As String
        Dim strColumn As String
        Dim lngCountTotalSync(8) As Long
        Dim shoMinuteOffset As Short
        Dim dteSyncTemp As Date

        Dim lngDelayReCheck(8, 29) As Long
        Dim lngDoneReCheck(15, 15) As Long
        Dim shoUseLO As Short

        ' Both timers are stopped first. Otherwise the Application.DoEvents calls below could let
        ' another tick start while this one is still running.
        TimerSyncCount.Enabled = False

        StatusTimer.Enabled = False

        ' With no connection the pass ends with both timers off, so the alternation between the
        ' two handlers stops here.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        strTable = ""
        shoMinuteOffset = -10
        ' Only indexes 1 to 8 are reset here; other elements of both arrays start at 0 from their
        ' declaration. Row 0 of lngDoneReCheck is never filled.
        For lngUse1 = 1 To 8
            lngCountTotalSync(lngUse1) = 0
            For lngUse2 = 1 To 8
                lngDoneReCheck(lngUse1, lngUse2) = 0
            Next lngUse2
        Next lngUse1
        ' The value -4 is the one DateAdd uses below, so the cut-off is four minutes before the
        ' current UTC time.
        shoMinuteOffset = -4
        For lngUse1 = 1 To 5
            Label19.Text = "SyncCount Time = " & Now
            Application.DoEvents()
            ' Checked before each database and each table, so a close requested elsewhere during
            ' this long pass stops further work.
            If p_shoNormalClose = 0 Then
                m_shoUseSyncCount = lngUse1
                If p_strOnlineID(lngUse1) > "" Then
                    For lngUse2 = 1 To 5
                        Label19.Text = "SyncCount Time = " & Now
                        Application.DoEvents()
                        If p_shoNormalClose = 0 Then
                            ' The five table names and their buckets are repeated in the same
                            ' order for the main database pass below.
                            Select Case lngUse2
                                Case 1
                                    strTable = "DranoRenDeleteA"
                                    shoUseLO = 3
                                Case 2
                                    strTable = "DranoRenWipe"
                                    shoUseLO = 3
                                Case 3
                                    strTable = "DranoRenRI"
                                    shoUseLO = 1
                                Case 4
                                    strTable = "DranoRenRI2"
                                    shoUseLO = 1
                                Case 5
                                    strTable = "DranoRenRIH"
                                    shoUseLO = 1
                            End Select
                            ' The reference time is the UTC clock minus four minutes, for example
                            ' 12:06 when the UTC clock reads 12:10.
                            dteSyncTemp = DateAdd(DateInterval.Minute, shoMinuteOffset, Now.ToUniversalTime())
                            ' Step 1 clears Tagged on rows that have no TagTime.
                            strCommand = "UPDATE " & strTable & " SET Tagged = ''"
                            strCommand = strCommand & " WHERE TagTime IS NULL;"
                            m_shoUseSyncCount = lngUse1
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQLSyncCount = strCommand
                            m_strSQLParams.Clear()
                            Call WriteOnlineSyncCount()

                            ' Step 2 stamps the reference time into RealTime on every tagged row
                            ' of this online ID. The date is concatenated as text, so it is
                            ' written in the current culture's date format rather than passed as a
                            ' parameter.
                            strCommand = "UPDATE " & strTable & " SET RealTime = '" & dteSyncTemp & "'"
                            strCommand = strCommand & " WHERE TagTime IS NOT NULL AND Tagged > ''"
                            strCommand = strCommand & " AND OnlineID = ?;"
                            m_shoUseSyncCount = lngUse1
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQLSyncCount = strCommand
                            m_strSQLParams.Clear()
                            m_strSQLParams.Add(p_strOnlineID(lngUse1))
                            Call WriteOnlineSyncCount()

                            ' Step 3 counts rows addressed to this company under this online ID.
                            ' The count is added to both the per-database total and this table's
                            ' bucket.
                            strCommand = "SELECT WhoFor FROM " & strTable & " WHERE WhoFor = ?"
                            strCommand = strCommand & " AND OnlineID = ?;"
                            m_shoUseSyncCount = lngUse1
                            m_strSQLSyncCount = strCommand
                            m_strSQLParams.Clear()
                            m_strSQLParams.Add(p_strCompanyID)
                            m_strSQLParams.Add(p_strOnlineID(lngUse1))
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            Call ReadOnlineSyncCount()
                            lngCountTotalSync(lngUse1) = lngCountTotalSync(lngUse1) + m_recSelectSyncCount.Rows.Count
                            ' lngDoneReCheck is indexed by (database, bucket). Bucket 3 collects
                            ' DranoRenDeleteA and DranoRenWipe rows and bucket 1 collects DranoRenRI,
                            ' DranoRenRI2 and DranoRenRIH rows.
                            lngDoneReCheck(lngUse1, shoUseLO) = lngDoneReCheck(lngUse1, shoUseLO) + m_recSelectSyncCount.Rows.Count

                            ' Step 4 releases tags whose TagTime is older than the stamped
                            ' reference time. With the reference at 12:06, a row tagged at 12:05
                            ' is released and one tagged at 12:08 stays tagged. Counting in step 3
                            ' runs before this release, so released rows are still counted in this
                            ' pass.
                            strCommand = "UPDATE " & strTable & " SET Tagged = '', TagTime = NULL"
                            strCommand = strCommand & " WHERE RealTime > TagTime AND TagTime IS NOT NULL AND Tagged > '' AND RealTime IS NOT NULL"
                            strCommand = strCommand & " AND TagTime IS NOT NULL"
                            strCommand = strCommand & " AND Tagged > ''"
                            strCommand = strCommand & " AND RealTime IS NOT NULL"
                            strCommand = strCommand & " AND OnlineID = ?;"
                            m_shoUseSyncCount = lngUse1
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQLSyncCount = strCommand
                            m_strSQLParams.Clear()
                            m_strSQLParams.Add(p_strOnlineID(lngUse1))
                            Call WriteOnlineSyncCount()

                        End If
                    Next
                End If
                ' Reset after each database. A later WriteOnlineSyncCount call made while it is 0
                ' uses database 1.
                m_shoUseSyncCount = 0
            End If
        Next

        ' A database with fewer than 10 pending rows gets m_shoUseLO 1: a count of 9 gives 1, and
        ' 10 gives 0. A running record check of any kind forces 0 for all five. The down total
        ' sums the five per-database counts.
        m_lngTotalSyncDown = 0
        For lngUse1 = 1 To 5
            m_shoUseLO(lngUse1) = 0
            If lngCountTotalSync(lngUse1) < 10 Then
                m_shoUseLO(lngUse1) = 1
            End If
            If p_shoRecordCheckRunningRI = 1 Or p_shoRecordCheckRunningID = 1 Or p_shoRecordCheckRunningA = 1 Then
                m_shoUseLO(lngUse1) = 0
            End If
            m_lngTotalSyncDown = m_lngTotalSyncDown + lngCountTotalSync(lngUse1)
        Next

        ' The same four steps run against the main database through WriteMainSyncCount and
        ' ReadMainSyncCount, without the OnlineID filter. Counts go to slot 6 of lngCountTotalSync
        ' and row 6 of lngDoneReCheck.
        For lngUse1 = 1 To 5
            Label19.Text = "SyncCount Time = " & Now
            Application.DoEvents()
            If p_shoNormalClose = 0 Then
                Select Case lngUse1
                    Case 1
                        strTable = "DranoRenDeleteA"
                        shoUseLO = 3
                    Case 2
                        strTable = "DranoRenWipe"
                        shoUseLO = 3
                    Case 3
                        strTable = "DranoRenRI"
                        shoUseLO = 1
                    Case 4
                        strTable = "DranoRenRI2"
                        shoUseLO = 1
                    Case 5
                        strTable = "DranoRenRIH"
                        shoUseLO = 1
                End Select
                dteSyncTemp = DateAdd(DateInterval.Minute, shoMinuteOffset, Now.ToUniversalTime())
                strCommand = "UPDATE " & strTable & " SET Tagged = ''"
                strCommand = strCommand & " WHERE TagTime IS NULL;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQLSyncCount = strCommand
                m_strSQLParams.Clear()
                Call WriteMainSyncCount()

                strCommand = "UPDATE " & strTable & " SET RealTime = '" & dteSyncTemp & "'"
                strCommand = strCommand & " WHERE TagTime IS NOT NULL AND Tagged > '';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQLSyncCount = strCommand
                m_strSQLParams.Clear()
                Call WriteMainSyncCount()

                strCommand = "SELECT WhoFor FROM " & strTable & " WHERE WhoFor = ?;"
                m_strSQLSyncCount = strCommand
                m_strSQLParams.Clear()
                m_strSQLParams.Add(p_strCompanyID)
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Call ReadMainSyncCount()
                lngCountTotalSync(6) = lngCountTotalSync(6) + m_recSelectSyncCount.Rows.Count
                lngDoneReCheck(6, shoUseLO) = lngDoneReCheck(6, shoUseLO) + m_recSelectSyncCount.Rows.Count

                strCommand = "UPDATE " & strTable & " SET Tagged = '', TagTime = NULL"
                strCommand = strCommand & " WHERE RealTime > TagTime AND TagTime IS NOT NULL AND Tagged > '' AND RealTime IS NOT NULL;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQLSyncCount = strCommand
                m_strSQLParams.Clear()
                Call WriteMainSyncCount()

            End If
        Next

        ' Shows the time strings recorded by the last StatusTimer tick.
        lblSyncTime.Text = m_strSyncTime
        lblDranoRenTime.Text = m_strDranoRenTime
        Application.DoEvents()

        For lngUse1 = 1 To 5
            m_shoUseLO(lngUse1) = 0
        Next

        ' Each database label shows its m_shoUseLO value and pending count. The main database
        ' count is shown and kept as the up total.
        label13.Text = "Database 1: " & CStr(m_shoUseLO(1)) & "    Count = " & CStr(lngCountTotalSync(1))
        Label12.Text = "Database 2: " & CStr(m_shoUseLO(2)) & "    Count = " & CStr(lngCountTotalSync(2))
        Label11.Text = "Database 3: " & CStr(m_shoUseLO(3)) & "    Count = " & CStr(lngCountTotalSync(3))
        Label10.Text = "Database 4: " & CStr(m_shoUseLO(4)) & "    Count = " & CStr(lngCountTotalSync(4))
        Label9.Text = "Database 5: " & CStr(m_shoUseLO(5)) & "    Count = " & CStr(lngCountTotalSync(5))
        Label8.Text = "Sync Up: Count = " & CStr(lngCountTotalSync(6))
        m_lngTotalSyncUp = lngCountTotalSync(6)
        Label18.Text = m_strFormShutDown

        lblCheckRI.Text = p_strlblCheckRI
        lblCheckID.Text = p_strlblCheckID
        lblCheckA.Text = p_strlblCheckA
        lblTestRI.Text = p_strlblTestRI
        lblTestID.Text = p_strlblTestID
        lblTestA.Text = p_strlblTestA

        Label1.Text = p_strBrisanixTest

        ' A quiet pass advances the date check counter by one, up to 5. A pass is quiet when fewer
        ' than 10 rows are pending both down and up and no date check has finished. The first
        ' quiet pass brings the counter to 1, which is the value StatusTimer_Tick waits for.
        If m_lngTotalSyncDown < 10 And m_lngTotalSyncUp < 10 And p_shoRecordDateCheckDoneRI = 0 And p_shoRecordDateCheckDoneID = 0 And p_shoRecordDateCheckDoneA = 0 Then
            If m_shoStartRecordDateCheck < 5 Then
                m_shoStartRecordDateCheck = m_shoStartRecordDateCheck + 1
            End If
        End If

        For lngUse1 = 1 To 6
            lngCountTotalSync(lngUse1) = 0
        Next

        ' Slot 3 is reused after the reset above. It becomes the sum of bucket 3 (DranoRenDeleteA
        ' and DranoRenWipe rows) over databases 1 to 5 and the main database (row 6).
        For lngUse1 = 1 To 6
            lngCountTotalSync(3) = lngCountTotalSync(3) + lngDoneReCheck(lngUse1, 3)
        Next

        ' Pending rows in bucket 3 keep frmSyncOther running; if it had been closed on purpose, it
        ' is shown again. With none pending, p_shoDeliberateCloseSyncOther becomes 1, which turns
        ' off the stall restart for that form in StatusTimer_Tick.
        If lngCountTotalSync(3) > 0 Then
            If p_shoDeliberateCloseSyncOther = 1 Then
                p_shoDeliberateCloseSyncOther = 0
                frmSyncOther.Show()
            End If
            p_shoDeliberateCloseSyncOther = 0
        Else
            p_shoDeliberateCloseSyncOther = 1
        End If

        lblSyncOtherTime.Text = "SyncOther Time = " & p_dteSyncOther
        ' Val turns the database number text into an index. An empty or non-numeric value gives 0,
        ' and row 0 is never filled, so the label then shows a count of 0.
        lblSyncOther.Text = "SyncOther Database " & p_strSyncOther & " : Count " & lngDoneReCheck(Val(p_strSyncOther), 3)

        lblSyncRITime.Text = "SyncRI Time = " & p_dteSyncRI
        ' Bucket 1 holds DranoRenRI, RI2 and RIH rows. The database number comes from p_strSyncRI
        ' and follows the same 0 to 15 limit.
        lblSyncRI.Text = "SyncRI Database " & p_strSyncRI & " : Count " & lngDoneReCheck(Val(p_strSyncRI), 1)

        ' The RI2 and RIH status labels are blanked on each pass.
        lblSyncRI2Time.Text = ""
        lblSyncRI2.Text = ""
        lblSyncRIHTime.Text = ""
        lblSyncRIH.Text = ""

        Label19.Text = "SyncCount Time = " & Now
        Application.DoEvents()
        ' A requested restart or normal close raises every close flag for the other forms before
        ' this form closes. Otherwise StatusTimer is re-enabled and the alternation continues.
        If p_shoNeedRestart = 1 Or p_shoNormalClose = 1 Then
            p_shoCloseSyncOther = 1
            p_shoCloseSyncRI = 1
            p_shoCloseSyncRI2 = 1
            p_shoCloseSyncRIH = 1
            p_shoCloseDateCheckRI = 1
            p_shoCloseDateCheckID = 1
            p_shoCloseDateCheckA = 1
            Me.Close()
        Else
            Label1.Text = Now
            Application.DoEvents()

            StatusTimer.Enabled = True
            TimerSyncCount.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Final shutdown path. Any close of this form, whether from a tick handler, a failed
    ''' connection or the user, ends here and raises all close flags for the other forms. Then,
    ''' depending on p_shoNeedRestart, p_shoNormalClose and p_shoReLog, it may launch the shutdown
    ''' helper or restart the application.
    ''' </summary>
    Private Sub FrmStartUp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' When the internet check failed or has not yet run, the flags are raised, the W
        ' connection is closed and End stops the process at once. Neither the helper launch nor a
        ' restart happens on this branch.
        If m_shoHasInternet4 = 0 Then
            p_shoCloseSyncOther = 1
            p_shoCloseSyncRI = 1
            p_shoCloseSyncRI2 = 1
            p_shoCloseSyncRIH = 1
            p_shoCloseDateCheckRI = 1
            p_shoCloseDateCheckID = 1
            p_shoCloseDateCheckA = 1
            Call CloseConnections()
            End
        End If

        StatusTimer.Enabled = False
        TimerSyncCount.Enabled = False

        p_shoCloseSyncOther = 1
        p_shoCloseSyncRI = 1
        p_shoCloseSyncRI2 = 1
        p_shoCloseSyncRIH = 1
        p_shoCloseDateCheckRI = 1
        p_shoCloseDateCheckID = 1
        p_shoCloseDateCheckA = 1

        ' The shutdown helper is launched only on a normal close that is neither a restart nor a
        ' relog. Which executable path is used depends on whether the company ID equals
        ' p_strBrisanixID.
        If p_shoNeedRestart = 0 And p_shoNormalClose = 1 And p_shoReLog = 0 Then
            ' A failed start only shows a message; the close continues either way.
            If p_strCompanyID <> p_strBrisanixID Then
                Try
                    Process.Start("C:\DraraFen\Application\Application Files\RPShutDown_1_0_0_0\RPShutDown.exe")
                Catch ex As Exception
                    MsgBox("There was an error starting RPShutDown.exe. Please contact customer support!", MsgBoxStyle.Information)
                End Try
            End If
            If p_strCompanyID = p_strBrisanixID Then
                Try
                    Process.Start("C:\VB Projects\RPShutDown\RPShutDown\bin\Debug\RPShutDown.exe")
                Catch ex As Exception
                    MsgBox("There was an error starting RPShutDown.exe. Please contact customer support!", MsgBoxStyle.Information)
                End Try
            End If
        End If

        ' A restart is done only when no relog is pending. With a relog pending, the handler
        ' simply returns.
        If p_shoNeedRestart = 1 And p_shoReLog = 0 Then
            Application.Restart()
        End If

    End Sub

    ''' <summary>
    ''' Opens the registry connection with up to three attempts, sleeping p_shoTimer milliseconds
    ''' between them. A Broken connection is closed first, because its string can only be replaced
    ''' and reopened from the Closed state. After the third failure the message appears only if
    ''' p_shoInternetDown was still 0, and the form is closed. Unlike the other open helpers, this
    ''' one neither checks nor sets p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnection4()
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.ConnectionString = p_strOnlinePath4
            Try
                m_Connection4.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_Connection4.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection4.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            MsgBox("DranoRen - frmStartUp - Unable to connect to registry database!", MsgBoxStyle.Critical)
                        End If
                        p_shoInternetDown = 1
                        Me.Close()
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same three-attempt pattern for the W connection. It does nothing once p_shoNoConnection is
    ''' 1. A final failure sets that flag, which makes every later read and write in this form skip
    ''' its database call instead of closing the form.
    ''' </summary>
    Private Sub GetConnectionW()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.ConnectionString = p_strOnlinePathW
            Try
                m_ConnectionW.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionW.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionW.Open()
                    Catch ew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmStartUp - Unable to connect to W database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ends the start-up polling loop. Timer1 is enabled only while FrmStartUp_Shown waits for a
    ''' sync ID.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        m_shoOnce = 1
    End Sub

    ''' <summary>
    ''' Status and watchdog pass. It writes this instance's status into SyncIDTable, reads back the
    ''' control fields, and handles show, relog and close requests. It also checks the heartbeat in
    ''' RPTime, restarts sync forms silent for more than three minutes, and may start the record
    ''' date checks. It ends by enabling TimerSyncCount; early exits either close the form or
    ''' re-enable StatusTimer.
    ''' </summary>
    Private Sub StatusTimer_Tick(sender As Object, e As EventArgs) Handles StatusTimer.Tick
        Dim strCommand As String
        Dim strCommand1 As String
        ' Local time. It is stored as SyncTime and is the reference for every minute difference
        ' below.
        Dim dteSyncTime As Date = Now
        Dim lngTimerCount As Long
        Dim strMessage As String
        ' Static locals keep their values between ticks. shoRPTimeCount marks that a wait without
        ' a valid RPTime has begun, and dteBeginOnce records when it began.
        Static shoRPTimeCount As Short
        Dim shoJustOnce As Short
        Static dteBeginOnce As Date
        Dim blnShowSync As Boolean
        Dim strRPTime As String

        StatusTimer.Enabled = False
        TimerSyncCount.Enabled = False

        shoJustOnce = 0

        strRPTime = ""

        strMessage = ""

        ' The UPDATE has no WHERE clause, so every row of SyncIDTable gets these values. The two
        ' status strings are the only ? parameters, in that order; the counts and the time are
        ' embedded as quoted text.
        strCommand = "UPDATE SyncIDTable SET RecordStatusDown = ?"
        strCommand = strCommand & ", RecordStatusUp = ?"
        strCommand = strCommand & ", pw_shoUseLO1s = '" & Trim(CStr(m_shoUseLO(1))) & "'"
        strCommand = strCommand & ", pw_shoUseLO2s = '" & Trim(CStr(m_shoUseLO(2))) & "'"
        strCommand = strCommand & ", pw_shoUseLO3s = '" & Trim(CStr(m_shoUseLO(3))) & "'"
        strCommand = strCommand & ", pw_shoUseLO4s = '" & Trim(CStr(m_shoUseLO(4))) & "'"
        strCommand = strCommand & ", pw_shoUseLO5s = '" & Trim(CStr(m_shoUseLO(5))) & "'"
        strCommand = strCommand & ", TotalSyncDown = '" & Trim(m_lngTotalSyncDown) & "'"
        strCommand = strCommand & ", TotalSyncUp = '" & Trim(m_lngTotalSyncUp) & "'"
        strCommand = strCommand & ", SyncTime = '" & dteSyncTime & "';"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        m_commandW.CommandText = strCommand
        m_strSQLParams.Clear()
        m_strSQLParams.Add(p_strRecordStatusDown)
        m_strSQLParams.Add(p_strRecordStatusUp)
        Call SetSQLParams(m_commandW)
        ' Up to three attempts, sleeping p_shoTimer times two milliseconds and reopening the
        ' connection between them. If the last attempt fails, an error is shown when
        ' p_shoShowError is 1, and the handler exits with StatusTimer re-enabled. The next tick
        ' therefore retries this status step, and TimerSyncCount is skipped.
        Try
            If p_shoNoConnection = 0 Then
                m_commandW.ExecuteNonQuery()
            End If
            Application.DoEvents()
        Catch ex As Exception
            Thread.Sleep(p_shoTimer * 2)
            Application.DoEvents()
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            Try
                If p_shoNoConnection = 0 Then
                    m_commandW.ExecuteNonQuery()
                End If
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                Application.DoEvents()
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandW.ExecuteNonQuery()
                    End If
                Catch enew As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error in Status Timer Tick Event: " & "    Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    strSQL = " & strCommand & "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                    End If
                    StatusTimer.Enabled = True
                    Exit Sub
                End Try
            End Try
        End Try

        ' Reads the control fields back with the same three-attempt pattern. The table is cleared
        ' before each retry so rows from a failed Fill are not kept.
        strCommand = "SELECT RPTime, ShowSync, ReLog, SyncID FROM SyncIDTable;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        m_daDataAdapterW = New OleDbDataAdapter(strCommand, m_ConnectionW)
        m_recSelectTimer.Clear()
        Application.DoEvents()
        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterW.Fill(m_recSelectTimer)
            End If
        Catch ex As Exception
            Thread.Sleep(p_shoTimer * 2)
            Application.DoEvents()
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            Try
                m_recSelectTimer.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterW.Fill(m_recSelectTimer)
                End If
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                Application.DoEvents()
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                Try
                    m_recSelectTimer.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterW.Fill(m_recSelectTimer)
                    End If
                Catch enew As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error in Status Timer Tick Event: " & "    Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    strSQL = " & strCommand & "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                    End If
                    StatusTimer.Enabled = True
                    Exit Sub
                End Try
            End Try
        End Try
        Application.DoEvents()

        blnShowSync = False
        If m_recSelectTimer.Rows.Count > 0 Then
            ' ShowSync and ReLog are compared as text with "True", ignoring case, which is how a
            ' Boolean value reads after ToString.
            strMessage = Trim(m_recSelectTimer.Rows(0)("ShowSync").ToString)
            If UCase(strMessage) = UCase("True") Then
                blnShowSync = True
            End If
            strMessage = Trim(m_recSelectTimer.Rows(0)("ReLog").ToString)
            If UCase(strMessage) = UCase("True") Then
                p_shoReLog = 1
            End If
            strRPTime = Trim(m_recSelectTimer.Rows(0)("RPTime").ToString)
            ' An empty SyncID is the signal to stop. The close is marked normal, which lets
            ' FormClosed launch the shutdown helper.
            strMessage = Trim(m_recSelectTimer.Rows(0)("SyncID").ToString)
            If strMessage = "" Then
                p_shoNormalClose = 1
                Me.Close()
                Exit Sub
            End If
        End If
        Application.DoEvents()

        If blnShowSync = True Then
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.Show()
        End If
        Application.DoEvents()

        ' Once acted on, both flags are written back to False so the next tick does not repeat
        ' them. The statement has no ? marks, so SetSQLParams only clears the parameters left on
        ' the command from the status update.
        If blnShowSync = True Or p_shoReLog = 1 Then
            strCommand = "UPDATE SyncIDTable SET ShowSync = False, ReLog = False;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_commandW.CommandText = strCommand
            m_strSQLParams.Clear()
            Call SetSQLParams(m_commandW)
            Try
                If p_shoNoConnection = 0 Then
                    m_commandW.ExecuteNonQuery()
                End If
            Catch ex As Exception
                Thread.Sleep(p_shoTimer * 2)
                Application.DoEvents()
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandW.ExecuteNonQuery()
                    End If
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    Application.DoEvents()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        Call GetConnectionW()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandW.ExecuteNonQuery()
                        End If
                    Catch enew As Exception
                        If p_shoShowError = 1 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error in Status Timer Tick Event: " & "    Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    strSQL = " & strCommand & "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                        End If
                        StatusTimer.Enabled = True
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
        Application.DoEvents()
        ' Heartbeat check. DateDiff with DateInterval.Minute counts minute boundaries crossed, not
        ' whole minutes elapsed. RPTime 12:00:59 against 12:03:00 gives 3 and triggers a relog
        ' after about two minutes, while 12:00:00 against 12:02:59 gives 2 and does not. A valid
        ' date also resets the wait marker.
        If IsDate(strRPTime) Then
            Dim dteDranoRen As Date = strRPTime
            shoRPTimeCount = 0
            lngTimerCount = DateDiff(DateInterval.Minute, dteDranoRen, dteSyncTime)
            If lngTimerCount > 2 Then
                p_shoReLog = 1
            End If
        Else
            ' When RPTime is missing or not a date, the first such tick records the time. A relog
            ' is triggered once more than two minutes have passed since then without a valid
            ' value.
            If shoRPTimeCount = 0 Then
                dteBeginOnce = Now
                Application.DoEvents()
                shoRPTimeCount = 1
            End If
            lngTimerCount = DateDiff(DateInterval.Minute, dteBeginOnce, dteSyncTime)
            If lngTimerCount > 2 Then
                p_shoReLog = 1
            End If
        End If
        ' A relog or lost internet raises every close flag and closes this form. FormClosed then
        ' decides between a restart and a plain exit.
        If p_shoReLog = 1 Or p_shoInternetDown = 1 Then
            p_shoCloseSyncOther = 1
            p_shoCloseSyncRI = 1
            p_shoCloseSyncRI2 = 1
            p_shoCloseSyncRIH = 1
            p_shoCloseDateCheckRI = 1
            p_shoCloseDateCheckID = 1
            p_shoCloseDateCheckA = 1

            Me.Close()
            Exit Sub
        End If

        ' Kept for TimerSyncCount to show in its labels.
        m_strSyncTime = "Sync Time = " & dteSyncTime
        m_strDranoRenTime = "DraraFen Time = " & strRPTime

        Application.DoEvents()

        ' frmSyncOther is restarted when p_dteSyncOther is more than three minutes old, unless it
        ' was closed on purpose. The four-second sleep blocks the UI thread between close and
        ' show. Its close flag is set to 0 before Show, so it reads 0 when the form opens again.
        If p_shoDeliberateCloseSyncOther = 0 Then
            lngTimerCount = DateDiff(DateInterval.Minute, p_dteSyncOther, dteSyncTime)
            If lngTimerCount > 3 Then
                frmSyncOther.Close()
                Thread.Sleep(4000)
                p_shoCloseSyncOther = 0
                frmSyncOther.Show()
                m_strFormShutDown = "frmSyncOther Shut Down"
            End If
        End If

        Application.DoEvents()

        ' Stall restarts of the RI forms are skipped while any record check is running. The time
        ' stamps are compared again on the next tick once all three flags are 0.
        If p_shoRecordCheckRunningRI = 0 And p_shoRecordCheckRunningID = 0 And p_shoRecordCheckRunningA = 0 Then
            lngTimerCount = DateDiff(DateInterval.Minute, p_dteSyncRI, dteSyncTime)
            If lngTimerCount > 3 Then
                frmSyncRI.Close()
                Thread.Sleep(4000)
                p_shoCloseSyncRI = 0
                frmSyncRI.Show()
                m_strFormShutDown = "frmSyncRI Shut Down"
            End If
        End If

        Application.DoEvents()

        ' frmSyncRI2 and frmSyncRIH are restarted like frmSyncRI.
        If p_shoRecordCheckRunningRI = 0 And p_shoRecordCheckRunningID = 0 And p_shoRecordCheckRunningA = 0 Then
            Application.DoEvents()
            lngTimerCount = DateDiff(DateInterval.Minute, p_dteSyncRI2, dteSyncTime)
            If lngTimerCount > 3 Then
                frmSyncRI2.Close()
                Thread.Sleep(4000)
                p_shoCloseSyncRI2 = 0
                frmSyncRI2.Show()
                m_strFormShutDown = "frmSyncRI2 Shut Down"
            End If
            lngTimerCount = DateDiff(DateInterval.Minute, p_dteSyncRIH, dteSyncTime)
            If lngTimerCount > 3 Then
                frmSyncRIH.Close()
                Thread.Sleep(4000)
                p_shoCloseSyncRIH = 0
                frmSyncRIH.Show()
                m_strFormShutDown = "frmSyncRIH Shut Down"
            End If
        End If

        Application.DoEvents()

        ' Launches the three date check forms when the counter kept by TimerSyncCount is exactly 1
        ' and none has finished. The counter is set to 2 first, so this block runs once. The
        ' five-second sleep separates the RI form from the other two.
        If m_shoStartRecordDateCheck = 1 And p_shoRecordDateCheckDoneRI = 0 And p_shoRecordDateCheckDoneID = 0 And p_shoRecordDateCheckDoneA = 0 Then
            m_shoStartRecordDateCheck = 2
            frmRecordDateCheckRI.Show()
            Thread.Sleep(5000)
            frmRecordDateCheckID.Show()
            frmRecordDateCheckA.Show()
            Application.DoEvents()
        End If

        ' Hand-off to TimerSyncCount, which re-enables StatusTimer when it finishes.
        StatusTimer.Enabled = False
        TimerSyncCount.Enabled = True

    End Sub

    ''' <summary>
    ''' Copies m_strSQLParams into the command's parameters in list order. OleDb binds parameters by
    ''' position rather than name, so the list order must match the order of the ? marks in the SQL.
    ''' A Nothing entry becomes an empty string. Clearing first matters because the same command
    ''' objects are reused with different statements.
    ''' </summary>
    Private Sub SetSQLParams(ByVal cmdUse As OleDbCommand)
        cmdUse.Parameters.Clear()
        For Each strParam As String In m_strSQLParams
            cmdUse.Parameters.AddWithValue("?", If(strParam, ""))
        Next
    End Sub

    ''' <summary>
    ''' Runs m_strSQL with m_strSQLParams against the registry connection, into the table chosen by
    ''' m_strWhichRead. Callers set all three fields before the call. When p_shoNoConnection is 1,
    ''' it returns before clearing anything, so the target table keeps its previous rows.
    ''' </summary>
    Private Sub ReadDataRPS()
        'database name / DB / read from database
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("RPS")
                m_recSelectRPS.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' CheckInternet4 runs before the first Fill and again before each retry.
        Call CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            Call GetConnection4()
        End If
        m_daDataAdapterRPS = New OleDbDataAdapter(m_strSQL, m_Connection4)
        Call SetSQLParams(m_daDataAdapterRPS.SelectCommand)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterRPS.Fill(m_recSelect1)
                    End If
                Case UCase("RPS")
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterRPS.Fill(m_recSelectRPS)
                    End If
                Case Else
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterRPS.Fill(m_recSelect)
                    End If
            End Select
        Catch ex As Exception
            ' Each retry clears the target table before filling again, so rows from a partly
            ' completed Fill are not doubled. The last failure shows its message whatever
            ' p_shoShowError is, and does not close the form.
            Thread.Sleep(p_shoTimer * 2)
            Call CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                Call GetConnection4()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        If p_shoNoConnection = 0 Then
                            m_recSelect1.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect1)
                        End If
                    Case UCase("RPS")
                        If p_shoNoConnection = 0 Then
                            m_recSelectRPS.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectRPS)
                        End If
                    Case Else
                        If p_shoNoConnection = 0 Then
                            m_recSelect.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect)
                        End If
                End Select
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                Call CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    Call GetConnection4()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            If p_shoNoConnection = 0 Then
                                m_recSelect1.Clear()
                                m_daDataAdapterRPS.Fill(m_recSelect1)
                            End If
                        Case UCase("RPS")
                            If p_shoNoConnection = 0 Then
                                m_recSelectRPS.Clear()
                                m_daDataAdapterRPS.Fill(m_recSelectRPS)
                            End If
                        Case Else
                            If p_shoNoConnection = 0 Then
                                m_recSelect.Clear()
                                m_daDataAdapterRPS.Fill(m_recSelect)
                            End If
                    End Select
                Catch enew As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                           enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@drarafensolutions. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Reset so that a caller that does not set it reads into m_recSelect.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Hides the form and removes it from the taskbar. A ShowSync request read by StatusTimer_Tick
    ''' brings it back.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.ShowInTaskbar = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Network check that pings up to three public hosts and counts any answer as internet.
    ''' Assigning 3 to the loop variable after a success ends the For loop after that pass, so the
    ''' remaining hosts are not pinged. A ping that throws counts as no answer. With no answer at
    ''' all, it reports the failure and closes the form.
    ''' </summary>
    Private Sub CheckInternet4()
        Dim strWebDomain(3) As String
        Dim shoUse As Short
        Dim shoWebUse(3) As Short

        strWebDomain(1) = "www.google.com"
        strWebDomain(2) = "www.yahoo.com"
        strWebDomain(3) = "www.drarafensolutions.com"

        For shoUse = 1 To 3
            Try
                If My.Computer.Network.Ping(strWebDomain(shoUse)) Then
                    shoWebUse(shoUse) = 1
                    shoUse = 3
                Else
                    shoWebUse(shoUse) = 0
                End If
            Catch E As Exception
                shoWebUse(shoUse) = 0
            End Try
        Next
        ' The three results are summed into element 1, so any success gives 1 or more.
        shoWebUse(1) = shoWebUse(1) + shoWebUse(2) + shoWebUse(3)
        If shoWebUse(1) > 0 Then
            m_shoHasInternet4 = 1
        Else
            m_shoHasInternet4 = 0
            MsgBox("DranoRen - frmStartUp - You were unable to connect to the DraraFen registration database. DraraFen will shut down!", MsgBoxStyle.Critical)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Called from the no-internet branch of FormClosed just before End.
    ''' </summary>
    Private Sub CloseConnections()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Executes m_strSQLSyncCount with m_strSQLParams against the main database. p_shoNoConnection
    ''' is checked again after GetConnection, because that call sets it when the open fails. Up to
    ''' three attempts, and the last failure closes the form. The error is shown only when
    ''' p_shoShowError is 1 and the message contains neither of the two record-lock texts.
    ''' </summary>
    Private Sub WriteMainSyncCount()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        m_command.CommandText = m_strSQLSyncCount
        Call SetSQLParams(m_command)
        Try
            If p_shoNoConnection = 0 Then
                m_command.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            Try
                If p_shoNoConnection = 0 Then
                    m_command.ExecuteNonQuery()
                End If
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
                Try
                    If p_shoNoConnection = 0 Then
                        m_command.ExecuteNonQuery()
                    End If
                Catch enew As Exception
                    If p_shoShowError = 1 Then
                        ' The two texts are matched case-insensitively anywhere in the message. A
                        ' lock conflict still closes the form; it only suppresses the message box.
                        If InStr(UCase(enew.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(enew.Message), UCase("same data at the same time")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "    WriteMainSyncCount sub" & "     Run Time Error Number: " _
                                                               & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                   "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                        End If
                    End If
                    Me.Close()
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Executes m_strSQLSyncCount on online database m_shoUseSyncCount (database 1 when that is 0),
    ''' with the same three-attempt pattern as WriteMainSyncCount. A number outside 1 to 5 matches
    ''' no branch, and nothing is executed. The last failure closes the form, with a message only
    ''' when p_shoShowError is 1.
    ''' </summary>
    Private Sub WriteOnlineSyncCount()
        Dim shoUseDB As Short

        shoUseDB = 1
        If m_shoUseSyncCount > 0 Then
            shoUseDB = m_shoUseSyncCount
        End If

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' OnlineSQL reads m_shoUseDatabase, so it is set just before the call.
        m_shoUseDatabase = shoUseDB
        Call OnlineSQL()
        Select Case shoUseDB
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If
                ' The chosen database's command object is reused; its text and parameters are
                ' replaced on every call.
                m_commandDB1.CommandText = m_strSQLSyncCount
                Call SetSQLParams(m_commandDB1)
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch enew As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                       "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQLSyncCount
                Call SetSQLParams(m_commandDB2)
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch enew As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                       "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQLSyncCount
                Call SetSQLParams(m_commandDB3)
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch enew As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                       "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQLSyncCount
                Call SetSQLParams(m_commandDB4)
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch enew As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                       "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQLSyncCount
                Call SetSQLParams(m_commandDB5)
                Try
                    If p_shoNoConnection = 0 Then
                        m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch enew As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                                       "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Fills m_recSelectSyncCount from the main database with m_strSQLSyncCount. The table is
    ''' cleared before the connection check, so when no connection is available the caller sees 0
    ''' rows. Retries here do not reopen the connection, and after the last failure the form is
    ''' closed.
    ''' </summary>
    Private Sub ReadMainSyncCount()
        m_recSelectSyncCount.Clear()
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        m_daDataAdapterMainSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_Connection)
        Call SetSQLParams(m_daDataAdapterMainSyncCount.SelectCommand)
        m_recSelectSyncCount.Clear()
        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMainSyncCount.Fill(m_recSelectSyncCount)
            End If
        Catch ex As Exception
            Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectSyncCount.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMainSyncCount.Fill(m_recSelectSyncCount)
                End If
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectSyncCount.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMainSyncCount.Fill(m_recSelectSyncCount)
                    End If
                Catch enew As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                               & Trim(Str(Err.Number)) & "    " & enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                               "       Please contact support at support@drarafensolutions.", MsgBoxStyle.Critical)
                    End If
                    Me.Close()
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Same read against online database m_shoUseSyncCount. OnlineSQLSyncCount first rewrites the
    ''' boolean literals when that database is not marked local. The connection is rechecked before
    ''' each retry. The last failure shows its message regardless of p_shoShowError and does not
    ''' close the form.
    ''' </summary>
    Private Sub ReadOnlineSyncCount()
        m_recSelectSyncCount.Clear()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        m_shoUseDatabase = m_shoUseSyncCount
        Call OnlineSQLSyncCount()
        Select Case m_shoUseSyncCount
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If
                m_daDataAdapterOnlineSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                m_daDataAdapterOnlineSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                m_daDataAdapterOnlineSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_daDataAdapterOnlineSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_daDataAdapterOnlineSyncCount = New OleDbDataAdapter(m_strSQLSyncCount, m_ConnectionDB5)
        End Select
        ' For a database number outside 1 to 5 no new adapter is created, and the one from the
        ' previous call remains in m_daDataAdapterOnlineSyncCount.
        If m_daDataAdapterOnlineSyncCount IsNot Nothing Then
            Call SetSQLParams(m_daDataAdapterOnlineSyncCount.SelectCommand)
        End If
        Try
            m_recSelectSyncCount.Clear()
            If p_shoNoConnection = 0 Then
                m_daDataAdapterOnlineSyncCount.Fill(m_recSelectSyncCount)
            End If
        Catch ex As Exception
            Thread.Sleep(p_shoTimer * 2)
            Select Case m_shoUseSyncCount
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
            End Select
            Try
                m_recSelectSyncCount.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterOnlineSyncCount.Fill(m_recSelectSyncCount)
                End If
            Catch ep As Exception
                Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoUseSyncCount
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                End Select
                Try
                    m_recSelectSyncCount.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineSyncCount.Fill(m_recSelectSyncCount)
                    End If
                Catch enew As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                           enew.Message & "    " & enew.StackTrace & "    " & enew.Source & "    " & vbNewLine & "    m_strSQLSyncCount = " & m_strSQLSyncCount & _
                           "       Please contact support at support@drarafensolutions. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' For databases not marked local, rewrites the literals TRUE and FALSE after "= ", ", " and
    ''' "&lt;&gt; " in m_strSQL into quoted strings. The code treats the result of FindOutsideQuotes
    ''' as a 1-based position, with 0 meaning no match. Each loop ends because the replacement no
    ''' longer matches its own search text. Example: "X = TRUE;" (9 characters) matches at 3, Left
    ''' keeps "X ", Right keeps 9 - 3 - 5 = 1 character ";", giving "X = 'TRUE';".
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngUse As Long
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If
        Do
            lngUse = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngUse > 0 Then
                ' The 5, 6 and 7 in the Right calls are the search length minus one. Text after a
                ' match at position p of an n-character search starts at p + n, which leaves Len -
                ' p - n + 1 characters.
                m_strSQL = Strings.Left(m_strSQL, lngUse - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngUse - 5)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngUse > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngUse - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngUse - 5)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngUse > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngUse - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngUse - 6)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngUse > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngUse - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngUse - 6)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngUse > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngUse - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngUse - 7)
            End If
        Loop Until lngUse = 0
    End Sub

    ''' <summary>
    ''' Same rewrite for m_strSQLSyncCount, but the search uses InStr on an upper-cased copy. A
    ''' literal in any letter case is therefore matched and replaced by upper-case quoted text:
    ''' "Flag = false" becomes "Flag = 'FALSE'". Positions found in the copy apply to the original
    ''' because upper-casing keeps the length.
    ''' </summary>
    Private Sub OnlineSQLSyncCount()
        Dim lngUse As Long
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If
        Do
            lngUse = InStr(UCase(m_strSQLSyncCount), "= TRUE")
            If lngUse > 0 Then
                m_strSQLSyncCount = Strings.Left(m_strSQLSyncCount, lngUse - 1) & "= 'TRUE'" & Strings.Right(m_strSQLSyncCount, Len(m_strSQLSyncCount) - lngUse - 5)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = InStr(UCase(m_strSQLSyncCount), ", TRUE")
            If lngUse > 0 Then
                m_strSQLSyncCount = Strings.Left(m_strSQLSyncCount, lngUse - 1) & ", 'TRUE'" & Strings.Right(m_strSQLSyncCount, Len(m_strSQLSyncCount) - lngUse - 5)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = InStr(UCase(m_strSQLSyncCount), "= FALSE")
            If lngUse > 0 Then
                m_strSQLSyncCount = Strings.Left(m_strSQLSyncCount, lngUse - 1) & "= 'FALSE'" & Strings.Right(m_strSQLSyncCount, Len(m_strSQLSyncCount) - lngUse - 6)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = InStr(UCase(m_strSQLSyncCount), ", FALSE")
            If lngUse > 0 Then
                m_strSQLSyncCount = Strings.Left(m_strSQLSyncCount, lngUse - 1) & ", 'FALSE'" & Strings.Right(m_strSQLSyncCount, Len(m_strSQLSyncCount) - lngUse - 6)
            End If
        Loop Until lngUse = 0
        Do
            lngUse = InStr(UCase(m_strSQLSyncCount), "<> FALSE")
            If lngUse > 0 Then
                m_strSQLSyncCount = Strings.Left(m_strSQLSyncCount, lngUse - 1) & "<> 'FALSE'" & Strings.Right(m_strSQLSyncCount, Len(m_strSQLSyncCount) - lngUse - 7)
            End If
        Loop Until lngUse = 0
    End Sub

    ''' <summary>
    ''' Opens the main connection from p_strOnlinePath with the three-attempt pattern of
    ''' GetConnectionW. A final failure shows a message only if p_shoInternetDown was still 0, and
    ''' sets p_shoNoConnection, which stops later database work in this form.
    ''' </summary>
    Private Sub GetConnection()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.ConnectionString = p_strOnlinePath
            Try
                m_Connection.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to Main database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Opens online database 1 from p_strOnlinePathDB1, including any timeout suffix added at
    ''' start-up. The failure message appears only while p_shoInternetDown is still 0, so after any
    ''' connection has failed, later failures stay silent.
    ''' </summary>
    Private Sub GetConnectionDB1()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            Try
                m_ConnectionDB1.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to DB1 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1 for online database 2, using p_strOnlinePathDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2
            Try
                m_ConnectionDB2.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1 for online database 3, using p_strOnlinePathDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3
            Try
                m_ConnectionDB3.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1 for online database 4, using p_strOnlinePathDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4
            Try
                m_ConnectionDB4.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnectionDB1 for online database 5, using p_strOnlinePathDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5
            Try
                m_ConnectionDB5.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch ep As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch enew As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - " & "frmStartUp" & " - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub LblTestID_Click(sender As Object, e As EventArgs) Handles lblTestID.Click

    End Sub


End Class
