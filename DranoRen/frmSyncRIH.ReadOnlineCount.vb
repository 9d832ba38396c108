' Runs the SQL text held in m_strSQL against one of five OLE DB connections and loads the returned
' rows into a form-level result object. ReadOnlineCount fills m_recSelectCount through
' m_daDataAdapterOnlineCount, and ReadOnlineCount1 fills m_recSelectCount1 through
' m_daDataAdapterOnlineCount1. Both pick the connection from m_shoWhichOnline, using the first
' connection when that value is zero or negative. Each calls the matching GetConnectionDB routine
' when that connection is Closed or Broken, then makes up to three Fill attempts, waiting
' p_shoTimer * 2 milliseconds before each retry. Neither method takes parameters, so the caller
' must set m_strSQL first and read the result field afterwards; after three failures the method
' sets m_shoStartTimer to 1 and, when p_shoShowError is 1, shows a message box.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRIH
    Inherits Form

    ''' <summary>
    ''' Has no return value: success shows only as a refilled m_recSelectCount, and failure after
    ''' three tries shows only as m_shoStartTimer being set to 1. Example: with m_shoWhichOnline = 3
    ''' the query runs on m_ConnectionDB3; with 0 or -1 it runs on m_ConnectionDB1.
    ''' </summary>
    Private Sub ReadOnlineCount()

        ' Clearing first means every early way out below leaves an empty result instead of rows
        ' from an earlier call. This covers the no-connection exit and a m_shoWhichOnline value
        ' above 5.
        m_recSelectCount.Clear()

        ' Value 1 skips all database work. Each Fill below also requires the flag to be exactly 0,
        ' so another value such as 2 passes this check but still fills nothing, leaving the result
        ' empty without setting m_shoStartTimer.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' Zero or negative values of m_shoWhichOnline fall back to connection 1. Values above 5
        ' match no Case below, so the method ends with the cleared result and raises no error or
        ' flag.
        Dim shoWhichDB As Short = 1
        If m_shoWhichOnline > 0 Then
            shoWhichDB = m_shoWhichOnline
        End If

        ' Every Case repeats one pattern for its own connection: reconnect if needed, build the
        ' adapter, then make up to three nested Fill attempts. Any change to the retry logic has
        ' to be made in all five branches here and again in ReadOnlineCount1.
        Select Case shoWhichDB
            Case 1
                ' VB's Or evaluates both State reads. Only Closed and Broken cause a reconnect, so
                ' a connection that is Open, Connecting, Executing or Fetching is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter is built on every call, so it takes the current m_strSQL text and
                ' the connection object currently in m_ConnectionDB1. The retries below reuse this
                ' adapter, so they run against the connection object it was given here, even if a
                ' later GetConnectionDB1 call puts a different object into the field.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                ' Fill appends rows rather than replacing them, so the target is cleared right
                ' before each attempt.
                m_recSelectCount.Clear()
                Try
                    ' The flag is checked again before every Fill. If it is no longer 0 when an
                    ' attempt comes up, that Fill is skipped and the method ends without error.
                    If p_shoNoConnection = 0 Then
                        ' DataAdapter.Fill opens the connection itself if it is closed and returns
                        ' it to the state it found it in, so the query can still run when the
                        ' connection was left closed.
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception

                    ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 the thread waits
                    ' 1000 ms. The worst case is two such pauses plus three failed Fill calls.
                    Thread.Sleep(p_shoTimer * 2)

                    ' The state is checked again because the failed Fill may have left the
                    ' connection Closed or Broken.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Removes any rows the failed first Fill added before it threw, so the
                        ' retry's result holds only its own rows.
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex2 As Exception

                        ' Second and last pause, the same length as the first; no further retry
                        ' follows the third attempt.
                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Last attempt; an exception here is handled by the reporting Catch
                            ' instead of being retried.
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex3 As Exception
                            ' The message appears only when p_shoShowError is exactly 1. With any
                            ' other value the failure is silent apart from m_shoStartTimer.
                            If p_shoShowError = 1 Then
                                ' The text combines m_strErrorLine, m_shoWhichOnline, Err.Number,
                                ' the third exception's message, stack trace and source, and
                                ' m_strSQLTick. The first two exceptions are not reported
                                ' anywhere. MsgBox is modal, so the method waits here until the
                                ' user closes it.
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            ' Set only on this third failure and never reset to 0 on success, so a
                            ' value of 1 may also come from an earlier call.
                            m_shoStartTimer = 1
                            ' Returning from inside the nested Catch ends the call. The result
                            ' field keeps whatever the failed third Fill left in it, because no
                            ' Clear follows.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as Case 1, bound to m_ConnectionDB2 and reconnected
            ' through GetConnectionDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                ' The adapter is bound to m_ConnectionDB2 here, so all three attempts in this
                ' branch use that connection object.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception

                    ' Same pause as in Case 1, so the timing of a failing query does not depend on
                    ' which connection is selected.
                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                                m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Third connection; the steps and the retry count match the other branches.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                ' Built from the same m_strSQL as every other branch, so the SQL text must be
                ' valid for whichever connection m_shoWhichOnline selects.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception

                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Fourth connection, with the same retry and error handling as the branches above.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception

                    ' After a failure on m_ConnectionDB4, the retries stay on that connection;
                    ' they never switch to another branch.
                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Fifth and highest connection number handled; a m_shoWhichOnline above 5 reaches none
            ' of these branches.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception

                    ' Failures on m_ConnectionDB5 follow the same pause, reconnect and retry steps
                    ' as the other four connections.
                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            ' As in the other branches, only the third failure sets this flag, and
                            ' the method then returns.
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' Same procedure as ReadOnlineCount, but it writes into m_recSelectCount1 through
    ''' m_daDataAdapterOnlineCount1, so two results can be held at once. Both methods read the
    ''' shared m_strSQL, so to get two different queries the caller must change m_strSQL between the
    ''' calls.
    ''' </summary>
    Private Sub ReadOnlineCount1()

        ' Empties only this method's result. m_recSelectCount and its adapter are left untouched,
        ' so a result loaded earlier by ReadOnlineCount survives this call.
        m_recSelectCount1.Clear()

        ' The same no-connection rule as in ReadOnlineCount; with p_shoNoConnection = 1 the result
        ' stays empty and no flag is set.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' The connection is chosen by the same rule as in ReadOnlineCount: 1 for zero or less, and
        ' nothing at all for values above 5.
        Dim shoWhichDB As Short = 1
        If m_shoWhichOnline > 0 Then
            shoWhichDB = m_shoWhichOnline
        End If

        Select Case shoWhichDB
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A separate adapter field is used, so building it here does not replace the
                ' adapter ReadOnlineCount made, even when both run on the same connection.
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                ' Cleared before each attempt, as in ReadOnlineCount, because Fill appends to what
                ' the target already holds.
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception

                    ' Example: p_shoTimer = 250 gives a 500 ms wait before this second attempt and
                    ' another 500 ms before the third.
                    Thread.Sleep(p_shoTimer * 2)

                    ' Rechecked after the failed Fill, which may have left the connection Closed
                    ' or Broken.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        ' Third and final attempt for connection 1; a failure here ends the call.
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex3 As Exception
                            ' Reporting follows the same p_shoShowError rule as ReadOnlineCount.
                            ' The message is built the same way, so it does not say which of the
                            ' two methods failed.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            ' The same flag ReadOnlineCount sets, so after both methods run, a
                            ' value of 1 does not show which of them failed.
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence for m_ConnectionDB2, writing into m_recSelectCount1.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                ' Like every branch, the adapter takes the m_strSQL text as it stands at this
                ' moment; a later change to m_strSQL does not affect this call.
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception

                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                                m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence for m_ConnectionDB3, writing into m_recSelectCount1.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception

                    ' Same pause length in every branch and in both methods.
                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence for m_ConnectionDB4, writing into m_recSelectCount1.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception

                    ' The retries in this branch stay on m_ConnectionDB4.
                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            m_shoStartTimer = 1
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same sequence for m_ConnectionDB5, the last connection number this method handles.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                ' Built from the same m_strSQL as ReadOnlineCount; only the adapter and result
                ' fields differ.
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception

                    Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex2 As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                       "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at help@softwarevendor.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                            End If
                            ' Only this third failure sets the shared flag before the method
                            ' returns.
                            m_shoStartTimer = 1
                            ' As in the other branches, the result keeps whatever the failed third
                            ' Fill left, with no final Clear.
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

    End Sub

End Class
