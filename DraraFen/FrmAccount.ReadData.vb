' Loads query results into form-level fields of the m_recSelect family, with the target and source
' database passed in through fields rather than parameters. A caller assigns m_strSQL, and
' optionally m_strWhichRead and m_shoUseDatabase, then calls ReadData. ReadData clears the
' selected target, uses m_shoUseLO to choose between the local connection and a numbered online
' connection, and builds a new adapter in m_daDataAdapter on that connection. The first fill and
' every retry run through that one adapter. The connection checks before each retry look at the
' same connection the adapter was built on.
Imports System.Data.OleDb

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Loads m_strSQL into the DataTable picked by m_strWhichRead, from the local database or one
    ''' of online databases 1 to 5. A failed load gets two more tries, three in all. If the third
    ''' also fails, the error is shown and the method returns without throwing. The caller then gets
    ''' an empty table with no exception.
    ''' </summary>
    Private Sub ReadData()

        ' The key is matched without regard to case, so "gar", "GAR" and "Gar" all pick
        ' m_recSelectGar. Any key not listed, including "", falls to m_recSelect. This list must
        ' match the key list of the Fill blocks below, or rows land in a table that was never
        ' cleared.
        Select Case UCase(m_strWhichRead)
            ' Each Case expression is evaluated in turn and compared with the whole upper-cased
            ' key, so a key matches only its own case. For example, "w9" becomes "W9", which does
            ' not equal "W", so it passes that case and stops at the W9 case.
            Case UCase("DL")
                ' Fill adds rows to what a table already holds, so each table is emptied first to
                ' keep a second read from doubling its rows.
                m_recSelectDL.Clear()
            ' Digits are not changed by UCase, so "1" and "2" match only those exact strings. A
            ' key of "01" goes to Case Else.
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("OC")
                m_recSelectOC.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("E")
                m_recSelectE.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            ' "Gar" and "Garn" are separate keys. "garn" becomes "GARN", which does not equal
            ' "GAR", so it reaches the Garn case further down and clears m_recSelectGarn instead.
            Case UCase("Gar")
                m_recSelectGar.Clear()
            Case UCase("Head")
                m_recSelectHead.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("NS")
                m_recSelectNS.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("W9")
                m_recSelectW9.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("P")
                m_recSelectP.Clear()
            Case UCase("Print")
                m_recSelectPrint.Clear()
            Case UCase("Judge")
                m_recSelectJudge.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("Contact")
                m_recSelectContact.Clear()
            Case UCase("H")
                m_recSelectH.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            ' A mistyped key such as "Prnt" raises no error here. It clears m_recSelect and the
            ' rows are loaded there, while m_recSelectPrint keeps whatever it held before.
            Case Else
                m_recSelect.Clear()
        End Select

        ' A caller that wants a database other than the default must set m_shoUseDatabase just
        ' before each call, because the last step of every call resets it.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by the store number, and only an entry of 1 selects the local
        ' path, which uses m_Connection and does not call OnlineSQL. For example, with
        ' p_shoDataBase 3 and m_shoUseLO(3) equal to 1, a call that leaves m_shoUseDatabase at 0
        ' reads through m_Connection, not m_ConnectionDB3.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only a closed or broken connection is reopened. A connection that is open, or busy
            ' connecting, executing or fetching, is reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' A new adapter replaces the one from the previous call and takes the SQL text as it
            ' is now. The retries below reuse this adapter, and so they reuse this text.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' This runs before the adapter is built. The adapter therefore takes m_strSQL as it
            ' stands after this call.
            OnlineSQL()

            ' Only numbers 1 to 5 are matched here. No adapter is built here for any other number.
            Select Case m_shoUseDatabase
                ' Each case repeats the same check-then-build steps for its own connection field.
                ' Adding another store number needs a case here and in both reconnect blocks in
                ' the Catch parts below; otherwise that number gets no adapter and no reconnect.
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' Only the chosen store's connection is checked and used. The other online
                    ' connections are not touched by this call.
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    ' Store 5 is the highest number with a case. With m_shoUseDatabase 6 on the
                    ' online path nothing is built, and the fill below runs on m_daDataAdapter as
                    ' an earlier call left it.
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select


        End If

        ' The first fill does not clear its target, because that was done above. Fill opens a
        ' connection that is closed and closes it again when done, and it leaves an already open
        ' connection open.
        Try
            Select Case UCase(m_strWhichRead)
                ' The key order here differs from the clearing list above, with "1" before "DL".
                ' Every case is an exact match, though, so the order does not change which target
                ' receives the rows.
                Case UCase("1")
                    ' When this first fill succeeds, the Catch is skipped and the target holds
                    ' exactly this query's rows.
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("DL")
                    m_daDataAdapter.Fill(m_recSelectDL)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("OC")
                    m_daDataAdapter.Fill(m_recSelectOC)
                Case UCase("D")
                    m_daDataAdapter.Fill(m_recSelectD)
                Case UCase("E")
                    m_daDataAdapter.Fill(m_recSelectE)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("Gar")
                    m_daDataAdapter.Fill(m_recSelectGar)
                Case UCase("Head")
                    m_daDataAdapter.Fill(m_recSelectHead)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("NS")
                    m_daDataAdapter.Fill(m_recSelectNS)
                Case UCase("W")
                    m_daDataAdapter.Fill(m_recSelectW)
                Case UCase("W9")
                    m_daDataAdapter.Fill(m_recSelectW9)
                Case UCase("Z")
                    m_daDataAdapter.Fill(m_recSelectZ)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("P")
                    m_daDataAdapter.Fill(m_recSelectP)
                Case UCase("Print")
                    m_daDataAdapter.Fill(m_recSelectPrint)
                Case UCase("Judge")
                    m_daDataAdapter.Fill(m_recSelectJudge)
                Case UCase("M")
                    m_daDataAdapter.Fill(m_recSelectM)
                Case UCase("Contact")
                    m_daDataAdapter.Fill(m_recSelectContact)
                Case UCase("H")
                    m_daDataAdapter.Fill(m_recSelectH)
                Case UCase("Garn")
                    m_daDataAdapter.Fill(m_recSelectGarn)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch excError As Exception
            ' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 waits 1000 ms before the
            ' second try.
            Threading.Thread.Sleep(p_shoTimer * 2)

            ' The same adapter is reused on each retry. It keeps the SQL and connection object it
            ' was built with, and only the connection state is repaired before the next Fill.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                ' This repeats the branch that built the adapter, so for the same m_shoUseDatabase
                ' it checks the connection the adapter was built on.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                ' Cases 1 to 5 mirror the build switch above, so a reconnect for store n acts on
                ' m_ConnectionDBn, the same object the adapter's select command was created with.
                ' Any other number checks nothing before the retry.
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If
            ' Second try. Its key-to-table mapping must stay identical to the first try.
            Try
                ' Unlike the first try, each retry clears its target first, because a Fill that
                ' threw partway may already have added some rows.
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("DL")
                        m_recSelectDL.Clear()
                        m_daDataAdapter.Fill(m_recSelectDL)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("OC")
                        m_recSelectOC.Clear()
                        m_daDataAdapter.Fill(m_recSelectOC)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapter.Fill(m_recSelectD)
                    Case UCase("E")
                        m_recSelectE.Clear()
                        m_daDataAdapter.Fill(m_recSelectE)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapter.Fill(m_recSelectGar)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapter.Fill(m_recSelectHead)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("NS")
                        m_recSelectNS.Clear()
                        m_daDataAdapter.Fill(m_recSelectNS)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapter.Fill(m_recSelectW)
                    Case UCase("W9")
                        m_recSelectW9.Clear()
                        m_daDataAdapter.Fill(m_recSelectW9)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapter.Fill(m_recSelectZ)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("P")
                        m_recSelectP.Clear()
                        m_daDataAdapter.Fill(m_recSelectP)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapter.Fill(m_recSelectPrint)
                    Case UCase("Judge")
                        m_recSelectJudge.Clear()
                        m_daDataAdapter.Fill(m_recSelectJudge)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapter.Fill(m_recSelectM)
                    Case UCase("Contact")
                        m_recSelectContact.Clear()
                        m_daDataAdapter.Fill(m_recSelectContact)
                    Case UCase("H")
                        m_recSelectH.Clear()
                        m_daDataAdapter.Fill(m_recSelectH)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapter.Fill(m_recSelectGarn)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch excError2 As Exception
                ' Same wait and reconnect as before the second try, ahead of the third and last
                ' attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)

                ' Reached only when the second fill threw as well. Counting this pause, the
                ' waiting before the final fill is two pauses in all, for example 2000 ms when
                ' p_shoTimer is 500.
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                ' After this third fill there is no handler left except the message box below, so
                ' its exception does not leave the method.
                Try
                    ' The key still holds the caller's value here, since it is reset only after
                    ' all attempts have ended.
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("DL")
                            m_recSelectDL.Clear()
                            m_daDataAdapter.Fill(m_recSelectDL)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("OC")
                            m_recSelectOC.Clear()
                            m_daDataAdapter.Fill(m_recSelectOC)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapter.Fill(m_recSelectD)
                        Case UCase("E")
                            m_recSelectE.Clear()
                            m_daDataAdapter.Fill(m_recSelectE)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapter.Fill(m_recSelectGar)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapter.Fill(m_recSelectHead)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("NS")
                            m_recSelectNS.Clear()
                            m_daDataAdapter.Fill(m_recSelectNS)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapter.Fill(m_recSelectW)
                        Case UCase("W9")
                            m_recSelectW9.Clear()
                            m_daDataAdapter.Fill(m_recSelectW9)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapter.Fill(m_recSelectZ)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("P")
                            m_recSelectP.Clear()
                            m_daDataAdapter.Fill(m_recSelectP)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapter.Fill(m_recSelectPrint)
                        Case UCase("Judge")
                            m_recSelectJudge.Clear()
                            m_daDataAdapter.Fill(m_recSelectJudge)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapter.Fill(m_recSelectM)
                        Case UCase("Contact")
                            m_recSelectContact.Clear()
                            m_daDataAdapter.Fill(m_recSelectContact)
                        Case UCase("H")
                            m_recSelectH.Clear()
                            m_daDataAdapter.Fill(m_recSelectH)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapter.Fill(m_recSelectGarn)
                        Case Else
                            m_recSelect.Clear()
                            ' If this last fill throws partway, the rows it added stay in
                            ' m_recSelect after the message, because no later step clears it.
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch excError3 As Exception
                    ' The message includes the full SQL text, the stack trace and m_strErrorLine.
                    ' After it is shown, the method goes on to reset its state and returns
                    ' normally.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excError3.Message & "    " & excError3.StackTrace & "    " & excError3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' This runs after a successful load or after the error message. Each call therefore starts
        ' from the default database and the m_recSelect target unless both are set again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

End Class
