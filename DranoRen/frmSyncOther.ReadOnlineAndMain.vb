' Runs the SQL text held in m_strSQL against a database connection and loads the result into one
' of several form-level tables that the rest of the form then reads. ReadOnline picks one of five
' secondary connections from m_shoWhichOnline, while ReadMain, ReadMainCount and ReadMainCount1
' all use m_Connection and differ only in which adapter and table they fill. Each routine reopens
' a closed or broken connection through its matching Get routine, then tries Fill up to three
' times, sleeping p_shoTimer * 2 milliseconds between attempts. Callers must set m_strSQL before
' calling. When p_shoNoConnection is 1 the target table is left empty, and a third failure can
' show a message box and then closes the form.
Partial Public Class frmSyncOther
    Inherits Form

    ''' <summary>
    ''' Fills m_recSelectOnline from one of the five secondary connections. Every Case follows the
    ''' same steps, so a change to the retry or error handling in one Case has to be repeated in the
    ''' other four to keep them in step.
    ''' </summary>
    Private Sub ReadOnline()
        ' Clearing before the offline check means a caller that reads the table after an early
        ' exit sees no rows rather than the previous query's results.
        m_recSelectOnline.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' Any m_shoWhichOnline of zero or below falls back to connection 1. For example, 0 selects
        ' DB1 and 3 selects DB3. A value above 5 matches no Case, so nothing is read and the table
        ' stays empty from the clear above.
        Dim shoWhichDB As Short = 1
        If m_shoWhichOnline > 0 Then shoWhichDB = m_shoWhichOnline
        Select Case shoWhichDB
            Case 1
                ' Only the Closed and Broken states trigger a reconnect. A connection that is open
                ' or still connecting is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    Call GetConnectionDB1()
                End If
                ' A new adapter is built on every call, so it captures whatever m_strSQL holds at
                ' this moment. All three attempts below run that same command text even if
                ' m_strSQL changes in between.
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectOnline.Clear()
                Try
                    ' The flag is tested for exactly 0 here, but the early exit above only fires
                    ' on 1. Any other value, such as 2, builds the adapter and then skips every
                    ' Fill, leaving the table empty without an error.
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    ' A pause before the second attempt gives a transient fault time to clear. For
                    ' example, with p_shoTimer at 500 the thread blocks for 1000 ms, and the UI
                    ' freezes for that time.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The failed Fill may itself have left the connection broken, so its state is
                    ' checked again before the retry.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    Try
                        ' Clearing before each retry drops any rows a failed attempt already
                        ' added, so the table never holds a mix of partial and repeated results.
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        ' The second pause matches the first, so before giving up the routine
                        ' waits two sleeps in total, for example 2000 ms with p_shoTimer at 500.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            ' Failure details, including the SQL text, are only shown to the user
                            ' when p_shoShowError is 1. Otherwise the third failure is silent
                            ' apart from the form closing.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " + Me.Name + " - " +
                                       "Error Line Number: " & m_strErrorLine _
                                            & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                            "    m_strSQL = " & m_strSQL _
                                            & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                            End If
                            ' Closing the form does not stop this method. It returns normally, and
                            ' the caller carries on with whatever the last attempt left in
                            ' m_recSelectOnline.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Connection 2 goes through the same three-attempt sequence, reconnecting via
            ' GetConnectionDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    Call GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    ' The same doubled p_shoTimer pause and reconnect check as Case 1, applied to
                    ' m_ConnectionDB2.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " + Me.Name + " - " +
                                       "Error Line Number: " & m_strErrorLine _
                                            & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                            "    m_strSQL = " & m_strSQL _
                                            & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                            End If
                            ' As in Case 1, the form closes after the third failure, but control
                            ' still returns to the caller.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Connection 3 uses the same three-attempt sequence, with GetConnectionDB3 as its
            ' reconnect routine.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    Call GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                ' The message text is identical across all cases, so it does not
                                ' say which of the five connections failed. Only the SQL text
                                ' hints at it.
                                MsgBox("DranoRen - " + Me.Name + " - " +
                                       "Error Line Number: " & m_strErrorLine _
                                            & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                            "    m_strSQL = " & m_strSQL _
                                            & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Connection 4 follows the same pattern, reconnecting through GetConnectionDB4.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    Call GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " + Me.Name + " - " +
                                       "Error Line Number: " & m_strErrorLine _
                                            & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                            "    m_strSQL = " & m_strSQL _
                                            & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Connection 5 is the highest value handled. Anything larger falls through the Select
            ' without a read.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    Call GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then
                            Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        End If
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then
                                Call m_daDataAdapterOnline.Fill(m_recSelectOnline)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " + Me.Name + " - " +
                                       "Error Line Number: " & m_strErrorLine _
                                            & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                            "    m_strSQL = " & m_strSQL _
                                            & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                            End If
                            ' Closing the form here ends the last Case, and the method then
                            ' returns to its caller.
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Fills m_recSelectMain from the main connection. Unlike ReadOnline, the connection state is
    ''' checked only once, before the first attempt. The two retries reuse the same connection
    ''' without reopening it, so they only help when the fault was not a dropped connection.
    ''' </summary>
    Private Sub ReadMain()
        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        ' The adapter binds the current m_strSQL, so the caller must set the query text before
        ' calling this method.
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectMain.Clear()

        Try
            If p_shoNoConnection = 0 Then
                Call m_daDataAdapterMain.Fill(m_recSelectMain)
            End If
        Catch ex As Exception
            ' The retry waits the same doubled p_shoTimer interval as ReadOnline but skips the
            ' reconnect step.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Any rows a failed Fill left behind are dropped before trying again.
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then
                    Call m_daDataAdapterMain.Fill(m_recSelectMain)
                End If
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterMain.Fill(m_recSelectMain)
                    End If
                Catch ex2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " + Me.Name + " - " +
                               "Error Line Number: " & m_strErrorLine _
                                    & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                    "    m_strSQL = " & m_strSQL _
                                    & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                    End If
                    ' After the third failure the form closes, and control still returns to
                    ' whoever called ReadMain.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Fills m_recSelectCount through its own adapter, so a count query can be run without
    ''' disturbing rows already loaded into m_recSelectMain.
    ''' </summary>
    Private Sub ReadMainCount()
        m_recSelectCount.Clear()
        ' Here the reconnect runs before the offline check. So GetConnection is still called when
        ' p_shoNoConnection is 1, unlike ReadMain and ReadMainCount1, which exit first.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        ' The early exit leaves m_recSelectCount empty, because it was cleared at the top of the
        ' method.
        If p_shoNoConnection = 1 Then Exit Sub
        m_daDataAdapterCount = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount.Clear()

        Try
            If p_shoNoConnection = 0 Then
                Call m_daDataAdapterCount.Fill(m_recSelectCount)
            End If
        Catch ex As Exception
            ' The same three-attempt pattern as ReadMain, with no reconnect between attempts.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectCount.Clear()
                If p_shoNoConnection = 0 Then
                    Call m_daDataAdapterCount.Fill(m_recSelectCount)
                End If
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterCount.Fill(m_recSelectCount)
                    End If
                Catch ex2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " + Me.Name + " - " +
                               "Error Line Number: " & m_strErrorLine _
                                    & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                    "    m_strSQL = " & m_strSQL _
                                    & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                    End If
                    ' As in the other readers, the form closes after the third failure but the
                    ' method still returns to its caller.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Identical in order and retry logic to ReadMain, but it targets m_daDataAdapterCount1 and
    ''' m_recSelectCount1. This lets a second count result be held alongside m_recSelectCount and
    ''' m_recSelectMain without overwriting either.
    ''' </summary>
    Private Sub ReadMainCount1()
        m_recSelectCount1.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            Call GetConnection()
        End If
        ' The adapter is rebuilt on every call, so it always runs the m_strSQL set just before
        ' this method is called.
        m_daDataAdapterCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount1.Clear()

        Try
            If p_shoNoConnection = 0 Then
                Call m_daDataAdapterCount1.Fill(m_recSelectCount1)
            End If
        Catch ex As Exception
            ' A pause of p_shoTimer * 2 milliseconds comes before each retry. A p_shoTimer of 0
            ' makes the retries immediate.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectCount1.Clear()
                If p_shoNoConnection = 0 Then
                    Call m_daDataAdapterCount1.Fill(m_recSelectCount1)
                End If
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then
                        Call m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex2 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " + Me.Name + " - " +
                               "Error Line Number: " & m_strErrorLine _
                                    & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf &
                                    "    m_strSQL = " & m_strSQL _
                                    & "       Please contact support at support@valrero.", MsgBoxStyle.Critical)
                    End If
                    ' The third failure closes the form, and the caller continues with whatever
                    ' the last attempt left in m_recSelectCount1.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

End Class
