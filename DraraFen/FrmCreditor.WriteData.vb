' Runs the SQL text held in the shared field m_strSQL against OLE DB connections. A statement is
' either run as a non-query write or used as a query that fills one of four in-memory result
' holders. The caller sets m_strSQL first, and may also set m_shoUseDatabase to pick a connection
' slot and m_strWhichRead to pick a read target. WriteData and ReadOnline use p_shoDataBase when
' the slot is 0, and reset their selector fields when they reach their end. Each statement gets up
' to three attempts, with a pause of p_shoTimer * 2 milliseconds before each retry and a reconnect
' if the connection is Closed or Broken. After the third failure a critical message box shows the
' error details and the SQL text, and the method returns without passing the exception on to its
' caller.
Imports System.Data.OleDb

Partial Public Class FrmCreditor
    Inherits Form

#Region "DB Vars"

#End Region

#Region "DB Methods"

    ''' <summary>
    ''' Executes m_strSQL as a non-query and leaves the result of ExecuteNonQuery in m_lngReturn.
    ''' The slot in m_shoUseDatabase chooses the path: when m_shoUseLO holds 1 at that index, the
    ''' single m_Connection pair is used; otherwise OnlineSQL runs and one of five numbered
    ''' connections is chosen by the same index.
    ''' </summary>
    Private Sub WriteData()

        ' Zero means the caller chose no slot. For example, with p_shoDataBase = 3 and nothing set
        ' by the caller, the write goes to slot 3 and the field returns to 0 at the end of the
        ' method.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by the slot number, so it must have an element at that index. Any
        ' value other than 1 sends the statement down the OnlineSQL branch.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Both State values are read because Or does not short-circuit. A reconnect happens
            ' only for Closed or Broken, so an Open connection is used as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                ' The command text is assigned after this call, so the text lands on whatever
                ' m_Command refers to once the connection has been set up.
                GetConnection()
            End If
            ' The text is set once, and every retry below runs the same statement. A statement
            ' that fails for a reason unrelated to the connection therefore fails on all three
            ' attempts.
            m_Command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected for INSERT, UPDATE and
                ' DELETE, and -1 for other statements.
                m_lngReturn = m_Command.ExecuteNonQuery()
            Catch Excep As Exception
                ' Thread.Sleep takes milliseconds and blocks the calling thread. With p_shoTimer =
                ' 500, each wait is 1000 ms, so three failed attempts spend about two seconds
                ' waiting before the message appears.
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' The first failure may have left the connection Broken, so its state is checked
                ' again before the second attempt.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    ' If the second attempt succeeds, the remaining handlers are skipped and
                    ' control goes on to the reset at the end of the method.
                    m_lngReturn = m_Command.ExecuteNonQuery()
                Catch Excep2 As Exception
                    ' This is the same pause and state check, this time before the third and last
                    ' attempt.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        m_lngReturn = m_Command.ExecuteNonQuery()
                    Catch Excep3 As Exception
                        ' The message joins several values: the form's Name, m_strErrorLine as set
                        ' by the caller, Err.Number as Visual Basic records it for the caught
                        ' exception, the exception's text, stack trace and source, and the failing
                        ' SQL. Str puts a leading space before a non-negative number, and Trim
                        ' removes it.
                        MsgBox("DraraFen - " & Name _
                               & " - Error Line Number: " & m_strErrorLine _
                               & Space(5) _
                               & "Run Time Error Number: " _
                               & Trim(Str(Err.Number)) _
                               & Space(4) _
                               & Excep3.Message _
                               & Space(4) & Excep3.StackTrace _
                               & Space(4) & Excep3.Source _
                               & Space(4) _
                               & vbNewLine _
                               & Space(4) _
                               & "m_strSQL = " _
                               & m_strSQL _
                               & Space(7) _
                               & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                               MsgBoxStyle.Critical,
                               vbNullString)
                        ' Exit Sub returns before m_shoUseDatabase is reset to 0. After a third
                        ' failure the chosen slot therefore stays set, and a later WriteData or
                        ' ReadOnline that sets no slot goes to this same slot instead of
                        ' p_shoDataBase.
                        Exit Sub

                    End Try

                End Try

            End Try

        Else

            ' OnlineSQL runs after the slot is settled and before m_strSQL is copied into a
            ' command, so any change it makes to either field is what gets executed.
            OnlineSQL()

            ' Only slots 1 to 5 have a case. Any other value runs nothing, leaves m_lngReturn as
            ' it was, and still reaches the reset at the end.
            Select Case m_shoUseDatabase
                ' Each numbered slot has its own connection, command and GetConnection method.
                ' Each case repeats the three-attempt pattern on its own pair only, so a failure
                ' on one slot never moves the statement to another slot.
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' The text is set after any reconnect, so it goes to the slot's command as it
                    ' stands after GetConnectionDB1.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch Excep As Exception
                        ' This is the same pause of p_shoTimer * 2 ms before the slot 1 connection
                        ' is checked again.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' On this second attempt the command text is unchanged, so it re-runs
                            ' exactly the statement that failed.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch Excep2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch Excep3 As Exception
                                ' The message matches the one in the single-connection branch, so
                                ' the slot number does not appear in it. Only m_strSQL and
                                ' m_strErrorLine identify which call failed.
                                MsgBox("DraraFen - " & Name _
                                       & " - Error Line Number: " & m_strErrorLine _
                                       & Space(5) _
                                       & "Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & Space(4) _
                                       & Excep3.Message _
                                       & Space(4) & Excep3.StackTrace _
                                       & Space(4) & Excep3.Source _
                                       & Space(4) _
                                       & vbNewLine _
                                       & Space(4) _
                                       & "m_strSQL = " _
                                       & m_strSQL _
                                       & Space(7) _
                                       & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical,
                                       vbNullString)
                                ' Returning here keeps m_shoUseDatabase at 1 for the next call.
                                Exit Sub

                            End Try

                        End Try

                    End Try
                ' Slot 2 follows the same steps on m_ConnectionDB2 and m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    ' The text is set after any reconnect of slot 2.
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch Excep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch Excep2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If

                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch Excep3 As Exception
                                MsgBox("DraraFen - " & Name _
                                       & " - Error Line Number: " & m_strErrorLine _
                                       & Space(5) _
                                       & "Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & Space(4) _
                                       & Excep3.Message _
                                       & Space(4) & Excep3.StackTrace _
                                       & Space(4) & Excep3.Source _
                                       & Space(4) _
                                       & vbNewLine _
                                       & Space(4) _
                                       & "m_strSQL = " _
                                       & m_strSQL _
                                       & Space(7) _
                                       & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical,
                                       vbNullString)
                                ' Returning here keeps m_shoUseDatabase at 2.
                                Exit Sub

                            End Try

                        End Try

                    End Try
                ' Slot 3 follows the same steps on its own connection and command.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch Excep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch Excep2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If

                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch Excep3 As Exception
                                MsgBox("DraraFen - " & Name _
                                       & " - Error Line Number: " & m_strErrorLine _
                                       & Space(5) _
                                       & "Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & Space(4) _
                                       & Excep3.Message _
                                       & Space(4) & Excep3.StackTrace _
                                       & Space(4) & Excep3.Source _
                                       & Space(4) _
                                       & vbNewLine _
                                       & Space(4) _
                                       & "m_strSQL = " _
                                       & m_strSQL _
                                       & Space(7) _
                                       & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical,
                                       vbNullString)
                                ' Returning here keeps m_shoUseDatabase at 3.
                                Exit Sub

                            End Try

                        End Try

                    End Try
                ' Slot 4 follows the same steps on its own connection and command.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch Excep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch Excep2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If

                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch Excep3 As Exception
                                MsgBox("DraraFen - " & Name _
                                       & " - Error Line Number: " & m_strErrorLine _
                                       & Space(5) _
                                       & "Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & Space(4) _
                                       & Excep3.Message _
                                       & Space(4) & Excep3.StackTrace _
                                       & Space(4) & Excep3.Source _
                                       & Space(4) _
                                       & vbNewLine _
                                       & Space(4) _
                                       & "m_strSQL = " _
                                       & m_strSQL _
                                       & Space(7) _
                                       & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical,
                                       vbNullString)
                                ' Returning here keeps m_shoUseDatabase at 4.
                                Exit Sub

                            End Try

                        End Try

                    End Try
                ' Slot 5 follows the same steps on its own connection and command.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch Excep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch Excep2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If

                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch Excep3 As Exception
                                MsgBox("DraraFen - " & Name _
                                       & " - Error Line Number: " & m_strErrorLine _
                                       & Space(5) _
                                       & "Run Time Error Number: " _
                                       & Trim(Str(Err.Number)) _
                                       & Space(4) _
                                       & Excep3.Message _
                                       & Space(4) & Excep3.StackTrace _
                                       & Space(4) & Excep3.Source _
                                       & Space(4) _
                                       & vbNewLine _
                                       & Space(4) _
                                       & "m_strSQL = " _
                                       & m_strSQL _
                                       & Space(7) _
                                       & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical,
                                       vbNullString)
                                ' Returning here keeps m_shoUseDatabase at 5, like the other final
                                ' handlers.
                                Exit Sub

                            End Try

                        End Try

                    End Try
            End Select

        End If

        ' This line is reached after a successful attempt or when no case matched. Clearing the
        ' slot makes the next call fall back to p_shoDataBase unless the caller sets a slot again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the m_ConnectionM and m_commandM pair, with the same three
    ''' attempts and message as WriteData. It neither reads nor resets m_shoUseDatabase and does not
    ''' call OnlineSQL. It writes the affected-row count to the same m_lngReturn, so that value
    ''' holds only until the next write.
    ''' </summary>
    Private Sub WriteDataM()

        ' A reconnect happens only when the connection is Closed or Broken.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If

        ' The text is set after any reconnect, and the two retries below reuse it unchanged.
        m_commandM.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandM.ExecuteNonQuery()
        Catch Excep As Exception
            ' This is the wait before the second attempt; with p_shoTimer = 500 it is 1000 ms.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If

            Try
                m_lngReturn = m_commandM.ExecuteNonQuery()
            Catch Excep2 As Exception
                ' This is the wait before the third and last attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If

                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery()
                Catch Excep3 As Exception
                    ' This is the same message as in WriteData, including m_strErrorLine and the
                    ' failing SQL.
                    MsgBox("DraraFen - " & Name _
                           & " - Error Line Number: " & m_strErrorLine _
                           & Space(5) _
                           & "Run Time Error Number: " _
                           & Trim(Str(Err.Number)) _
                           & Space(4) _
                           & Excep3.Message _
                           & Space(4) & Excep3.StackTrace _
                           & Space(4) & Excep3.Source _
                           & Space(4) _
                           & vbNewLine _
                           & Space(4) _
                           & "m_strSQL = " _
                           & m_strSQL _
                           & Space(7) _
                           & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical,
                           vbNullString)
                    ' WriteDataM keeps no selector state, so returning here skips no reset.
                    Exit Sub

                End Try

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Runs the same three-attempt non-query as WriteDataM, but on m_ConnectionW and m_commandW,
    ''' and sets m_lngReturn in the same way.
    ''' </summary>
    Private Sub WriteDataW()
        ' Each Catch below names one of these locals instead of declaring a new variable, so each
        ' local holds the exception from its own attempt. Only Excep3 is read, for the message.
        Dim Excep As Exception
        Dim Excep2 As Exception
        Dim Excep3 As Exception

        ' A reconnect happens only when the connection is Closed or Broken.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' The text is set after any reconnect, and all three attempts run it.
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch Excep
            ' This is the wait of p_shoTimer * 2 ms before the second attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch Excep2
                ' This is the wait before the third and last attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If

                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch Excep3
                    ' This is the same message layout as in the other write methods.
                    MsgBox("DraraFen - " & Name _
                           & " - Error Line Number: " & m_strErrorLine _
                           & Space(5) _
                           & "Run Time Error Number: " _
                           & Trim(Str(Err.Number)) _
                           & Space(4) _
                           & Excep3.Message _
                           & Space(4) & Excep3.StackTrace _
                           & Space(4) & Excep3.Source _
                           & Space(4) _
                           & vbNewLine _
                           & Space(4) _
                           & "m_strSQL = " _
                           & m_strSQL _
                           & Space(7) _
                           & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical,
                           vbNullString)
                    ' WriteDataW keeps no selector state, so returning here leaves every field as
                    ' it was.
                    Exit Sub

                End Try

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a query through a new OleDbDataAdapter on the chosen numbered slot, and
    ''' fills the holder named by m_strWhichRead. There is no m_shoUseLO check here, so every read
    ''' goes through OnlineSQL and slots 1 to 5.
    ''' </summary>
    Private Sub ReadOnline()

        ' This uses the same default as WriteData: a slot of 0 becomes p_shoDataBase.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' OnlineSQL is called after the slot is settled and before m_strSQL is bound to the
        ' adapter, so the adapter uses the field as OnlineSQL leaves it.
        OnlineSQL()

        ' Only slots 1 to 5 create an adapter. For any other slot, m_daDataAdapterOnline keeps
        ' whatever it held from an earlier call, and the Fill below uses that.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter is built on each call, binding the current m_strSQL to the slot's
                ' connection. The retries reuse this adapter, and so they reuse the same SQL.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        ' A single Try covers both the Clear and the Fill, so an exception from either one starts
        ' the retry.
        Try
            ' UCase on both sides makes the match case-insensitive. "m" selects m_recSelectM and
            ' "z" selects m_recSelectZ, while "" or any unmatched value fills m_recSelect.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill adds rows to what the target already holds. Clearing first keeps the
                    ' rows of earlier reads from staying alongside the new ones.
                    m_recSelect1.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("M")
                    m_recSelectM.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectM)
                Case UCase("Z")
                    m_recSelectZ.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectZ)
                ' An empty m_strWhichRead, which is its value after the previous ReadOnline, lands
                ' here.
                Case Else
                    m_recSelect.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect)

            End Select
        Catch Excep As Exception

            ' After the pause, only the slot's connection is checked. The adapter is not rebuilt,
            ' so the second attempt runs the same SQL.
            Threading.Thread.Sleep(p_shoTimer * 2)

            ' Only the connection matching the slot is checked, and a slot outside 1 to 5 gets no
            ' reconnect.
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
            ' The second attempt clears the target again, which drops any rows the failed Fill had
            ' already added.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectM)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)

                End Select
            Catch ExcepB As Exception

                ' This is the pause and connection check before the third and last attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)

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
                ' This is the last attempt, with the same clear-then-fill for the same target.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectM)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)

                    End Select
                Catch ExcepC As Exception
                    ' This handler has no Exit Sub, unlike the write methods. After the message,
                    ' the method goes on to reset both selectors. The target was cleared, so it
                    ' holds only the rows, if any, that the failed Fill added.
                    MsgBox("DraraFen - " & Name _
                           & " - Error Line Number: " & m_strErrorLine _
                           & Space(5) _
                           & "Run Time Error Number: " _
                           & Trim(Str(Err.Number)) _
                           & Space(4) _
                           & ExcepC.Message _
                           & Space(4) & ExcepC.StackTrace _
                           & Space(4) & ExcepC.Source _
                           & Space(4) _
                           & vbNewLine _
                           & Space(4) _
                           & "m_strSQL = " _
                           & m_strSQL _
                           & Space(7) _
                           & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical,
                           vbNullString)
                End Try

            End Try

        End Try

        ' Both selectors are cleared on every path, including after a failure. Each read must
        ' therefore set m_strWhichRead and any slot again, before the call, if it needs them.
        m_shoUseDatabase = 0
        ' With "", the next ReadOnline fills m_recSelect unless the caller sets another target.
        m_strWhichRead = ""

    End Sub

#End Region

End Class
