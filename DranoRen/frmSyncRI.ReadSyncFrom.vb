' Runs the SQL text in m_strSQL through an OleDb data adapter and loads the rows into one of the
' form's result tables. The caller first sets m_strSQL, m_strWhichRead (which table to fill),
' m_shoWhichOnline (which database connection) and m_shoReviewsRemarks (plain or H connection),
' then calls ReadSyncFrom. The method clears the chosen table, makes sure the chosen connection is
' usable, builds a new adapter on it, and fills the table, trying up to three times with a pause
' before each retry. A normal return resets m_strWhichRead and m_shoReviewsRemarks, so every read
' has to set them again. After a third failure the method sets p_shoCloseSyncRI and returns
' instead of throwing.
Imports System.Data.SqlClient

Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets its result as a side effect: the table picked by m_strWhichRead holds the query's rows
    ''' afterwards, and the other tables are left as they were, because only the matching table is
    ''' cleared and filled.
    ''' </summary>
    Private Sub ReadSyncFrom()

        ' Both sides go through UCase, so the match ignores case; "main", "Main" and "MAIN" all
        ' pick m_recSelectMain. Any code not listed, including an empty string, falls to Case Else
        ' and uses m_recSelectSync. The table is cleared here, before any connection check, so the
        ' caller never finds the previous call's rows in it, even when no read happens.
        Select Case UCase(m_strWhichRead)
            Case UCase("A")
                m_recSelectA.Clear()

            Case UCase("SyncACD")
                m_recSelectSyncACD.Clear()

            Case UCase("C")
                m_recSelectSyncC.Clear()

            Case UCase("Count")
                m_recSelectCount.Clear()

            Case UCase("Count1")
                m_recSelectCount1.Clear()

            Case UCase("CP")
                m_recSelectSyncCP.Clear()

            Case UCase("D")
                m_recSelectSyncD.Clear()

            Case UCase("DI")
                m_recSelectSyncDI.Clear()

            Case UCase("EX")
                m_recSelectSyncEX.Clear()

            Case UCase("GARN")
                m_recSelectSyncGarn.Clear()

            Case UCase("J")
                m_recSelectSyncJ.Clear()

            Case UCase("Main")
                m_recSelectMain.Clear()

            Case UCase("NSL")
                m_recSelectSyncNSL.Clear()

            Case UCase("Online")
                m_recSelectOnline.Clear()

            Case UCase("P1")
                m_recSelectSyncP1.Clear()

            Case UCase("P2")
                m_recSelectSyncP2.Clear()

            Case UCase("POE")
                m_recSelectSyncPOE.Clear()

            Case UCase("W")
                m_recSelectW.Clear()

            Case UCase("X")
                m_recSelectX.Clear()

            Case Else
                m_recSelectSync.Clear()
        End Select

        ' With p_shoNoConnection = 1 the call ends with the target table empty and no query run.
        ' This exit comes before the reset at the end, so m_strWhichRead and m_shoReviewsRemarks
        ' keep the values the caller set.
        If p_shoNoConnection = 1 Then Exit Sub

        ' m_shoWhichOnline 1 to 5 pick m_ConnectionDB1 to m_ConnectionDB5, and 6 picks
        ' m_Connection. Any other value matches no case, so no new adapter is built, and the Fill
        ' below uses the adapter left in m_daDataAdapterSyncFrom by an earlier call, with that
        ' call's SQL and connection.
        Select Case m_shoWhichOnline

            Case 1
                ' m_shoReviewsRemarks = 0 picks the plain connection, and any other value picks
                ' the matching H connection. The same rule is repeated in every case below.
                If m_shoReviewsRemarks = 0 Then
                    ' The Get routine runs only when the connection is Closed or Broken. An Open
                    ' or busy connection is reused as it is. Because this is Or and not OrElse,
                    ' both State reads always run, which is harmless here.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    ' A new adapter is built on every call from the current m_strSQL, so m_strSQL
                    ' must be set before the call. When Fill finds the connection closed, it opens
                    ' the connection and closes it again afterwards. When the connection is
                    ' already open, Fill leaves it open.
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Else
                    ' The H branch checks and builds on m_ConnectionDB1H and GetConnectionDB1H, in
                    ' the same way as the plain branch above.
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
                End If

            Case 2
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Else
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
                End If

            Case 3
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Else
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
                End If

            Case 4
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Else
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
                End If

            Case 5
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                Else
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
                End If

            Case 6
                If m_shoReviewsRemarks = 0 Then
                    ' Case 6 follows the same pattern as cases 1 to 5, but uses m_Connection and
                    ' m_ConnectionH with GetConnection and GetConnectionH.
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
                Else
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
                    m_daDataAdapterSyncFrom = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionH)
                End If

        End Select

        ' The same Clear-and-Fill block runs up to three times with the same adapter and SQL. A
        ' retry first closes a Broken connection, which Fill then opens again. A code added here
        ' has to be added to all four Select Case blocks, or it falls to Case Else in the ones
        ' that lack it.
        Try
            ' SyncACD sits in a different position here than in the first Select, but that has no
            ' effect, because each code is distinct and matches by value. Each case clears its
            ' table again before Fill, because Fill adds rows to a table that already has some.
            Select Case UCase(m_strWhichRead)
                Case UCase("A")
                    m_recSelectA.Clear()
                    ' Earlier a value of 1 already returned, so this test only matters for other
                    ' values. For example, p_shoNoConnection = 2 passes the early exit but fails
                    ' this test, so the table ends up cleared, no query runs, and the method still
                    ' returns normally with the fields reset.
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)

                Case UCase("C")
                    m_recSelectSyncC.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncC)

                Case UCase("Count")
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)

                Case UCase("Count1")
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)

                Case UCase("CP")
                    m_recSelectSyncCP.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncCP)

                Case UCase("D")
                    m_recSelectSyncD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncD)

                Case UCase("DI")
                    m_recSelectSyncDI.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncDI)

                Case UCase("EX")
                    m_recSelectSyncEX.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncEX)

                Case UCase("GARN")
                    m_recSelectSyncGarn.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncGarn)

                Case UCase("J")
                    m_recSelectSyncJ.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncJ)

                Case UCase("Main")
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)

                Case UCase("NSL")
                    m_recSelectSyncNSL.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncNSL)

                Case UCase("Online")
                    m_recSelectOnline.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)

                Case UCase("P1")
                    m_recSelectSyncP1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP1)

                Case UCase("P2")
                    m_recSelectSyncP2.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP2)

                Case UCase("SyncACD")
                    m_recSelectSyncACD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)

                Case UCase("POE")
                    m_recSelectSyncPOE.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncPOE)

                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)

                Case UCase("X")
                    m_recSelectX.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)

                Case Else
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)

            End Select
        Catch Ex As Exception
            ' DoEvents lets the form handle waiting messages, such as repaints, before the thread
            ' blocks. Sleep takes milliseconds, so p_shoTimer = 500 gives a 1000 ms wait before
            ' the second attempt. A negative product makes Sleep throw, and because this line sits
            ' outside the inner Try, that exception would leave the method.
            Application.DoEvents()
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Fill opens a connection only when it is Closed. A Broken connection has to be
                ' closed first so that Fill can open it again. A connection still Open after the
                ' failure is used as it is.
                If m_daDataAdapterSyncFrom.SelectCommand.Connection.State = ConnectionState.Broken Then m_daDataAdapterSyncFrom.SelectCommand.Connection.Close()
                ' The second attempt uses the same adapter, SQL and connection. Only the
                ' connection state may have changed. The Clear in each case drops any rows the
                ' failed Fill loaded before it threw.
                Select Case UCase(m_strWhichRead)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)

                    Case UCase("C")
                        m_recSelectSyncC.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncC)

                    Case UCase("Count")
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)

                    Case UCase("Count1")
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)

                    Case UCase("CP")
                        m_recSelectSyncCP.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncCP)

                    Case UCase("D")
                        m_recSelectSyncD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncD)

                    Case UCase("DI")
                        m_recSelectSyncDI.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncDI)

                    Case UCase("EX")
                        m_recSelectSyncEX.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncEX)

                    Case UCase("GARN")
                        m_recSelectSyncGarn.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncGarn)

                    Case UCase("J")
                        m_recSelectSyncJ.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncJ)

                    Case UCase("Main")
                        m_recSelectMain.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)

                    Case UCase("NSL")
                        m_recSelectSyncNSL.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncNSL)

                    Case UCase("Online")
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)

                    Case UCase("P1")
                        m_recSelectSyncP1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP1)

                    Case UCase("P2")
                        m_recSelectSyncP2.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP2)

                    Case UCase("SyncACD")
                        m_recSelectSyncACD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)

                    Case UCase("POE")
                        m_recSelectSyncPOE.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncPOE)

                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)

                    Case UCase("X")
                        m_recSelectX.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)

                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)

                End Select
            Catch ex2 As Exception
                ' The wait before the third attempt is the same length as before, but there is no
                ' DoEvents call, so the form does not repaint during it.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    ' This is the same Broken-state check as before the second attempt. It is
                    ' needed again because the second failure may have left the connection Broken.
                    If m_daDataAdapterSyncFrom.SelectCommand.Connection.State = ConnectionState.Broken Then m_daDataAdapterSyncFrom.SelectCommand.Connection.Close()
                    ' This is the third and last attempt. Its failure is handled below, and no
                    ' further retry follows.
                    Select Case UCase(m_strWhichRead)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)

                        Case UCase("C")
                            m_recSelectSyncC.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncC)

                        Case UCase("Count")
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)

                        Case UCase("Count1")
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)

                        Case UCase("CP")
                            m_recSelectSyncCP.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncCP)

                        Case UCase("D")
                            m_recSelectSyncD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncD)

                        Case UCase("DI")
                            m_recSelectSyncDI.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncDI)

                        Case UCase("EX")
                            m_recSelectSyncEX.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncEX)

                        Case UCase("GARN")
                            m_recSelectSyncGarn.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncGarn)

                        Case UCase("J")
                            m_recSelectSyncJ.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncJ)

                        Case UCase("Main")
                            m_recSelectMain.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)

                        Case UCase("NSL")
                            m_recSelectSyncNSL.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncNSL)

                        Case UCase("Online")
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)

                        Case UCase("P1")
                            m_recSelectSyncP1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP1)

                        Case UCase("P2")
                            m_recSelectSyncP2.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncP2)

                        Case UCase("SyncACD")
                            m_recSelectSyncACD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)

                        Case UCase("POE")
                            m_recSelectSyncPOE.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncPOE)

                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)

                        Case UCase("X")
                            m_recSelectX.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)

                        Case Else
                            m_recSelectSync.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)

                    End Select
                Catch ex3 As Exception
                    ' InStr returns 0 when the upper-cased message does not contain "DEADLOCK".
                    ' The dialog shows m_strErrorLine as last set, the Err number, the exception's
                    ' message, stack trace and source, and the failing SQL text. MsgBox is modal,
                    ' so the method waits here until the user dismisses it.
                    If p_shoShowError = 1 Then
                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@vendor.example.", vbCritical, Nothing)
                    End If
                    ' After the third failure no exception leaves this method, and no message
                    ' appears for deadlocks or when p_shoShowError is not 1. The table is left
                    ' cleared, or holding only what the last attempt read, so p_shoCloseSyncRI is
                    ' set: SyncRI then stops before it deletes the queue row, and the form closes.
                    m_strWhichRead = ""
                    m_shoReviewsRemarks = 0
                    p_shoCloseSyncRI = 1
                    Exit Sub
                End Try
            End Try
        End Try

        ' After a successful read the target code and the connection choice go back to their
        ' defaults. A following read that forgets to set m_strWhichRead lands in m_recSelectSync
        ' through Case Else. The H connection is used only for the single call that set
        ' m_shoReviewsRemarks to a nonzero value.
        m_strWhichRead = ""
        m_shoReviewsRemarks = 0

    End Sub


End Class
