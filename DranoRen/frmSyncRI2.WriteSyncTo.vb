' Sends the current SQL statement to one of five online databases, or hands the write to other
' routines when the online mode is not selected. WriteSyncTo handles the main connections. When
' m_shoReviewsRemarks is 1, it passes the whole write to WriteSyncToH, which does the same work on
' a parallel set of connections and commands whose names end in H. Both routines match
' m_strOnlineID against p_strOnlineID to pick a slot from 1 to 5, store that slot in
' m_shoUseDatabase, call OnlineSQL and then run m_strSQL on that slot's command. Each statement is
' tried up to three times, reopening a closed or broken connection and pausing before each retry,
' and a third failure can show the details before the form is closed.
Imports System.Data.OleDb

Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes m_strSQL to the online database picked by m_strOnlineID, unless one of the checks
    ''' below routes the call elsewhere. Nothing is returned: the result is left in m_lngReturn, or
    ''' the form is closed after the last failed attempt.
    ''' </summary>
    Private Sub WriteSyncTo()

        ' A value of 1 turns off all database writes, so nothing below runs, including the
        ' WriteSyncToH and WriteMain routes.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        Dim shoDB As Short

        ' When m_shoReviewsRemarks is 1 the write goes through the H connections instead. The flag
        ' is cleared here after the call returns, so it applies to one write only. WriteSyncToH
        ' never clears it, and the reset still happens if that call closed the form.
        If m_shoReviewsRemarks = 1 Then
            Call WriteSyncToH()
            m_shoReviewsRemarks = 0
            Exit Sub
        End If

        ' Only mode 6 uses the five numbered connections below. Any other value of
        ' m_shoWhichOnline sends the write to WriteMain and skips the slot lookup entirely.
        If m_shoWhichOnline <> 6 Then
            Call WriteMain()
            Exit Sub
        End If

        ' Compares the online ID with p_strOnlineID(1) through p_strOnlineID(5) in order, and the
        ' first equal entry wins. If two entries hold the same ID, the lower slot is used. With no
        ' match, shoDB keeps its default of 0.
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

        ' Set before OnlineSQL runs so that call sees the slot chosen above. When shoDB is 0, the
        ' value 0 is stored and OnlineSQL is still called, but the Select below has no case for 0.
        ' No statement runs and m_lngReturn keeps its previous value.
        m_shoUseDatabase = shoDB

        ' m_strSQL is read right after this call, so the text it leaves there is what every
        ' attempt below runs.
        Call OnlineSQL()

        ' The five cases are identical except for which connection, command and GetConnectionDB
        ' routine they use. A change to one case belongs in all five and in the matching cases of
        ' WriteSyncToH.
        Select Case shoDB
            Case 1
                ' Reopens the connection only when it is Closed or Broken. Other states, such as
                ' Open, are left alone and the command is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If

                ' The text is set once, before the first attempt, so all three attempts send the
                ' same statement.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' p_shoNoConnection is checked again before every attempt. If it is 1 here,
                    ' the attempt is skipped without an exception, which also ends the retry chain
                    ' and leaves m_lngReturn unchanged.
                    If p_shoNoConnection = 0 Then
                        ' ExecuteNonQuery returns the number of rows affected, and that count is
                        ' kept in m_lngReturn.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Pauses for twice p_shoTimer milliseconds before retrying. With p_shoTimer =
                    ' 500 each pause is 1000 ms, so a statement that fails all three times blocks
                    ' the calling thread for about two seconds plus the time of the attempts. A
                    ' Short times the Integer literal 2 gives an Integer, so even the largest
                    ' Short does not overflow here.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    ' The first failure may have left the connection Broken, so it is checked and
                    ' reopened before the second attempt.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If

                    ' Second attempt. If it fails, one more pause, reconnect check and final
                    ' attempt follow, for three tries in all.
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If

                        ' Third and last attempt. No retry follows, so a failure here is where the
                        ' write is given up.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            ' The message appears only when p_shoShowError is 1. It holds
                            ' m_strErrorLine, the slot number, the run-time error number, the
                            ' exception's message, stack trace and source, and the SQL text, so
                            ' the failing statement can be run again by hand.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            ' The form is closed whether or not the message was shown. Close does
                            ' not end this method: the Select finishes and control returns
                            ' normally to the caller.
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 2 runs the same connect, three-attempt and close sequence as slot 1, using
            ' m_ConnectionDB2 and m_commandDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If

                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 3 repeats that sequence on m_ConnectionDB3 and m_commandDB3, and its failure
            ' message shows shoDB = 3.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If

                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 4 uses m_ConnectionDB4 and its command with the same timing of two pauses
            ' between three attempts.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If

                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 5 matches the last entry compared in p_strOnlineID and runs the same sequence
            ' on m_ConnectionDB5 and m_commandDB5. There is no Case Else, so a shoDB of 0 falls
            ' through here without running anything.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If

                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Counterpart of WriteSyncTo for the H connections, reached from WriteSyncTo when
    ''' m_shoReviewsRemarks is 1. The slot lookup, the OnlineSQL call and the retry sequence match
    ''' WriteSyncTo, but each slot uses its H connection, its H command and its GetConnectionDB...H
    ''' routine.
    ''' </summary>
    Private Sub WriteSyncToH()

        ' When p_shoNoConnection is 1 nothing is written. If this routine was reached from
        ' WriteSyncTo, the caller still clears m_shoReviewsRemarks afterwards.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        Dim shoDB As Short

        ' Outside mode 6 the write goes to WriteHistory rather than WriteMain, so writes sent here
        ' by WriteSyncTo stay apart from the main path even without the online slots.
        If m_shoWhichOnline <> 6 Then
            Call WriteHistory()
            Exit Sub
        End If

        ' Same in-order, first-match lookup as in WriteSyncTo. An unmatched ID leaves shoDB at 0,
        ' and no H command runs.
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

        ' Both routines set m_shoUseDatabase just before OnlineSQL, so its value reflects
        ' whichever of them ran last.
        m_shoUseDatabase = shoDB

        ' Same OnlineSQL call as the main path, but the statement it leaves in m_strSQL is sent
        ' through an H command rather than a main one.
        Call OnlineSQL()

        ' As in WriteSyncTo, the five cases differ only in which H connection, H command and
        ' GetConnectionDB...H routine they use.
        Select Case shoDB
            Case 1
                ' Only the H connection is checked here. The main connection for the same slot is
                ' never tested or used by this routine.
                If m_ConnectionDB1H.State = ConnectionState.Closed Or
                   m_ConnectionDB1H.State = ConnectionState.Broken Then
                    Call GetConnectionDB1H()
                End If

                m_commandDB1H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Same pause of p_shoTimer * 2 milliseconds as the main path, so a timing
                    ' change there should be made here too.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB1H.State = ConnectionState.Closed Or
                       m_ConnectionDB1H.State = ConnectionState.Broken Then
                        Call GetConnectionDB1H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1H.State = ConnectionState.Closed Or
                           m_ConnectionDB1H.State = ConnectionState.Broken Then
                            Call GetConnectionDB1H()
                        End If

                        ' Final attempt on slot 1's H command. A failure here ends the retries.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            ' The message text is the same as on the main path, so shoDB is its
                            ' only clue to which slot failed. It does not say whether the H or the
                            ' main connection was in use.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            ' After the close, control returns normally. When called from
                            ' WriteSyncTo, that routine then resets m_shoReviewsRemarks to 0.
                            Me.Close()
                        End Try
                    End Try
                End Try


            ' Slot 2 on the H side runs m_commandDB2H on m_ConnectionDB2H and reconnects through
            ' GetConnectionDB2H.
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or
                   m_ConnectionDB2H.State = ConnectionState.Broken Then
                    Call GetConnectionDB2H()
                End If

                m_commandDB2H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2H.State = ConnectionState.Closed Or
                       m_ConnectionDB2H.State = ConnectionState.Broken Then
                        Call GetConnectionDB2H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2H.State = ConnectionState.Closed Or
                           m_ConnectionDB2H.State = ConnectionState.Broken Then
                            Call GetConnectionDB2H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 3 on the H side, with the same three attempts, pauses and optional message as
            ' the other slots.
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or
                   m_ConnectionDB3H.State = ConnectionState.Broken Then
                    Call GetConnectionDB3H()
                End If

                m_commandDB3H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3H.State = ConnectionState.Closed Or
                       m_ConnectionDB3H.State = ConnectionState.Broken Then
                        Call GetConnectionDB3H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3H.State = ConnectionState.Closed Or
                           m_ConnectionDB3H.State = ConnectionState.Broken Then
                            Call GetConnectionDB3H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 4 on the H side uses m_commandDB4H. Its row count goes into the same
            ' m_lngReturn as the main commands' counts, so that value alone cannot show which
            ' route ran.
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or
                   m_ConnectionDB4H.State = ConnectionState.Broken Then
                    Call GetConnectionDB4H()
                End If

                m_commandDB4H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4H.State = ConnectionState.Closed Or
                       m_ConnectionDB4H.State = ConnectionState.Broken Then
                        Call GetConnectionDB4H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4H.State = ConnectionState.Closed Or
                           m_ConnectionDB4H.State = ConnectionState.Broken Then
                            Call GetConnectionDB4H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Slot 5 on the H side is the last case. With no Case Else, any other shoDB value
            ' leaves the method without running a statement.
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or
                   m_ConnectionDB5H.State = ConnectionState.Broken Then
                    Call GetConnectionDB5H()
                End If

                m_commandDB5H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5H.State = ConnectionState.Closed Or
                       m_ConnectionDB5H.State = ConnectionState.Broken Then
                        Call GetConnectionDB5H()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5H.State = ConnectionState.Closed Or
                           m_ConnectionDB5H.State = ConnectionState.Broken Then
                            Call GetConnectionDB5H()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                            End If
                        Catch ex_a As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & shoDB & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex_a.Message & "    " & ex_a.StackTrace & "    " & ex_a.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

        End Select
    End Sub

End Class
