' Runs the SQL text held in m_strSQL against OleDb connections for the license form, and fills
' m_recSelect1 from a query. WriteData picks a connection from a database number that lasts for
' one call. WriteDataRPS and ReadDataRPS always use m_Connection4, and they check internet
' reachability with CheckInternet4 before each attempt. Every path follows the same steps: reopen
' the connection when it is Closed or Broken, run the statement, and on an exception wait, reopen
' and try again, for up to three attempts, then show a critical message with the error details and
' the SQL. Callers must set m_strSQL first; results land in m_lngReturn or m_recSelect1.
Imports System.Data.OleDb

Partial Public Class FrmLicense
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Executes m_strSQL as a non-query, either through the single local connection or through one
    ''' of five numbered online connections, and stores the affected row count in m_lngReturn.
    ''' </summary>
    Private Sub WriteData()

        ' Zero means the caller picked no database for this call, so the default p_shoDataBase is
        ' used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by the chosen database number. A value of 1 routes the write
        ' through m_Connection and m_command, and any other value takes the online branch below.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' Only Closed or Broken triggers a reconnect; a connection in any other state is used
            ' as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The command text is set once, and all three attempts reuse it.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected, which is kept in
                ' m_lngReturn for the caller.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch exErr As Exception

                ' Thread.Sleep takes milliseconds, so if p_shoTimer were 500 each pause would be
                ' 1000 ms. The pause blocks the calling thread, and two failed attempts cost two
                ' pauses before the last try.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch exErr1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch exErr2 As Exception
                        ' After the third failure the user sees the form name, m_strErrorLine, the
                        ' error number, message, stack trace, source and the SQL text. The method
                        ' then returns, and m_lngReturn keeps whatever it held before.
                        MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr2.Message & "    " & exErr2.StackTrace & "    " & exErr2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                        Exit Sub
                    End Try
                End Try
            End Try

        Else    'Online
            ' OnlineSQL is called before the Select, so it runs before m_strSQL is copied into any
            ' numbered command.
            OnlineSQL()
            ' Each Case repeats the local pattern with its own connection, command and
            ' GetConnectionDB routine. A number outside 1 to 5 matches no Case, so nothing is
            ' executed.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch exErr3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exErr4 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch exErr5 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' This case uses the same three-attempt pattern, bound to m_ConnectionDB2 and
                ' m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch exErr3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exErr4 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch exErr5 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' This case uses the same three-attempt pattern, bound to m_ConnectionDB3 and
                ' m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch exErr3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exErr4 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch exErr5 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' This case uses the same three-attempt pattern, bound to m_ConnectionDB4 and
                ' m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch exErr3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exErr4 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch exErr5 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' This case uses the same three-attempt pattern, bound to m_ConnectionDB5 and
                ' m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch exErr3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exErr4 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch exErr5 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

            End Select

        End If
        ' Resetting to zero makes the database choice last for one call only, so the next call
        ' falls back to p_shoDataBase unless the caller sets m_shoUseDatabase again.
        m_shoUseDatabase = 0
    End Sub


    ''' <summary>
    ''' Executes m_strSQL as a non-query on m_Connection4 only. It follows the same three-attempt
    ''' pattern as WriteData, and also checks reachability before every attempt.
    ''' </summary>
    Private Sub WriteDataRPS()
        ' When no test host answers, CheckInternet4 shows a message and closes the form. Close
        ' does not end this method, so execution still moves on to the connection check.
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If
        ' The text is set once, and the two retries run the same statement.
        m_command4.CommandText = m_strSQL
        Try
            m_lngReturn = m_command4.ExecuteNonQuery
        Catch exErr3 As Exception
            ' The wait is p_shoTimer times two milliseconds, the same as in WriteData. After it,
            ' reachability and the connection state are checked again before the retry.
            Threading.Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If
            Try
                m_lngReturn = m_command4.ExecuteNonQuery
            Catch exErr4 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                Try
                    m_lngReturn = m_command4.ExecuteNonQuery
                Catch exErr5 As Exception
                    ' The third failure shows the full error details with the SQL, and the method
                    ' leaves with m_lngReturn unchanged by this call.
                    MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a query on m_Connection4 and loads the rows into m_recSelect1, trying up to
    ''' three times.
    ''' </summary>
    Private Sub ReadDataRPS()
        ' Fill adds rows to what m_recSelect1 already holds, so clearing it first stops rows from
        ' an earlier read from mixing with this one.
        m_recSelect1.Clear()
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If

        ' A new adapter is built on every call from the current m_strSQL and m_Connection4, and
        ' the retries below reuse it.
        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection4)
        Try

            ' Fill opens a closed connection itself and returns it to that state afterwards; a
            ' connection that was already open stays open.
            m_daDataAdapter.Fill(m_recSelect1)
        Catch exErr3 As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If
            Try
                m_daDataAdapter.Fill(m_recSelect1)
            Catch exErr4 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                Try
                    m_daDataAdapter.Fill(m_recSelect1)
                Catch exErr5 As Exception
                    ' There is no Exit Sub after this message, so control still falls through to
                    ' clear m_strWhichRead. Callers cannot assume that any rows arrived.
                    MsgBox("DraraFen" & " - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErr5.Message & "    " & exErr5.StackTrace & "    " & exErr5.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                End Try
            End Try
        End Try
        ' m_strWhichRead is cleared on every path out of this method, success or failure.
        m_strWhichRead = ""
    End Sub


    ''' <summary>
    ''' Pings up to three hosts in turn and sets p_shoHasInternet4 to 1 as soon as one answers. If
    ''' none answers, it warns the user and closes the form.
    ''' </summary>
    Private Sub CheckInternet4()
        Dim L_strWebsite() As String
        ' Both arrays are sized 0 to 3, but only slots 1 to 3 are used, one for each host.
        ReDim L_strWebsite(3)
        Dim L_shoInterNet() As Short
        ReDim L_shoInterNet(3)
        Dim L_shoLoop As Short
        L_strWebsite(1) = "www.google.com"
        L_strWebsite(2) = "www.yahoo.com"
        L_strWebsite(3) = "www.vendor-support.example"
        ' The loop tries the hosts in order, from slot 1 to slot 3.
        For L_shoLoop = 1 To 3
            Try
                If My.Computer.Network.Ping(L_strWebsite(L_shoLoop)) Then
                    L_shoInterNet(L_shoLoop) = 1
                    ' Setting the counter to 3 makes Next step it to 4, which ends the loop. Hosts
                    ' after the first one that answers are never pinged.
                    L_shoLoop = 3

                Else
                    L_shoInterNet(L_shoLoop) = 0
                End If

            Catch ex As Exception
                ' Ping raises an exception for errors such as a name that cannot be resolved or no
                ' network, and that case counts the same as no reply.
                L_shoInterNet(L_shoLoop) = 0
            End Try
        Next

        ' The three results are summed into slot 1. For example, if the first ping fails and the
        ' second succeeds, the sum is 0 + 1 + 0 = 1. Slot 3 is still 0 because its host was never
        ' pinged.
        L_shoInterNet(1) = L_shoInterNet(1) + L_shoInterNet(2) + L_shoInterNet(3)

        ' Any positive sum means at least one host answered.
        If L_shoInterNet(1) > 0 Then
            p_shoHasInternet4 = 1
        Else
            p_shoHasInternet4 = 0
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", vbCritical)
            ' This closes the form but does not stop the caller, which carries on after
            ' CheckInternet4 returns.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Sets m_shoCancel to 1 before closing, so that code running on close can tell this cancel
    ''' link apart from other ways the form is closed.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        m_shoCancel = 1

        Me.Close()

    End Sub


End Class
