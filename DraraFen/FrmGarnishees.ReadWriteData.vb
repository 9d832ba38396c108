' Reads and writes the form's data by sending the SQL text in m_strSQL over one of several OleDb
' connections. ReadData and WriteData pick a database number from m_shoUseDatabase, which falls
' back to p_shoDataBase when it is zero. m_shoUseLO decides whether that number uses the local
' connection or one of the five online connections. ReadData fills a DataTable chosen by
' m_strWhichRead, and WriteData runs the text as a non-query. WriteDataM and WriteDataW always use
' their own fixed connections. Each path makes up to three attempts with a pause between them, and
' after the third failure it shows a critical message box that includes the SQL.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic

Partial Public Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The local connection string is joined from three global strings when the form object is
    ''' built, so later changes to those globals have no effect on this connection.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' There are five online connections, one for each database number from 1 to 5 handled by
    ''' ReadData and WriteData. Each is built once from the matching p_strOnlinePathDB entry when
    ''' the form is created.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    ''' <summary>
    ''' These two connections are used only by WriteDataM and WriteDataW. They are never selected
    ''' through m_shoUseDatabase.
    ''' </summary>
    Dim m_ConnectionM As New OleDb.OleDbConnection(p_strOnlinePathM)
    Dim m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' Each command is bound to its own connection once and is reused. Only CommandText is
    ''' replaced, with m_strSQL, before each execute.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Dim m_commandM As New OleDb.OleDbCommand("", m_ConnectionM)
    Dim m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' ReadData creates a new adapter on each call, and the retries inside ReadData reuse that same
    ''' adapter.
    ''' </summary>
    Dim m_daDataAdapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' These are the result tables filled by ReadData. Each one is cleared before it is filled, so
    ''' after a read it holds only the rows of the latest query.
    ''' </summary>
    Dim m_recSelect As New DataTable
    Dim m_recSelectR As New DataTable
    Dim m_recSelectW As New DataTable
    ''' <summary>
    ''' Zero means "use the default p_shoDataBase". A caller may set a value from 1 to 5 just before
    ''' a read or write to target another database for that one call.
    ''' </summary>
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' Holds the row count from the last successful ExecuteNonQuery. If every attempt fails, it
    ''' keeps the value from the earlier call.
    ''' </summary>
    Dim m_lngReturn As Long

    ''' <summary>
    ''' Runs m_strSQL as a query and fills the table chosen by m_strWhichRead. Callers set m_strSQL
    ''' first, and may also set m_shoUseDatabase and m_strWhichRead. On final failure it shows a
    ''' message and still returns normally, leaving the table empty.
    ''' </summary>
    Private Sub ReadData()

        ' The selector is compared in upper case, so "r" and "R" both pick m_recSelectR. Any other
        ' value, including an empty string, picks m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' A value of zero falls back to the global default. Example: with p_shoDataBase = 3 and no
        ' override, database 3 is used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' A flag of 1 for this database number sends the query to the local connection. Any other
        ' flag sends it to the online connection with the same number.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is only re-established when it is Closed or Broken. An open
            ' connection is reused as it is.
            If m_Connection.State = ConnectionState.Closed _
               Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The adapter takes m_strSQL as its select text at this point. Changes to m_strSQL
            ' after this line do not affect this read or its retries.
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter is built, so any change it makes to m_strSQL is
            ' what the online database receives.
            OnlineSQL()
            ' Only the values 1 to 5 create an adapter here. Any other value leaves
            ' m_daDataAdapter as it was, and the fill below uses that adapter.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed _
                      Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed _
                      Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed _
                      Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed _
                      Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed _
                      Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        ' First of three attempts. Each attempt targets the same table, chosen again from
        ' m_strWhichRead.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapter.Fill(m_recSelectW)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Waits p_shoTimer * 2 milliseconds before retrying. Example: with p_shoTimer = 500
            ' the pause is 1000 ms, so a read that fails all three times spends about 2000 ms in
            ' pauses.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' The connection is checked again and restored only if it is Closed or Broken, using
            ' the same choice of local or online connection as the first attempt.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed _
                Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed _
                          Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed _
                          Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed _
                          Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed _
                          Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed _
                          Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If
            ' Second attempt. The table is cleared again so that rows added by a partly completed
            ' failed fill are not kept alongside the new rows.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapter.Fill(m_recSelectW)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Same pause and connection check as before the second attempt, ahead of the final
                ' try.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed _
                    Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed _
                              Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed _
                              Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed _
                              Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed _
                              Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed _
                              Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                ' Third and last attempt. Its failure is reported to the user instead of being
                ' retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapter.Fill(m_recSelectW)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' Err.Number is set from the caught exception. Str gives a leading space for a
                    ' positive number, and Trim removes it. The message includes m_strErrorLine
                    ' and the full SQL text so the failing statement can be identified.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                  & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                  & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Both selectors are reset after every read, even after a reported failure. The next call
        ' therefore goes back to p_shoDataBase and m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Runs m_strSQL as a non-query against the local connection or the online connection for
    ''' m_shoUseDatabase, with the same three-attempt pattern as ReadData. The row count goes into
    ''' m_lngReturn.
    ''' </summary>
    Private Sub WriteData()
        ' Uses the same default rule as ReadData: zero means p_shoDataBase.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' A flag of 1 uses the local command. Any other flag uses the online command for the
        ' chosen number.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed _
               Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The shared command takes the current SQL text, which replaces whatever an earlier
            ' write left there.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of affected rows, which is stored in the Long
                ' field.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                ' Pauses p_shoTimer * 2 milliseconds, then restores the connection only if it is
                ' Closed or Broken, before the second attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed _
                Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex2 As Exception
                    ' Same pause and check before the third and final attempt.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed _
                    Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex3 As Exception
                        ' Shows the same critical message as ReadData, with the SQL text that
                        ' failed.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                      & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Returning here skips the reset of m_shoUseDatabase at the end. A
                        ' database override set by the caller therefore stays in effect for the
                        ' next read or write after a failed write.
                        Return
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before any online command receives m_strSQL, so whatever it leaves in
            ' m_strSQL is the text that is executed.
            OnlineSQL()
            ' Each of the cases 1 to 5 repeats the same pattern on its own connection and command.
            ' Any other value runs nothing and leaves m_lngReturn unchanged.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed _
                      Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' The command for database 1 takes the current SQL. Its connection is checked
                    ' just above, and again before each retry.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        ' Pause before the second attempt on database 1. Example: with p_shoTimer
                        ' = 250 each pause is 500 ms.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed _
                          Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed _
                              Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                                       & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                                       & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                ' Leaves without resetting m_shoUseDatabase, the same as the local
                                ' branch.
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 2 follows the same three attempts, with pauses, connection checks and a
                ' final message.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed _
                      Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed _
                          Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed _
                              Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                                       & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                                       & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 3 follows the same pattern, using m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed _
                      Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed _
                          Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed _
                              Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                                       & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                                       & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 4 follows the same pattern, using m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed _
                      Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed _
                          Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed _
                              Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                                       & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                                       & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 5 follows the same pattern, using m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed _
                      Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed _
                          Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed _
                              Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                                       & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                                       & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Reached only when no final failure returned early. It clears the per-call override so
        ' that later calls use p_shoDataBase.
        m_shoUseDatabase = 0
    End Sub
    ''' <summary>
    ''' Runs m_strSQL against the fixed M connection, regardless of m_shoUseDatabase and m_shoUseLO.
    ''' OnlineSQL is not called here, so the text is sent exactly as the caller set it.
    ''' </summary>
    Private Sub WriteDataM()
        ' The connection is re-established only when it is Closed or Broken. An open connection is
        ' reused.
        If m_ConnectionM.State = ConnectionState.Closed _
          Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        ' The command text is replaced on each call. The row count from the successful attempt
        ' goes into the shared m_lngReturn.
        m_commandM.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandM.ExecuteNonQuery
        Catch ex As Exception
            ' Pauses p_shoTimer * 2 milliseconds and checks the connection again before the second
            ' attempt. The same steps repeat before the third.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed _
                  Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed _
                  Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery
                Catch ex3 As Exception
                    ' After the third failure the user sees the critical message with the SQL
                    ' text, and the method returns without raising the error to the caller.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                              & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                              & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Return
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Same as WriteDataM, but for the fixed W connection and command. It also ignores the database
    ''' selectors and does not call OnlineSQL.
    ''' </summary>
    Private Sub WriteDataW()
        If m_ConnectionW.State = ConnectionState.Closed _
          Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' Uses the current m_strSQL, so the caller must set it before each call.
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' Pause and connection check before the second attempt. The same steps repeat before
            ' the third.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed _
                  Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed _
                  Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex3 As Exception
                    ' Final failure is reported with the SQL text. m_lngReturn keeps its earlier
                    ' value because no execute succeeded.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                              & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                              & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Return
                End Try
            End Try
        End Try
    End Sub
End Class
