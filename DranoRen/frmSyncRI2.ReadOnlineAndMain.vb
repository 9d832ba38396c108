' Loads query results from OLE DB databases into the form's result holders, either through one of
' five numbered online connections or through the main connection. Every reader takes its query
' from m_strSQL, so callers must set that field before each call. Each reader writes to its own
' target, empties it first, and returns with it empty when p_shoNoConnection is 1. It reopens a
' closed or broken connection, builds a fresh adapter and fills. A failed fill is retried twice
' after a pause; a third failure can show the error, and then the form is closed.
Imports System.Data.OleDb

Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills m_recSelectOnline from whichever numbered connection m_shoWhichOnline selects. The
    ''' five Case blocks differ only in which connection field and GetConnectionDBn routine they
    ''' use, so a change to one block must be repeated in the other four.
    ''' </summary>
    Private Sub ReadOnline()
        ' The target is emptied before the offline check, so a caller that finds no rows cannot
        ' tell "offline" from "query returned nothing" by the table alone.
        m_recSelectOnline.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' Connection 1 is the default: zero or a negative m_shoWhichOnline leaves intX at 1. For
        ' example, 0 reads from DB1 and 3 reads from DB3.
        Dim intX As Short = 1
        If m_shoWhichOnline > 0 Then intX = m_shoWhichOnline 'WHICH PC IS ONLINE IF ONLINE WHICH
        ' Only values 1 to 5 have a Case; a value such as 6 matches nothing, so the method returns
        ' with the cleared, empty table.
        Select Case intX
            Case Is = 1
                ' The connection is reopened only when it is Closed or Broken; other states such
                ' as Open are used as they are.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter is built on every call so that it picks up the current m_strSQL
                ' and the chosen connection; it is kept in the shared field and reused by the
                ' retries below.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectOnline.Clear()
                Try
                    ' Only a flag value of exactly 0 allows a fill. A value other than 0 and 1
                    ' passes the early exit above but skips every Fill here, leaving the table
                    ' empty without an error.
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    ' Sleep takes milliseconds, so with p_shoTimer at 500 the pause before the
                    ' second attempt is 1000 ms.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The connection state is checked again before the retry, because the failed
                    ' fill may have been caused by a dropped connection.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Fill adds rows to what the target already holds, so it is cleared before
                        ' each retry to drop any rows a failed attempt left behind.
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        ' Second pause, identical in length to the first, before the third and
                        ' last attempt.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            ' The message is shown only when p_shoShowError is 1; otherwise the
                            ' third failure is silent apart from the form closing.
                            If p_shoShowError = 1 Then
                                ' The text reports m_strErrorLine and m_strSQLTick rather than
                                ' m_strSQL. Err.Number is read here because a Visual Basic Catch
                                ' block also records the exception in the Err object.
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                                & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                                & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                            End If

                            ' The form is asked to close and the method returns at once. Whatever
                            ' the last attempt left in m_recSelectOnline stays there for the
                            ' caller.
                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, bound to m_ConnectionDB2 and GetConnectionDB2.
            Case Is = 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                                & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                                & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                            End If

                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, bound to m_ConnectionDB3 and GetConnectionDB3.
            Case Is = 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                                & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                                & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                            End If

                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, bound to m_ConnectionDB4 and GetConnectionDB4.
            Case Is = 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                                & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                                & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                            End If

                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, bound to m_ConnectionDB5 and GetConnectionDB5.
            Case Is = 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                                & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                                & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                            End If

                            Me.Close()
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Fills m_recSelectMain from m_Connection using m_strSQL, with the same offline exit,
    ''' reconnect and three-attempt pattern as ReadOnline.
    ''' </summary>
    Private Sub ReadMain()
        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' The connection is checked only once here. Unlike ReadOnline, the retries below do not
        ' reopen it, so a connection that drops after this point stays down for all three
        ' attempts.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If


        ' The adapter is rebuilt on each call so that it uses the m_strSQL the caller has just
        ' set.
        m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_Connection)

        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMain.Fill(m_recSelectMain)
            End If
        Catch ex As Exception
            ' The pause before each retry is twice p_shoTimer milliseconds, the same as in
            ' ReadOnline.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' The target is cleared before each retry so that rows from a failed partial fill
                ' are not kept alongside the new ones.
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMain.Fill(m_recSelectMain)
                End If
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMain.Fill(m_recSelectMain)
                    End If
                Catch ex2 As Exception
                    ' After the third failure the error is shown only if p_shoShowError is 1.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                        & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                        & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                    End If

                    ' The form closes and the method returns, leaving m_recSelectMain with
                    ' whatever the last attempt loaded.
                    Me.Close()
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Fills m_recSelectCount from m_Connection using m_strSQL. It keeps its own adapter and target
    ''' so that its results do not overwrite m_recSelectMain or m_recSelectCount1.
    ''' </summary>
    Private Sub ReadMainCount()
        m_recSelectCount.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' The main connection is reopened here only; the retries below reuse it in whatever state
        ' it is in.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If


        ' The adapter is built fresh on each call, so its query is the value of m_strSQL at this
        ' moment.
        m_daDataAdapterMainCount = New OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount.Clear()
        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMainCount.Fill(m_recSelectCount)
            End If
        Catch ex As Exception
            ' The first retry waits twice p_shoTimer milliseconds; the connection is not checked
            ' again before it.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Cleared again before each attempt because Fill appends to existing rows.
                m_recSelectCount.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMainCount.Fill(m_recSelectCount)
                End If
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMainCount.Fill(m_recSelectCount)
                    End If
                Catch ex2 As Exception
                    ' The error is shown only when p_shoShowError is 1; in either case the form is
                    ' closed next.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                        & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                        & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                    End If

                    ' The form is closed and the method returns. Any rows the last attempt loaded
                    ' stay in m_recSelectCount.
                    Me.Close()
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Fills m_recSelectCount1 the same way ReadMainCount fills m_recSelectCount, with its own
    ''' adapter. A caller can therefore hold two count results at once, provided it changes m_strSQL
    ''' between the two calls.
    ''' </summary>
    Private Sub ReadMainCount1()
        m_recSelectCount1.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' Reopens the main connection if it is Closed or Broken; this is the only reconnect check
        ' in this method.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If


        ' The adapter is fresh for each call and is bound to the current m_strSQL and
        ' m_Connection.
        m_daDataAdapterMainCount1 = New OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount1.Clear()
        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
            End If
        Catch ex As Exception
            ' Pause before the second of three attempts; the length depends on p_shoTimer, as in
            ' the other readers.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Clearing before the retry keeps rows from a failed attempt from being counted
                ' twice.
                m_recSelectCount1.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
                End If
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                        & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " _
                        & ex2.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                    End If

                    ' After the third failure the form is closed and control returns to the
                    ' caller, with m_recSelectCount1 holding whatever the last attempt loaded.
                    Me.Close()
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
