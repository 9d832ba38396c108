' Runs one SQL write for the creditor form against one of five database connections, and closes
' the form when its link label is clicked. WriteOnline picks the target from m_shoUseDatabase,
' falling back to p_shoDataBase when that is zero, then calls OnlineSQL and executes m_strSQL.
' Each write gets up to three attempts, with a pause and a reconnect check before each retry.
' m_shoUseDatabase acts as a one-call override: it is cleared after a successful write but kept
' when all attempts fail.
Imports System.Data.OleDb

Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Executes m_strSQL as a non-query and stores the affected row count in m_lngReturn. Errors
    ''' are shown to the user in a message box and are never passed to the caller.
    ''' </summary>
    Private Sub WriteOnline()


        ' Zero means no override was requested. A caller can set m_shoUseDatabase to a value from
        ' 1 to 5 first to send just this one write to another database.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' OnlineSQL runs before CommandText is assigned, so the command executes whatever m_strSQL
        ' holds once it returns.
        OnlineSQL()

        ' A value outside 1 to 5 matches no Case, so nothing is executed and no message is shown.
        ' The override is still cleared at the end.
        Select Case m_shoUseDatabase
            Case 1
                ' Reconnects only when the connection is Closed or Broken. Any other state, such
                ' as Open, is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' Each of the three attempts below reuses this one command object and text.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' If all three attempts fail, m_lngReturn keeps the value from an earlier
                    ' write, so it cannot show that this write failed.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds. With p_shoTimer at 500, each pause is 1000
                    ' ms, and a write that fails three times blocks the form's thread for about
                    ' 2000 ms before the message appears.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The failure may have left the connection Closed or Broken, so the same state
                    ' check runs again before the retry.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Second attempt.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex1 As Exception
                        ' Second pause, with the same length as the first.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Third and last attempt. No further retry follows this one.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception
                            ' The message combines m_strErrorLine, which is set elsewhere, with
                            ' the exception's message, stack trace and source and the full SQL
                            ' text, so the failing statement appears in what the user sees.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaving here skips the reset at the end, so m_shoUseDatabase keeps
                            ' its value and the next call uses the same database unless the caller
                            ' changes it.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same steps as case 1, with the second connection and command pair. Any change to the
            ' retry steps has to be repeated in all five cases.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Third connection and command pair, handled the same way as case 1.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Fourth connection and command pair, handled the same way as case 1.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Fifth connection and command pair, handled the same way as case 1.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try

        End Select

        ' Clears the override only after a successful write. The next call then falls back to
        ' p_shoDataBase unless the caller sets a value again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Clicking the link label leaves the form through the cancel path.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The flag is set before Close, so any code that reads m_shoCancel while or after the form
        ' closes sees the value 1.
        m_shoCancel = 1
        Me.Close()
    End Sub

End Class
