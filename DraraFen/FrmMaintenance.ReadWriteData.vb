' Runs the SQL text held in m_strSQL against either one local connection or one of five numbered
' online connections: reads fill a chosen result table and writes execute a non-query. Callers set
' shared fields first: m_strSQL holds the statement, m_strWhichRead picks the destination table,
' and a nonzero m_shoUseDatabase overrides the default database number in p_shoDataBase. Both
' routines look the number up in m_shoUseLO to choose the path, reopen the matching connection
' only when it is closed or broken, and try the operation up to three times with a pause before
' each retry. A third failure shows a critical message box instead of throwing. A read then resets
' m_shoUseDatabase and m_strWhichRead; a write resets m_shoUseDatabase only when it does not end
' on that message.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

Partial Public Class FrmMaintenance
    Inherits Form

    ''' <summary>
    ''' Fills one of five result tables with the rows returned by m_strSQL, building a fresh
    ''' OleDbDataAdapter on the connection that the current database number selects.
    ''' </summary>
    Private Sub ReadData()

        ' UCase is applied to both sides, so the match ignores case: "index" and "INDEX" both pick
        ' m_recSelectIndex. Any other value, including the one left by the reset at the end of
        ' this method, falls to m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : If m_shoNoClearSelect = 0 Then m_recSelect1.Clear()
            Case UCase("Index") : m_recSelectIndex.Clear()
            Case UCase("3") : m_recSelect3.Clear()
            Case UCase("U") : m_recSelectU.Clear()
            ' m_recSelect1 and the default table honour m_shoNoClearSelect. A nonzero value keeps
            ' the rows already there, so the next Fill adds to them (list 15's second query).
            ' The other three tables are always cleared.
            Case Else : If m_shoNoClearSelect = 0 Then m_recSelect.Clear()
        End Select

        '*** Test box to see if selected database is using local or online databases
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' m_shoUseLO is indexed by the database number. For example, with m_shoUseDatabase at 0
        ' and p_shoDataBase at 3, element 3 is read; a value of 1 there selects m_Connection, and
        ' any other value takes the online branch.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' Only the Closed and Broken states trigger a reopen. A connection that is Open,
            ' Connecting, Executing or Fetching is passed to the adapter as it is.
            If m_Connection.State = ConnectionState.Closed Or
                    m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The adapter captures m_strSQL here, so the retries below resend this same statement
            ' even if the field changes later.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

        Else

            ' OnlineSQL runs only on the online path, before m_strSQL is handed to the adapter, so
            ' anything it sets is in place before the query is built.
            OnlineSQL()

            ' Each number from 1 to 5 has its own connection field and its own opener; the checks
            ' below repeat the closed-or-broken test of the local path for that connection.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                           m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select

        End If

        ' First attempt. It adds rows to whatever the clearing step above left in the target
        ' table.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1") : m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("Index") : m_daDataAdapter.Fill(m_recSelectIndex)
                Case UCase("3") : m_daDataAdapter.Fill(m_recSelect3)
                Case UCase("U") : m_daDataAdapter.Fill(m_recSelectU)
                Case Else : m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch excError As Exception
            ' Thread.Sleep takes milliseconds. With p_shoTimer at 250, each pause is 500 ms, so a
            ' read that fails three times waits 1000 ms in all before the message appears.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' The connection is checked again because the failed Fill may have left it closed or
            ' broken. The adapter built earlier is reused rather than rebuilt.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or
                        m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                                 m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                 m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                 m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                 m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    ' Each retry clears the target before filling, so rows from a partly completed
                    ' earlier attempt are not doubled. Unlike the first attempt, this ignores
                    ' m_shoNoClearSelect, so rows kept from an earlier query are dropped on a
                    ' retry.
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("Index") : m_recSelectIndex.Clear() : m_daDataAdapter.Fill(m_recSelectIndex)
                    Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapter.Fill(m_recSelect3)
                    Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                    Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch excError2 As Exception
                ' Second failure: same pause and reconnect pattern as above, before the last
                ' attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or
                            m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or
                                    m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or
                                     m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or
                                     m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or
                                     m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or
                                     m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                ' Third and final attempt. Its failure is reported, not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("Index") : m_recSelectIndex.Clear() : m_daDataAdapter.Fill(m_recSelectIndex)
                        Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapter.Fill(m_recSelect3)
                        Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                        Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch excError3 As Exception
                    ' The error is not rethrown. The message includes m_strErrorLine, the Err
                    ' number, the exception message, its stack trace and source, and the SQL text.
                    ' Execution then falls through to the resets below, leaving the target table
                    ' empty or partly filled.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                              "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                              excError3.Message & "    " & excError3.StackTrace & "    " & excError3.Source & "    " & vbNewLine &
                              "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                              "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                              MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        '*** Reset selected database in case it has been changed for alternate database searec
        m_shoUseDatabase = 0
        ' Cleared together with the database number, so the next read goes to m_recSelect on the
        ' default database unless the caller sets both fields again.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Executes m_strSQL as a non-query and stores the result of ExecuteNonQuery in m_lngReturn.
    ''' Unlike ReadData, it reuses command objects held in fields and changes only their
    ''' CommandText; m_strWhichRead is neither read nor reset here.
    ''' </summary>
    Private Sub WriteData()

        '*** Test box to see if selected database is using local or online databases
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' Same lookup as in ReadData: element m_shoUseDatabase of m_shoUseLO equal to 1 means the
        ' local connection and m_Command.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            If m_Connection.State = ConnectionState.Closed Or
                m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' Only the text of the shared m_Command is replaced; any other settings it holds carry
            ' over from earlier calls.
            m_Command.CommandText = m_strSQL

            Try
                ' For INSERT, UPDATE and DELETE statements, ExecuteNonQuery returns the number of
                ' rows affected. If all three attempts fail, m_lngReturn keeps whatever value it
                ' held before this call.
                m_lngReturn = m_Command.ExecuteNonQuery()
            Catch ex As Exception
                ' Pause of p_shoTimer * 2 milliseconds, then a reopen only if the connection is
                ' closed or broken. The unchanged command text is then sent again.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or
                    m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    ' Second attempt; a failure here leads to one more pause and a final attempt.
                    m_lngReturn = m_Command.ExecuteNonQuery()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or
                        m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        ' Final attempt; its failure is reported and ends the method.
                        m_lngReturn = m_Command.ExecuteNonQuery()
                    Catch ex3 As Exception
                        ' Same report as in ReadData: error line field, Err number, exception
                        ' details and the SQL text, shown as a critical message box.
                        MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                            ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                            "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                            "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                            MsgBoxStyle.Critical)
                        ' Leaving here skips the reset of m_shoUseDatabase at the end, so an
                        ' override set by the caller stays in force for the next read or write.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' As in ReadData, OnlineSQL runs before the statement is copied into the command of
            ' the chosen online connection.
            OnlineSQL()

            ' A database number outside 1 to 5 matches no case, so no statement runs and
            ' m_lngReturn is left unchanged.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                           m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    ' m_commandDB1 is the command object paired with this branch; only its text is
                    ' replaced.
                    m_commandDB1.CommandText = m_strSQL

                    ' Three attempts with the same pause-and-reconnect steps as the local path,
                    ' applied to m_ConnectionDB1 and m_commandDB1.
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ' Final failure for database 1: report and leave, as on the local
                                ' path.
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                    "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                    ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                                    "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                                    "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                    MsgBoxStyle.Critical)
                                ' Skips the final reset, so m_shoUseDatabase keeps its value.
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 2 follows the same three-attempt pattern, on m_ConnectionDB2 and
                ' m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                                 m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL

                    Try
                        ' First attempt on database 2; the nested catches below pause, reconnect
                        ' if needed and resend the same text.
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                               m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or
                                   m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                        ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                                        "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                        MsgBoxStyle.Critical)
                                ' Skips the final reset after the report, as in the other
                                ' branches.
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 3: same pattern, on m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                           m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_commandDB3.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                       m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or
                                           m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                            ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                                            "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                                            "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                            MsgBoxStyle.Critical)
                                ' Report shown; the method ends without resetting
                                ' m_shoUseDatabase.
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 4: same pattern, on m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    m_commandDB4.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or
                                    m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                        ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                                        "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                        MsgBoxStyle.Critical)
                                ' Report shown; the method ends without resetting
                                ' m_shoUseDatabase.
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 5: same pattern, on m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    m_commandDB5.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                    m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or
                                    m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine &
                                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                        ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine &
                                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " &
                                        "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                        MsgBoxStyle.Critical)
                                ' Report shown; the method ends without resetting
                                ' m_shoUseDatabase.
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select

        End If

        '*** Reset selected database in case it has been changed for alternate database searec
        m_shoUseDatabase = 0

    End Sub

End Class
