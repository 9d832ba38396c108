' Runs the SQL in m_strSQL against one of twelve OLE DB connections and loads the resulting rows
' into one of the form's m_recSelect result fields. Before calling ReadSyncFrom, the caller sets
' m_strSQL, sets m_strWhichRead to name the target field, sets m_shoWhichOnline to a value from 1
' to 6 to pick a connection pair, and sets m_shoReviewsRemarks to 0 for the plain connection or
' any other value for the H connection of that pair. The method then builds a fresh
' OleDbDataAdapter in m_daDataAdapterSyncFrom from those fields. It tries the Fill up to three
' times with a pause between tries, and it can report the final failure in a message box. After a
' successful read and after a final failure, it resets m_strWhichRead and m_shoReviewsRemarks, so
' every read must set them again.
Imports System.Data.OleDb

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing, because input and output both travel through form
    ''' fields; the caller reads the filled m_recSelect field after the call returns. The target is
    ''' cleared before every attempt, so after any outcome it never holds the rows of an earlier
    ''' read. It holds either the new rows or only what the last Fill left.
    ''' </summary>
    Private Sub ReadSyncFrom()
        ' Clears the target before anything else. When p_shoNoConnection is 1, the method leaves
        ' right after this block, and the caller then finds an empty result rather than rows from
        ' the previous read. UCase on both sides makes the key match case-insensitive:
        ' m_strWhichRead = "syncla" selects m_recSelectSyncLA.
        Select Case UCase(m_strWhichRead)
            Case UCase("Check") : m_recSelectCheck.Clear()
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
            ' Case Else is the default target. An empty or unknown key lands here, including the
            ' empty string the method writes into m_strWhichRead when it finishes, so a caller
            ' that forgets to set the key reads into m_recSelectSync.
            Case Else : m_recSelectSync.Clear()
        End Select


        'read
        If p_shoNoConnection = 1 Then Exit Sub

        ' Reached only when p_shoNoConnection is not 1. That early return skips the resets at the
        ' end of the method, so on that path m_strWhichRead and m_shoReviewsRemarks keep the
        ' caller's values. A value of m_shoWhichOnline outside 1 to 6 matches no case, and
        ' m_daDataAdapterSyncFrom then keeps whatever adapter an earlier call built, together with
        ' that call's SQL. If no adapter was ever built, every Fill below throws and the error
        ' path runs.
        Select Case m_shoWhichOnline
            Case 1 '1 estimating
                ' In every case, m_shoReviewsRemarks = 0 chooses the plain connection and any
                ' other value chooses the H connection of the same number. For example,
                ' m_shoWhichOnline = 3 with m_shoReviewsRemarks = 1 uses m_ConnectionDB3H.
                If m_shoReviewsRemarks = 0 Then
                    ' A connection that is Closed or Broken is rebuilt through its GetConnection
                    ' routine before the adapter is created. A connection in any other state, such
                    ' as Open or Executing, is used as it is.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    ' A new adapter is created on every call from the current m_strSQL. The SQL
                    ' therefore has to be set before ReadSyncFrom runs, and changing m_strSQL
                    ' afterwards does not affect this read.
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Else
                    ' The H connection of the same number gets the same Closed-or-Broken check and
                    ' is rebuilt through its own H routine.
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                        Call GetConnectionDB1H()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
                End If
            ' Cases 2 to 6 repeat this pattern, each with its own connection pair and
            ' GetConnection routines. A change to the reconnect rule or to the plain-or-H choice
            ' has to be made in all six cases to keep them consistent.
            Case 2 '2 reviews
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Else
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                        Call GetConnectionDB2H()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
                End If
            Case 3 '3 remarks
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Else
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                        Call GetConnectionDB3H()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
                End If
            Case 4 '4 Temp
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Else
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                        Call GetConnectionDB4H()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
                End If
            Case 5 '5 legal
                If m_shoReviewsRemarks = 0 Then
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                Else
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                        Call GetConnectionDB5H()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
                End If
            ' Case 6 uses m_Connection and m_ConnectionH, the pair without a number, which are
            ' rebuilt by GetConnection and GetConnectionH.
            Case 6 '6 Document Searching
                If m_shoReviewsRemarks = 0 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_Connection)
                Else
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                        Call GetConnectionH()
                    End If
                    m_daDataAdapterSyncFrom = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
                End If
        End Select

        ' The Fill is tried up to three times. Each try is a full copy of the same Select Case, so
        ' adding or renaming a result field means editing four selects the same way: the clearing
        ' select at the top and the three fill selects.
        Try
            ' m_strWhichRead is matched again here with the same case-insensitive keys. The keys
            ' here and in the clearing select must agree, or one field would be cleared while a
            ' different one is filled.
            Select Case UCase(m_strWhichRead)
                Case UCase("Check")
                    m_recSelectCheck.Clear()
                    ' Each target is cleared again right before Fill, because Fill adds rows to
                    ' whatever the table already holds. This p_shoNoConnection = 0 test is
                    ' stricter than the early exit, which only checks for 1. A value such as 2
                    ' passes the exit but skips every Fill, leaving the target empty without any
                    ' error or message.
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                Case UCase("1")
                    m_recSelect1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                Case UCase("ADoc")
                    m_recSelectADoc.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                Case UCase("A")
                    m_recSelectA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                Case UCase("CA")
                    m_recSelectCA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                Case UCase("Count")
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                Case UCase("Count1")
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                Case UCase("DA")
                    m_recSelectDA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                Case UCase("DCD")
                    m_recSelectDCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                Case UCase("Doc")
                    m_recSelectDoc.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                Case UCase("LA")
                    m_recSelectLA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                Case UCase("LID")
                    m_recSelectLID.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                Case UCase("MA")
                    m_recSelectMA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                Case UCase("Main")
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                Case UCase("MCD")
                    m_recSelectMCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                Case UCase("Online")
                    m_recSelectOnline.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                Case UCase("Single")
                    m_recSelectSingle.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                Case UCase("W")
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                Case UCase("SyncACD")
                    m_recSelectSyncACD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                Case UCase("SyncID")
                    m_recSelectSyncID.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                Case UCase("SyncLA")
                    m_recSelectSyncLA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                Case UCase("SyncMA")
                    m_recSelectSyncMA.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                Case UCase("SyncMCD")
                    m_recSelectSyncMCD.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                Case UCase("SyncWipe")
                    m_recSelectSyncWipe.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                Case UCase("X")
                    m_recSelectX.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                ' An unknown or empty key fills m_recSelectSync, matching the default target used
                ' in the clearing select.
                Case Else
                    m_recSelectSync.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
            End Select
        Catch ex As Exception
            ' On the first failure, the method waits p_shoTimer * 2 milliseconds and tries again
            ' with the same adapter. With p_shoTimer = 250, each wait is 500 ms, so two failed
            ' tries cost 1000 ms of waiting before the third try starts. The first exception is
            ' discarded, and only the third is reported.
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' This second try does not check or reopen the connection. It runs the same adapter,
            ' command text and connection object chosen above.
            Try
                ' Same keys and the same clear-then-fill order as the first try, so a failed
                ' partial Fill is cleared away before the retry adds rows.
                Select Case UCase(m_strWhichRead)
                    Case UCase("Check")
                        m_recSelectCheck.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                    Case UCase("ADoc")
                        m_recSelectADoc.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                    Case UCase("CA")
                        m_recSelectCA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                    Case UCase("Count")
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                    Case UCase("Count1")
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                    Case UCase("DA")
                        m_recSelectDA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                    Case UCase("DCD")
                        m_recSelectDCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                    Case UCase("Doc")
                        m_recSelectDoc.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                    Case UCase("LA")
                        m_recSelectLA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                    Case UCase("LID")
                        m_recSelectLID.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                    Case UCase("MA")
                        m_recSelectMA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                    Case UCase("Main")
                        m_recSelectMain.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                    Case UCase("MCD")
                        m_recSelectMCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                    Case UCase("Online")
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                    Case UCase("Single")
                        m_recSelectSingle.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                    Case UCase("SyncACD")
                        m_recSelectSyncACD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                    Case UCase("SyncID")
                        m_recSelectSyncID.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                    Case UCase("SyncLA")
                        m_recSelectSyncLA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                    Case UCase("SyncMA")
                        m_recSelectSyncMA.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                    Case UCase("SyncMCD")
                        m_recSelectSyncMCD.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                    Case UCase("SyncWipe")
                        m_recSelectSyncWipe.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                    Case UCase("X")
                        m_recSelectX.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                    Case Else
                        m_recSelectSync.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                End Select
            Catch ex2 As Exception
                ' On the second failure, the method waits the same p_shoTimer * 2 milliseconds
                ' again before the last try.
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' Third and final try. An exception here goes to the handler below instead of
                ' another retry.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Check")
                            m_recSelectCheck.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCheck)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelect1)
                        Case UCase("ADoc")
                            m_recSelectADoc.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectADoc)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectA)
                        Case UCase("CA")
                            m_recSelectCA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCA)
                        Case UCase("Count")
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount)
                        Case UCase("Count1")
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectCount1)
                        Case UCase("DA")
                            m_recSelectDA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDA)
                        Case UCase("DCD")
                            m_recSelectDCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDCD)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                        Case UCase("Doc")
                            m_recSelectDoc.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectDoc)
                        Case UCase("LA")
                            m_recSelectLA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLA)
                        Case UCase("LID")
                            m_recSelectLID.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectLID)
                        Case UCase("MA")
                            m_recSelectMA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMA)
                        Case UCase("Main")
                            m_recSelectMain.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMain)
                        Case UCase("MCD")
                            m_recSelectMCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectMCD)
                        Case UCase("Online")
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectOnline)
                        Case UCase("Single")
                            m_recSelectSingle.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSingle)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectW)
                        Case UCase("SyncACD")
                            m_recSelectSyncACD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncACD)
                        Case UCase("SyncID")
                            m_recSelectSyncID.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncID)
                        Case UCase("SyncLA")
                            m_recSelectSyncLA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncLA)
                        Case UCase("SyncMA")
                            m_recSelectSyncMA.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMA)
                        Case UCase("SyncMCD")
                            m_recSelectSyncMCD.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncMCD)
                        Case UCase("SyncWipe")
                            m_recSelectSyncWipe.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSyncWipe)
                        Case UCase("X")
                            m_recSelectX.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectX)
                        Case Else
                            m_recSelectSync.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterSyncFrom.Fill(m_recSelectSync)
                    End Select
                Catch ex3 As Exception
                    ' The report appears only when p_shoShowError is 1. MsgBox is modal, so the
                    ' read waits until the user closes it. The report carries m_strErrorLine as
                    ' set elsewhere on the form, the Err number, the exception's message, stack
                    ' trace and source, and the SQL that failed. With any other value of
                    ' p_shoShowError the failure is silent, and the caller sees only the target as
                    ' the last Fill left it.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) &
                                "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCr & vbLf &
                            "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                    End If
                    ' Applies the same resets as on success before leaving, so a failed read does
                    ' not carry its key or its plain-or-H choice into the next call. m_strSQL and
                    ' m_shoWhichOnline are not reset on this path either.
                    m_strWhichRead = ""
                    m_shoReviewsRemarks = 0
                    Exit Sub
                End Try
            End Try
        End Try

        ' Resets after a successful read. The next call fills m_recSelectSync on the plain
        ' connection unless the caller sets m_strWhichRead and m_shoReviewsRemarks again.
        ' m_shoWhichOnline and m_strSQL are left as they are and carry over to the next call.
        m_strWhichRead = ""
        m_shoReviewsRemarks = 0

    End Sub

End Class
