' Runs the non-query SQL statement held in m_strSQL on one of the form's OleDb connections and
' leaves the affected-row count in m_lngReturn. WriteData picks the target database from
' m_shoUseDatabase, falling back to p_shoDataBase. It then uses m_shoUseLO to choose between the
' main connection and one of five numbered connection/command pairs. WriteMain always uses the
' main pair and WriteOnline always uses a numbered pair. Each path opens its connection only when
' it is Closed or Broken, tries the statement up to three times with a pause of p_shoTimer * 2
' milliseconds before each retry, and shows a critical message box after the third failure.
' Callers set m_strSQL, and optionally m_shoUseDatabase, before calling.
Imports System.Data.OleDb

Partial Public Class FrmFind
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '*   Before you add any procedure (Function or Sub) check the Private, Public and Friend Declaration.   *
    '*   All Private Declaration should be at the top of the Class Inherits statement.                      *
    '*   All Private Declaration are Private to the Form and can not be changed to Public or Friend.        *
    '*   All Public Declaration should be in a Module. This is true for all form in this project.           *
    '*   All Public Function, that should not be called by other forms, should be change to Friend according to the scope that you want it at.  Example: Project or Assembly.               *
    '********************************************************************************************************

    '-> Return This Value
    '-> Return This Value
    '-> Return This Value
    '-> Return This Value
    '-> Return This Value
    '-> Return This Value

    '->Return This Value
    '->Return This Value
    '->Return This Value
    '->Return This Value
    '->Return This Value
    '->Return This Value

    Private Sub WriteData() 'Call AFTER setting m_strSQL, Change database and use SQL for databases other then Recovery.mdb ****************
        ' A value of 0 means no database was chosen for this call, so the default number
        ' p_shoDataBase is used; that number then indexes m_shoUseLO and drives the Select Case
        ' below.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' m_shoUseLO is indexed by the chosen database number; an entry of 1 sends the statement
        ' through the main m_Connection/m_command pair, and any other value sends it through that
        ' database's numbered pair. For example, with m_shoUseDatabase 3 and m_shoUseLO(3) = 2,
        ' the Else branch runs and Case 3 uses m_commandDB3.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            'Open Connection, If CLOSED
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' The command text is replaced on every call, so m_command carries only the latest
            ' m_strSQL; the connection check just above comes first so the command runs on an open
            ' connection.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected by an INSERT, UPDATE or
                ' DELETE, which callers read from m_lngReturn; if it throws, the Catch below
                ' retries instead of returning.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 the form waits 1000 ms
                ' before retrying. The connection is reopened only if it is Closed or Broken; if
                ' it is still open, the same command simply runs again.
                System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    ' Second attempt, reusing the same command text.
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' Same pause and reconnect check as before the second attempt, so with
                    ' p_shoTimer = 500 the three attempts are separated by about two seconds of
                    ' waiting in total.
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    Try
                        ' Third and last attempt; no further retry follows.
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex3 As Exception
                        ' After three failed attempts the user sees the form name, m_strErrorLine,
                        ' the exception details and the SQL text; the message box blocks until it
                        ' is dismissed.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Returning here skips the reset of m_shoUseDatabase at the end of the
                        ' Sub, so it still holds this call's database number, and m_lngReturn
                        ' keeps the value it had before this call.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before m_strSQL is copied into a numbered command, so any change it
            ' makes to m_strSQL is what the numbered command receives; the main path above does
            ' not call it.
            Call OnlineSQL()
            ' Only values 1 to 5 are handled; any other database number matches no Case, so
            ' nothing is executed, m_lngReturn is left unchanged and control goes straight to the
            ' reset below.
            Select Case m_shoUseDatabase
                Case 1
                    ' Each numbered database has its own connection, command and GetConnectionDBn
                    ' routine; this Case applies the same open, execute and retry steps as the
                    ' main path to the DB1 objects.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        ' Retry pause and reconnect for DB1, using GetConnectionDB1 rather than
                        ' GetConnection so only this database's connection is reopened.
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ' Third failure on DB1 shows the same message as the main path,
                                ' and the Exit Sub below again leaves m_shoUseDatabase set.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Case 2 repeats Case 1 with the DB2 connection, command and GetConnectionDB2; a
                ' change to the retry or message logic has to be made in every Case here and in
                ' WriteOnline as well.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Case 3 follows the same steps against the DB3 objects.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Case 4 follows the same steps against the DB4 objects.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Case 5 is the highest database number handled here; it uses the DB5 objects.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Clearing the selection means the next call falls back to p_shoDataBase unless the caller
        ' sets m_shoUseDatabase again, so an explicit target applies to a single statement only.
        m_shoUseDatabase = 0
    End Sub


    ''' <summary>
    ''' Always runs m_strSQL on the main m_Connection/m_command pair: it neither reads nor clears
    ''' m_shoUseDatabase and does not call OnlineSQL, so a database number set by a caller stays in
    ''' place for the next WriteData or WriteOnline call.
    ''' </summary>
    Private Sub WriteMain()

        ' Opens the main connection only if it is Closed or Broken; a connection in any other
        ' state is used as it is.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        m_command.CommandText = m_strSQL
        Try
            ' On success m_lngReturn holds the rows affected by this statement.
            m_lngReturn = m_command.ExecuteNonQuery()
        Catch ex As Exception
            ' Same retry pattern as WriteData: wait p_shoTimer * 2 milliseconds, reopen the main
            ' connection if needed, and try again, up to three attempts in all.
            System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Try
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' The message includes m_strSQL so the user can see which statement failed.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    ' m_lngReturn is set to 0 before Exit Sub, so a caller reading it does not
                    ' see the previous statement's row count after this failure.
                    m_lngReturn = 0
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Sends m_strSQL to one of the five numbered databases without consulting m_shoUseLO, so it
    ''' always takes the same route as the Else branch of WriteData, including the call to
    ''' OnlineSQL.
    ''' </summary>
    Private Sub WriteOnline() 'Call AFTER setting m_strSQL change to online database *************************
        ' As in WriteData, 0 means use the default database number p_shoDataBase.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' Called before the command text is assigned, so any change it makes to m_strSQL is what
        ' gets executed.
        Call OnlineSQL()
        ' Database numbers outside 1 to 5 match no Case, so nothing runs and m_lngReturn keeps its
        ' previous value.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' First attempt on DB1; the row count goes to m_lngReturn.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Waits p_shoTimer * 2 milliseconds and reopens DB1 only when its connection
                    ' is Closed or Broken, then makes the second attempt.
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaves after the third failure without reaching the reset at the
                            ' end, so m_shoUseDatabase keeps its current value.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 2 repeats Case 1 with the DB2 connection, command and GetConnectionDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 3 follows the same steps against the DB3 objects.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 4 follows the same steps against the DB4 objects.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 5 follows the same steps against the DB5 objects.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2) : If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
        ' Reset after a normal finish, so the next call without an explicit choice goes back to
        ' p_shoDataBase.
        m_shoUseDatabase = 0
    End Sub

End Class
