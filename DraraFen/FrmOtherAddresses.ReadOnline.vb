' Runs the SQL statement held in m_strSQL against one of several OleDb connections and makes up to
' three attempts at each operation. The write methods call ExecuteNonQuery on a reused command.
' The read methods fill one of several result tables through a data adapter, and the target table
' is chosen by the key in m_strWhichRead. Between attempts the code pauses for p_shoTimer * 2
' milliseconds and reopens the connection if it is closed or broken. If the third attempt fails,
' it shows a critical message box instead of throwing. Callers set m_strSQL (and for reads
' m_strWhichRead, and for ReadOnline m_shoUseDatabase) before each call, because the reads reset
' those selectors when they finish.
Imports System.Data.OleDb

Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Executes m_strSQL as a non-query on the M connection. Success on any of the three attempts
    ''' leaves the affected-row count in m_lngReturn.
    ''' </summary>
    Private Sub WriteDataM()

        ' Only a Closed or Broken connection triggers GetConnectionM. Any other state, such as
        ' Open, is used as it is.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        ' The text is set once before the first attempt, so each retry below reruns the same
        ' statement on the same command.
        m_commandM.CommandText = m_strSQL

        Try
            ' ExecuteNonQuery returns the number of rows the statement affected, and that count is
            ' what callers read from m_lngReturn.
            m_lngReturn = m_commandM.ExecuteNonQuery()
        Catch ex As Exception
            ' The pause blocks the calling thread. For example, with p_shoTimer at 500 each retry
            ' waits 1000 ms, so a call that fails three times spends about two seconds asleep
            ' before the message.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' After the third failure the statement text and exception details go to the
                    ' user, and the method returns without throwing. m_lngReturn is not assigned
                    ' on this path, so it still holds whatever it held before the call.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same three-attempt write as WriteDataM, but on the W connection and command. That connection
    ''' is also the one ReadDataW reads through.
    ''' </summary>
    Private Sub WriteDataW()

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Fills the table picked by m_strWhichRead with the rows returned by m_strSQL on the main
    ''' connection, using the same three-attempt pattern as the writes.
    ''' </summary>
    Private Sub ReadMain()

        ' The key is compared in upper case, so "r" and "R" both select m_recSelectR. Any other
        ' value, including an empty string, falls through to m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' The target is cleared before the connection check, so if reconnecting fails, the caller
        ' still sees an emptied table rather than old rows.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' A new adapter is built on each call from the current SQL and connection, and the retries
        ' reuse it. If the connection is closed when Fill runs, Fill opens it for the call and
        ' closes it again.
        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The retry waits, then reconnects only when the connection is Closed or Broken, as
            ' the writes do.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' The table is cleared again before each refill, because a failed Fill may
                        ' already have loaded some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After the third failure the error is shown and execution continues, so the
                    ' table may be empty or partly filled when the caller resumes.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' The key is reset whether or not the read succeeded. Every caller must set m_strWhichRead
        ' again before the next read, or it lands in m_recSelect.
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Reads m_strSQL through the W connection into the table chosen by m_strWhichRead. "1", "W"
    ''' and "Z" select their own tables, and anything else goes to m_recSelect.
    ''' </summary>
    Private Sub ReadDataW()

        ' The key is matched case-insensitively, as in ReadMain, and the chosen table is emptied
        ' before any connection work.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' The adapter is rebuilt for each call, so it always carries the SQL text current at this
        ' point.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case UCase("Z")
                    m_daDataAdapterW.Fill(m_recSelectZ)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Retry waits p_shoTimer * 2 ms and reopens the W connection only if it is Closed or
            ' Broken.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterW.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterW.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' Final failure reports the SQL and error without throwing, and then falls
                    ' through to the key reset below.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Resetting the key means a later call with no new key fills m_recSelect.
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Reads from one of five numbered database connections into the table chosen by
    ''' m_strWhichRead. Keys "1", "O" and "Z" select their own tables, and anything else goes to
    ''' m_recSelect.
    ''' </summary>
    Private Sub ReadOnline()

        ' A zero selector means the caller picked no database, so the default in p_shoDataBase is
        ' used. For example, if a caller sets 3, connection DB3 is read. If nothing is set,
        ' p_shoDataBase decides.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' OnlineSQL runs before any adapter is built, so the adapter uses m_strSQL as it stands
        ' after that call.
        OnlineSQL()
        ' Values 1 to 5 each check their own connection and build the adapter on it. Any other
        ' value builds no new adapter here, so the Fill below uses whatever m_daDataAdapterOnline
        ' already holds.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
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
        Try
            ' Each attempt clears its table right before Fill, as the retries of ReadMain and
            ' ReadDataW do. Every retry therefore starts from an empty table.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_recSelect1.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("O")
                    m_recSelectO.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectO)
                Case UCase("Z")
                    m_recSelectZ.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectZ)
                Case Else
                    m_recSelect.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The retry reconnects the same numbered database that the first attempt used. The
            ' adapter is not rebuilt, and it keeps the connection it was created with.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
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
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("O")
                        m_recSelectO.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectO)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' The second retry waits the same p_shoTimer * 2 ms and repeats the same
                ' connection check before the last attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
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
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("O")
                            m_recSelectO.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectO)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After three failures the user sees the SQL and the error, and the method
                    ' continues to the resets below without throwing.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors are reset on success and on failure. The next call therefore falls back
        ' to p_shoDataBase and m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

End Class
