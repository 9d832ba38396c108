' Runs the SQL statement held in m_strSQL as a non-query against one of several database
' connections and stores the affected-row count in m_lngReturn. WriteData checks m_shoUseLO for
' the chosen database number. A value of 1 sends the statement through the main connection
' m_Connection. Any other value first calls OnlineSQL and then dispatches on the number to one of
' five connection and command pairs; WriteOnline always takes this second path. Both methods share
' state through form fields: callers set m_strSQL, and optionally m_shoUseDatabase, before the
' call and read m_lngReturn afterwards. Each statement gets up to three attempts, with a pause and
' a reconnect between them, before a critical message box is shown.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Executes m_strSQL until an attempt succeeds or the third attempt fails. Only CommandText is
    ''' assigned here, so m_strSQL must already hold the full statement, and the m_command and
    ''' m_commandDBn objects must already be tied to their connections. After a success the chosen
    ''' database number is cleared back to 0.
    ''' </summary>
    Private Sub WriteData()
        ' Zero means no explicit choice, so the default p_shoDataBase is used. A caller can set
        ' m_shoUseDatabase to 1 to 5 beforehand to target one database for a single call, because
        ' the value is reset at the end. Example: m_shoUseDatabase = 0 and p_shoDataBase = 3
        ' writes to database 3.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' m_shoUseLO is indexed by the database number, so it must have an element at that index.
        ' An index past its bounds raises IndexOutOfRangeException here, outside any Try, and the
        ' exception reaches the caller. Only the exact value 1 selects the main connection; every
        ' other value goes to the numbered databases.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            'Main Frame
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                ' The main connection is reopened before the first attempt so that an idle closed
                ' connection does not cost a failed attempt and a pause. Only the Closed and
                ' Broken states trigger a reconnect; an Open connection is used as it is.
                GetConnection()
            End If

            ' The same command object is reused for every write, and only its text is replaced, so
            ' other settings on it stay as they were set elsewhere.
            m_command.CommandText = m_strSQL

            ' The three attempts are nested Try blocks. Each Catch waits, reconnects if needed and
            ' runs the statement again. Thread.Sleep takes milliseconds, so with p_shoTimer = 250
            ' each pause lasts 500 ms, and two failed attempts add 1000 ms before the third
            ' attempt runs.
            Try
                ' ExecuteNonQuery returns the number of rows affected. m_lngReturn is set to 0 when
                ' all three attempts fail.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                'Attempt to re-connect to database, 1nd attempt
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' After the pause the connection is reopened only if its state shows that it
                ' dropped. A failure caused by the statement itself leaves the connection Open, so
                ' the same statement is simply sent again.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    ' This call runs inside a Catch block and not inside a Try. If GetConnection
                    ' throws here, its exception passes out of WriteData to the caller instead of
                    ' leading to the next attempt.
                    GetConnection()
                End If
                ' Second attempt. A success here overwrites m_lngReturn with the new count. The
                ' first failure left m_lngReturn untouched, because ExecuteNonQuery never
                ' returned.
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex1st As Exception
                    'Attempt to re-connect to database, 2nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Same reconnect check before the final attempt. The first exception and the
                    ' second (ex1st) are dropped; only the third exception is shown to the user.
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    ' Final attempt. No further retry follows it.
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex2Attempts As Exception
                        ' The message combines the form name, m_strErrorLine, the error number,
                        ' the exception's message, stack trace and source, and the SQL text, so
                        ' the failing statement can be identified from the box alone. MsgBox is
                        ' modal, so the method waits until the user dismisses it.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' The failure ends here without rethrowing. m_lngReturn is set to 0, so callers
                        ' that test it for rows written do not act on an earlier write's count.
                        m_lngReturn = 0
                        ' Exit Sub leaves before the reset at the end of the method. After a
                        ' failure m_shoUseDatabase keeps the number it held, so the next call goes
                        ' to the same database instead of falling back to p_shoDataBase.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before m_strSQL is copied into a command, so whatever it leaves in
            ' the form's fields is in effect for the statement executed below.
            OnlineSQL()
            ' Dispatches on the same number that indexed m_shoUseLO. A value outside 1 to 5
            ' matches no Case: nothing is executed, m_lngReturn keeps its previous value, and the
            ' number is still reset to 0 at the end.
            Select Case m_shoUseDatabase
                Case 1
                    ' Each case repeats the main-connection pattern with its own connection,
                    ' reconnect method and command. A change to the retry logic therefore has to
                    ' be made in every case of both methods.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' Database 1 uses its own command object; the statement text is copied only
                    ' after any reconnect above.
                    m_commandDB1.CommandText = m_strSQL

                    Try
                        ' First attempt on database 1. On success the rest of the case is skipped
                        ' and control falls to the reset below the Select.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        'Attempt to re-connect to database, 1nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        ' Same as the main path: reconnect only on a Closed or Broken state, after
                        ' the pause has already elapsed.
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex1st As Exception
                            'Attempt to re-connect to database, 2nd attempt
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                ' Third and last attempt on database 1.
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex2Attempts As Exception
                                ' The message has the same layout as the main-connection path, so
                                ' a report from the user does not show which database failed,
                                ' apart from the SQL text.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_lngReturn = 0
                                ' m_lngReturn has just been zeroed, and returning here skips the
                                ' reset of m_shoUseDatabase.
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2 pairs m_ConnectionDB2, GetConnectionDB2 and m_commandDB2. Mixing
                ' names from different cases would run the statement on one database while
                ' reconnecting another.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        'Attempt to re-connect to database, 1nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex1st As Exception
                            'Attempt to re-connect to database, 2nd attempt
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex2Attempts As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_lngReturn = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3 follows the same three-attempt pattern with its own connection,
                ' reconnect method and command.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        'Attempt to re-connect to database, 1nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex1st As Exception
                            'Attempt to re-connect to database, 2nd attempt
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex2Attempts As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_lngReturn = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4 follows the same three-attempt pattern with its own connection,
                ' reconnect method and command.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        'Attempt to re-connect to database, 1nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex1st As Exception
                            'Attempt to re-connect to database, 2nd attempt
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex2Attempts As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_lngReturn = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5 is the highest number handled here; a larger m_shoUseDatabase falls
                ' through the Select without effect.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        'Attempt to re-connect to database, 1nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex1st As Exception
                            'Attempt to re-connect to database, 2nd attempt
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex2Attempts As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_lngReturn = 0
                                ' The last failure branch of WriteData. Like the others, it zeroes
                                ' m_lngReturn and leaves without resetting the database number.
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select

        End If

        ' This line is reached only after a successful attempt, or when no case matched. Clearing
        ' the number makes the next call fall back to p_shoDataBase unless the caller chooses
        ' again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Uses the same dispatch and retry steps as WriteData's second branch but never consults
    ''' m_shoUseLO. It therefore writes to a numbered database even when WriteData would route that
    ''' number through m_Connection.
    ''' </summary>
    Private Sub WriteOnline()
        ' Same default rule as in WriteData: 0 selects p_shoDataBase for this call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs before the command text is set, exactly as in WriteData.
        OnlineSQL()
        ' Numbers outside 1 to 5 execute nothing here either and are then reset to 0.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL

                Try
                    ' First attempt on database 1. As in WriteData, an exception from a reconnect
                    ' inside a Catch block passes out to the caller.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    'Attempt to re-connect to database, 1nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex1st As Exception
                        'Attempt to re-connect to database, 2nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2Attempts As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' After the message box the method returns without rethrowing, so the
                            ' caller continues normally. m_shoUseDatabase is not reset on this
                            ' path.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 2 case, structured the same as database 1.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    'Attempt to re-connect to database, 1nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex1st As Exception
                        'Attempt to re-connect to database, 2nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2Attempts As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 3 case, structured the same as database 1.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    'Attempt to re-connect to database, 1nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex1st As Exception
                        'Attempt to re-connect to database, 2nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2Attempts As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 4 case, structured the same as database 1.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    'Attempt to re-connect to database, 1nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex1st As Exception
                        'Attempt to re-connect to database, 2nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2Attempts As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 5 case, structured the same as database 1.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    'Attempt to re-connect to database, 1nd attempt
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex1st As Exception
                        'Attempt to re-connect to database, 2nd attempt
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2Attempts As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2Attempts.Message & "    " & ex2Attempts.StackTrace & "    " & ex2Attempts.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaves without reaching the reset below, so a chosen database number
                            ' outlives this failed call.
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

        ' Reached after a successful attempt or an unmatched number; clears the per-call choice so
        ' later writes default to p_shoDataBase.
        m_shoUseDatabase = 0

    End Sub


End Class
