' Limits how many tagged sync rows one company works on at a time, opens the history-side database
' connections with retries, runs history SQL, and closes every connection when the form shuts. All
' the work passes through the shared field m_strSQL, so each statement is built there just before
' ReadOnline, ReadOnlineCount, ReadOnlineCount1, WriteOnline or WriteHistory runs it, and callers
' must follow that order. The p_shoNoConnection and p_shoInternetDown flags are shared by every
' GetConnection method. Once one of them gives up, the others stop trying and only one error box
' is shown. The shutdown timer and the FormClosed handler end with all connections released.
Imports System.Data.OleDb
Imports System.Threading
Imports System

Partial Public Class frmSyncRI2
    Inherits Form

    ''' <summary>
    ''' Keeps at most seven tagged rows for this company and untags the rest. A large tagged set
    ''' that holds duplicates is deduplicated instead, and m_shoReDo is set to 1 so the caller knows
    ''' the batch was reset rather than trimmed.
    ''' </summary>
    Private Sub Only10Online()
        ' Eight slots, indexes 0 to 7, but only 0 to 6 are filled and used in the untag statement.
        Dim lngArray(7) As String
        Dim lngX As Long
        'LOOP THROUGH ONLINE DATATABLE EXCLUDING THE GREATER AUTONUMBER
        Dim lngY As Long
        Dim lngZ As Long
        Dim shoX As Short
        Dim strRecordID As String
        Dim strSyncID As String = "RecordID"

        ' Cleared on entry, so it reads 1 only when the dedup branch below ran during this call.
        m_shoReDo = 0
        'GET ALL TAGGED ONLINE WITHOUT SCHEDULE FLAG
        m_strSQL = "SELECT DISTINCT " & strSyncID & ", WhichTable FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & SqlText(m_strSyncID) & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "';"
        ' The distinct RecordID/WhichTable pairs are read back from m_recSelectCount. Their count
        ' is the number of tagged rows there would be with no duplicates.
        ReadOnlineCount()
        'GET ONLY THE FIRST SEVEN ONLINE AUTONUMBERS WITHOUT SCHEDULE FLAG
        shoX = 1

        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & SqlText(m_strSyncID) & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "';"
        ' The rows read back from m_recSelectOnline hold one AutoNumber per tagged row. Seven rows
        ' or fewer leave every row tagged and nothing is changed.
        ReadOnline()
        If m_recSelectOnline.Rows.Count > 7 Then
            If shoX = 1 Then  'IF 1 USUALLY 24, IF 2 USUALLY 6
                ' More tagged rows than distinct pairs means some pairs are tagged more than once.
                ' The dedup path only runs when there are also more than 30 rows. For example, 40
                ' rows over 25 pairs deletes 15 rows, and 40 rows over 40 pairs falls through to
                ' the trim below.
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    Dim strAutoNumber1 As String
                    Dim strWhichTable1 As String


                    ' For each distinct pair, every tagged AutoNumber of that pair is fetched so
                    ' that all but one copy can be deleted.
                    For lngZ = 0 To m_recSelectCount.Rows.Count - 1
                        strRecordID = Trim(m_recSelectCount.Rows(lngZ).Item(strSyncID).ToString)
                        strWhichTable1 = Trim(m_recSelectCount.Rows(lngZ).Item("WhichTable").ToString)
                        p_strLabel1 = "In Only10Online - First Loop: " & lngZ & " of " & m_recSelectCount.Rows.Count
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & SqlText(m_strSyncID) & "'"
                        m_strSQL = m_strSQL & " AND " & strSyncID & " = '" & SqlText(strRecordID) & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & SqlText(strWhichTable1) & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "';"
                        ReadOnlineCount1()
                        ' A pair with a single row has nothing to delete.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            ' Starts at index 1, so the row kept is whichever one the query
                            ' returned first. A pair with four rows loses three.
                            For lngY = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Online - Second Loop: " & lngY & " of " & m_recSelectCount1.Rows.Count
                                strAutoNumber1 = Trim(m_recSelectCount1.Rows(lngY).Item("AutoNumber").ToString)
                                ' CLng turns the text back into a number before it is put into the
                                ' statement unquoted. A non-numeric AutoNumber would throw
                                ' InvalidCastException here.
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & CLng(Trim(strAutoNumber1)).ToString() & ";"
                                WriteOnline()
                            Next lngY
                        End If
                    Next lngZ

                    'UPDATE ROUND TABLE TO CLEAR ANY LEFTOVER TAGGED ON ONLINE
                    'DELETE IF CREATED FROM TRUNCATED ROUND ID
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    ' After deduplication, every remaining tagged row of this company is untagged
                    ' too. This branch therefore leaves nothing tagged for this sync.
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & SqlText(m_strSyncID) & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "';"
                    WriteOnline()
                    ' Signals the reset to the caller, and the early exit skips the seven-row
                    ' trim.
                    m_shoReDo = 1
                    Exit Sub
                End If
            End If

            'GET FIRST SEVEN RECORDS
            lngX = 0
            ' Safe only because more than seven rows are known to exist, which keeps indexes 0 to
            ' 6 in range.
            Do
                lngArray(lngX) = CLng(Trim(m_recSelectOnline.Rows(lngX).Item("AutoNumber").ToString)).ToString()
                lngX = lngX + 1
            Loop While lngX <= 6 'USUALLY 24, UNLESS Set TABLE TO LOOK ONLY AT 6

            ' Untags every tagged row of this company except the seven AutoNumbers collected
            ' above. With 12 tagged rows, 5 are untagged and 7 stay tagged.
            m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
            m_strSQL = m_strSQL & " (AutoNumber <> " & lngArray(0)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(1)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(2)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(3)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(4)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(5)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & lngArray(6)
            m_strSQL = m_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "'"
            m_strSQL = m_strSQL & " AND Tagged = '" & SqlText(m_strSyncID) & "');"
            WriteOnline()
        End If

    End Sub
    ''' <summary>
    ''' Opens the DB1H connection unless an earlier failure has already set the global no-connection
    ''' flag.
    ''' </summary>
    Private Sub GetConnectionDB1H()
        If p_shoNoConnection = 1 Then Exit Sub
        ' A broken connection is closed first so that the Closed test below catches it and reopens
        ' it.
        If m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()
        If m_ConnectionDB1H.State = ConnectionState.Closed Then
            ' The connection string is assigned only while the connection is closed.
            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            ' Makes up to three open attempts, waiting p_shoTimer milliseconds after each of the
            ' first two failures.
            Try
                m_ConnectionDB1H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch ex2 As Exception
                        ' p_shoInternetDown latches, so only the first connection failure in the
                        ' run shows a message box.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        ' Setting this flag makes every GetConnection method return at once from
                        ' now on. One failed database therefore stops reconnects to all of them.
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Follows the same three-attempt pattern as DB1H, using p_strOnlinePathDB2H and the shared
    ''' failure flags.
    ''' </summary>
    Private Sub GetConnectionDB2H()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()
        If m_ConnectionDB2H.State = ConnectionState.Closed Then
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Follows the same three-attempt pattern, for DB3H with p_strOnlinePathDB3H.
    ''' </summary>
    Private Sub GetConnectionDB3H()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()
        If m_ConnectionDB3H.State = ConnectionState.Closed Then
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Follows the same three-attempt pattern, for DB4H with p_strOnlinePathDB4H.
    ''' </summary>
    Private Sub GetConnectionDB4H()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()
        If m_ConnectionDB4H.State = ConnectionState.Closed Then
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Follows the same three-attempt pattern, for DB5H with p_strOnlinePathDB5H.
    ''' </summary>
    Private Sub GetConnectionDB5H()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()
        If m_ConnectionDB5H.State = ConnectionState.Closed Then
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the local history connection used by WriteHistory, with the same retries and the same
    ''' shared failure flags.
    ''' </summary>
    Private Sub GetConnectionH()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()
        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to LocalH database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs the statement already in m_strSQL on m_commandH and stores the affected-row count in
    ''' m_lngReturn. Errors never leave this method.
    ''' </summary>
    Private Sub WriteHistory()
        ' If GetConnectionH returns early because p_shoNoConnection is set, the connection stays
        ' closed and the execute below fails into the retries.
        If m_ConnectionH.State = ConnectionState.Closed Or
            m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
        Const strErrorLabel As String = "History"
        m_commandH.CommandText = m_strSQL
        Try
            ' The first of three attempts.
            m_lngReturn = m_commandH.ExecuteNonQuery()
        Catch Ex23 As Exception
            ' Waits twice the connect delay and reopens the connection if it dropped before the
            ' second try.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionH.State = ConnectionState.Closed Or
                    m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
            Try
                m_lngReturn = m_commandH.ExecuteNonQuery()
            Catch ex As Exception
                ' The same wait and reconnect comes before the third and last attempt.
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionH.State = ConnectionState.Closed Or
                        m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
                Try
                    m_lngReturn = m_commandH.ExecuteNonQuery()
                Catch ex1 As Exception
                    ' After the third failure the method reports the error label, error number,
                    ' exception details and the failing SQL, then returns. m_lngReturn keeps
                    ' whatever value it held before the call.
                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     " & strErrorLabel & " Database:  Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Closes each of the thirteen connections that is Open or Broken and skips any other state.
    ''' Calling it twice is harmless because connections that are already closed are passed over.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or
            m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionH.State = ConnectionState.Open Or
            m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or
            m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or
            m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or
            m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or
            m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or
            m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        If m_ConnectionDB1H.State = ConnectionState.Open Or
            m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()
        If m_ConnectionDB2H.State = ConnectionState.Open Or
            m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()
        If m_ConnectionDB3H.State = ConnectionState.Open Or
            m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()
        If m_ConnectionDB4H.State = ConnectionState.Open Or
            m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()
        If m_ConnectionDB5H.State = ConnectionState.Open Or
            m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()

        If m_ConnectionW.State = ConnectionState.Open Or
            m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub
    Private Sub frmDranoRenRI2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The flag is cleared before the connections are closed. This handler closes the main, H,
        ' W and DB1 to DB5 connections, then DB1H to DB5H through CloseConnections.
        p_shoCloseSyncRI2 = 0
        ' The connections closed here are no longer Open when CloseConnections runs, so its checks
        ' for them do nothing.
        If m_ConnectionH.State = ConnectionState.Open Or
            m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()
        If m_Connection.State = ConnectionState.Open Or
            m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionW.State = ConnectionState.Open Or
            m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or
            m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or
            m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or
            m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or
            m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or
            m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        CloseConnections()
    End Sub
    ''' <summary>
    ''' Once m_shoStartTimer is 1, each tick calls Close, which raises FormClosed and releases the
    ''' connections.
    ''' </summary>
    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick
        If m_shoStartTimer = 1 Then
            Me.Close()
        End If
    End Sub
End Class
