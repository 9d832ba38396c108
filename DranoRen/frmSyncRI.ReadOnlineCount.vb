' Runs the SQL text held in m_strSQL against one of five OleDb connections and loads the rows into
' m_recSelectCount. The connection is chosen by m_shoWhichOnline, defaulting to the first. Each
' branch reopens its connection if it is closed or broken, then tries the fill up to three times
' with a pause before each retry. A third failure can show an error box and always closes the
' form. Callers must set m_strSQL first and read m_recSelectCount afterward; on any path where no
' fill succeeds, the table is left empty.
Imports System.Data.OleDb

Partial Public Class frmSyncRI
    Inherits Form

    'General Variables

    Private Sub ReadOnlineCount()
        ' The table is emptied before anything else, so even the early exit below hands callers an
        ' empty result rather than rows from an earlier query.
        m_recSelectCount.Clear()
        ' When the no-connection flag is 1, no database work is tried and the empty table from the
        ' line above is the result.
        If p_shoNoConnection = 1 Then Exit Sub
        ' Zero or a negative selector falls back to the first connection. A selector above 5
        ' matches no Case below, so nothing is queried and the table stays empty.
        Dim shoWhichOnline As Short = 1
        If m_shoWhichOnline > 0 Then shoWhichOnline = m_shoWhichOnline
        Select Case shoWhichOnline
            Case 1
                ' Or evaluates both state checks. Only a Closed or Broken connection triggers a
                ' reconnect, so an open or still-connecting one is reused as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or
                  m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                ' A new adapter is built on each call from the current SQL text and this branch's
                ' connection. The retries below reuse this same adapter instead of building
                ' another.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectCount.Clear()
                Try
                    ' The fill runs only when the flag is exactly 0. Any other value skips it and
                    ' leaves the table empty without raising an error.
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds, so a timer value of 500 pauses this thread
                    ' for 1000 ms. With two such pauses, up to 2 seconds pass before the third
                    ' attempt fails for good.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' A failed fill may have left the connection broken. Reconnecting only here,
                    ' after the pause, gives the server time to recover before the second attempt.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                      m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        ' Clearing before each retry drops any rows that a failed attempt added.
                        ' Otherwise a later successful fill would append to them and the count
                        ' rows would be duplicated.
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                          m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        Catch exxx As Exception
                            ' The error box is shown only when error display is switched on with
                            ' the value 1. The form closes below either way.
                            If p_shoShowError = 1 Then
                                ' Messages containing "deadlock" in any letter case are left
                                ' unshown. For those errors the form closes quietly with no box.
                                If InStr(UCase(exxx.Message), UCase("Deadlock")) = 0 Then
                                    ' The message joins the form name, the last recorded error
                                    ' position, the selector, the runtime error number, and the
                                    ' exception's message, stack trace and source. It also
                                    ' includes m_strSQLTick, so support sees which query was
                                    ' running.
                                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                           "     m_shoWhichOnline = " & m_shoWhichOnline &
                                           "      Run Time Error Number: " &
                                           Trim(Str(Err.Number)) & "    " & exxx.Message & "    " &
                                           exxx.StackTrace & "    " & exxx.Source &
                                           "    " & vbNewLine &
                                           "    m_strSQLTick = " & m_strSQLTick &
                                           "       Please contact support at support@vendor.example.",
                                           MsgBoxStyle.Critical)
                                End If
                            End If
                            ' After three failed attempts the form closes whether or not a message
                            ' was shown. Control then returns to the caller with an empty table.
                            Close()
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as the first branch, but bound to the second connection
            ' and its own reconnect routine.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or
                  m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                ' Clearing here as well keeps each branch self-contained, even though the table
                ' was already emptied at the top of the method.
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                      m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                          m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exxx.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                           "     m_shoWhichOnline = " & m_shoWhichOnline &
                                           "      Run Time Error Number: " &
                                           Trim(Str(Err.Number)) & "    " & exxx.Message & "    " &
                                           exxx.StackTrace & "    " & exxx.Source &
                                           "    " & vbNewLine &
                                           "    m_strSQLTick = " & m_strSQLTick &
                                           "       Please contact support at support@vendor.example.",
                                           MsgBoxStyle.Critical)
                                End If
                            End If
                            Close()
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as the first branch, but bound to the third connection.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or
                  m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                      m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        m_recSelectCount.Clear()
                        ' Because the adapter holds the third connection's object, a reconnect
                        ' routine that replaced the field with a new object would not be seen
                        ' here. The retry depends on reopening the same instance.
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                          m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exxx.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                           "     m_shoWhichOnline = " & m_shoWhichOnline &
                                           "      Run Time Error Number: " &
                                           Trim(Str(Err.Number)) & "    " & exxx.Message & "    " &
                                           exxx.StackTrace & "    " & exxx.Source &
                                           "    " & vbNewLine &
                                           "    m_strSQLTick = " & m_strSQLTick &
                                           "       Please contact support at support@vendor.example.",
                                           MsgBoxStyle.Critical)
                                End If
                            End If
                            Close()
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as the first branch, but bound to the fourth connection.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or
                  m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                      m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    Catch exx As Exception
                        ' The second pause repeats the earlier wait, so the pauses do not grow
                        ' longer between retries.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                          m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exxx.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                           "     m_shoWhichOnline = " & m_shoWhichOnline &
                                           "      Run Time Error Number: " &
                                           Trim(Str(Err.Number)) & "    " & exxx.Message & "    " &
                                           exxx.StackTrace & "    " & exxx.Source &
                                           "    " & vbNewLine &
                                           "    m_strSQLTick = " & m_strSQLTick &
                                           "       Please contact support at support@vendor.example.",
                                           MsgBoxStyle.Critical)
                                End If
                            End If
                            Close()
                        End Try
                    End Try
                End Try
            ' Fifth and highest connection handled. Any selector above this value skips the whole
            ' Select block.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or
                  m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                      m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                          m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_recSelectCount.Clear()
                            ' This is the last attempt for the fifth connection. Its exception
                            ' alone decides whether the error box is shown.
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exxx.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                           "     m_shoWhichOnline = " & m_shoWhichOnline &
                                           "      Run Time Error Number: " &
                                           Trim(Str(Err.Number)) & "    " & exxx.Message & "    " &
                                           exxx.StackTrace & "    " & exxx.Source &
                                           "    " & vbNewLine &
                                           "    m_strSQLTick = " & m_strSQLTick &
                                           "       Please contact support at support@vendor.example.",
                                           MsgBoxStyle.Critical)
                                End If
                            End If
                            ' Closing the form ends this selector's sync work. It does not reset
                            ' the selector or the no-connection flag, so those keep their values.
                            Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub
End Class
