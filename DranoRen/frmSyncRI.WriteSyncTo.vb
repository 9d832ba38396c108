' Routes one pending SQL write either to WriteSyncToH, to WriteMain, or to one of five OleDb
' connections chosen by matching m_strOnlineID against p_strOnlineID. The five database branches
' are identical apart from the connection, the command and the GetConnectionDBn routine each one
' uses. Each branch reopens its connection if it is closed or broken, loads m_strSQL into its
' command and runs ExecuteNonQuery up to three times, keeping the affected-row count in
' m_lngReturn. The shared flags p_shoNoConnection, p_shoShowError and p_shoCloseSyncRI link this
' routine to the rest of the sync cycle.
Imports System.Data.OleDb

Partial Public Class frmSyncRI
    Inherits Form

    ''' <summary>
    ''' Writes m_strSQL to the online database whose ID matches m_strOnlineID. A failed write gets
    ''' two more attempts, each after a pause and a reconnect check. If the third attempt fails,
    ''' p_shoCloseSyncRI is set: SyncRI stops at its next check and the form's timer closes it.
    ''' </summary>
    Private Sub WriteSyncTo()
        ' When p_shoNoConnection is 1, nothing is written, not even through WriteSyncToH or
        ' WriteMain. The same flag is checked again before every ExecuteNonQuery below, so a value
        ' of 1 at any attempt skips that attempt without raising an error.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Stays 0 when m_strOnlineID matches no entry of p_strOnlineID. In that case
        ' m_shoUseDatabase becomes 0 and OnlineSQL still runs. No case of the second Select
        ' matches, so no command executes and p_shoCloseSyncRI keeps its value.
        Dim shoDB As Short

        ' This check comes first, so the m_shoReviewsRemarks path takes priority over both
        ' WriteMain and the five-database path.
        If m_shoReviewsRemarks = 1 Then
            Call WriteSyncToH()
            ' The flag is reset only after WriteSyncToH returns, so it covers a single call. If
            ' WriteSyncToH throws, the exception leaves this method, the reset is skipped and the
            ' flag is still 1 on the next call.
            m_shoReviewsRemarks = 0
            Exit Sub
        End If

        ' Only mode 6 uses the numbered databases below. Any other value of m_shoWhichOnline hands
        ' the write to WriteMain and skips database matching entirely.
        If m_shoWhichOnline <> 6 Then
            Call WriteMain()
            Exit Sub
        End If

        ' Select Case takes the first matching entry, so if two slots of p_strOnlineID hold the
        ' same ID, the lower slot number wins.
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

        ' Stored before OnlineSQL is called, so the field already holds this write's database
        ' number during that call.
        m_shoUseDatabase = shoDB

        Call OnlineSQL()

        ' Each case repeats one pattern with its own connection, command and GetConnectionDBn. A
        ' change to the retry logic has to be made in all five cases to keep them in step.
        Select Case shoDB
            Case 1
                ' Or evaluates both State reads. Either Closed or Broken triggers
                ' GetConnectionDB1, while a connection in any other state, such as Open, is used
                ' as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If
                ' m_strSQL is read here, after OnlineSQL has run, so any value OnlineSQL leaves in
                ' it is what gets executed. The same CommandText is reused by both retries.
                m_commandDB1.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        ' If every attempt is skipped because p_shoNoConnection is 1, m_lngReturn
                        ' keeps whatever value the previous write left in it.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    ' The product p_shoTimer * 2 is passed as milliseconds, so a p_shoTimer of 500
                    ' pauses this thread for one second. Because the literal 2 is an Integer, the
                    ' product is computed as Integer and a large Short value cannot overflow.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The state check is repeated after the pause because the failure may have
                    ' left the connection Broken. An open connection is kept, and the same command
                    ' simply runs again.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    ' Second attempt. If it fails, control falls through to a third attempt after
                    ' another pause, so a failing write waits four times p_shoTimer in total, for
                    ' example 2000 ms with a p_shoTimer of 500, before giving up.
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        ' Third and last attempt. Any exception here is absorbed by the catch
                        ' below, so WriteSyncTo does not throw from its execute step.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            End If
                        Catch ex3 As Exception
                            ' The message appears only when p_shoShowError = 1 and the error text
                            ' does not contain "deadlock" in any letter case. A deadlock on the
                            ' last attempt sets the close flag without notice.
                            If p_shoShowError = 1 Then
                                If InStr(UCase$(ex3.Message), UCase$("Deadlock")) = 0 Then
                                    ' The message joins the form name, m_strErrorLine, the
                                    ' database number, the exception details and the full
                                    ' m_strSQL. MsgBox is modal, so p_shoCloseSyncRI is set only
                                    ' after the user dismisses the box.
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & _
                                             "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                                             "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                                             "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                                End If
                            End If
                            ' The close flag is set whether or not a message was shown. SyncRI
                            ' then stops without deleting the queue row, and the form's timer
                            ' closes it on the UI thread.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern as database 1, using m_ConnectionDB2, m_commandDB2 and
            ' GetConnectionDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase$(ex3.Message), UCase$("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & _
                                             "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                                             "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                                             "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                                End If
                            End If
                            ' Reached only after all three attempts on database 2 have failed,
                            ' with the same outcome as for database 1.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try

            ' Same three-attempt pattern, using m_ConnectionDB3, m_commandDB3 and
            ' GetConnectionDB3.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase$(ex3.Message), UCase$("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & _
                                             "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                                             "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                                             "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                                End If
                            End If
                            ' Set after the third failure on database 3, whether or not a message
                            ' was shown.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern, using m_ConnectionDB4, m_commandDB4 and
            ' GetConnectionDB4.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase$(ex3.Message), UCase$("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & _
                                             "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                                             "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                                             "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                                End If
                            End If
                            ' Set after the third failure on database 4, whether or not a message
                            ' was shown.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same three-attempt pattern, using m_ConnectionDB5, m_commandDB5 and
            ' GetConnectionDB5. This is the highest slot that p_strOnlineID matching can select.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase$(ex3.Message), UCase$("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & _
                                             "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                                             "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                                             "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", vbCritical)
                                End If
                            End If
                            ' Set after the third failure on database 5. A successful attempt at
                            ' any stage leaves the flag untouched.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
        End Select
    End Sub

End Class
