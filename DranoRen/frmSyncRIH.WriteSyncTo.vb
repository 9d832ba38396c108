' Sends pending sync changes to one of five databases, using either a main table or the
' Reviews/Remarks table H. WriteSyncTo is the entry point. When m_shoReviewsRemarks is 1 it hands
' the work to WriteSyncToH; otherwise it uses the main tables. Unless m_shoWhichOnline is 6, each
' method delegates to another routine (WriteMain or WriteHistory). When it is 6, the method maps
' m_strOnlineID to a database number and calls OnlineSQL to fill m_strSQL. It then runs that SQL
' through that database's connection and command pair. Each write is tried up to three times, with
' a pause between tries, before the failure is reported.
Imports System.Data.OleDb

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses between the Reviews/Remarks write, the WriteMain write, and a direct SQL write, and
    ''' leaves the row count of the last successful direct write in m_lngReturn. It returns at once
    ''' when p_shoNoConnection is 1, before any flag is read or reset.
    ''' </summary>
    Private Sub WriteSyncTo()
        'purpose:   write changes to databases from SyncTo
        'calls:     WriteSyncToH, WriteMain, OnlineSQL

        If p_shoNoConnection = 1 Then Exit Sub

        ' Stays 0 when m_strOnlineID matches none of the five p_strOnlineID entries. In that case
        ' no Case below runs and nothing is written.
        Dim shoDB As Short

        ' m_shoReviewsRemarks acts as a one-shot switch that sends this call to table H instead of
        ' the main tables.
        If m_shoReviewsRemarks = 1 Then
            WriteSyncToH()
            ' Cleared only after WriteSyncToH returns, so the next call goes to the main-table
            ' path unless the flag is set again.
            m_shoReviewsRemarks = 0
        Else
            ' Any value other than 6 hands the whole write to WriteMain, and none of the
            ' connection or retry code below runs.
            If m_shoWhichOnline <> 6 Then
                WriteMain()
            Else
                ' Cases are compared in order and the first match wins. For example, if
                ' m_strOnlineID equals p_strOnlineID(3), shoDB becomes 3 and the DB3 connection
                ' and command are used. If two entries held the same text, the lower number would
                ' be chosen.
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
                ' Set before OnlineSQL runs, and set to 0 when no ID matched.
                m_shoUseDatabase = shoDB
                ' m_strSQL is copied into a command only after this call, so the SQL that executes
                ' is whatever OnlineSQL leaves in m_strSQL.
                OnlineSQL()
                ' Each database number has its own connection and command fields. The five Cases
                ' differ only in which pair they use.
                Select Case shoDB
                    Case 1
                        ' The connection is reopened only when it is Closed or Broken. In any
                        ' other state it is used as it is.
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        ' CommandText is set once, outside the Try blocks, so all three attempts
                        ' run the same SQL text.
                        m_commandDB1.CommandText = m_strSQL
                        Try
                            ' This is the first of up to three attempts. An attempt is skipped
                            ' whenever p_shoNoConnection is not 0, and m_lngReturn then keeps its
                            ' earlier value.
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ep As Exception
                            ' Waits p_shoTimer * 2 milliseconds before the retry. The wait blocks
                            ' the calling thread, which is the form's thread if this runs from the
                            ' UI.
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            ' The connection state is checked again because the failed attempt may
                            ' have left the connection Closed or Broken.
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ep2 As Exception
                                ' This second pause has the same length as the first.
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                                Try
                                    ' This is the third and last attempt. A failure here is not
                                    ' rethrown, so WriteSyncTo always returns normally.
                                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                                Catch epErr3 As Exception
                                    ' The message is shown only when p_shoShowError is 1. It
                                    ' includes m_strErrorLine, the database number, the error
                                    ' number, the exception's message, stack trace and source, and
                                    ' the failed SQL.
                                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr3.Message & "    " & epErr3.StackTrace & "    " & epErr3.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                    ' Set after the third failure whether or not a message was
                                    ' shown.
                                    m_shoStartTimer = 1
                                End Try
                            End Try

                        End Try
                    ' This case has the same three-attempt pattern as database 1, using
                    ' m_ConnectionDB2 and m_commandDB2.
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        m_commandDB2.CommandText = m_strSQL
                        Try
                            ' After a success, the write is not retried and m_lngReturn holds the
                            ' count from ExecuteNonQuery.
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ep As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ep2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                                Try
                                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                                Catch epErr4 As Exception
                                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr4.Message & "    " & epErr4.StackTrace & "    " & epErr4.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                    m_shoStartTimer = 1
                                End Try
                            End Try
                        End Try
                    ' This case has the same pattern for database 3, with GetConnectionDB3 used to
                    ' reconnect.
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        m_commandDB3.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ep As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ep2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                                Try
                                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                                Catch epErr3 As Exception
                                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr3.Message & "    " & epErr3.StackTrace & "    " & epErr3.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                    m_shoStartTimer = 1
                                End Try
                            End Try
                        End Try
                    ' This case has the same pattern for database 4, using m_ConnectionDB4 and
                    ' m_commandDB4.
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        m_commandDB4.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ep As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ep4 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                                Try
                                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                                Catch epErr4 As Exception
                                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr4.Message & "    " & epErr4.StackTrace & "    " & epErr4.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                    m_shoStartTimer = 1
                                End Try
                            End Try
                        End Try
                    ' This case has the same pattern for database 5. It is the last number that
                    ' any p_strOnlineID entry can map to.
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        m_commandDB5.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ep As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ep5 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                                Try
                                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                                Catch epErr5 As Exception
                                    ' Only the final failure is reported. The first two exceptions
                                    ' are caught and dropped without any message.
                                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr5.Message & "    " & epErr5.StackTrace & "    " & epErr5.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                    m_shoStartTimer = 1
                                End Try
                            End Try
                        End Try
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Performs the table H version of the write with the same selection and retry logic as
    ''' WriteSyncTo. It uses the separate H connections and commands for each database. It does not
    ''' clear m_shoReviewsRemarks; WriteSyncTo does that after this method returns.
    ''' </summary>
    Private Sub WriteSyncToH()
        'purpose:   write Reviews/Remarks to the databases, table H
        'called by: WriteSyncTo
        'calls:     WriteHistory, OnlineSQL

        If p_shoNoConnection = 1 Then Exit Sub

        ' Stays 0 if no p_strOnlineID entry matches, and then no H write happens.
        Dim shoDB As Short

        ' When m_shoWhichOnline is not 6, the write goes to WriteHistory and none of the H
        ' connections below are touched.
        If m_shoWhichOnline <> 6 Then
            WriteHistory()
        Else
            ' The same first-match lookup as in WriteSyncTo. For example, a match on
            ' p_strOnlineID(2) selects the DB2H pair.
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
            ' m_shoUseDatabase is set before OnlineSQL runs, as in the main-table path.
            m_shoUseDatabase = shoDB
            ' m_strSQL is read only after this call and then placed in the chosen H command.
            OnlineSQL()
            ' These are the H counterparts of the main-table fields. A separate connection and
            ' command exist for each database number.
            Select Case shoDB
                Case 1
                    ' As in the main path, only a Closed or Broken state triggers
                    ' GetConnectionDB1H.
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                    m_commandDB1H.CommandText = m_strSQL
                    Try
                        ' This is the first attempt. It is skipped when p_shoNoConnection is not
                        ' 0.
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    Catch ep As Exception
                        ' Pauses p_shoTimer * 2 milliseconds before the second attempt.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        Catch ep2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                            Try
                                ' This is the third and last attempt for table H on database 1.
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                            Catch epErr3 As Exception
                                ' The message has the same content as in the main path, so the
                                ' text alone does not show whether the main table or table H
                                ' failed.
                                If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr3.Message & "    " & epErr3.StackTrace & "    " & epErr3.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                ' The same m_shoStartTimer flag is raised as for main-table
                                ' failures.
                                m_shoStartTimer = 1
                            End Try
                        End Try
                    End Try
                ' This case repeats the pattern for database 2 using m_ConnectionDB2H and
                ' m_commandDB2H.
                Case 2
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                    m_commandDB2H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    Catch ep As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        Catch ep2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                            Catch epErr4 As Exception
                                If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr4.Message & "    " & epErr4.StackTrace & "    " & epErr4.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                m_shoStartTimer = 1
                            End Try
                        End Try
                    End Try
                ' This case repeats the pattern for database 3 with GetConnectionDB3H used to
                ' reconnect.
                Case 3
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                    m_commandDB3H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    Catch ep As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        Catch ep2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                            Catch epErr3 As Exception
                                If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr3.Message & "    " & epErr3.StackTrace & "    " & epErr3.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                m_shoStartTimer = 1
                            End Try
                        End Try
                    End Try
                ' This case repeats the pattern for database 4 using the DB4H pair.
                Case 4
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                    m_commandDB4H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    Catch ep As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        Catch ep2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                            Catch epErr4 As Exception
                                If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr4.Message & "    " & epErr4.StackTrace & "    " & epErr4.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                m_shoStartTimer = 1
                            End Try
                        End Try
                    End Try
                ' This case repeats the pattern for database 5 using the DB5H pair.
                Case 5
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                    m_commandDB5H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    Catch ep As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        Catch ep2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                            Try
                                If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                            Catch epErr5 As Exception
                                ' After this last report, control leaves the Select and the method
                                ' returns without rethrowing.
                                If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " + m_strErrorLine + "     shoDB = " + CStr(shoDB) + "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & epErr5.Message & "    " & epErr5.StackTrace & "    " & epErr5.Source & "    " + vbCrLf + "    m_strSQL = " & m_strSQL + "       Please contact support at support@helpdesk.example.", vbCritical)
                                m_shoStartTimer = 1
                            End Try
                        End Try
                    End Try
            End Select

        End If
    End Sub

End Class
