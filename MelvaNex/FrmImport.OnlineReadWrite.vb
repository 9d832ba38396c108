' Partial part of the import form that carries its database reads and writes, a timed heartbeat
' write, and two selection handlers. Callers prepare shared fields before calling: m_strSQL for
' WriteOnline and ReadOnline, m_strSQLW for the heartbeat, m_shoUseDatabase (1 to 5, or 0 for the
' default p_shoDataBase), and, for reads, m_strWhichRead to pick the receiving m_recSelect target.
' Each database call is tried up to three times. Between tries it sleeps p_shoTimer * 2 ms and
' reopens the connection if it is closed or broken, and it shows a critical message box after the
' third failure. The heartbeat has its own connection, command and statement string, so it can run
' between steps of a caller that is still building m_strSQL.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Heartbeat, as FrmStartUp writes it: FromApps.StillHere every 5 seconds, through m_strSQLW so a
    ''' statement being built in m_strSQL is left alone.
    ''' </summary>
    Private Sub TimerStillHere_Tick(sender As Object, e As EventArgs) Handles TimerStillHere.Tick
        ' Disabling first stops another tick from firing while WriteDataWTick runs, which can
        ' block for two sleeps of p_shoTimer * 2 ms. Re-enabling at the end restarts the
        ' countdown, so heartbeats are spaced 5 seconds after each write finishes rather than on a
        ' fixed clock.
        TimerStillHere.Enabled = False
        ' Set on every tick, so whatever interval the timer started with governs only the first
        ' tick and every later one waits 5000 ms.
        TimerStillHere.Interval = 5000
        ' Now is concatenated with its default string conversion, so the stored value takes the
        ' current culture's date and time format.
        m_strSQLW = "UPDATE FromApps SET StillHere = '" & Now & "';"
        WriteDataWTick()
        TimerStillHere.Enabled = True
    End Sub

    ''' <summary>
    ''' Executes m_strSQLW on the dedicated m_ConnectionW and m_commandW pair, apart from the five
    ''' numbered connections that WriteOnline and ReadOnline use. It makes up to three attempts and
    ''' keeps the affected row count in m_lngReturn.
    ''' </summary>
    Private Sub WriteDataWTick()

        ' Reopens only a closed or broken connection; a connection in any other state is reused as
        ' it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' The command object is shared and its text is replaced on every call, so m_strSQLW must
        ' be set before each call; the retries below reuse this text.
        m_commandW.CommandText = m_strSQLW
        Try
            ' m_lngReturn is also written by WriteOnline, so after a heartbeat it holds the
            ' heartbeat's row count rather than that of the last WriteOnline statement.
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' When p_shoCloseOut is 1, the first failure is final: no sleep, no retry and no
            ' message. The later catches are reached only when it was not 1 at this point.
            If p_shoCloseOut = 1 Then
                Exit Sub
            End If
            ' Thread.Sleep counts milliseconds. With p_shoTimer = 500 each pause is 1000 ms, so a
            ' write that fails three times blocks for about 2 seconds before the message shows.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex2 As Exception
                    ' Third failure: the message includes the heartbeat statement, and the method
                    ' returns with m_lngReturn unchanged. The tick handler still re-enables the
                    ' timer, so later heartbeats are still tried.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLW = " & m_strSQLW & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Runs m_strSQL as a non-query on the connection numbered by m_shoUseDatabase. Each of the
    ''' five branches follows the same reopen-if-needed, execute, sleep-and-retry pattern, and
    ''' m_lngReturn receives the affected row count.
    ''' </summary>
    Private Sub WriteOnline()

        ' 0 means the caller chose no database, so the default applies. For example, with
        ' m_shoUseDatabase = 0 and p_shoDataBase = 2 the statement goes to database 2; a caller
        ' that set 3 goes to database 3 instead.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' OnlineSQL runs after the database number is settled and before m_strSQL is handed to a
        ' command, so any change it makes to shared state is in place for the execute below.
        OnlineSQL()

        ' A number outside 1 to 5 matches no Case, so nothing is executed and control falls
        ' through to the reset at the end.
        Select Case m_shoUseDatabase
            ' The five branches differ only in which connection, command and GetConnectionDB
            ' routine they use. Any change to the retry pattern has to be repeated in all of them.
            Case Is = 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                ' Assigned once per call; both retries run this same text.
                m_commandDB1.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    ' Every exception type leads to a retry, including ones that reopening cannot
                    ' cure. Such a statement fails three times and ends at the message below.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception
                            ' The final failure reports m_strSQL and returns at once, so the reset
                            ' of m_shoUseDatabase at the end does not run and a database number
                            ' the caller chose stays set for the next call.
                            MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case Is = 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case Is = 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case Is = 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case Is = 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

        ' The reset makes a database choice last for one call. The next WriteOnline or ReadOnline
        ' falls back to p_shoDataBase unless the caller sets m_shoUseDatabase again.
        m_shoUseDatabase = 0

    End Sub
    ''' <summary>
    ''' Fills one of ten targets with the rows of m_strSQL. m_strWhichRead picks the target,
    ''' m_shoUseDatabase picks the connection, and a fresh OleDbDataAdapter is built on that
    ''' connection. Fill attempts follow the same three-try pattern as WriteOnline.
    ''' </summary>
    Private Sub ReadOnline()
        ' UCase on both sides makes the match case-insensitive, so "creditor", "Creditor" and
        ' "CREDITOR" all reach m_recSelectCreditor. An empty or unlisted key lands in m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                ' Fill adds rows to what the target already holds, so clearing first leaves only
                ' this query's rows.
                m_recSelect1.Clear()
            Case UCase("P")
                m_recSelectP.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("Creditor")
                m_recSelectCreditor.Clear()
            Case UCase("Debtor")
                m_recSelectDebtor.Clear()
            Case UCase("ID")
                m_recSelectID.Clear()
            Case UCase("T")
                m_recSelectT.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("RI")
                m_recSelectRI.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Same default rule as in WriteOnline: 0 means use p_shoDataBase.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        OnlineSQL()

        Select Case m_shoUseDatabase
            Case Is = 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                ' Built on an already opened connection, which Fill leaves open afterwards. The
                ' adapter is kept in m_daDataAdapter so the retries below reuse it with the same
                ' SQL.
                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case Is = 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case Is = 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case Is = 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case Is = 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        ' The key list here must match the clearing Select above, or rows would be added to a
        ' target that was not cleared.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("P")
                    m_daDataAdapter.Fill(m_recSelectP)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("Creditor")
                    m_daDataAdapter.Fill(m_recSelectCreditor)
                Case UCase("Debtor")
                    m_daDataAdapter.Fill(m_recSelectDebtor)
                Case UCase("ID")
                    m_daDataAdapter.Fill(m_recSelectID)
                Case UCase("T")
                    m_daDataAdapter.Fill(m_recSelectT)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("RI")
                    m_daDataAdapter.Fill(m_recSelectRI)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Waits, then reopens only the connection matching the chosen number before the second
            ' Fill.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            Select Case m_shoUseDatabase
                Case Is = 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case Is = 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case Is = 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case Is = 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case Is = 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
            End Select

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Cleared again because a failed Fill may have added some rows before it
                        ' stopped; without this, a successful retry would duplicate them.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("P")
                        m_recSelectP.Clear()
                        m_daDataAdapter.Fill(m_recSelectP)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("Creditor")
                        m_recSelectCreditor.Clear()
                        m_daDataAdapter.Fill(m_recSelectCreditor)
                    Case UCase("Debtor")
                        m_recSelectDebtor.Clear()
                        m_daDataAdapter.Fill(m_recSelectDebtor)
                    Case UCase("ID")
                        m_recSelectID.Clear()
                        m_daDataAdapter.Fill(m_recSelectID)
                    Case UCase("T")
                        m_recSelectT.Clear()
                        m_daDataAdapter.Fill(m_recSelectT)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("RI")
                        m_recSelectRI.Clear()
                        m_daDataAdapter.Fill(m_recSelectRI)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                Select Case m_shoUseDatabase
                    Case Is = 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case Is = 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case Is = 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case Is = 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case Is = 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("P")
                            m_recSelectP.Clear()
                            m_daDataAdapter.Fill(m_recSelectP)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("Creditor")
                            m_recSelectCreditor.Clear()
                            m_daDataAdapter.Fill(m_recSelectCreditor)
                        Case UCase("Debtor")
                            m_recSelectDebtor.Clear()
                            m_daDataAdapter.Fill(m_recSelectDebtor)
                        Case UCase("ID")
                            m_recSelectID.Clear()
                            m_daDataAdapter.Fill(m_recSelectID)
                        Case UCase("T")
                            m_recSelectT.Clear()
                            m_daDataAdapter.Fill(m_recSelectT)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("RI")
                            m_recSelectRI.Clear()
                            m_daDataAdapter.Fill(m_recSelectRI)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After the third failure only a message is shown, with no early return. The
                    ' target may be empty or partly filled, and control still reaches the resets
                    ' below.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors are reset on every path, so the next read uses p_shoDataBase and
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Copies the trimmed selection to the label before CheckRequiredInfo runs, so that check sees
    ''' the new value.
    ''' </summary>
    Private Sub CboDebtPool_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDebtPool.SelectedIndexChanged
        lblDebtPool.Text = Trim(cboDebtPool.Text)

        CheckRequiredInfo()

    End Sub
    ''' <summary>
    ''' Same pattern for the collection type: the label is updated first, then CheckRequiredInfo
    ''' re-evaluates.
    ''' </summary>
    Private Sub CboCollectionType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCollectionType.SelectedIndexChanged

        lblCollectionType.Text = Trim(cboCollectionType.Text)

        CheckRequiredInfo()

    End Sub
End Class
