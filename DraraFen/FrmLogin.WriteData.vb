' Runs the SQL text in m_strSQL as a non-query through one of several OLE DB connections the form
' keeps open, and stores the affected-row count in m_lngReturn. WriteData first settles which
' database to use from m_shoUseDatabase, falling back to p_shoDataBase. It then writes either
' through the local office connection or, after calling OnlineSQL, through one of five numbered
' remote connections. WriteDataW and WriteDataM each write through their own fixed connection and
' command. Every path reopens a Closed or Broken connection, tries up to three times with a pause
' of p_shoTimer * 2 milliseconds between tries, and after the third failure shows a critical
' message box with the error details and the SQL. Callers must set m_strSQL, and for WriteData
' optionally m_shoUseDatabase, before calling, and ExecuteNonQuery failures are not rethrown to
' them.
Imports System.Data.OleDb
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class FrmLogin
    Inherits Form

    'Define generic variables

    Private Sub WriteData()
        'NOTE:  This proc will write to a particular database.              '
        '       If the user changed Databases, m_shoUseDatabase will be    '
        '       the database to write to.                                 '

        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is read at the resolved database number, and only a value of 1 routes the
        ' write to the local office pair m_Connection and m_command; every other value goes to the
        ' remote branch. For example, with m_shoUseDatabase = 0 and p_shoDataBase = 3, entry 3 of
        ' m_shoUseLO decides the route, and 3 is also the number the remote Select Case later
        ' matches.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            'Writing to the Local Office Server
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                ' Only a Closed or Broken state causes a reconnect; an already open connection is
                ' reused as it is. This call sits outside the Try blocks, so anything it throws is
                ' not caught here.
                Call GetConnection()
            End If

            ' The SQL text is assigned once, before the first try, and all three tries run the
            ' command as it then stands.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected, and that count becomes
                ' m_lngReturn. If all three tries fail, the assignment never happens and
                ' m_lngReturn keeps whatever value it held before this call.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer. With
                ' p_shoTimer = 500 the calling thread waits 1000 ms here and another 1000 ms
                ' before the third try, about 2 s in all before the error box appears.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                ' The state is checked again after the pause because the failed try may have left
                ' the connection closed or broken. If the connection is still open it is reused,
                ' so an error caused by the SQL itself fails the same way on each try.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
                Try
                    ' This is the second of three tries.
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                    ' This is the third and last try; any failure here ends in the message box
                    ' below.
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex3 As Exception
                        ' Unlike the remote messages, the local office message also shows
                        ' m_shoUseDatabase, which still holds the resolved number here because the
                        ' reset only happens afterwards. m_strErrorLine is shown as it stands,
                        ' since this proc never sets it.
                        MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "m_shoUseDatabase = " & m_shoUseDatabase & StrDup(6, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                        ' m_shoUseDatabase is reset here because Exit Sub skips the reset at the
                        ' end of this proc, so the next call falls back to p_shoDataBase.
                        m_shoUseDatabase = 0
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            'Writing to the Remote Server/DB
            Call OnlineSQL()
            ' Cases 1 to 5 repeat the same reconnect, three-try and message steps, each with its
            ' own connection, command and GetConnectionDB proc. A number outside 1 to 5 matches no
            ' Case, so nothing runs after OnlineSQL and control falls through to the final reset.
            Select Case m_shoUseDatabase
                Case 1
                    ' This applies the same Closed-or-Broken reconnect rule as the local branch,
                    ' but to the database 1 connection.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If

                    ' Each numbered command gets the same m_strSQL, so one SQL string can go to
                    ' whichever database was chosen without change.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        ' This is the same doubled p_shoTimer pause as in the local branch.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex3 As Exception
                                ' This message appears only after the third failure on database 1.
                                ' The proc then resets m_shoUseDatabase and exits, as in the Local
                                ' Office branch.
                                MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                                m_shoUseDatabase = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 2 follows the same steps as Case 1, through m_ConnectionDB2 and
                ' m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex3 As Exception
                                ' This message, like the other remote ones, leaves out the
                                ' database number, so the SQL text is the main clue to which
                                ' database failed.
                                MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                                ' The reset happens here before Exit Sub, so a failed write never
                                ' leaves a chosen database in place for the next call.
                                m_shoUseDatabase = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 3 follows the same steps, through m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If

                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                                m_shoUseDatabase = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 4 follows the same steps, through m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If

                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                                m_shoUseDatabase = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try

                ' Database 5 follows the same steps, through m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If

                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                                m_shoUseDatabase = 0
                                Exit Sub
                            End Try
                        End Try
                    End Try

            End Select
        End If
        ' Control reaches this line after a successful write in either branch, or when no Case
        ' matched. Every third-failure path has already done its own reset and left the proc.
        m_shoUseDatabase = 0    'Reset m_shoUseDatabase to 0 for next time you need to write to the DB

    End Sub

    ''' <summary>
    ''' Runs m_strSQL through the fixed pair m_ConnectionW and m_commandW, using the same reconnect,
    ''' three tries and p_shoTimer * 2 ms pauses as WriteData. It takes no database number and never
    ''' reads or resets m_shoUseDatabase, so calling it does not affect the next WriteData call.
    ''' </summary>
    Private Sub WriteDataW()
        ' Only a Closed or Broken connection is reopened, and GetConnectionW runs outside any Try.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If

        ' The SQL is assigned once and reused by all three tries.
        m_commandW.CommandText = m_strSQL
        Try
            ' On success m_lngReturn receives the affected-row count. If all tries fail, it keeps
            ' its earlier value.
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' The pause is p_shoTimer * 2 milliseconds, taken before each of the two retries.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex3 As Exception
                    ' The details shown here match the remote messages in WriteData, with no
                    ' database number included.
                    MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                    ' Exit Sub ends the proc here just as falling out of the Try blocks would,
                    ' since nothing follows them.
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as WriteDataW, but through m_ConnectionM and m_commandM. It
    ''' likewise takes no database number and leaves m_shoUseDatabase alone.
    ''' </summary>
    Private Sub WriteDataM()
        ' A reconnect happens only on a Closed or Broken state; an open connection is reused for
        ' every try.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            Call GetConnectionM()
        End If

        ' All three tries run this one assignment of m_strSQL.
        m_commandM.CommandText = m_strSQL
        Try
            ' A successful try stores the affected-row count, and total failure leaves m_lngReturn
            ' unchanged.
            m_lngReturn = m_commandM.ExecuteNonQuery
        Catch ex As Exception
            ' This blocks the calling thread for twice p_shoTimer milliseconds before the second
            ' and third tries.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery
                Catch ex3 As Exception
                    MsgBox("DraraFen" & " - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & StrDup(5, Chr(32)) & "Run Time Error Number: " & Trim(Str(Err.Number)) & StrDup(4, Chr(32)) & ex3.Message & StrDup(4, Chr(32)) & ex3.StackTrace & StrDup(4, Chr(32)) & ex3.Source & StrDup(4, Chr(32)) & vbCrLf & "    " & "m_strSQL = " & m_strSQL & StrDup(7, Chr(32)) & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                    ' Exit Sub here has the same effect as reaching End Sub, because no code
                    ' follows the Try blocks.
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
