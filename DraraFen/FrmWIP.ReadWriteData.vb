' Runs the SQL held in the form's shared m_strSQL against one of several OleDb connections, either
' filling a recordset (ReadData) or executing a non-query (WriteData). Both routines pick a
' database number from m_shoUseDatabase, falling back to p_shoDataBase. A 1 in m_shoUseLO for that
' number sends the work through m_Connection; any other value calls OnlineSQL and routes it to one
' of m_ConnectionDB1 through m_ConnectionDB5. Each operation is tried up to three times, waiting
' p_shoTimer * 2 milliseconds and reopening a closed or broken connection between tries, and a
' critical message box with the exception details and the SQL text follows the third failure.
' Callers set m_strSQL, and for reads m_strWhichRead, before each call, because ReadData clears
' m_shoUseDatabase and m_strWhichRead when it ends and WriteData clears m_shoUseDatabase unless
' its last attempt failed.
Imports System.Data.OleDb

Partial Public Class FrmWIP
    Inherits Form

#Region "Database Routines"


    'Database variables

    'Recordsets

    'DataBase Locations 

    Private Sub ReadData()

        'This routine will read data from either the local database or the 
        'online database depending upon the setting in m_shoUseLO which determines
        'where to read the data.  It will then open the connection to that database.  
        'Which data recordset is filled depends on the setting on m_strWhichRead
        'when you call this sub.

        Select Case UCase(m_strWhichRead)

            ' The target is cleared before the fill so rows from the previous query are not mixed
            ' with the new ones. UCase lets a lower-case selector match: m_strWhichRead = "u"
            ' becomes "U" and selects m_recSelectU. Any other value, including the "" left by the
            ' previous call, falls to m_recSelect.
            Case UCase("1")
                m_recSelect1.Clear()

            Case UCase("2")
                m_recSelect2.Clear()

            Case UCase("3")
                m_recSelect3.Clear()

            Case UCase("U")
                m_recSelectU.Clear()

            Case Else
                m_recSelect.Clear()

        End Select

        ' A value equal to Nothing means the caller chose no database, so the form-wide
        ' p_shoDataBase is used. The reset at the end of the routine restores this default for the
        ' next call.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by the database number. Example: with m_shoUseDatabase = 3 and
        ' m_shoUseLO(3) = 1, the single m_Connection is used even though database 3 was chosen.
        ' With m_shoUseLO(3) = 2, m_ConnectionDB3 is used instead.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is reopened only when it is Closed or Broken, so an open connection
            ' carries over from earlier calls instead of being reopened each time.
            If (m_Connection.State = ConnectionState.Closed) Or
                                       (m_Connection.State = ConnectionState.Broken) Then GetConnection()
            ' A new adapter is built on every call from the current m_strSQL. The fills below,
            ' including both retries, all go through this one adapter.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL is called only on this path, and before any adapter is built. The
            ' m_Connection path never calls it.
            OnlineSQL()
            ' Only the values 1 to 5 select a connection. Each case reopens its own connection
            ' when it is closed or broken and builds the adapter on it.
            Select Case m_shoUseDatabase

                Case 1
                    If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2
                    If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                Case 3
                    If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                Case 4
                    If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                Case 5
                    If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

            End Select
        End If

        ' Three fill attempts are nested here. Each failure waits, reopens the connection if
        ' needed and tries again, and only the third failure reaches the user.
        Try

            ' The same UCase mapping as the clearing step decides which recordset receives the
            ' rows, so the cleared target and the filled target match while m_strWhichRead is
            ' unchanged.
            Select Case UCase(m_strWhichRead)

                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)

                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)

                Case UCase("3")
                    m_daDataAdapter.Fill(m_recSelect3)

                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)

                Case Else
                    m_daDataAdapter.Fill(m_recSelect)

            End Select

            'Slight pause in operation to allow for any other
            'process or network to communicate before another
            'attempt at this function or transfer 
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 the pause is 1000 ms. It
            ' blocks the calling thread for that time.
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' The connection checks repeat those made before the first attempt, but the adapter is
            ' not rebuilt, so the retry reuses the one created above with the same SQL text.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If (m_Connection.State = ConnectionState.Closed) Or
                                           (m_Connection.State = ConnectionState.Broken) Then GetConnection()
            Else
                Select Case m_shoUseDatabase

                    Case 1
                        If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()

                    Case 2
                        If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()

                    Case 3
                        If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()

                    Case 4
                        If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()

                    Case 5
                        If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()

                End Select
            End If

            ' This is the second attempt, reached only after the first Fill threw.
            Try

                Select Case UCase(m_strWhichRead)

                    Case UCase("1")
                        ' The clear is repeated because a failed Fill may already have loaded some
                        ' rows. Without it, the retry would append its rows to them.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)

                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)

                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapter.Fill(m_recSelect3)

                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)

                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)

                End Select
                'Slight pause in operation to allow for any other
                'process or network to communicate before another
                'attempt at this function or transfer 
            Catch ex2 As Exception
                ' This is the second pause. Across both retries the total wait is 2 * (p_shoTimer
                ' * 2), for example 2000 ms when p_shoTimer is 500.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If (m_Connection.State = ConnectionState.Closed) Or
                                               (m_Connection.State = ConnectionState.Broken) Then GetConnection()
                Else
                    Select Case m_shoUseDatabase

                        Case 1
                            If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()

                        Case 2
                            If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()

                        Case 3
                            If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()

                        Case 4
                            If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()

                        Case 5
                            If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()

                    End Select
                End If


                ' This is the final attempt; its failure is not retried.
                Try

                    Select Case UCase(m_strWhichRead)

                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)

                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)

                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapter.Fill(m_recSelect3)

                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)

                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)

                    End Select
                Catch ex3 As Exception

                    ' After the third failure the user gets one critical message with the form
                    ' name, m_strErrorLine, the run-time error number, the exception message,
                    ' stack trace and source, and the SQL text. No exception reaches the caller,
                    ' and execution continues to the resets below with the target recordset
                    ' cleared or partly filled.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine +
                           "     Run Time Error Number: " + Trim(Str(Err.Number)) + Space(4) + ex3.Message + Space(4) _
                           + ex3.StackTrace + Space(4) + ex3.Source + Space(4) + vbNewLine +
                           Space(4) + "m_strSQL = " + m_strSQL +
                           Space(7) + "Please contact support at support@vendor.example. Send error message and " +
                           "what you were doing at the time of the error. You should now close and " +
                           "restart DraraFen.", MsgBoxStyle.Critical)

                End Try

            End Try

        End Try


        ' The reset runs after success and after the final error message alike, so the next call
        ' falls back to p_shoDataBase unless the caller sets a database again.
        m_shoUseDatabase = Nothing

        ' With the selector emptied, a later call that does not set it fills m_recSelect.
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Executes m_strSQL as a non-query on a connection chosen exactly as ReadData chooses it, and
    ''' stores the count returned by ExecuteNonQuery in m_lngReturn. Unlike ReadData, it leaves
    ''' m_strWhichRead untouched. For statements other than updates, inserts and deletes, the OleDb
    ''' provider returns -1.
    ''' </summary>
    Private Sub WriteData()

        ' This is the same default as in ReadData: an unset m_shoUseDatabase takes p_shoDataBase.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase

        ' As in ReadData, a 1 in m_shoUseLO for the chosen number sends the statement through
        ' m_Connection with m_command.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            If (m_Connection.State = ConnectionState.Closed) Or
                                       (m_Connection.State = ConnectionState.Broken) Then GetConnection()

            ' The shared command object is reused. Only its CommandText is replaced, and its other
            ' properties stay as they were.
            m_command.CommandText = m_strSQL

            Try

                ' CLng widens the Integer result of ExecuteNonQuery. If every attempt fails,
                ' m_lngReturn keeps the value from the previous write, so it cannot signal failure
                ' on its own.
                m_lngReturn = CLng(m_command.ExecuteNonQuery)

            Catch ex As Exception
                ' This uses the same wait and reopen as ReadData. The command keeps its
                ' CommandText, so the retry runs the identical statement.
                Threading.Thread.Sleep(p_shoTimer * 2)

                If (m_Connection.State = ConnectionState.Closed) Or
                                           (m_Connection.State = ConnectionState.Broken) Then GetConnection()

                Try

                    ' This is the second attempt, reached only after the first execute threw.
                    m_lngReturn = CLng(m_command.ExecuteNonQuery)

                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_Connection.State = ConnectionState.Closed) Or
                                               (m_Connection.State = ConnectionState.Broken) Then GetConnection()

                    Try

                        ' This is the final attempt. Its failure shows the message below instead
                        ' of retrying.
                        m_lngReturn = CLng(m_command.ExecuteNonQuery)

                    Catch ex3 As Exception

                        ' The message carries the same details as ReadData's, including the SQL
                        ' text, so the user can report the failing statement.
                        MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                               m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + Space(4) +
                               ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) + vbNewLine +
                               Space(4) + "m_strSQL = " + m_strSQL +
                               Space(7) +
                               "Please contact support at support@vendor.example. Send error message and" +
                               " what you were doing at the time of the error. You should now close and " +
                               "restart DraraFen.", MsgBoxStyle.Critical)
                        ' Exit Sub leaves before the reset at the end, so after a failed write
                        ' m_shoUseDatabase keeps its chosen value into the next call.
                        Exit Sub

                    End Try

                End Try

            End Try

        Else

            ' OnlineSQL is called only on this path, before the statement text is copied into one
            ' of the per-database commands.
            OnlineSQL()

            ' Each case from 1 to 5 pairs m_ConnectionDBn with m_commandDBn and repeats the
            ' three-attempt pattern of the m_Connection path. A value outside 1 to 5 executes
            ' nothing and leaves m_lngReturn unchanged.
            Select Case m_shoUseDatabase

                Case 1

                    If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()

                    ' Only m_commandDB1 receives the new text, so the other per-database commands
                    ' keep their last statement.
                    m_commandDB1.CommandText = m_strSQL

                    Try

                        ' The first execute on database 1 stores its row count in the same
                        ' m_lngReturn used by the m_Connection path.
                        m_lngReturn = CLng(m_commandDB1.ExecuteNonQuery)

                    Catch ex As Exception
                        ' Between attempts the wait is p_shoTimer * 2 ms. GetConnectionDB1 is
                        ' called only if m_ConnectionDB1 is closed or broken.
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()

                        Try

                            m_lngReturn = CLng(m_commandDB1.ExecuteNonQuery)

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)

                            If (m_ConnectionDB1.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB1.State = ConnectionState.Broken) Then GetConnectionDB1()

                            Try

                                m_lngReturn = CLng(m_commandDB1.ExecuteNonQuery)

                            Catch ex3 As Exception

                                MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                                       m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) +
                                       Space(4) + ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) _
                                       + vbNewLine + Space(4) + "m_strSQL = " + m_strSQL +
                                       Space(7) +
                                       "Please contact support at support@vendor.example. Send error message" +
                                       " and what you were doing at the time of the error. You should now close " +
                                       "and restart DraraFen.", MsgBoxStyle.Critical)
                                ' As on the m_Connection path, the return skips the reset of
                                ' m_shoUseDatabase after the user is shown the error.
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Database 2 follows the case 1 pattern with m_ConnectionDB2 and m_commandDB2.
                ' Only the objects differ, so a change to one case usually needs the same change
                ' in all five.
                Case 2

                    If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()

                    m_commandDB2.CommandText = m_strSQL

                    Try

                        m_lngReturn = CLng(m_commandDB2.ExecuteNonQuery)

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()

                        Try

                            m_lngReturn = CLng(m_commandDB2.ExecuteNonQuery)

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)

                            If (m_ConnectionDB2.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB2.State = ConnectionState.Broken) Then GetConnectionDB2()

                            Try

                                m_lngReturn = CLng(m_commandDB2.ExecuteNonQuery)

                            Catch ex3 As Exception

                                MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                                       m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) +
                                       Space(4) + ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) _
                                       + vbNewLine + Space(4) + "m_strSQL = " + m_strSQL +
                                       Space(7) +
                                       "Please contact support at support@vendor.example. Send error message" +
                                       " and what you were doing at the time of the error. You should now close " +
                                       "and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Database 3 follows the case 1 pattern with m_ConnectionDB3 and m_commandDB3.
                Case 3

                    If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()

                    m_commandDB3.CommandText = m_strSQL

                    Try

                        m_lngReturn = CLng(m_commandDB3.ExecuteNonQuery)

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()

                        Try

                            m_lngReturn = CLng(m_commandDB3.ExecuteNonQuery)

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)

                            If (m_ConnectionDB3.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB3.State = ConnectionState.Broken) Then GetConnectionDB3()

                            Try

                                m_lngReturn = CLng(m_commandDB3.ExecuteNonQuery)

                            Catch ex3 As Exception

                                MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                                       m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) +
                                       Space(4) + ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) _
                                       + vbNewLine + Space(4) + "m_strSQL = " + m_strSQL +
                                       Space(7) +
                                       "Please contact support at support@vendor.example. Send error message" +
                                       " and what you were doing at the time of the error. You should now close " +
                                       "and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Database 4 follows the case 1 pattern with m_ConnectionDB4 and m_commandDB4.
                Case 4

                    If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()

                    m_commandDB4.CommandText = m_strSQL

                    Try

                        m_lngReturn = CLng(m_commandDB4.ExecuteNonQuery)

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()

                        Try

                            m_lngReturn = CLng(m_commandDB4.ExecuteNonQuery)

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)

                            If (m_ConnectionDB4.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB4.State = ConnectionState.Broken) Then GetConnectionDB4()

                            Try

                                m_lngReturn = CLng(m_commandDB4.ExecuteNonQuery)

                            Catch ex3 As Exception

                                MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                                       m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) +
                                       Space(4) + ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) _
                                       + vbNewLine + Space(4) + "m_strSQL = " + m_strSQL +
                                       Space(7) +
                                       "Please contact support at support@vendor.example. Send error message" +
                                       " and what you were doing at the time of the error. You should now close " +
                                       "and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Database 5 follows the case 1 pattern with m_ConnectionDB5 and m_commandDB5.
                Case 5

                    If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                         (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()

                    ' Setting the text before the Try means a retry after a reconnect runs the
                    ' same statement without copying m_strSQL again.
                    m_commandDB5.CommandText = m_strSQL

                    Try

                        m_lngReturn = CLng(m_commandDB5.ExecuteNonQuery)

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                             (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()

                        Try

                            m_lngReturn = CLng(m_commandDB5.ExecuteNonQuery)

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)

                            If (m_ConnectionDB5.State = ConnectionState.Closed) Or
                                                 (m_ConnectionDB5.State = ConnectionState.Broken) Then GetConnectionDB5()

                            Try

                                m_lngReturn = CLng(m_commandDB5.ExecuteNonQuery)

                            Catch ex3 As Exception

                                ' This is the last of the error reports. The text differs from
                                ' ReadData's only in line wrapping.
                                MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " +
                                       m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) +
                                       Space(4) + ex3.Message + Space(4) + ex3.StackTrace + Space(4) + ex3.Source + Space(4) _
                                       + vbNewLine + Space(4) + "m_strSQL = " + m_strSQL +
                                       Space(7) +
                                       "Please contact support at support@vendor.example. Send error message" +
                                       " and what you were doing at the time of the error. You should now close " +
                                       "and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

            End Select

        End If

        ' This point is reached after a successful write on either path, or when the chosen number
        ' matched no case. It restores the fallback to p_shoDataBase for the next call.
        m_shoUseDatabase = Nothing

    End Sub


#End Region

End Class
