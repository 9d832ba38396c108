' Fills one of the form's record sets with the result of the SQL text in m_strSQL, choosing both
' the target set and the database connection from form fields that the caller sets beforehand. A
' selector string chooses the target set. m_shoWhichOnline and m_strOnlineID choose between the
' default connection and one of five numbered ones, and m_shoReviewsRemarks switches each of these
' to its H companion. The read is tried up to three times with a pause between tries, and an error
' dialog appears only after the third failure and only when p_shoShowError is 1. The selector and
' the H switch are reset after a completed read and after a final failure, but not on the early
' no-connection exit.
Imports System.Data.OleDb
Imports System.Threading


Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters. Its inputs arrive through m_strSQL, m_strWhichRead,
    ''' m_shoReviewsRemarks, m_shoWhichOnline and m_strOnlineID, and the result is left in the
    ''' chosen m_recSelect set, so callers set these fields before the call and read the set
    ''' afterwards.
    ''' </summary>
    Private Sub ReadSyncTo()
        ' Matching ignores case because both sides go through UCase: "syncla", "SyncLA" and
        ' "SYNCLA" all select m_recSelectSyncLA. This first pass empties the target before any
        ' connection work, so even the early exit below leaves it without rows from an earlier
        ' read.
        Select Case UCase(m_strWhichRead)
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
            ' Any selector not listed lands here, including the empty string this method leaves
            ' behind. A caller that does not set m_strWhichRead therefore reads into
            ' m_recSelectSync.
            Case Else
                m_recSelectSync.Clear()
        End Select


        ' With p_shoNoConnection at 1 the method stops after clearing. No adapter is built and
        ' nothing is filled, and m_strWhichRead and m_shoReviewsRemarks keep their values because
        ' the resets at the end are skipped.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Any m_shoWhichOnline other than 6 uses the form's default connection pair. Only the
        ' value 6 routes by m_strOnlineID to one of the numbered databases.
        If m_shoWhichOnline <> 6 Then
            ' A value of 0 picks the plain connection, and any other value, such as 1 or -1, picks
            ' the H connection of the same pair. The same rule repeats in every numbered branch
            ' below.
            If m_shoReviewsRemarks = 0 Then
                ' Only the Closed and Broken states lead to a call to GetConnection; a connection
                ' in any other state is used as it is. Or evaluates both sides, and each side only
                ' reads State.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If

                ' A new adapter is built on every call from the current m_strSQL, so a changed
                ' query takes effect without other setup. Fill below uses whichever adapter this
                ' block stored.
                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_Connection)
            Else
                ' Mirrors the check above for the H connection, which goes through GetConnectionH
                ' instead.
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    Call GetConnectionH()
                End If

                ' Stored in the same field as the plain adapter, so the Fill code below does not
                ' need to know which connection was chosen.
                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
            End If
        Else
            ' m_strOnlineID is compared with p_strOnlineID entries 1 to 5 in order, and the first
            ' equal entry wins. When no entry matches, no adapter is built here and
            ' m_daDataAdapterSyncTo still holds whatever it held before this call.
            Select Case m_strOnlineID
                ' Entry 1 maps to the DB1 pair. Entries 2 to 5 follow the same pattern with DB2 to
                ' DB5, and each pair has its own Get call for a closed or broken connection.
                Case p_strOnlineID(1)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                    Else
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            Call GetConnectionDB1H()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
                    End If
                Case p_strOnlineID(2)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                    Else
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            Call GetConnectionDB2H()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
                    End If
                Case p_strOnlineID(3)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                    Else
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            Call GetConnectionDB3H()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
                    End If
                Case p_strOnlineID(4)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                    Else
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            Call GetConnectionDB4H()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
                    End If
                Case p_strOnlineID(5)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                    Else
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            Call GetConnectionDB5H()
                        End If

                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
                    End If
            End Select
        End If

        ' Up to three attempts are made: this one and two nested retries in the Catch blocks, with
        ' a pause before each retry. Any exception type counts as a failure and leads to the next
        ' attempt.
        Try
            Select Case UCase(m_strWhichRead)
                ' Fill appends to rows already present, so clearing first keeps only one load. For
                ' example, a query returning 4 rows into a set still holding 4 would leave 8 when
                ' no primary key merges them.
                Case UCase("1")
                    m_recSelect1.Clear()
                    ' p_shoNoConnection cannot be 1 at this point, but Fill still runs only when
                    ' it is exactly 0. Any other value, such as 2, leaves the set cleared and
                    ' empty and then reaches the normal resets at the end.
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelect1)
                Case UCase("ADoc")
                    m_recSelectADoc.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectADoc)
                Case UCase("A")
                    m_recSelectA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
                Case UCase("CA")
                    m_recSelectCA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCA)
                Case UCase("Count")
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
                Case UCase("Count1")
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
                Case UCase("DA")
                    m_recSelectDA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDA)
                Case UCase("DCD")
                    m_recSelectDCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDCD)
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                Case UCase("Doc")
                    m_recSelectDoc.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDoc)
                Case UCase("LA")
                    m_recSelectLA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLA)
                Case UCase("LID")
                    m_recSelectLID.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLID)
                Case UCase("MA")
                    m_recSelectMA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMA)
                Case UCase("Main")
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
                Case UCase("MCD")
                    m_recSelectMCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMCD)
                Case UCase("Online")
                    m_recSelectOnline.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
                Case UCase("Single")
                    m_recSelectSingle.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSingle)
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                Case UCase("SyncACD")
                    m_recSelectSyncACD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
                Case UCase("SyncID")
                    m_recSelectSyncID.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncID)
                Case UCase("SyncLA")
                    m_recSelectSyncLA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncLA)
                Case UCase("SyncMA")
                    m_recSelectSyncMA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMA)
                Case UCase("SyncMCD")
                    m_recSelectSyncMCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMCD)
                Case UCase("SyncWipe")
                    m_recSelectSyncWipe.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncWipe)
                Case UCase("X")
                    m_recSelectX.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
                ' The fallback target is the same one cleared by the first pass, so the clear and
                ' the fill land on the same set.
                Case Else
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer. With p_shoTimer
            ' at 500 the wait is 1000 ms, and three failed attempts spend 2000 ms sleeping in
            ' total. The calling thread is blocked for the whole pause.
            Thread.Sleep(p_shoTimer * 2)
            ' The second attempt reuses the adapter, SQL text and connection object set up before
            ' the first attempt; nothing is rebuilt between tries.
            Try
                ' The selector routing is repeated in full because each attempt sits in its own
                ' Try block. A new selector added to one Select Case has to be added to all four
                ' so that clear and fill stay aligned.
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelect1)
                    Case UCase("ADoc")
                        m_recSelectADoc.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectADoc)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
                    Case UCase("CA")
                        m_recSelectCA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCA)
                    Case UCase("Count")
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
                    Case UCase("Count1")
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
                    Case UCase("DA")
                        m_recSelectDA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDA)
                    Case UCase("DCD")
                        m_recSelectDCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDCD)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                    Case UCase("Doc")
                        m_recSelectDoc.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDoc)
                    Case UCase("LA")
                        m_recSelectLA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLA)
                    Case UCase("LID")
                        m_recSelectLID.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLID)
                    Case UCase("MA")
                        m_recSelectMA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMA)
                    Case UCase("Main")
                        m_recSelectMain.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
                    Case UCase("MCD")
                        m_recSelectMCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMCD)
                    Case UCase("Online")
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
                    Case UCase("Single")
                        m_recSelectSingle.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSingle)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                    Case UCase("SyncACD")
                        m_recSelectSyncACD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
                    Case UCase("SyncID")
                        m_recSelectSyncID.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncID)
                    Case UCase("SyncLA")
                        m_recSelectSyncLA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncLA)
                    Case UCase("SyncMA")
                        m_recSelectSyncMA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMA)
                    Case UCase("SyncMCD")
                        m_recSelectSyncMCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMCD)
                    Case UCase("SyncWipe")
                        m_recSelectSyncWipe.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncWipe)
                    Case UCase("X")
                        m_recSelectX.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
                End Select
            Catch exx As Exception
                ' The same pause again before the last attempt.
                Thread.Sleep(p_shoTimer * 2)
                ' This is the third and final attempt, and its failure is the only one that can
                ' reach the user.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelect1)
                        Case UCase("ADoc")
                            m_recSelectADoc.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectADoc)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
                        Case UCase("CA")
                            m_recSelectCA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCA)
                        Case UCase("Count")
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
                        Case UCase("Count1")
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
                        Case UCase("DA")
                            m_recSelectDA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDA)
                        Case UCase("DCD")
                            m_recSelectDCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDCD)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                        Case UCase("Doc")
                            m_recSelectDoc.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectDoc)
                        Case UCase("LA")
                            m_recSelectLA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLA)
                        Case UCase("LID")
                            m_recSelectLID.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectLID)
                        Case UCase("MA")
                            m_recSelectMA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMA)
                        Case UCase("Main")
                            m_recSelectMain.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
                        Case UCase("MCD")
                            m_recSelectMCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMCD)
                        Case UCase("Online")
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
                        Case UCase("Single")
                            m_recSelectSingle.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSingle)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
                        Case UCase("SyncACD")
                            m_recSelectSyncACD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
                        Case UCase("SyncID")
                            m_recSelectSyncID.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncID)
                        Case UCase("SyncLA")
                            m_recSelectSyncLA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncLA)
                        Case UCase("SyncMA")
                            m_recSelectSyncMA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMA)
                        Case UCase("SyncMCD")
                            m_recSelectSyncMCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncMCD)
                        Case UCase("SyncWipe")
                            m_recSelectSyncWipe.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncWipe)
                        Case UCase("X")
                            m_recSelectX.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
                        Case Else
                            m_recSelectSync.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
                    End Select
                Catch exxx As Exception
                    ' Shown only when p_shoShowError is 1; otherwise the failure is silent, and
                    ' the caller gets no exception and must judge the outcome from the target set.
                    ' The message carries m_strErrorLine as it stands at the time of the call, the
                    ' Err number set by the Catch, the exception text, stack trace and source, and
                    ' the SQL that failed.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)

                    ' The same resets as at the normal end are made before leaving, so a failed
                    ' read also leaves the selector empty and the plain connection chosen for the
                    ' next call.
                    m_strWhichRead = ""
                    m_shoReviewsRemarks = 0
                    ' Leaves here so that the trailing resets, which would only repeat the two
                    ' lines above, are skipped.
                    Exit Sub
                End Try
            End Try
        End Try

        ' Clearing the selector sends the next call to m_recSelectSync unless the caller sets it
        ' again. This runs after a successful read and also after a fill skipped because
        ' p_shoNoConnection is neither 0 nor 1.
        m_strWhichRead = ""
        ' Returning m_shoReviewsRemarks to 0 makes the H connection a choice for one call only, so
        ' each read that needs it must set the flag again.
        m_shoReviewsRemarks = 0


    End Sub


End Class
