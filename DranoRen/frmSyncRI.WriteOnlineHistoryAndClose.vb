' Sends the SQL text in m_strSQL either to one of five numbered online databases or to a local
' history database, and opens the history-side connections that these writes rely on. Each write
' reconnects only when a connection is Closed or Broken and makes up to three attempts, pausing
' p_shoTimer * 2 milliseconds between them. Each connect method makes up to three Open calls,
' pausing p_shoTimer between them. The shared flag p_shoNoConnection ties these paths together:
' once a connect gives up, it is set to 1, and WriteOnline and every connect method return at
' once. A final online write failure closes the form, and the FormClosed handler then resets
' p_shoCloseSyncRI and closes every connection the form holds.
Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports System.Threading

Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends m_strSQL to one online database, chosen by m_shoWhichOnline. A failed write is tried
    ''' twice more. A third failure may show a message and always closes the form.
    ''' </summary>
    Private Sub WriteOnline()

        ' Local copy, so the fallback to 1 never changes m_shoWhichOnline itself.
        Dim shoDatabase As Short

        ' A zero or negative m_shoWhichOnline falls back to database 1.
        shoDatabase = 1
        ' Worked cases: m_shoWhichOnline = 3 gives shoDatabase = 3 and the DB3 pair, and 0 or -1
        ' gives 1. A value of 6 stays 6, so OnlineSQL still runs and m_shoUseDatabase holds 6, yet
        ' no Case below matches.
        If m_shoWhichOnline > 0 Then
            shoDatabase = m_shoWhichOnline
        End If
        ' Checked before OnlineSQL runs, so once a connection has been given up nothing is
        ' prepared or sent.
        If p_shoNoConnection = 1 Then
            ' Returning here leaves m_shoUseDatabase, m_strSQL and m_lngReturn exactly as the
            ' caller left them.
            Exit Sub
        End If

        ' Stored before OnlineSQL is called, so the chosen database number is already set during
        ' that call.
        m_shoUseDatabase = shoDatabase
        ' OnlineSQL runs for every shoDatabase value that passes the guard, including values no
        ' Case handles. m_strSQL is read only after it returns.
        Call OnlineSQL()

        ' Only 1 to 5 are handled. Any other value matches no Case, so nothing is written and
        ' nothing is reported.
        Select Case shoDatabase
            Case 1
                ' Only Closed and Broken lead to a reconnect. A connection reporting Open,
                ' Connecting, Executing or Fetching is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    ' Whatever state this call leaves the connection in, each attempt below still
                    ' checks p_shoNoConnection before it runs.
                    Call GetConnectionDB1()
                End If
                ' CommandText is set once. All three attempts send the same statement.
                m_commandDB1.CommandText = m_strSQL
                ' The three attempts are nested Try blocks. Each Catch pauses, reconnects if
                ' needed and retries inside the next Try, so a success at any level ends the chain
                ' without running the later attempts.
                Try
                    ' p_shoNoConnection is read again before each attempt, not once at the top. If
                    ' the flag has been set since, the attempt is skipped, throws nothing, ends
                    ' the retries and leaves m_lngReturn as it was.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch excep As Exception
                    ' First failure: pause p_shoTimer * 2 milliseconds, reopen only if the
                    ' connection is Closed or Broken, then send the same CommandText again. With
                    ' p_shoTimer = 500 each pause is 1000 ms, so the third attempt starts at least
                    ' 2000 ms after the first.
                    Thread.Sleep(p_shoTimer * 2)
                    ' The state is read again after the pause, so a connection that dropped during
                    ' the failed attempt is reopened before the retry.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    Try
                        ' m_lngReturn changes only when an attempt succeeds, taking the count
                        ' ExecuteNonQuery returns. A failed or skipped attempt leaves the earlier
                        ' value.
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch excep3 As Exception
                        ' This is the second and last pause. The third attempt's Catch holds the
                        ' only error reporting in this case.
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            ' If the flag skips this attempt, no exception is raised, so the form
                            ' stays open and WriteOnline returns normally with m_lngReturn
                            ' unchanged.
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch excep2 As Exception
                            ' Any value of p_shoShowError other than 1 suppresses the message, but
                            ' the close below still happens.
                            If p_shoShowError = 1 Then
                                ' Messages containing "deadlock" in any letter case are not shown,
                                ' but the form still closes below.
                                If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                                    ' Str gives a leading space for a non-negative number, so
                                    ' Str(5) yields a space then 5, and Trim removes that space.
                                    ' m_strErrorLine and m_strSQLTick are shown as they stand and
                                    ' are not set anywhere in this method.
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                           "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                           "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & _
                                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' The third failure always closes the form, whether or not a message
                            ' was shown. Exit Sub keeps the rest of the method from running.
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Cases 2 to 5 repeat Case 1 step for step, each with its own connection and command.
            Case 2
                ' Same checks as Case 1, but against m_ConnectionDB2 and GetConnectionDB2.
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                ' Only this case's command receives the new text. The commands of the other cases
                ' keep whatever statement they last held.
                m_commandDB2.CommandText = m_strSQL
                Try
                    ' The same p_shoNoConnection check guards all three attempts here, as in every
                    ' case.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch excep As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch excep3 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch excep2 As Exception
                            ' As in Case 1, only p_shoShowError = 1 can show the message. Deadlock
                            ' messages stay silent either way.
                            If p_shoShowError = 1 Then
                                If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                           "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                           "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & _
                                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' The caller gets no failure value from this path, because m_lngReturn
                            ' still holds whatever it had before the three failed attempts.
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Case 3 pairs m_ConnectionDB3 with m_commandDB3. As in every case, the connection is
            ' checked before CommandText is set.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                ' The statement is assigned once after any reconnect, so all three attempts in
                ' this case send the same text.
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch excep As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch excep3 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch excep2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                           "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                           "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & _
                                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Case 4 pairs m_ConnectionDB4 with m_commandDB4, with the same pauses and the same
            ' close on the third failure.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch excep As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch excep3 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch excep2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                           "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                           "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & _
                                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try


            ' Case 5 is the highest value handled. From 6 upward, control falls out of the Select
            ' without a write or a message.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch excep As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch excep3 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch excep2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                           "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                           "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & _
                                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' The form closes here just as in the other four cases, so a third
                            ' failure on any online database ends this form.
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try

        End Select

    End Sub


    ''' <summary>
    ''' Opens DB1H with up to three attempts, pausing p_shoTimer milliseconds between them, which is
    ''' half the pause used between writes. The other GetConnection...H methods and GetConnectionH
    ''' follow the same steps with their own connection and path.
    ''' </summary>
    Private Sub GetConnectionDB1H()

        ' With the flag already set, the method returns before touching the connection, so no Open
        ' is tried and no message appears.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A Broken connection is closed first so that it reaches the Closed branch below and gets
        ' opened again.
        If m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If

        ' A connection that is Open, Connecting, Executing or Fetching skips this whole block, so
        ' it is left alone and nothing is reported.
        If m_ConnectionDB1H.State = ConnectionState.Closed Then
            ' ConnectionString can only be changed while the connection is closed, which the check
            ' above ensures.
            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            Try
                ' There are three Open calls with two pauses of p_shoTimer milliseconds. With
                ' p_shoTimer = 500, the third call starts at least 1000 ms after the first, plus
                ' however long each failed Open takes.
                m_ConnectionDB1H.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch excepH3 As Exception
                        ' p_shoInternetDown makes this message appear only once across all these
                        ' connections. Later failures only set p_shoNoConnection.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        ' From here on, every connection method in this form and WriteOnline
                        ' return at once, until p_shoNoConnection is set back to 0.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same steps as GetConnectionDB1H, on m_ConnectionDB2H with p_strOnlinePathDB2H. A failure
    ''' here sets the shared p_shoNoConnection, which then also stops WriteOnline for all five
    ''' online databases.
    ''' </summary>
    Private Sub GetConnectionDB2H()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If

        If m_ConnectionDB2H.State = ConnectionState.Closed Then
            ' The path is reassigned on every reopen, so a change to p_strOnlinePathDB2H takes
            ' effect the next time this connection is found Closed or Broken.
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch excepH3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            ' If another connection has already set p_shoInternetDown, this
                            ' failure shows nothing and only sets p_shoNoConnection below.
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same steps again, on m_ConnectionDB3H with p_strOnlinePathDB3H. Its failure message names
    ''' DB3H.
    ''' </summary>
    Private Sub GetConnectionDB3H()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If

        If m_ConnectionDB3H.State = ConnectionState.Closed Then
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch excepH3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        ' After this point, GetConnectionDB4H, GetConnectionDB5H and
                        ' GetConnectionH all return at their first check.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same steps, on m_ConnectionDB4H with p_strOnlinePathDB4H.
    ''' </summary>
    Private Sub GetConnectionDB4H()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If

        If m_ConnectionDB4H.State = ConnectionState.Closed Then
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch excepH3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same steps, on m_ConnectionDB5H with p_strOnlinePathDB5H.
    ''' </summary>
    Private Sub GetConnectionDB5H()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If

        If m_ConnectionDB5H.State = ConnectionState.Closed Then
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch excepH3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        ' The connection stays Closed on this path. Only the flag tells callers
                        ' that the open was given up.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' This is the connect method WriteHistory uses, and the only one here that opens m_ConnectionH
    ''' from p_strOnlinePathH.
    ''' </summary>
    Private Sub GetConnectionH()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If

        If m_ConnectionH.State = ConnectionState.Closed Then
            ' As in the numbered methods, the connection string is set only while the connection
            ' is Closed, just before each reopen.
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch excep As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch excepH2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch excepH3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            ' This message names LocalH rather than a numbered database, but it
                            ' shares the once-only p_shoInternetDown switch with the others.
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to LocalH database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        ' The connection is left Closed, and WriteHistory has no flag check, so
                        ' its later ExecuteNonQuery calls on this connection raise exceptions and
                        ' run through its retries.
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Sends m_strSQL to the local history database, with the same three attempts and pauses as
    ''' WriteOnline. There is no p_shoNoConnection check here, so every attempt runs even after a
    ''' connect has been given up. After the third failure the form stays open and control returns
    ''' to the caller.
    ''' </summary>
    Private Sub WriteHistory()

        ' Once p_shoNoConnection is 1, this call returns without opening anything, yet the
        ' attempts below still run.
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            Call GetConnectionH()
        End If
        ' CommandText is set once, so all three attempts send the same m_strSQL unchanged.
        m_commandH.CommandText = m_strSQL
        Try
            ' m_lngReturn takes the count from ExecuteNonQuery only on success. After three
            ' failures it keeps its earlier value.
            m_lngReturn = m_commandH.ExecuteNonQuery()
        Catch excep As Exception
            ' The pause is the same p_shoTimer * 2 as in WriteOnline. With p_shoTimer = 500, the
            ' two pauses add 2000 ms before the last failure is handled.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                Call GetConnectionH()
            End If
            Try
                m_lngReturn = m_commandH.ExecuteNonQuery()
            Catch excep3 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    Call GetConnectionH()
                End If
                Try
                    m_lngReturn = m_commandH.ExecuteNonQuery()
                Catch excep2 As Exception
                    ' This is the only reaction to a third failure here. No flag is set and the
                    ' form is not closed, so the caller continues as if the write had run.
                    If p_shoShowError = 1 Then
                        ' As elsewhere, a message containing "deadlock" in any letter case is
                        ' never shown, even with p_shoShowError = 1.
                        If InStr(UCase(excep2.Message), UCase("Deadlock")) = 0 Then
                            ' This message shows m_strSQL, while the WriteOnline message shows
                            ' m_strSQLTick.
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     History Database:  Run Time Error Number: " & Trim(Str(Err.Number)) & _
                                   "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                   "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        End If
                    End If
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Closes the connections this form holds. Only Open and Broken ones are closed. A connection
    ''' still Connecting, Executing or Fetching is left as it is.
    ''' </summary>
    Private Sub CloseConnections()

        ' Each connection is checked on its own, so a failure state on one does not stop the
        ' others from being closed.
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        ' The five history connections are closed after the five online ones. GetConnectionDB1H to
        ' GetConnectionDB5H reopen them on their next use, since a Closed state leads to a reopen.
        If m_ConnectionDB1H.State = ConnectionState.Open Or m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If
        If m_ConnectionDB2H.State = ConnectionState.Open Or m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If
        If m_ConnectionDB3H.State = ConnectionState.Open Or m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If
        If m_ConnectionDB4H.State = ConnectionState.Open Or m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If
        If m_ConnectionDB5H.State = ConnectionState.Open Or m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If
        ' m_ConnectionW is the last connection closed, and it is handled like all the others.
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closing here raises FormClosed, which resets p_shoCloseSyncRI.
    ''' </summary>
    Private Sub TimerClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This takes the same closing path as a third WriteOnline failure, so FormClosed runs
        ' CloseConnections in both cases.
        Close()

    End Sub

    Private Sub frmDranoRenRI_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Reset on every close, whatever path closed the form, so p_shoCloseSyncRI is 0 once this
        ' form is gone. The connections this form opened are closed with it.
        p_shoCloseSyncRI = 0
        ' All connections are closed after p_shoCloseSyncRI is reset, so the reset happens even if
        ' closing one of them raises an exception.
        CloseConnections()
    End Sub

End Class
