' Runs the SQL statement held in m_strSQL as a non-query against one of five database connections
' chosen by m_shoWhichOnline, or hands the write to WriteMain or WriteHistory when that value is
' 6. WriteSyncFrom is the entry point. When m_shoReviewsRemarks is 1, it routes that single call
' to WriteSyncFromH, which does the same work on a second set of connection and command fields
' whose names end in H. Both methods call OnlineSQL first and then copy m_strSQL into the chosen
' command, so the statement that runs is whatever m_strSQL holds once OnlineSQL returns. Each
' execution is tried up to three times, reopening a closed or broken connection between tries, and
' a third failure optionally shows the error and then closes the form.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRI2
    Inherits Form

#Region "Regions Collapsible"


    ''' <summary>
    ''' Entry point for one write, and nothing happens when p_shoNoConnection is 1. Otherwise
    ''' m_shoWhichOnline selects the target. Values 1 to 5 each map to their own connection and
    ''' command pair, from m_ConnectionDB1/m_commandDB1 through DB5. Value 6 delegates to WriteMain.
    ''' Any other value falls through the Select, so no statement runs and m_lngReturn is unchanged.
    ''' </summary>
    Private Sub WriteSyncFrom()

        ' Checked before the reviews-remarks branch, so when p_shoNoConnection is 1 neither
        ' OnlineSQL nor the flag reset happens, and m_shoReviewsRemarks stays 1 for the next call.
        If p_shoNoConnection = 1 Then Exit Sub
        ' m_shoReviewsRemarks works as a one-shot switch. When it is 1, this call goes to the H
        ' connection set, and the flag is cleared afterwards so the following call takes the
        ' normal path unless the flag is set again.
        If m_shoReviewsRemarks = 1 Then
            WriteSyncFromH()
            ' Cleared after WriteSyncFromH returns, whether that call ran the statement, skipped
            ' it or closed the form; a caller that wants the H route twice must set the flag
            ' before each call.
            m_shoReviewsRemarks = 0
            Exit Sub
        End If

        ' Copied before OnlineSQL runs, so m_shoUseDatabase already matches the selected target
        ' during that call and afterwards.
        m_shoUseDatabase = m_shoWhichOnline

        Select Case m_shoWhichOnline
            Case 1
                ' OnlineSQL has to run before the CommandText assignment two lines down, because
                ' the command receives m_strSQL as it stands once OnlineSQL has returned.
                OnlineSQL()
                ' A connection that is Closed or Broken is reestablished through GetConnectionDB1
                ' before the first attempt; any other state, such as Open, leaves the connection
                ' as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                ' CommandText is set once, here; all three attempts below reuse it, so changes to
                ' m_strSQL after this line do not reach the command.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' p_shoNoConnection is rechecked at every attempt; if it has become 1, the
                    ' statement is skipped without an exception and m_lngReturn keeps its earlier
                    ' value. On success m_lngReturn holds what ExecuteNonQuery returns, which is
                    ' the affected row count for insert, update and delete statements.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Waits p_shoTimer * 2 milliseconds before the second attempt. With p_shoTimer
                    ' at 500 that is a 1000 ms pause, and the same wait comes before the third
                    ' attempt, so a failing write blocks the calling thread for about two seconds
                    ' plus the time of three executions.
                    Thread.Sleep(p_shoTimer * 2)
                    ' The connection is checked again because the failure may have left it Closed
                    ' or Broken; without this check the retry would run against the same dead
                    ' connection.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex2 As Exception
                        ' Second wait of the same length, placed before the third and last
                        ' attempt.
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            ' Third and final attempt; an exception here is not retried and goes
                            ' straight to error reporting.
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            ' Shown only when p_shoShowError is 1. The message collects
                            ' m_strErrorLine, the target number, Err.Number, the exception's
                            ' message, stack trace and source, and the failed SQL text.
                            ' Trim(Str$(...)) strips the leading space that Str$ gives
                            ' non-negative numbers, so 5 appears as "5" rather than " 5".
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            ' The form closes after the third failure whatever p_shoShowError is,
                            ' so even with error display off the form still ends; the method then
                            ' returns without running anything else.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as target 1, using m_ConnectionDB2, m_commandDB2 and
            ' GetConnectionDB2. Any change to retries or error handling has to be repeated in
            ' every branch of both methods.
            Case 2
                OnlineSQL()
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 3 follows the same pattern with m_ConnectionDB3, m_commandDB3 and
            ' GetConnectionDB3.
            Case 3
                OnlineSQL()
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 4 follows the same pattern with m_ConnectionDB4, m_commandDB4 and
            ' GetConnectionDB4.
            Case 4
                OnlineSQL()
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 5 is the last connection-backed branch, using m_ConnectionDB5, m_commandDB5
            ' and GetConnectionDB5.
            Case 5
                OnlineSQL()
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 6 runs no statement in this method: neither OnlineSQL nor any retry happens
            ' here, and the write is left entirely to WriteMain.
            Case 6
                WriteMain()
        End Select
    End Sub

    ''' <summary>
    ''' Does the same work as WriteSyncFrom, but on the connection and command fields ending in H,
    ''' and hands target 6 to WriteHistory. It neither reads nor clears m_shoReviewsRemarks;
    ''' WriteSyncFrom clears it after this returns. Called directly, this method behaves the same
    ''' and leaves the flag as it is.
    ''' </summary>
    Private Sub WriteSyncFromH()

        ' Repeated here because this method can also be called on its own; when p_shoNoConnection
        ' is 1, nothing changes, not even m_shoUseDatabase.
        If p_shoNoConnection = 1 Then Exit Sub
        ' m_shoUseDatabase gets the same 1 to 6 value as in WriteSyncFrom; nothing here records
        ' that the H set was the one used.
        m_shoUseDatabase = m_shoWhichOnline

        Select Case m_shoWhichOnline
            Case 1
                ' As in WriteSyncFrom, OnlineSQL runs first, and the m_strSQL it leaves behind is
                ' what the H command executes.
                OnlineSQL()
                ' m_ConnectionDB1H is reopened through GetConnectionDB1H when Closed or Broken,
                ' independently of m_ConnectionDB1, whose state this method never checks.
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                m_commandDB1H.CommandText = m_strSQL
                Try
                    ' Up to three attempts follow, with the same waits, reconnect checks and
                    ' p_shoNoConnection rechecks as the non-H path.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        Catch ex3 As Exception
                            ' A final failure on the H path reports the same fields as the non-H
                            ' path; the text shows only the m_shoWhichOnline number and the SQL,
                            ' not which connection set failed.
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            ' When WriteSyncFrom made this call, it still clears
                            ' m_shoReviewsRemarks after the form has been closed here.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 2 of the H set uses m_ConnectionDB2H, m_commandDB2H and GetConnectionDB2H in
            ' the same three-attempt pattern.
            Case 2
                OnlineSQL()
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                m_commandDB2H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 3 of the H set uses m_ConnectionDB3H, m_commandDB3H and GetConnectionDB3H.
            Case 3
                OnlineSQL()
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                m_commandDB3H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 4 of the H set uses m_ConnectionDB4H, m_commandDB4H and GetConnectionDB4H.
            Case 4
                OnlineSQL()
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                m_commandDB4H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Target 5 of the H set uses m_ConnectionDB5H, m_commandDB5H and GetConnectionDB5H,
            ' the last connection-backed branch.
            Case 5
                OnlineSQL()
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                m_commandDB5H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & _
                                                              "      Run Time Error Number: " & Trim(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & _
                                                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 6
                ' On the H path, target 6 goes to WriteHistory instead of WriteMain, again without
                ' OnlineSQL or retries in this method.
                WriteHistory()
        End Select
    End Sub

#End Region


End Class
