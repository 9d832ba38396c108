' Queries one of six OLE DB connections and loads the rows into one of many in-memory result
' holders on the sync form. Before calling ReadSyncFrom, the caller sets m_shoWhichOnline to pick
' the connection, m_strSQL for the query text and m_strWhichRead to name the holder. The p_sho
' fields decide whether the query is sent, how long each retry waits and whether the final error
' is shown. The connection is revived and the shared m_daDataAdapterSyncFrom is rebuilt once, and
' then the same name-to-holder Select runs in up to three nested Try blocks. A load that fails all
' three times is not thrown to the caller; it is reported by setting p_shoCloseSyncOther.
Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs m_strSQL against the database chosen by m_shoWhichOnline and loads the rows into the
    ''' target named by m_strWhichRead. The load is tried up to three times, with a wait before each
    ''' retry. m_strWhichRead is reset on both exits, so callers must set it again before every
    ''' call.
    ''' </summary>
    Private Sub ReadSyncFrom()
        ' Only values 1 to 6 build a new adapter from m_strSQL. Values 1 to 5 use their own
        ' numbered connection, and 6 uses m_Connection.
        Select Case m_shoWhichOnline
            ' Each numbered case revives its connection if needed and then builds a fresh adapter
            ' over m_strSQL. A value such as 0 or 7 matches no case and builds nothing, so
            ' m_daDataAdapterSyncFrom stays as the previous call left it, and the load below runs
            ' that earlier command rather than the current m_strSQL.
            Case 1
                ' The connection is reopened only when it is Closed or Broken. Any other state,
                ' such as one still executing or fetching, is used as it is.
                If (m_ConnectionDB1.State = ConnectionState.Closed) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                    GetConnectionDB1()
                End If
                ' Opening the connection and building the adapter both happen outside the Try. An
                ' exception here is not retried, is not reported through the error display, and
                ' leaves m_strWhichRead unchanged.
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            ' Cases 2 to 5 repeat case 1, each with its own connection field and helper; for
            ' example, 4 pairs m_ConnectionDB4 with GetConnectionDB4. A change to how one case
            ' connects has to be made in each of them.
            Case 2
                If (m_ConnectionDB2.State = ConnectionState.Closed) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                    GetConnectionDB2()
                End If
                ' The adapter stores this text as its select command. Each of the three attempts
                ' below runs that stored command on the connection chosen here, not a fresh read
                ' of m_strSQL.
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            ' Only the connection whose case matches is examined. The other connections keep
            ' whatever state they had, and this method never closes any connection.
            Case 3
                If (m_ConnectionDB3.State = ConnectionState.Closed) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If (m_ConnectionDB4.State = ConnectionState.Closed) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If (m_ConnectionDB5.State = ConnectionState.Closed) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            ' Case 6 follows the same two steps with the unnumbered m_Connection and
            ' GetConnection, so with m_shoWhichOnline at 6 none of the five numbered connections
            ' is touched.
            Case 6
                If (m_Connection.State = ConnectionState.Closed) Or (m_Connection.State = ConnectionState.Broken) Then
                    GetConnection()
                End If
                m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        End Select
        ' This is the first attempt. An exception from any Clear or Fill inside it moves control
        ' to the Catch below, which waits and then repeats the same Select.
        Try
            ' UCase is applied to both sides, so the name matches regardless of case; for example,
            ' "synclA" loads m_recSelectSyncLA. Any name not listed falls to Case Else and loads
            ' m_recSelectSync.
            Select Case UCase(m_strWhichRead)
                ' Select Case tests its cases from top to bottom, runs only the first match and
                ' compares whole strings. So "ADOC" reaches the ADoc case and never the A case,
                ' and "COUNT1" is not taken by "COUNT".
                Case UCase("Check")
                    ' Fill adds rows to whatever the target already holds, so clearing first keeps
                    ' the previous query's rows out of this result. The clear runs before the
                    ' p_shoNoConnection test.
                    m_recSelectCheck.Clear()
                    ' A nonzero p_shoNoConnection skips the query. The target is still left
                    ' cleared, so callers see an empty result, not stale rows.
                    If p_shoNoConnection = 0 Then
                        ' If the connection is closed when Fill runs, Fill opens it for this call
                        ' and closes it again afterward. A connection that was already open is
                        ' still open when Fill returns.
                        m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                    End If
                ' UCase leaves the digit string "1" unchanged, and nothing is trimmed. So only the
                ' exact text "1" selects m_recSelect1, while " 1" with a leading space falls to
                ' Case Else.
                Case UCase("1")
                    m_recSelect1.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                    End If
                Case UCase("ADoc")
                    m_recSelectADoc.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                    End If
                Case UCase("A")
                    m_recSelectA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                    End If
                Case UCase("CA")
                    m_recSelectCA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                    End If
                ' Count and Count1 fill separate holders. A name that is close but not listed,
                ' such as "Count2", loads into m_recSelectSync instead.
                Case UCase("Count")
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                    End If
                Case UCase("Count1")
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                    End If
                Case UCase("DA")
                    m_recSelectDA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                    End If
                Case UCase("DCD")
                    m_recSelectDCD.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                    End If
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                    End If
                Case UCase("Doc")
                    m_recSelectDoc.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                    End If
                Case UCase("LA")
                    m_recSelectLA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                    End If
                Case UCase("LID")
                    m_recSelectLID.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                    End If
                Case UCase("MA")
                    m_recSelectMA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                    End If
                Case UCase("Main")
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                    End If
                Case UCase("MCD")
                    m_recSelectMCD.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                    End If
                Case UCase("Online")
                    m_recSelectOnline.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                    End If
                Case UCase("Single")
                    m_recSelectSingle.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                    End If
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                    End If
                Case UCase("SyncACD")
                    m_recSelectSyncACD.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                    End If
                Case UCase("SyncID")
                    m_recSelectSyncID.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                    End If
                ' The Sync-prefixed names form their own group, so "SyncLA" and "LA" fill
                ' different holders. The prefix decides which holder a later reader finds
                ' populated.
                Case UCase("SyncLA")
                    m_recSelectSyncLA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                    End If
                Case UCase("SyncMA")
                    m_recSelectSyncMA.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                    End If
                Case UCase("SyncMCD")
                    m_recSelectSyncMCD.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                    End If
                Case UCase("SyncWipe")
                    m_recSelectSyncWipe.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                    End If
                Case UCase("X")
                    m_recSelectX.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                    End If
                ' This is the fallback target for any name not matched above.
                Case Else
                    ' UCase returns an empty string for Nothing as well as for an empty string. A
                    ' field that was never assigned therefore lands here too, without raising an
                    ' exception.
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then
                        ' When p_shoNoConnection is nonzero, Fill is not called, so neither the
                        ' adapter nor the connection is used. In that mode even an adapter that
                        ' was never built, because m_shoWhichOnline was outside 1 to 6 on the
                        ' first call, causes no error.
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                    End If

            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so the first retry waits twice p_shoTimer; with
            ' p_shoTimer at 500 the wait is 1000 ms. The calling thread is blocked for that time.
            System.Threading.Thread.Sleep((p_shoTimer * 2))
            ' The second attempt reuses the same adapter and SQL. The connection state is not
            ' checked again before it runs.
            Try
                ' This list mirrors the first attempt and the third. A new target has to be added
                ' to all three Select blocks, or a retry will load it into m_recSelectSync
                ' instead.
                Select Case UCase(m_strWhichRead)
                    ' If the failed Fill had already added some rows, this Clear discards them.
                    ' The retry then starts from an empty holder instead of appending a second
                    ' partial copy.
                    Case UCase("Check")
                        m_recSelectCheck.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                        End If
                    ' m_strWhichRead is not changed between attempts, so each retry clears and
                    ' refills the same holder that the first attempt used.
                    Case UCase("1")
                        m_recSelect1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                        End If
                    Case UCase("ADoc")
                        m_recSelectADoc.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                        End If
                    Case UCase("A")
                        m_recSelectA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                        End If
                    Case UCase("CA")
                        m_recSelectCA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                        End If
                    Case UCase("Count")
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                        End If
                    Case UCase("Count1")
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                        End If
                    Case UCase("DA")
                        m_recSelectDA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                        End If
                    Case UCase("DCD")
                        m_recSelectDCD.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                        End If
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                        End If
                    Case UCase("Doc")
                        m_recSelectDoc.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                        End If
                    Case UCase("LA")
                        m_recSelectLA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                        End If
                    Case UCase("LID")
                        m_recSelectLID.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                        End If
                    Case UCase("MA")
                        m_recSelectMA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                        End If
                    Case UCase("Main")
                        m_recSelectMain.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                        End If
                    Case UCase("MCD")
                        m_recSelectMCD.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                        End If
                    Case UCase("Online")
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                        End If
                    Case UCase("Single")
                        m_recSelectSingle.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                        End If
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                        End If
                    Case UCase("SyncACD")
                        m_recSelectSyncACD.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                        End If
                    Case UCase("SyncID")
                        m_recSelectSyncID.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                        End If
                    Case UCase("SyncLA")
                        m_recSelectSyncLA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                        End If
                    Case UCase("SyncMA")
                        m_recSelectSyncMA.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                        End If
                    Case UCase("SyncMCD")
                        m_recSelectSyncMCD.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                        End If
                    Case UCase("SyncWipe")
                        m_recSelectSyncWipe.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                        End If
                    Case UCase("X")
                        m_recSelectX.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                        End If
                    ' An unlisted name throws no exception here, so a misspelled m_strWhichRead
                    ' gives the same fallback holder on every attempt and never triggers a retry
                    ' by itself.
                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                        End If

                End Select
            Catch exA As Exception
                ' The third attempt waits another two p_shoTimer. A call that fails every time
                ' therefore sleeps four times p_shoTimer before it reports; with 500 that is 2000
                ' ms.
                System.Threading.Thread.Sleep((p_shoTimer * 2))
                ' Both waits sit outside any inner Try. A negative p_shoTimer makes Thread.Sleep
                ' throw ArgumentOutOfRangeException, which leaves the method at once without the
                ' reset of m_strWhichRead. A p_shoTimer of 0 gives Sleep(0), so the retries follow
                ' almost at once.
                Try
                    ' This is the last attempt, and its Select must match the two above. A failure
                    ' here is not retried.
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Check")
                            m_recSelectCheck.Clear()
                            If p_shoNoConnection = 0 Then
                                ' If this Fill succeeds, control passes out of all three Try
                                ' blocks to the reset at the end of the method. Nothing records
                                ' that the two earlier attempts failed.
                                m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                            End If
                        Case UCase("1")
                            m_recSelect1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                            End If
                        Case UCase("ADoc")
                            m_recSelectADoc.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                            End If
                        Case UCase("A")
                            m_recSelectA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                            End If
                        Case UCase("CA")
                            m_recSelectCA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                            End If
                        Case UCase("Count")
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                            End If
                        Case UCase("Count1")
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                            End If
                        Case UCase("DA")
                            m_recSelectDA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                            End If
                        Case UCase("DCD")
                            m_recSelectDCD.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                            End If
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                            End If
                        Case UCase("Doc")
                            m_recSelectDoc.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                            End If
                        Case UCase("LA")
                            m_recSelectLA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                            End If
                        Case UCase("LID")
                            m_recSelectLID.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                            End If
                        Case UCase("MA")
                            m_recSelectMA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                            End If
                        Case UCase("Main")
                            m_recSelectMain.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                            End If
                        Case UCase("MCD")
                            m_recSelectMCD.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                            End If
                        Case UCase("Online")
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                            End If
                        Case UCase("Single")
                            m_recSelectSingle.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                            End If
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                            End If
                        Case UCase("SyncACD")
                            m_recSelectSyncACD.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                            End If
                        Case UCase("SyncID")
                            m_recSelectSyncID.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                            End If
                        Case UCase("SyncLA")
                            m_recSelectSyncLA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                            End If
                        Case UCase("SyncMA")
                            m_recSelectSyncMA.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                            End If
                        Case UCase("SyncMCD")
                            m_recSelectSyncMCD.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                            End If
                        Case UCase("SyncWipe")
                            m_recSelectSyncWipe.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                            End If
                        Case UCase("X")
                            m_recSelectX.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                            End If
                        ' The fallback is the same here as in the first two attempts, so an
                        ' unlisted name is loaded into m_recSelectSync on every attempt.
                        Case Else
                            m_recSelectSync.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                            End If

                    End Select
                Catch exB As Exception
                    ' Only the third failure is shown, and only when p_shoShowError is 1. The
                    ' target stays cleared, so p_shoCloseSyncOther is set: the pass stops at its
                    ' next check of the flag, and the form closes. m_strErrorLine is displayed as
                    ' it stands, since this method does not set it.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exB.Message & "    " & exB.StackTrace & "    " & exB.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                    ' The name is reset here as well as on the normal exit, so a failed call
                    ' leaves no target selected for the next one.
                    m_strWhichRead = ""
                    ' This flag is the only failure signal a caller receives. The exception is not
                    ' rethrown, and when p_shoShowError is not 1 nothing is displayed, so a caller
                    ' that needs to know about the failure has to read the flag after each call.
                    p_shoCloseSyncOther = 1
                    ' Exit Sub skips the reset at the end of the method, which is why the reset of
                    ' m_strWhichRead is repeated inside this Catch.
                    Exit Sub
                End Try
            End Try
        End Try
        ' This runs after a successful load, and also after a load skipped because of
        ' p_shoNoConnection. A later call that does not set m_strWhichRead again falls to Case
        ' Else.
        m_strWhichRead = ""
    End Sub

End Class
