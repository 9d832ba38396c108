' Fills one of a set of form-level tables with the rows returned by the SQL in m_strSQL, choosing
' both the database connection and the destination table from form state set before the call. Mode
' 6 in m_shoWhichOnline picks one of five numbered connections by matching m_strOnlineID against
' p_strOnlineID(1) to (5); every other mode uses the single m_Connection. The key in
' m_strWhichRead then selects which table is cleared and filled. A failed fill is retried twice
' after a pause, and an error is only optionally shown after the third failure; both the success
' and final-failure paths reset m_strWhichRead to an empty string.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers set m_strSQL, m_strWhichRead and, for mode 6, m_strOnlineID before calling; the
    ''' method returns nothing and reports its result only through the filled table. The adapter is
    ''' kept in the field m_daDataAdapterSyncTo, so it remains reachable by the rest of the form
    ''' after the call.
    ''' </summary>
    Private Sub ReadSyncTo()
        Dim my_uniqueID As String

        ' Any value other than 6 sends the query to the shared m_Connection; 6 routes it to one of
        ' the numbered per-database connections below.
        If m_shoWhichOnline <> 6 Then
            ' A connection is reopened only when it is Closed or Broken; one in any other state,
            ' such as Open or Connecting, is used as is. Or evaluates both comparisons, which is
            ' harmless here since both only read State.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' A fresh adapter is built on every call, so the SQL text in m_strSQL at this moment
            ' is the query that every attempt below runs.
            m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' my_uniqueID is compared in order against entries 1 to 5 of p_strOnlineID, and the
            ' first equal entry decides the connection; index 0 is never checked. E.g.
            ' m_strOnlineID equal to p_strOnlineID(3) selects m_ConnectionDB3.
            my_uniqueID = m_strOnlineID
            If my_uniqueID = p_strOnlineID(1) Then
                ' Each numbered branch follows the same pattern: reopen its own connection through
                ' GetConnectionDB1 (GetConnectionDB2 to 5 in the later branches) if it is Closed
                ' or Broken, then bind the adapter to that connection.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

            ElseIf my_uniqueID = p_strOnlineID(2) Then
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

            ElseIf my_uniqueID = p_strOnlineID(3) Then
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

            ElseIf my_uniqueID = p_strOnlineID(4) Then
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

            ElseIf my_uniqueID = p_strOnlineID(5) Then
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            Else
                m_daDataAdapterSyncTo = Nothing
            End If
        End If

        ' Up to three attempts are made: this one, then two retries in the nested Catch blocks,
        ' each preceded by a pause. Every attempt repeats the whole Select, including the Clear,
        ' so any rows a failed Fill may have added are dropped before the next try. The retries
        ' reuse the same adapter and do not recheck the connection state.
        Try
            ' Both sides go through UCase, so the key is matched without regard to case: "syncid"
            ' and "SYNCID" both land in the SyncID branch. A key with no matching Case, including
            ' an empty string, falls to Case Else and fills m_recSelectSync.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Clearing first matters because Fill adds the query's rows to whatever the
                    ' target already holds; without it, results from earlier calls would stay
                    ' mixed with the new ones.
                    m_recSelect1.Clear()
                    ' When p_shoNoConnection is not 0, no query runs, and the target is left empty
                    ' by the Clear above rather than keeping its previous rows.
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

                ' Count and Count1 are separate Case labels; Select Case tests for equality, so
                ' "Count1" never matches the "Count" branch even though it shares the prefix.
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

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer; with p_shoTimer =
            ' 500 the thread waits 1000 ms. The wait blocks whichever thread called ReadSyncTo.
            Thread.Sleep(p_shoTimer * 2)
            ' This retry repeats the first Select block case for case; a key added or changed in
            ' one of the three blocks must be changed in the other two as well, or different
            ' attempts would fill different tables.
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

            Catch ex2 As Exception
                ' Second and last pause, of the same length, before the third attempt; the total
                ' wait before giving up is four times p_shoTimer, e.g. 2000 ms for a value of 500.
                Thread.Sleep(p_shoTimer * 2)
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
                    ' The message is shown only when p_shoShowError is 1; otherwise the third
                    ' failure is silent and the caller can tell only from the target's contents.
                    ' The text includes m_strErrorLine, Err.Number, the exception's message, stack
                    ' trace and source, and the failing SQL from m_strSQL. MsgBox is modal, so the
                    ' method waits here until the user closes it.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    ' The key is reset here because Exit Sub below skips the reset at the end, so
                    ' a failed read does not carry its key into the next call.
                    m_strWhichRead = ""
                    Exit Sub
                End Try
            End Try
        End Try

        ' Clearing the key after a successful read means that a caller who does not set
        ' m_strWhichRead next time gets the Case Else branch and m_recSelectSync, not the table of
        ' the previous call.
        m_strWhichRead = ""

    End Sub

End Class
