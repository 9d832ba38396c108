' Sends one SQL statement as a non-query to one of five online databases, or hands the work to
' WriteHistory when m_shoWhichOnline does not select a single online database. The target is
' chosen by matching m_strOnlineID against p_strOnlineID(1) to (5). Each database has its own
' connection and command pair, which its GetConnectionDB#H method reopens whenever the connection
' reports Closed or Broken. Each statement gets up to three attempts, with pauses of twice
' p_shoTimer between them; the final failure may show a message and always sets p_shoCloseSyncRI.
' The work passes through form fields: m_shoUseDatabase is set before OnlineSQL runs, m_strSQL
' carries the statement, and m_lngReturn receives the affected-row count.
Imports System.Data.OleDb


Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing, so everything it uses comes from form and module
    ''' fields. A failed ExecuteNonQuery is reported only through p_shoCloseSyncRI and the optional
    ''' message box, not by an exception escaping the retries.
    ''' </summary>
    Private Sub WriteSyncToH()

        ' A value of 1 skips everything, including OnlineSQL and WriteHistory.
        If p_shoNoConnection = 1 Then Exit Sub

        ' shoDB stays 0 when m_strOnlineID matches none of the five IDs. In that case
        ' m_shoUseDatabase becomes 0 and OnlineSQL still runs, but no branch of the Select below
        ' matches, so nothing is executed.
        Dim shoDB As Short
        ' Only the value 6 targets one database directly; every other value goes to WriteHistory.
        Select Case m_shoWhichOnline

            Case 6   'a specific online database
                ' Cases are tested in order, so if two p_strOnlineID entries hold the same string
                ' the lower index wins. For example, if entries 2 and 4 both equal m_strOnlineID,
                ' shoDB becomes 2.
                Select Case m_strOnlineID
                    Case p_strOnlineID(1)
                        shoDB = 1
                    Case p_strOnlineID(2)
                        shoDB = 2
                    Case p_strOnlineID(3)
                        shoDB = 3
                    Case p_strOnlineID(4)
                        shoDB = 4
                    Case p_strOnlineID(5)
                        shoDB = 5
                End Select
                ' Assigned before OnlineSQL runs, so during that call the field already holds this
                ' call's index rather than one left from an earlier call.
                m_shoUseDatabase = shoDB
                OnlineSQL()

                ' The five branches are identical apart from the connection, command and
                ' GetConnectionDB#H method they use. A change to the retry or error handling has
                ' to be made in all five.
                Select Case shoDB

                    Case 1
                        ' Or evaluates both State reads. Either Closed or Broken triggers a
                        ' reconnect; other states, such as Open, are left alone and the command is
                        ' tried as is.
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            GetConnectionDB1H()
                        End If
                        ' CommandText is set once, and the retries below reuse it, so all three
                        ' attempts send the same statement.
                        m_commandDB1H.CommandText = m_strSQL
                        Try
                            ' Re-checked before every attempt. If the flag is nonzero here,
                            ' ExecuteNonQuery is skipped without an exception, the attempt counts
                            ' as done, and m_lngReturn keeps its earlier value.
                            If p_shoNoConnection = 0 Then
                                ' ExecuteNonQuery returns the number of rows affected, so
                                ' m_lngReturn changes only on a successful attempt.
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            ' Thread.Sleep takes milliseconds, and p_shoTimer * 2 is computed as
                            ' Integer because the literal 2 is an Integer. So p_shoTimer = 500
                            ' gives a one-second pause, and the two retries together can block the
                            ' calling thread for 2000 ms.
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            ' Checked again after the pause because the failed attempt may have
                            ' left the connection Closed or Broken.
                            If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                                GetConnectionDB1H()
                            End If
                            ' First retry; a success here ends the branch with no message and no
                            ' close flag.
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB1H.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                ' Second retry, following the same pause-and-reconnect pattern,
                                ' for three attempts in total.
                                Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                                    GetConnectionDB1H()
                                End If
                                ' Last attempt; its failure is the only one that reaches the
                                ' reporting code.
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB1H.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    ' The message appears only when p_shoShowError is exactly 1;
                                    ' any other value suppresses it.
                                    If p_shoShowError = 1 Then
                                        ' UCase on both sides makes the match case-insensitive.
                                        ' Any message containing "deadlock" is not shown, but the
                                        ' close flag is still set.
                                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                            ' The text joins the form name, m_strErrorLine, shoDB,
                                            ' the exception's message, stack trace and source, and
                                            ' the failed SQL, so both the database and the
                                            ' statement can be identified. MsgBox blocks this
                                            ' thread until it is dismissed.
                                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      " &
                                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                        End If
                                    End If
                                    ' Runs after the third failure whether or not a message was
                                    ' shown. SyncRI then stops at its next check, and the form's
                                    ' timer closes it on the UI thread.
                                    p_shoCloseSyncRI = 1
                                End Try
                            End Try
                        End Try

                    ' Database 2 follows the same three-attempt sequence using m_ConnectionDB2H,
                    ' m_commandDB2H and GetConnectionDB2H.
                    Case 2
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            GetConnectionDB2H()
                        End If
                        m_commandDB2H.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                                GetConnectionDB2H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB2H.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                                    GetConnectionDB2H()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB2H.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        ' Same case-insensitive deadlock filter as database 1.
                                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      " &
                                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                        End If
                                    End If
                                    ' Set after the third failure regardless of p_shoShowError or
                                    ' the deadlock filter.
                                    p_shoCloseSyncRI = 1
                                End Try
                            End Try
                        End Try

                    ' Database 3 follows the same sequence with m_ConnectionDB3H, m_commandDB3H
                    ' and GetConnectionDB3H.
                    Case 3
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            GetConnectionDB3H()
                        End If
                        m_commandDB3H.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                                GetConnectionDB3H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB3H.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                                    GetConnectionDB3H()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB3H.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      " &
                                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                        End If
                                    End If
                                    ' Third failure for database 3 ends the sync the same way.
                                    p_shoCloseSyncRI = 1
                                End Try
                            End Try
                        End Try

                    ' Database 4 follows the same sequence with m_ConnectionDB4H, m_commandDB4H
                    ' and GetConnectionDB4H.
                    Case 4
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            GetConnectionDB4H()
                        End If
                        m_commandDB4H.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                                GetConnectionDB4H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB4H.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                                    GetConnectionDB4H()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB4H.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      " &
                                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                        End If
                                    End If
                                    ' Third failure for database 4 ends the sync the same way.
                                    p_shoCloseSyncRI = 1
                                End Try
                            End Try
                        End Try

                    ' Database 5 follows the same sequence with m_ConnectionDB5H, m_commandDB5H
                    ' and GetConnectionDB5H.
                    Case 5
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            GetConnectionDB5H()
                        End If
                        m_commandDB5H.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                                GetConnectionDB5H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB5H.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                                    GetConnectionDB5H()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB5H.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      " &
                                                   "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                        End If
                                    End If
                                    ' Third failure for database 5 ends the sync the same way.
                                    p_shoCloseSyncRI = 1
                                End Try
                            End Try
                        End Try

                End Select

            ' Covers every m_shoWhichOnline value except 6, including 0 and negative values. This
            ' path skips OnlineSQL, the connection checks and the retries, and shoDB plays no part
            ' in it.
            Case Else
                WriteHistory()

        End Select

    End Sub

End Class
