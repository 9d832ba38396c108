' Loads the rows of one SQL query into one of the form's many cached result tables, picked by a
' string selector, from one of six connection pairs, each pair made of a plain connection and an H
' connection. Callers drive it only through form fields. They set m_strSQL, m_strWhichRead,
' m_shoWhichOnline and m_shoReviewsRemarks, call ReadSyncFrom, and then read the chosen
' m_recSelect field. The shared field m_daDataAdapterSyncFrom is rebuilt whenever a call gets past
' the no-connection exit with m_shoWhichOnline from 1 to 6. The p_sho fields turn off database
' access, set the pause between attempts, allow the error message and report a final failure back
' to the caller.
Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the table named by m_strWhichRead, points an adapter at one of the connections and
    ''' fills that table from m_strSQL. The fill gets up to three attempts, with a pause of
    ''' p_shoTimer * 2 milliseconds after each failed attempt. m_strWhichRead and
    ''' m_shoReviewsRemarks go back to "" and 0 after a fill, or after the final failure, so each
    ''' caller has to set them again before the next call.
    ''' </summary>
    Private Sub ReadSyncFrom()
        ' The table is emptied first, outside any Try, so it is empty even when the method leaves
        ' early below or the connection step throws. Both sides go through UCase, so the names
        ' match without regard to case.
        Select Case UCase(m_strWhichRead)
            ' Cases are compared for exact equality after upper-casing, not by prefix. So
            ' m_strWhichRead = "count1" becomes "COUNT1" and matches only the Count1 case, never
            ' Count, while "Count 1" with a space matches no case and falls through to Case Else
            ' and m_recSelectSync.
            Case UCase("Check")
                m_recSelectCheck.Clear()
            ' Digits have no case, so UCase leaves "1" unchanged, and only the exact one-character
            ' string "1" reaches m_recSelect1. A value such as "01" or " 1" matches nothing and
            ' clears m_recSelectSync instead.
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("ADoc")
                m_recSelectADoc.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("CA")
                m_recSelectCA.Clear()
            Case UCase("Count")
                m_recSelectCount.Clear()
            Case UCase("Count1")
                m_recSelectCount1.Clear()
            Case UCase("DA")
                m_recSelectDA.Clear()
            Case UCase("DCD")
                m_recSelectDCD.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("Doc")
                m_recSelectDoc.Clear()
            Case UCase("LA")
                m_recSelectLA.Clear()
            Case UCase("LID")
                m_recSelectLID.Clear()
            Case UCase("MA")
                m_recSelectMA.Clear()
            Case UCase("Main")
                m_recSelectMain.Clear()
            Case UCase("MCD")
                m_recSelectMCD.Clear()
            Case UCase("Online")
                m_recSelectOnline.Clear()
            Case UCase("Single")
                m_recSelectSingle.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            ' Each Sync-prefixed selector has its own table, apart from m_recSelectSync, which has
            ' no named case and is reached only through Case Else. A selector of "Sync" on its own
            ' therefore ends up in m_recSelectSync, and so does any misspelled selector.
            Case UCase("SyncACD")
                m_recSelectSyncACD.Clear()
            Case UCase("SyncID")
                m_recSelectSyncID.Clear()
            Case UCase("SyncLA")
                m_recSelectSyncLA.Clear()
            Case UCase("SyncMA")
                m_recSelectSyncMA.Clear()
            Case UCase("SyncMCD")
                m_recSelectSyncMCD.Clear()
            Case UCase("SyncWipe")
                m_recSelectSyncWipe.Clear()
            Case UCase("X")
                m_recSelectX.Clear()
            ' An empty or unrecognised m_strWhichRead lands here and uses m_recSelectSync, so that
            ' table is the default target.
            Case Else
                m_recSelectSync.Clear()
        End Select
        ' When p_shoNoConnection is 1, the table stays empty and no connection is touched. This
        ' exit leaves m_strWhichRead and m_shoReviewsRemarks as they were, unlike the two exits
        ' further down.
        If p_shoNoConnection = 1 Then
            ' In this mode m_shoWhichOnline is never read and m_daDataAdapterSyncFrom keeps
            ' whatever adapter an earlier call built. The caller only sees the cleared table.
            Exit Sub
        End If
        ' Only values 1 to 6 of m_shoWhichOnline build a new adapter here. The connection and
        ' adapter setup sits outside the Try blocks, so an exception thrown while reconnecting
        ' reaches the caller at once, without the retries or the error message.
        Select Case m_shoWhichOnline
            ' A value outside 1 to 6, for example 0 or 7, matches no case and builds no adapter.
            ' The Fill calls below then use the adapter left in m_daDataAdapterSyncFrom by an
            ' earlier call, with that call's SQL text and connection rather than the current
            ' m_strSQL.
            Case 1
                ' A value of 0 picks the online connection and any other value picks the matching
                ' H connection. The same pattern repeats for every m_shoWhichOnline value.
                If m_shoReviewsRemarks = 0 Then
                    ' Only the Closed and Broken states lead to a reconnect. Any other state, such
                    ' as Open, reuses the connection as it is.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                       m_ConnectionDB1.State = ConnectionState.Broken Then
                        ' The adapter below reads m_ConnectionDB1 only after this call returns. If
                        ' GetConnectionDB1 assigns a new connection object to the field, the
                        ' adapter is built on that new object and not on the broken one.
                        GetConnectionDB1()
                    End If
                    ' A new adapter is built on every call, so it always carries the m_strSQL set
                    ' for this call. Fill opens a closed connection for the read and closes it
                    ' again afterwards, but it leaves an open one open.
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Else
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or
                       m_ConnectionDB1H.State = ConnectionState.Broken Then
                        GetConnectionDB1H()
                    End If
                    ' The H adapter holds m_ConnectionDB1H, so all three fill attempts below run
                    ' on the H connection. Nothing in the retry path switches to the other member
                    ' of the pair.
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
                End If

            ' For example, m_shoWhichOnline = 2 and m_shoReviewsRemarks = 0 with m_ConnectionDB2
            ' in the Closed state first calls GetConnectionDB2 and then builds the adapter on
            ' m_ConnectionDB2 with the current m_strSQL.
            Case 2
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                       m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Else
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or
                       m_ConnectionDB2H.State = ConnectionState.Broken Then
                        GetConnectionDB2H()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
                End If

            ' Cases 1 to 6 differ only in the connection fields and the GetConnection methods they
            ' name. A change to the reconnect test or to how the adapter is built has to be made
            ' in all twelve branches, plain and H, to keep the pairs behaving alike.
            Case 3
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                       m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Else
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or
                       m_ConnectionDB3H.State = ConnectionState.Broken Then
                        GetConnectionDB3H()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
                End If

            ' The State test reads the field directly, so if a connection field is Nothing, the
            ' State access throws NullReferenceException here. That happens outside the Try
            ' blocks, after the target table was already cleared.
            Case 4
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                       m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Else
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or
                       m_ConnectionDB4H.State = ConnectionState.Broken Then
                        GetConnectionDB4H()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
                End If

            ' ConnectionState is compared with = against Closed and Broken. A connection that
            ' reports Connecting, Executing or Fetching matches neither value and goes to the
            ' adapter as it is, without a reconnect.
            Case 5
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                       m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                Else
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or
                       m_ConnectionDB5H.State = ConnectionState.Broken Then
                        GetConnectionDB5H()
                    End If
                    m_daDataAdapterSyncFrom = _
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
                End If
            ' Value 6 uses m_Connection and m_ConnectionH, which have no number in their names, in
            ' the same way as the numbered pairs above.
            Case 6
                If m_shoReviewsRemarks = 0 Then
                    If m_Connection.State = ConnectionState.Closed Or
                      m_Connection.State = ConnectionState.Broken Then
                        ' If GetConnection throws, the exception leaves ReadSyncFrom here. The
                        ' target table is already cleared, but m_strWhichRead and
                        ' m_shoReviewsRemarks have not been reset yet, so a later call without new
                        ' settings reuses the same selectors.
                        GetConnection()
                    End If
                    m_daDataAdapterSyncFrom =
                        New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
                Else
                    If m_ConnectionH.State = ConnectionState.Closed Or
                      m_ConnectionH.State = ConnectionState.Broken Then
                        GetConnectionH()
                    End If
                    m_daDataAdapterSyncFrom =
                        New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionH)
                End If
        End Select

        ' This is the first of three attempts. Each attempt empties the table again before it
        ' fills, because Fill adds rows to whatever is already there. Without the Clear, rows from
        ' a failed partial attempt would pile up under the rows of the next one.
        Try
            ' The selector is upper-cased and matched again here, so this list sends the fill to
            ' the same table the first list cleared. This holds because nothing between the two
            ' lists changes m_strWhichRead.
            Select Case UCase(m_strWhichRead)
                Case UCase("Check")
                    ' Clear removes rows but not column definitions. Columns from an earlier query
                    ' into this table stay, and Fill adds any columns of the new query that are
                    ' missing, so a table reused for different queries can carry columns from
                    ' both.
                    m_recSelectCheck.Clear()
                    ' Fill runs only when p_shoNoConnection is exactly 0. A value other than 0 or
                    ' 1 gets past the early exit and builds the adapter, yet leaves the table
                    ' empty.
                    If p_shoNoConnection = 0 Then
                        ' The row count that Fill returns is not kept. Success is judged only by
                        ' the absence of an exception, so a query that returns zero rows counts as
                        ' a success: it leaves the table empty and the selectors are reset at the
                        ' end.
                        m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                    End If
                Case UCase("1")
                    m_recSelect1.Clear()
                    If p_shoNoConnection = 0 Then
                        ' Fill runs the command built from m_strSQL when the adapter was created.
                        ' Changing m_strSQL after that point, even between the retries, does not
                        ' change the query being run.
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
                        ' An error caused by the SQL text itself, such as an empty m_strSQL or a
                        ' misspelled column, comes back the same way on each attempt. For such
                        ' input the retries only add the two pauses before the failure path.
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
                Case Else
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then
                        ' An unmatched selector fills m_recSelectSync. That is the same table the
                        ' Case Else at the top cleared, so the default target stays consistent
                        ' across all four selector lists.
                        m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                    End If
            End Select
        Catch ex As Exception
            ' The first attempt failed, so the thread pauses before trying again. For example, a
            ' p_shoTimer of 500 gives Thread.Sleep(1000), one second. Sleep blocks the calling
            ' thread, which on this form is the thread that draws the window, so the window does
            ' not respond during the pause.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' This is the second attempt. It uses the same adapter and connection, and the
            ' connection state is not checked again between attempts.
            Try
                ' The exception from the first attempt is not examined, so a timeout and a SQL
                ' error lead alike to the same pause and retry. A p_shoTimer of 0 gives Sleep(0),
                ' which only yields the thread, so this attempt follows almost at once. A negative
                ' p_shoTimer makes Sleep throw ArgumentOutOfRangeException inside the Catch, and
                ' that exception leaves the method without any further attempt or message.
                Select Case UCase(m_strWhichRead)
                    Case UCase("Check")
                        m_recSelectCheck.Clear()
                        If p_shoNoConnection = 0 Then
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
                            ' As in the first attempt, this Clear removes any rows the failed
                            ' attempt added before it threw, so the row count after a successful
                            ' retry matches a single clean fill.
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
                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then
                            ' The second attempt uses the same default-table branch. An unmatched
                            ' selector fills m_recSelectSync on every attempt.
                            m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                        End If
                End Select
            Catch ex1 As Exception
                ' The pause before the third and last attempt is the same length as the first, so
                ' the two pauses add up to p_shoTimer * 4 milliseconds in total.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                ' This is the third and last attempt. An exception here is not passed up, so the
                ' caller always gets control back normally.
                Try
                    ' With p_shoTimer = 500, this third attempt starts at least two seconds after
                    ' the first attempt failed: two pauses of one second each, plus however long
                    ' the second attempt ran before it threw.
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Check")
                            m_recSelectCheck.Clear()
                            If p_shoNoConnection = 0 Then
                                ' All four Select Case lists on m_strWhichRead repeat the same
                                ' selectors: the clearing list at the top and the three fill
                                ' lists. A new selector has to be added to all four, or the lists
                                ' that miss it will clear or fill m_recSelectSync instead.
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
                                ' Only an exception from this last attempt reaches the innermost
                                ' Catch. It is the only place in the method that reads
                                ' p_shoShowError or sets p_shoCloseSyncRI2.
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
                        Case Else
                            m_recSelectSync.Clear()
                            If p_shoNoConnection = 0 Then
                                ' On this path, as on the others, m_recSelectSync is both the
                                ' default target and the table a failed read leaves cleared.
                                m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                            End If
                    End Select
                Catch Dex As Exception
                    ' When p_shoShowError is not 1, a final failure shows no message. The table
                    ' stays cleared, so p_shoCloseSyncRI2 is set: SyncRI then stops before it
                    ' deletes the queue rows, and the form closes.
                    If p_shoShowError = 1 Then
                        ' The message joins m_strErrorLine, the error number, the message, the
                        ' stack trace, the source and the full m_strSQL text. Style 16 shows the
                        ' critical icon.
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & Dex.Message & "    " & Dex.StackTrace & "    " & Dex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncsupport.example.", 16)
                    End If
                    ' The selectors are reset on the failure path too, so the next call falls back
                    ' to m_recSelectSync and the online connection unless the caller sets them
                    ' again.
                    m_strWhichRead = ""
                    ' After this reset the next call uses the plain connection of whichever pair
                    ' m_shoWhichOnline names. m_shoWhichOnline itself is never reset, so the pair
                    ' choice carries over from call to call.
                    m_shoReviewsRemarks = 0
                    ' The method only ever sets this flag to 1 and never sets it back to 0, even
                    ' after a later successful read. A caller that checks it has to clear it
                    ' itself.
                    p_shoCloseSyncRI2 = 1
                    ' Exit Sub skips the reset after the End Try blocks, which is why the two
                    ' selector resets are repeated just above it.
                    Exit Sub
                End Try
            End Try
        End Try
        ' This is the reset after a successful fill. It mirrors the one on the failure path, so
        ' both ways out leave the same defaults behind.
        m_strWhichRead = ""
        ' This reset also runs when p_shoNoConnection is neither 0 nor 1, for example 2. In that
        ' case no Fill ran and the table is empty, yet the selectors are reset as after a
        ' successful read and p_shoCloseSyncRI2 is left unchanged.
        m_shoReviewsRemarks = 0
    End Sub

End Class
