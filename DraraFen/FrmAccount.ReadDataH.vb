' Provides two more data paths on the same form. ReadDataH loads query results into a small set of
' m_recSelect fields through its own group of connections, m_ConnectionH and m_ConnectionHDB1 to
' m_ConnectionHDB5. WriteData runs statements through m_command and m_commandDB1 to m_commandDB5
' while checking the other group, m_Connection and m_ConnectionDB1 to m_ConnectionDB5. Both take
' their input from fields the caller sets first: m_strSQL, m_shoUseDatabase when a store other
' than p_shoDataBase is wanted, and m_strWhichRead for ReadDataH. Both route the store number
' through m_shoUseLO to a local or an online branch, call OnlineSQL only on the online branch, and
' wrap the database call in the same chain of pause, reconnect check and retry. WriteData leaves
' its result in m_lngReturn.
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word
Imports IWshRuntimeLibrary
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the table chosen by m_strWhichRead with the rows of m_strSQL from the chosen store. It
    ''' makes up to three attempts, with a pause and a reconnect check between them, and no
    ''' exception from Fill reaches the caller. Set m_strSQL, and optionally m_shoUseDatabase and
    ''' m_strWhichRead, before calling.
    ''' </summary>
    Private Sub ReadDataH()


        ' For a Short, Nothing is 0, so this test is m_shoUseDatabase = 0.
        If m_shoUseDatabase = Nothing Then
            ' A caller-set value such as 1 to 5 is kept and only 0 is replaced. For example, a
            ' p_shoDataBase of 2 makes store 2's entry in m_shoUseLO decide the path below.
            m_shoUseDatabase = p_shoDataBase
        End If

        ' Fill adds rows to what the table already holds, so the table is emptied first to keep
        ' only this query's results.
        Select Case UCase(m_strWhichRead)
            ' Only four keys have their own target here: "1", "2", "A" and "U". A key such as
            ' "DL", which ReadData sends to m_recSelectDL, lands in m_recSelect in this method.
            Case UCase("1")
                m_recSelect1.Clear()

            Case UCase("2")
                m_recSelect2.Clear()

            Case UCase("A")
                m_recSelectA.Clear()

            Case UCase("U")
                m_recSelectU.Clear()

            Case Else
                m_recSelect.Clear()

        End Select

        ' An entry of 1 in m_shoUseLO for the chosen store selects m_ConnectionH. That is a
        ' different object from m_Connection, which ReadData and WriteData check under the same
        ' test.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' This reads as (State = Closed) Or ((State = Broken) = True). It reconnects only when
            ' the connection is closed or broken, not while it is connecting or executing.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken = True Then
                GetConnectionH()
            End If
            ' Fill opens a closed connection itself and closes it when done, and it leaves an open
            ' one open. The adapter therefore also works on a connection that is closed when the
            ' fill starts.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
        Else
            ' Runs only for online stores and before m_strSQL is handed to the adapter.
            OnlineSQL()
            ' A value outside 1 to 5 matches no case and leaves m_daDataAdapter as built by an
            ' earlier read, so the fill below runs that adapter.
            Select Case m_shoUseDatabase
                ' Store numbers map one to one onto m_ConnectionHDB1 to m_ConnectionHDB5. Both
                ' retry blocks below repeat this mapping, so all three places must change together
                ' if a store is added.
                Case 1
                    If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken = True Then
                        GetConnectionHDB1()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB1)
                Case 2
                    If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken = True Then
                        GetConnectionHDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB2)
                Case 3
                    If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken = True Then
                        GetConnectionHDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB3)
                Case 4
                    If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken = True Then
                        GetConnectionHDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB4)
                Case 5
                    If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken = True Then
                        GetConnectionHDB5()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB5)
            End Select
        End If

        ' The retry attempts reuse this adapter; it is not rebuilt after a reconnect.
        Try
            ' The first attempt skips Clear because the target was emptied above. If it succeeds,
            ' the Catch is skipped and the target holds exactly this query's rows.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)

                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)

                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)

                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)

                Case Else
                    m_daDataAdapter.Fill(m_recSelect)

            End Select
        Catch ex As Exception
            ' The pause is in milliseconds: p_shoTimer 500 waits 1000 ms, so two failures cost
            ' 2000 ms before the message. The product is always even, so it is never the -1 that
            ' means wait forever. A negative p_shoTimer makes Sleep throw here, inside the Catch,
            ' and that throw reaches the caller.
            System.Threading.Thread.Sleep((p_shoTimer * 2))
            ' Only a closed or broken connection is reopened. Any other failure is retried on the
            ' same connection.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                ' This repeats the branch that built the adapter, so for the same m_shoUseDatabase
                ' it checks the connection the adapter's command was created with.
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken = True Then
                    GetConnectionH()
                End If
            Else
                ' A store number outside 1 to 5 matches nothing here, so no connection is checked
                ' before the retry.
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken = True Then
                            GetConnectionHDB1()
                        End If
                    Case 2
                        If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken = True Then
                            GetConnectionHDB2()
                        End If
                    Case 3
                        If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken = True Then
                            GetConnectionHDB3()
                        End If
                    Case 4
                        If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken = True Then
                            GetConnectionHDB4()
                        End If
                    Case 5
                        If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken = True Then
                            GetConnectionHDB5()
                        End If
                End Select
            End If
            ' Second attempt. Each retry clears its target first, because a Fill that threw after
            ' reading some rows may have left them behind.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)

                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)

                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)

                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)

                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)

                End Select
            Catch exD As Exception
                ' Same pause and reconnect check as before the second attempt. Nothing but the
                ' connection is repaired between attempts; the adapter, its SQL and the key stay
                ' as they were.
                System.Threading.Thread.Sleep((p_shoTimer * 2))
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken = True Then
                        GetConnectionH()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken = True Then
                                GetConnectionHDB1()
                            End If
                        Case 2
                            If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken = True Then
                                GetConnectionHDB2()
                            End If
                        Case 3
                            If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken = True Then
                                GetConnectionHDB3()
                            End If
                        Case 4
                            If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken = True Then
                                GetConnectionHDB4()
                            End If
                        Case 5
                            If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken = True Then
                                GetConnectionHDB5()
                            End If
                    End Select
                End If
                ' Third and last attempt. If it throws, only the message box below follows, and
                ' the exception does not leave the method.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)

                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)

                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)

                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)

                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)

                    End Select
                Catch exA As Exception
                    ' The Catch fills Err.Number from exA. m_strErrorLine is only shown here,
                    ' never set. The full statement in m_strSQL is printed to the user.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                            "    " & vbCrLf & "    m_strSQL = " & _
                                                            m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                            "Send error message and what you were doing at the time of the error. " & _
                                                            "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Reached after success and after the final message alike. The table was cleared above, so
        ' after a failure it holds only what the last failed attempt added. Resetting both fields
        ' makes the next call use the default store and m_recSelect unless they are set again.
        m_shoUseDatabase = Nothing
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the chosen store, with the same three attempts, pauses and
    ''' reconnect checks as ReadDataH. A failure on the last attempt ends in a message box, not an
    ''' exception.
    ''' </summary>
    Private Sub WriteData()

        ' Same fallback as in ReadDataH. WriteData never reads or resets m_strWhichRead, so a key
        ' a caller left set stays in place for the next read.
        If m_shoUseDatabase = Nothing Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' There is no OnlineSQL call on the local path; m_strSQL goes to the command as it stands.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The local write checks m_Connection, while ReadDataH's local read checks
            ' m_ConnectionH. A write and a read on the same store number can therefore go through
            ' different connections.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken = True Then
                GetConnection()
            End If
            ' Only the command text is changed here, so m_command keeps whatever connection and
            ' other settings it already had. Unlike Fill, ExecuteNonQuery does not open a closed
            ' connection, so the command's connection has to be open when it runs.
            m_command.CommandText = m_strSQL
            Try
                ' For statements other than insert, update or delete, this returns -1.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' Same pause as in ReadDataH: p_shoTimer 500 waits 1000 ms per failed attempt.
                System.Threading.Thread.Sleep((p_shoTimer * 2))
                ' Only a closed or broken m_Connection is reopened before the retry. A statement
                ' that failed for another reason, such as bad SQL text, is run again unchanged.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken = True Then
                    GetConnection()
                End If
                Try
                    ' The retry runs the same command text again. m_lngReturn is assigned only
                    ' when an attempt returns, so it holds the count from the attempt that
                    ' succeeds; for example, 3 when the second attempt updates three rows.
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch exD As Exception
                    System.Threading.Thread.Sleep((p_shoTimer * 2))
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken = True Then
                        GetConnection()
                    End If
                    Try
                        ' Last local attempt. If it throws, m_lngReturn keeps the value it had
                        ' before this call, since none of the three assignments completed.
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch exA As Exception
                        MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                               exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                               "    " & vbCrLf & "    m_strSQL = " & _
                                                               m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                               "Send error message and what you were doing at the time of the error. " & _
                                                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaves before the reset at the end, so m_shoUseDatabase keeps the chosen
                        ' store for the next call.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' Runs before m_strSQL is copied into the command text.
            OnlineSQL()
            ' Uses the write commands and connections, not the H read set. A value outside 1 to 5
            ' matches no case: nothing runs, no message shows and m_lngReturn keeps its old value.
            Select Case m_shoUseDatabase
                ' Store 1 pairs m_commandDB1 with m_ConnectionDB1. Each store case below follows
                ' the same steps with its own pair, and only the chosen store's connection is
                ' checked.
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken = True Then
                        GetConnectionDB1()
                    End If
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        ' ExecuteNonQuery returns an Integer that is stored in m_lngReturn. For
                        ' insert, update and delete it is the number of rows changed.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        ' The pause before each retry is p_shoTimer * 2 milliseconds for every
                        ' store. Three failed attempts on store 1 therefore take two pauses, 2000
                        ' ms when p_shoTimer is 500, before the message appears.
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken = True Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Second attempt for store 1. The command text is not set again, so
                            ' this runs the same statement as the first attempt.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch exD As Exception
                            System.Threading.Thread.Sleep((p_shoTimer * 2))
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken = True Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch exA As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                           "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                       exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                                       "    " & vbCrLf & "    m_strSQL = " & _
                                                                       m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                                       "Send error message and what you were doing at the time of the error. " & _
                                                                       "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                ' This early exit after the message skips the reset at the end.
                                ' The next call therefore keeps this store unless the caller sets
                                ' another, and m_lngReturn still holds its value from before the
                                ' call.
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Store 2 takes the same three attempts with m_commandDB2 and m_ConnectionDB2. A
                ' success here leaves the row count in m_lngReturn and goes on to the reset.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken = True Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken = True Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch exD As Exception
                            System.Threading.Thread.Sleep((p_shoTimer * 2))
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken = True Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch exA As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                           "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                       exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                                       "    " & vbCrLf & "    m_strSQL = " & _
                                                                       m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                                       "Send error message and what you were doing at the time of the error. " & _
                                                                       "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Store 3 follows the same steps with m_commandDB3 and m_ConnectionDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken = True Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken = True Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch exD As Exception
                            System.Threading.Thread.Sleep((p_shoTimer * 2))
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken = True Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch exA As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                           "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                       exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                                       "    " & vbCrLf & "    m_strSQL = " & _
                                                                       m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                                       "Send error message and what you were doing at the time of the error. " & _
                                                                       "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Store 4 follows the same steps with m_commandDB4 and m_ConnectionDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken = True Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken = True Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch exD As Exception
                            System.Threading.Thread.Sleep((p_shoTimer * 2))
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken = True Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch exA As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                           "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                       exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                                       "    " & vbCrLf & "    m_strSQL = " & _
                                                                       m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                                       "Send error message and what you were doing at the time of the error. " & _
                                                                       "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Store 5 is the highest number with a case, and m_commandDB5 and m_ConnectionDB5
                ' take the same three attempts.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken = True Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken = True Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch exD As Exception
                            System.Threading.Thread.Sleep((p_shoTimer * 2))
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken = True Then
                                GetConnectionDB5()
                            End If
                            Try
                                ' If this last attempt for store 5 throws, the message box shows
                                ' the exception and the SQL, and the method then exits before the
                                ' reset.
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch exA As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                                           "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                       exA.Message & "    " & exA.StackTrace & "    " & exA.Source & _
                                                                       "    " & vbCrLf & "    m_strSQL = " & _
                                                                       m_strSQL & "       " & "Please contact support at support@helpdesk.example. " & _
                                                                       "Send error message and what you were doing at the time of the error. " & _
                                                                       "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If

        ' Back to 0 so the next call falls back to p_shoDataBase.
        m_shoUseDatabase = Nothing
    End Sub

End Class
