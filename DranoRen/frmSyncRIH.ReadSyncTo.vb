' Runs the SQL text held in m_strSQL against one of several OLE DB connections and loads the rows
' into one of a set of form-level result containers, picked by the key in m_strWhichRead. The
' connection is chosen from m_shoWhichOnline, m_strOnlineID and m_shoReviewsRemarks. It is
' reopened through its matching GetConnection routine when closed or broken, then wrapped in a new
' adapter stored in m_daDataAdapterSyncTo. A failed fill is retried twice after a pause, and a
' third failure is swallowed, optionally shown in a message box. Callers set the SQL, the key and
' the connection selectors before each call and read the chosen container afterwards, because a
' completed call resets the key and m_shoReviewsRemarks.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb
Imports System
Imports System.Threading

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments, so every input is a form field: m_strWhichRead picks the target,
    ''' m_strSQL the query, m_shoWhichOnline with m_strOnlineID the database, and
    ''' m_shoReviewsRemarks whether the H connection is used. Results come back only through the
    ''' chosen m_recSelect container. A caller that finds no rows cannot tell a failed read from an
    ''' empty one unless p_shoShowError is 1.
    ''' </summary>
    Private Sub ReadSyncTo()

        ' Empties the target before anything else, so the caller finds no rows left from a
        ' previous call even when the early exit below skips the read. Both sides go through
        ' UCase, so the match ignores case: "synCLA" selects m_recSelectSyncLA. Labels are tested
        ' top to bottom and the first match wins.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("ADoc") : m_recSelectADoc.Clear()
            Case UCase("A") : m_recSelectA.Clear()
            Case UCase("CA") : m_recSelectCA.Clear()
            Case UCase("Count") : m_recSelectCount.Clear()
            Case UCase("Count1") : m_recSelectCount1.Clear()
            Case UCase("DA") : m_recSelectDA.Clear()
            Case UCase("DCD") : m_recSelectDCD.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("Doc") : m_recSelectDoc.Clear()
            Case UCase("LA") : m_recSelectLA.Clear()
            Case UCase("LID") : m_recSelectLID.Clear()
            Case UCase("MA") : m_recSelectMA.Clear()
            Case UCase("Main") : m_recSelectMain.Clear()
            Case UCase("MCD") : m_recSelectMCD.Clear()
            Case UCase("Online") : m_recSelectOnline.Clear()
            Case UCase("Single") : m_recSelectSingle.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("SyncACD") : m_recSelectSyncACD.Clear()
            Case UCase("SyncID") : m_recSelectSyncID.Clear()
            Case UCase("SyncLA") : m_recSelectSyncLA.Clear()
            Case UCase("SyncMA") : m_recSelectSyncMA.Clear()
            Case UCase("SyncMCD") : m_recSelectSyncMCD.Clear()
            Case UCase("SyncWipe") : m_recSelectSyncWipe.Clear()
            Case UCase("X") : m_recSelectX.Clear()

            ' Case Else makes m_recSelectSync the default, so a key not listed still runs the
            ' query but lands its rows there instead of raising an error.
            Case Else : m_recSelectSync.Clear()
        End Select


        ' At 1 the method returns right after clearing, without building an adapter. It also skips
        ' the resets at the end, so m_strWhichRead and m_shoReviewsRemarks keep the caller's
        ' values into the next call. Any value other than 0 or 1 passes this test but still blocks
        ' every Fill below, since each Fill requires exactly 0.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Any value other than 6 reads through the main pair of connections; 6 switches to the
        ' numbered set chosen by m_strOnlineID.
        If m_shoWhichOnline <> 6 Then                                   '   Closed Archived eDB's 
            ' Zero picks the plain connection and any other value the H one. The flag is cleared
            ' at the end of every completed call, so it applies to a single read.
            If m_shoReviewsRemarks = 0 Then
                ' The connection is rebuilt only when Closed or Broken; any other state is reused
                ' as it stands. A new adapter is made on each call, so the current m_strSQL is the
                ' one that runs, bound to the connection object the form keeps.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_Connection)
            Else
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
            End If
        Else
            ' m_strOnlineID is compared with p_strOnlineID entries 1 to 5 in order, and the first
            ' equal one wins. When it matches none of them, nothing is assigned here and
            ' m_daDataAdapterSyncTo keeps whatever adapter an earlier call left, so the fills
            ' below run that adapter's query and connection.
            Select Case m_strOnlineID
                Case p_strOnlineID(1)                                   '   Open Online eDB
                    ' Each slot follows the pattern of the main branch: reopen DBn or DBnH through
                    ' its own routine if closed or broken, then bind a new adapter to it. For
                    ' example, m_strOnlineID equal to p_strOnlineID(3) with m_shoReviewsRemarks at
                    ' 1 reads through m_ConnectionDB3H.
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                    Else
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
                    End If
                ' Slots 2 to 5 differ from slot 1 only in which connection pair and reopen
                ' routines they use.
                Case p_strOnlineID(2)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                    Else
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
                    End If
                Case p_strOnlineID(3)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                    Else
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
                    End If
                Case p_strOnlineID(4)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                    Else
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
                    End If
                ' Slot 5 is the last one checked, and this Select has no Case Else.
                Case p_strOnlineID(5)
                    If m_shoReviewsRemarks = 0 Then
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                    Else
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                        m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
                    End If

            End Select
        End If


        ' The read runs up to three times: this attempt plus two retries in the nested Catch
        ' blocks, each repeating the same Select. All three use the adapter built above, so a
        ' retry calls no GetConnection routine. DbDataAdapter.Fill opens a closed connection
        ' itself and closes it afterwards, but leaves an already open one open.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill adds to the rows a container already holds, or merges them when there
                    ' is a primary key. That is why each Fill is preceded by a Clear even though
                    ' the target was emptied at the top.
                    m_recSelect1.Clear()
                    ' The p_shoNoConnection = 0 test repeats on every Fill. With any other value
                    ' that got past the early exit, the target stays empty and the method ends
                    ' normally with its resets.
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

                ' Keys not listed read into m_recSelectSync, matching the default chosen in the
                ' first Select.
                Case Else
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)

            End Select
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds before retrying. For example, p_shoTimer 250
            ' gives a 500 ms pause, so two failures cost about a second before the last attempt,
            ' and 0 retries at once. Thread.Sleep blocks the calling thread, which freezes the
            ' window for that time if this runs on the form's UI thread.
            Thread.Sleep(p_shoTimer * 2)
            ' The second attempt is identical to the first, and the first failure's exception is
            ' dropped without being shown.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clearing here discards any rows the failed first attempt loaded before
                        ' it threw, so the retry does not mix a partial result with a full one.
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
                    ' As in the first Select, the first W label takes the match.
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

                    ' The retry keeps the same default target as the first attempt.
                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)

                End Select
            Catch ex2 As Exception
                ' The same pause comes before the third and final attempt.
                Thread.Sleep(p_shoTimer * 2)
                ' Last attempt: only an exception from here reaches the user, and only when
                ' p_shoShowError is 1.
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
                Catch ex3 As Exception
                    ' The message joins the form name, m_strErrorLine as the caller left it, the
                    ' Err number, the last exception's message, stack trace and source, and the
                    ' SQL text, so the failing query can be read from the dialog. MsgBox is modal
                    ' and holds this method until dismissed. Only this third exception is
                    ' reported.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    ' The failure path resets the same two fields as the success path before
                    ' leaving, so the next read must set its key and connection flag again rather
                    ' than inherit them. No exception escapes; the caller sees only what the
                    ' target holds, which is whatever the last attempt loaded, if anything.
                    m_strWhichRead = ""
                    m_shoReviewsRemarks = 0
                    Exit Sub
                End Try
            End Try
        End Try

        ' Reset after a completed read: the key is blanked, so a later call that does not set it
        ' again falls to Case Else. The H flag returns to 0, so the next read uses the plain
        ' connection unless asked otherwise.
        m_strWhichRead = ""
        m_shoReviewsRemarks = 0

    End Sub

End Class
