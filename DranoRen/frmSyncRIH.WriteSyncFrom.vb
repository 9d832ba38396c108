' Runs one write statement against a database picked by m_shoWhichOnline: values 1 to 5 choose a
' numbered connection and command pair, and 6 hands off to WriteMain or WriteHistory.
' WriteSyncFrom sends the call to WriteSyncFromH when m_shoReviewsRemarks is 1; WriteSyncFromH
' does the same work with the H-suffixed connections and commands. In each numbered case,
' OnlineSQL is called first and the SQL then in m_strSQL becomes the command text. A connection
' that is Closed or Broken is reopened, and ExecuteNonQuery is tried up to three times with a
' pause of p_shoTimer * 2 milliseconds after each failure. The row count goes to m_lngReturn, and
' a third failure sets m_shoStartTimer to 1.
Imports System.Data.OleDb

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for one sync write; it reads m_shoReviewsRemarks, m_shoWhichOnline and
    ''' p_shoNoConnection, and leaves its result in m_lngReturn or, after repeated failure, in
    ''' m_shoStartTimer.
    ''' </summary>
    Private Sub WriteSyncFrom()

        ' When p_shoNoConnection is 1, nothing is built or run, and m_lngReturn keeps whatever
        ' value it held before.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' The H path is taken once per raised flag, and the flag is cleared even when
        ' WriteSyncFromH gave up after three failures, so that statement is not retried on the
        ' next call.
        If m_shoReviewsRemarks = 1 Then
            WriteSyncFromH()
            m_shoReviewsRemarks = 0
            Exit Sub
        End If

        ' Recorded before OnlineSQL runs, so m_shoUseDatabase matches the branch taken below,
        ' including 6; a value outside 1 to 6 also lands here.
        m_shoUseDatabase = m_shoWhichOnline

        ' No Case Else: a value other than 1 to 6 runs nothing and raises no error.
        Select Case m_shoWhichOnline
            Case 1
                ' m_strSQL is read only after this call, so OnlineSQL must run before CommandText
                ' is assigned.
                OnlineSQL()

                ' Only Closed and Broken trigger a reconnect; any other state is used as is. Or
                ' evaluates both sides, which reads State twice.
                If (m_ConnectionDB1.State = ConnectionState.Closed) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                    GetConnectionDB1()
                End If

                ' The text is assigned once, and the retries below reuse it unchanged, so each
                ' attempt sends the same statement.
                m_commandDB1.CommandText = m_strSQL

                ' First of three attempts; each retry sits inside the previous Catch, so a later
                ' attempt runs only if the earlier one threw.
                Try
                    If p_shoNoConnection = 0 Then
                        ' p_shoNoConnection is checked again before every execute, so if it
                        ' becomes 1 between attempts the statement is skipped silently and no
                        ' error path runs.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Blocks the calling thread, which holds up the form's UI if this runs on it;
                    ' with p_shoTimer at 250 the pause is 500 ms.
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    ' The failure may have left the connection Broken, so the state is checked
                    ' again before retrying.
                    If (m_ConnectionDB1.State = ConnectionState.Closed) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                        GetConnectionDB1()
                    End If

                    ' Second attempt, made after the first pause and possible reconnect.
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        ' Second pause; with p_shoTimer at 250, two failures have cost about 1000
                        ' ms of waiting before the last try.
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        ' A reconnect here is the last chance before the final attempt.
                        If (m_ConnectionDB1.State = ConnectionState.Closed) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                            GetConnectionDB1()
                        End If

                        ' Third and final attempt; its exception is not rethrown, so a caller
                        ' never sees a failure except through m_shoStartTimer.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            ' The dialog appears only when p_shoShowError is 1; it includes the
                            ' full SQL text and stack trace, and it waits for the user before the
                            ' method returns.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            ' Set only on final failure; a success on any attempt leaves
                            ' m_shoStartTimer as it was, so callers must reset it themselves.
                            m_shoStartTimer = 1
                            ' Leaves at once; control would reach the end of the Select anyway, so
                            ' the only effect of this branch is the flag set above.
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Same three-attempt pattern as case 1, but using m_ConnectionDB2, GetConnectionDB2
            ' and m_commandDB2; changes to one case must be copied to the others by hand.
            Case 2
                OnlineSQL()

                ' Reopens the second connection only when Closed or Broken.
                If (m_ConnectionDB2.State = ConnectionState.Closed) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                    GetConnectionDB2()
                End If

                m_commandDB2.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Same p_shoTimer * 2 pause as the other cases.
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB2.State = ConnectionState.Closed) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                        GetConnectionDB2()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB2.State = ConnectionState.Closed) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                            GetConnectionDB2()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            ' Same error dialog; m_shoWhichOnline in the text shows 2 here.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Third database: m_ConnectionDB3 with m_commandDB3, with the same retry count and
            ' waits.
            Case 3
                OnlineSQL()

                If (m_ConnectionDB3.State = ConnectionState.Closed) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                    GetConnectionDB3()
                End If

                m_commandDB3.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' After the first failure on the third database, wait, then reconnect if
                    ' needed.
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB3.State = ConnectionState.Closed) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                        GetConnectionDB3()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB3.State = ConnectionState.Closed) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                            GetConnectionDB3()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                ' On a third failure, the message names the SQL in m_strSQL, so
                                ' the failing statement can be read from the dialog.
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Fourth database: m_ConnectionDB4 and m_commandDB4, with the same order of steps:
            ' OnlineSQL, state check, CommandText, then up to three executes.
            Case 4
                OnlineSQL()

                If (m_ConnectionDB4.State = ConnectionState.Closed) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                    GetConnectionDB4()
                End If

                m_commandDB4.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB4.State = ConnectionState.Closed) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                        GetConnectionDB4()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        ' Second wait for the fourth database before its final attempt.
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB4.State = ConnectionState.Closed) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                            GetConnectionDB4()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            ' Raises the same m_shoStartTimer flag as the other cases, so the
                            ' caller cannot tell which database failed from the flag alone.
                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Fifth database: m_ConnectionDB5 and m_commandDB5, with the same pattern and limits.
            Case 5
                OnlineSQL()

                If (m_ConnectionDB5.State = ConnectionState.Closed) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                    GetConnectionDB5()
                End If

                m_commandDB5.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB5.State = ConnectionState.Closed) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                        GetConnectionDB5()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB5.State = ConnectionState.Closed) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                            GetConnectionDB5()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                ' Final attempt on the fifth database; m_lngReturn is set only if
                                ' this succeeds.
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Value 6 skips OnlineSQL, the connection check and the retry loop here; whatever
            ' WriteMain does with failures is its own.
            Case 6 'Main Database
                WriteMain()

        End Select

    End Sub

    ''' <summary>
    ''' H-suffixed counterpart of WriteSyncFrom, reached from it when m_shoReviewsRemarks is 1; it
    ''' neither reads nor clears that flag itself.
    ''' </summary>
    Private Sub WriteSyncFromH()

        ' Repeats the no-connection check already made by WriteSyncFrom, so this method also exits
        ' early if called directly.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' Set here too, because this method returns straight to WriteSyncFrom, which exits without
        ' setting it.
        m_shoUseDatabase = m_shoWhichOnline

        ' As above, a value outside 1 to 6 does nothing.
        Select Case m_shoWhichOnline

            Case 1
                ' OnlineSQL supplies m_strSQL for the H command as well; the same call serves both
                ' paths.
                OnlineSQL()

                ' Checks the H connection, not m_ConnectionDB1, so the two sets are reconnected
                ' independently.
                If (m_ConnectionDB1H.State = ConnectionState.Closed) Or (m_ConnectionDB1H.State = ConnectionState.Broken) Then
                    GetConnectionDB1H()
                End If

                ' Command text goes to m_commandDB1H, the H counterpart of m_commandDB1.
                m_commandDB1H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Same p_shoTimer * 2 pause as the plain path; with p_shoTimer at 100 that is
                    ' 200 ms.
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB1H.State = ConnectionState.Closed) Or (m_ConnectionDB1H.State = ConnectionState.Broken) Then
                        GetConnectionDB1H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB1H.State = ConnectionState.Closed) Or (m_ConnectionDB1H.State = ConnectionState.Broken) Then
                            GetConnectionDB1H()
                        End If

                        ' Last try on the first H database; it throws nothing further, whatever
                        ' the outcome.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            ' Same dialog format as WriteSyncFrom, so the text alone does not show
                            ' whether the H path failed.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            ' Shares m_shoStartTimer with the plain path, so a failure on either
                            ' sets the same flag.
                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Second H database: m_ConnectionDB2H and m_commandDB2H, with three attempts and two
            ' pauses.
            Case 2
                OnlineSQL()

                If (m_ConnectionDB2H.State = ConnectionState.Closed) Or (m_ConnectionDB2H.State = ConnectionState.Broken) Then
                    GetConnectionDB2H()
                End If

                m_commandDB2H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB2H.State = ConnectionState.Closed) Or (m_ConnectionDB2H.State = ConnectionState.Broken) Then
                        GetConnectionDB2H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        ' Second pause on the second H database; a reconnect follows only if the
                        ' state is Closed or Broken.
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB2H.State = ConnectionState.Closed) Or (m_ConnectionDB2H.State = ConnectionState.Broken) Then
                            GetConnectionDB2H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Third H database: m_ConnectionDB3H and m_commandDB3H.
            Case 3
                OnlineSQL()

                If (m_ConnectionDB3H.State = ConnectionState.Closed) Or (m_ConnectionDB3H.State = ConnectionState.Broken) Then
                    GetConnectionDB3H()
                End If

                m_commandDB3H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB3H.State = ConnectionState.Closed) Or (m_ConnectionDB3H.State = ConnectionState.Broken) Then
                        GetConnectionDB3H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB3H.State = ConnectionState.Closed) Or (m_ConnectionDB3H.State = ConnectionState.Broken) Then
                            GetConnectionDB3H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                ' Final execute on the third H database; if p_shoNoConnection was
                                ' set during the waits, it is skipped without error.
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Fourth H database: m_ConnectionDB4H and m_commandDB4H, with the same steps and
            ' limits.
            Case 4
                OnlineSQL()

                If (m_ConnectionDB4H.State = ConnectionState.Closed) Or (m_ConnectionDB4H.State = ConnectionState.Broken) Then
                    GetConnectionDB4H()
                End If

                m_commandDB4H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB4H.State = ConnectionState.Closed) Or (m_ConnectionDB4H.State = ConnectionState.Broken) Then
                        GetConnectionDB4H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB4H.State = ConnectionState.Closed) Or (m_ConnectionDB4H.State = ConnectionState.Broken) Then
                            GetConnectionDB4H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            ' A third failure on the fourth H database raises the shared timer
                            ' flag and returns.
                            m_shoStartTimer = 1
                            Exit Sub

                        End Try

                    End Try

                End Try

            ' Fifth H database: m_ConnectionDB5H and m_commandDB5H.
            Case 5
                OnlineSQL()

                If (m_ConnectionDB5H.State = ConnectionState.Closed) Or (m_ConnectionDB5H.State = ConnectionState.Broken) Then
                    GetConnectionDB5H()
                End If

                m_commandDB5H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then
                        ' First execute on the fifth H database; the row count replaces
                        ' m_lngReturn.
                        m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)

                    If (m_ConnectionDB5H.State = ConnectionState.Closed) Or (m_ConnectionDB5H.State = ConnectionState.Broken) Then
                        GetConnectionDB5H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        End If
                    Catch ep As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)

                        If (m_ConnectionDB5H.State = ConnectionState.Closed) Or (m_ConnectionDB5H.State = ConnectionState.Broken) Then
                            GetConnectionDB5H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                            End If
                        Catch ex1 As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex1.Message & "    " & ex1.StackTrace & "    " & ex1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If

                            m_shoStartTimer = 1
                            ' Leaves after the dialog and flag; control then returns to
                            ' WriteSyncFrom, which clears m_shoReviewsRemarks.
                            Exit Sub

                        End Try

                    End Try

                End Try

            Case 6 'Main Database
                ' Value 6 calls WriteHistory instead of WriteMain, which is the only difference
                ' from the plain path for the main database.
                WriteHistory()

        End Select

    End Sub

End Class
