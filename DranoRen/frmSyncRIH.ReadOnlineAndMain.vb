' Loads query results into the form's shared tables through OleDb, from either one of five
' numbered online connections or the single main connection. Each routine runs the SQL held in
' m_strSQL, so a caller must set that field before the call and read the filled table afterwards:
' m_recSelectOnline, m_recSelectMain, m_recSelectCount or m_recSelectCount1. All four routines
' follow one pattern. They clear the target, skip all work when p_shoNoConnection is 1, reconnect
' when the connection is Closed or Broken, and then try the fill up to three times with a pause
' between tries. After the third failure they show a message box if p_shoShowError is 1 and set
' m_shoStartTimer to 1 for the rest of the class to act on.
Imports System.Data.OleDb

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a connection from m_shoWhichOnline and fills m_recSelectOnline with the result of
    ''' m_strSQL. The table is left empty when the connection is turned off or no case matches.
    ''' </summary>
    Private Sub ReadOnline()

        ' Clearing first means a caller never sees rows from an earlier query, even when the
        ' routine exits on the next line.
        m_recSelectOnline.Clear()
        ' A value of 1 turns off all database access, and the caller then works with the empty
        ' table.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Values of zero or below fall back to connection 1. For example, m_shoWhichOnline = 0
        ' reads DB1 and m_shoWhichOnline = 3 reads DB3.
        Dim shoWhichOnline As Short = 1 'the default
        If m_shoWhichOnline > 0 Then shoWhichOnline = m_shoWhichOnline

        ' No case covers values above 5. So m_shoWhichOnline = 7 leaves the table empty, raises no
        ' error and does not touch m_shoStartTimer.
        Select Case shoWhichOnline
            Case 1
                ' Only the Closed and Broken states trigger a reconnect; an Open connection is
                ' used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                ' A new adapter is built on every call, so it always carries the current m_strSQL
                ' and the selected connection.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectOnline.Clear()
                Try
                    ' Fill runs only when the flag is exactly 0, so a value such as 2 passes the
                    ' check at the top yet loads nothing. Fill appends rows to its target, which
                    ' is why each retry below clears the table first.
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ExceptionErr As Exception
                    ' Thread.Sleep takes milliseconds. With p_shoTimer = 500, each pause lasts
                    ' 1000 ms, so two failed tries add about two seconds before the last attempt.
                    ' The pause blocks the calling thread.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The state is checked again because the failed fill may have left the
                    ' connection Broken.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        ' Clearing before the retry drops any rows that a partly completed fill
                        ' had already added.
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ExceptionErr1 As Exception
                        ' This is the second pause, before the third and last attempt.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_recSelectOnline.Clear()
                            ' This is the final attempt; a failure here ends the retries for this
                            ' call.
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ExceptionErr2 As Exception
                            ' The message appears only when p_shoShowError is 1. Otherwise the
                            ' failure is silent except for the m_shoStartTimer flag.
                            If p_shoShowError = 1 Then
                                ' The text combines m_strErrorLine and m_strSQLTick, as last set
                                ' elsewhere in the class, with the exception's message, stack
                                ' trace and source.
                                MsgBox("DranoRen - " & Me.Name _
                                            & " - Error Line Number: " & m_strErrorLine & _
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                            & "    " & ExceptionErr2.Message _
                                            & "    " & ExceptionErr2.StackTrace _
                                            & "    " & ExceptionErr2.Source _
                                            & "    " & Chr(13) & Chr(10) _
                                            & "    m_strSQLTick = " & m_strSQLTick _
                                            & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                            End If
                            ' This is the signal to the rest of the class that the read failed
                            ' three times. The table keeps whatever the last attempt left in it.
                            m_shoStartTimer = 1
                            ' This exit is reached only after three failed fills.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 repeat case 1 step for step and differ only in the connection field and
            ' its GetConnectionDB routine. Any change to the retry logic has to be made in every
            ' case.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectOnline.Clear()
                Try
                    ' The first fill uses the table that was cleared just above.
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ExceptionErr As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ExceptionErr1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ExceptionErr2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name _
                                            & " - Error Line Number: " & m_strErrorLine & _
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                            & "    " & ExceptionErr2.Message _
                                            & "    " & ExceptionErr2.StackTrace _
                                            & "    " & ExceptionErr2.Source _
                                            & "    " & Chr(13) & Chr(10) _
                                            & "    m_strSQLTick = " & m_strSQLTick _
                                            & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                            End If
                            ' Same outcome as case 1: the flag is set and the routine ends.
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 3 uses m_ConnectionDB3, reconnected through GetConnectionDB3 when Closed or
            ' Broken.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ExceptionErr As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ExceptionErr1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        ' The reconnect check before the third try matches the other cases.
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ExceptionErr2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name _
                                            & " - Error Line Number: " & m_strErrorLine & _
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                            & "    " & ExceptionErr2.Message _
                                            & "    " & ExceptionErr2.StackTrace _
                                            & "    " & ExceptionErr2.Source _
                                            & "    " & Chr(13) & Chr(10) _
                                            & "    m_strSQLTick = " & m_strSQLTick _
                                            & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 4 uses m_ConnectionDB4 and GetConnectionDB4 in the same way.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ExceptionErr As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ExceptionErr1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ExceptionErr2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name _
                                            & " - Error Line Number: " & m_strErrorLine & _
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                            & "    " & ExceptionErr2.Message _
                                            & "    " & ExceptionErr2.StackTrace _
                                            & "    " & ExceptionErr2.Source _
                                            & "    " & Chr(13) & Chr(10) _
                                            & "    m_strSQLTick = " & m_strSQLTick _
                                            & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                            End If
                            ' A failure on connection 4 sets the same shared flag as the other
                            ' cases, so the flag does not show which connection failed.
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case 5 is the highest selector handled; larger values fall through the Select
            ' without any read.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ExceptionErr As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ExceptionErr1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ExceptionErr2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name _
                                            & " - Error Line Number: " & m_strErrorLine & _
                                            "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                            & "    " & ExceptionErr2.Message _
                                            & "    " & ExceptionErr2.StackTrace _
                                            & "    " & ExceptionErr2.Source _
                                            & "    " & Chr(13) & Chr(10) _
                                            & "    m_strSQLTick = " & m_strSQLTick _
                                            & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            ' This leaves the routine and skips the rest of the Select block.
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Fills m_recSelectMain from m_strSQL over the single main connection m_Connection. It uses
    ''' the same clear-skip-retry pattern as ReadOnline but has no selector.
    ''' </summary>
    Private Sub ReadMain()

        ' The table is emptied before anything else, so a disabled connection or a failure never
        ' leaves stale rows from a previous query.
        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        ' The connection is checked once, before the adapter is built. The retries below do not
        ' call GetConnection again, so each retry reuses the state that the failed fill left
        ' behind.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        ' The adapter is rebuilt each call so that it picks up the current m_strSQL.
        m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_Connection)
        Try
            ' No Clear precedes this first fill because the table was already cleared at entry.
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch ExceptionErr As Exception
            ' This is the same millisecond pause as in ReadOnline, twice p_shoTimer.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Clearing is needed because Fill appends, and a partial first attempt could
                ' otherwise duplicate rows.
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch ExceptionErr1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    ' This is the last attempt; its exception is the one reported.
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch ExceptionErr2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name _
                                    & " - Error Line Number: " & m_strErrorLine & _
                                    "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                    & "    " & ExceptionErr2.Message _
                                    & "    " & ExceptionErr2.StackTrace _
                                    & "    " & ExceptionErr2.Source _
                                    & "    " & Chr(13) & Chr(10) _
                                    & "    m_strSQLTick = " & m_strSQLTick _
                                    & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                    End If
                    ' The flag is set only on the third failure; a success on any try leaves it
                    ' unchanged.
                    m_shoStartTimer = 1
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Does the same as ReadMain for m_recSelectCount, but uses its own adapter field. A count
    ''' query and a main query can therefore hold results at the same time without overwriting each
    ''' other.
    ''' </summary>
    Private Sub ReadMainCount()

        m_recSelectCount.Clear()
        ' With the connection turned off, callers see an empty count table and must treat it as no
        ' data.
        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        ' A separate adapter keeps m_daDataAdapterMain untouched while the count is read.
        m_daDataAdapterMainCount = New OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
        Catch ExceptionErr As Exception
            ' The first retry waits twice p_shoTimer milliseconds, as in the other routines.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectCount.Clear()
                ' The retry clears and refills on the same connection and adapter.
                If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
            Catch ExceptionErr1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount.Clear()
                    ' A failure here reaches the error report below.
                    If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
                Catch ExceptionErr2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name _
                                    & " - Error Line Number: " & m_strErrorLine & _
                                    "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                    & "    " & ExceptionErr2.Message _
                                    & "    " & ExceptionErr2.StackTrace _
                                    & "    " & ExceptionErr2.Source _
                                    & "    " & Chr(13) & Chr(10) _
                                    & "    m_strSQLTick = " & m_strSQLTick _
                                    & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                    End If
                    ' This is the same failure signal used by ReadOnline and ReadMain, so the
                    ' caller cannot tell which read set it.
                    m_shoStartTimer = 1
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' A third copy of the pattern, targeting m_recSelectCount1 through m_daDataAdapterMainCount1.
    ''' It lets a second count result live alongside m_recSelectCount.
    ''' </summary>
    Private Sub ReadMainCount1()

        m_recSelectCount1.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        ' As in ReadMain, the connection is checked only here and not between retries.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        m_daDataAdapterMainCount1 = New OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount1.Clear()
        Try
            ' The fill runs only when p_shoNoConnection is exactly 0.
            If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
        Catch ExceptionErr As Exception
            ' The thread pauses before the second attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectCount1.Clear()
                ' Each attempt starts from an empty table, so only one attempt's rows are ever
                ' kept.
                If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
            Catch ExceptionErr1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount1.Clear()
                    ' This is the final attempt for this count table.
                    If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
                Catch ExceptionErr2 As Exception
                    ' The error message is shown only when p_shoShowError is 1.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name _
                                    & " - Error Line Number: " & m_strErrorLine & _
                                    "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                    & "    " & ExceptionErr2.Message _
                                    & "    " & ExceptionErr2.StackTrace _
                                    & "    " & ExceptionErr2.Source _
                                    & "    " & Chr(13) & Chr(10) _
                                    & "    m_strSQLTick = " & m_strSQLTick _
                                    & "       Please contact support at support@company.example.", MsgBoxStyle.Critical)
                    End If
                    ' Setting m_shoStartTimer to 1 is the only trace of the failure when messages
                    ' are turned off.
                    m_shoStartTimer = 1
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
