' Runs the SQL text in the form field m_strSQL against either a local connection or one of five
' numbered online connections, filling one of several form-level tables for reads or executing a
' non-query for writes. Callers set m_strSQL, and optionally m_shoUseDatabase and, for reads,
' m_strWhichRead, before the call. The m_shoUseLO entry for the chosen database number picks local
' or online, and OnlineSQL runs before any online statement. Each statement gets up to three
' attempts, with a pause of twice p_shoTimer milliseconds and a reconnect check between attempts,
' then a critical message box. Afterwards the per-call choices are reset so the next call starts
' from the defaults.
Imports System.Data.OleDb
Imports System.Threading.Thread

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the table named by m_strWhichRead using the read-side connections (m_ConnectionH
    ''' locally, m_ConnectionHDB1 to m_ConnectionHDB5 online), which are separate from the
    ''' connections WriteData uses. It ends with no exception escaping, because the third failure is
    ''' caught and reported.
    ''' </summary>
    Private Sub ReadDataH()
        ' An unset database choice falls back to p_shoDataBase for this call only; the reset at
        ' the end of the sub makes later calls fall back again unless a caller sets it.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase

        ' UCase on both sides makes the match case-insensitive, so "accounts" and "ACCOUNTS" both
        ' select m_recSelectAccounts. The target is cleared first because a data adapter's Fill
        ' adds rows to a table rather than replacing them.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("Accounts")
                m_recSelectAccounts.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            ' An empty or unrecognised name lands here. Because m_strWhichRead is reset to "" at
            ' the end of every call, m_recSelect is the target unless the caller names another one
            ' each time.
            Case Else
                m_recSelect.Clear()
        End Select

        ' A value of 1 in m_shoUseLO for the chosen database number means local. Any other value
        ' takes the online branch.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is only re-established when it is Closed or Broken. Other states,
            ' such as Open or Connecting, are used as they are.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If
            ' A new adapter is built for every call from the current m_strSQL, so the SQL must be
            ' set before this sub runs.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
        Else
            ' OnlineSQL runs before the adapter is created, so any change it makes to m_strSQL or
            ' other shared state is what the online adapter receives.
            OnlineSQL()
            ' Only numbers 1 to 5 have an online connection. Any other value matches no case, so
            ' m_daDataAdapter is left as whatever the previous call assigned.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                        GetConnectionHDB1()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB1)
                Case 2
                    If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                        GetConnectionHDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB2)
                Case 3
                    If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                        GetConnectionHDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB3)
                Case 4
                    If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                        GetConnectionHDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB4)
                Case 5
                    If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                        GetConnectionHDB5()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB5)
            End Select
        End If

        ' The Fill dispatch repeats the same name-to-table mapping as the Clear block above. A new
        ' target name has to be added to both of them and to both retry blocks.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1") 'Member
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2") 'Misc
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("Accounts") 'Member
                    m_daDataAdapter.Fill(m_recSelectAccounts)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As System.Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 each retry waits 1000 ms.
            ' Two retries add up to 2000 ms, during which the calling thread is blocked.
            Sleep(p_shoTimer * 2)
            ' Checks the same connection the adapter was built on, reopening it only if it is
            ' Closed or Broken before the second attempt.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                            GetConnectionHDB1()
                        End If
                    Case 2
                        If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                            GetConnectionHDB2()
                        End If
                    Case 3
                        If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                            GetConnectionHDB3()
                        End If
                    Case 4
                        If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                            GetConnectionHDB4()
                        End If
                    Case 5
                        If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                            GetConnectionHDB5()
                        End If
                End Select

            End If
            ' The second attempt reuses the adapter built above. It does not call OnlineSQL again
            ' or rebuild the SQL.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1") 'Member
                        ' Clearing again matters here because a failed Fill may already have added
                        ' some rows. Without the clear, the retry could leave duplicates in the
                        ' table.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2") 'Misc
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("Accounts") 'Member
                        m_recSelectAccounts.Clear()
                        m_daDataAdapter.Fill(m_recSelectAccounts)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As System.Exception
                ' Same wait and reconnect check as before the second attempt, now ahead of the
                ' third and last one.
                Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                        GetConnectionH()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                                GetConnectionHDB1()
                            End If
                        Case 2
                            If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                                GetConnectionHDB2()
                            End If
                        Case 3
                            If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                                GetConnectionHDB3()
                            End If
                        Case 4
                            If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                                GetConnectionHDB4()
                            End If
                        Case 5
                            If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                                GetConnectionHDB5()
                            End If
                    End Select

                End If
                ' The third attempt is identical to the second. Its failure is the only one
                ' reported to the user.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") 'Member
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2") 'Misc
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("Accounts") 'Member
                            m_recSelectAccounts.Clear()
                            m_daDataAdapter.Fill(m_recSelectAccounts)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As System.Exception
                    ' m_strErrorLine comes from the caller, which lets the message show which call
                    ' site failed. The message also includes the full SQL text. Execution then
                    ' carries on to the resets below, leaving the target table empty or partly
                    ' filled.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' The reset runs after success and after the final reported failure alike, because nothing
        ' in this sub exits early.
        m_shoUseDatabase = Nothing 'downgrade to _BackOffice
        ' Clearing the target name means the next read goes to m_recSelect unless the caller sets
        ' m_strWhichRead again.
        m_strWhichRead = ""

    End Sub 'ReadDataH

    ''' <summary>
    ''' Executes m_strSQL as a non-query on the write-side connection and command objects
    ''' (m_Connection and m_command locally, m_ConnectionDB1 to m_ConnectionDB5 online). The
    ''' affected-row count is stored in m_lngReturn, and Label16 shows which target was used.
    ''' </summary>
    Private Sub WriteData()
        ' As in ReadDataH, an unset database choice takes the default p_shoDataBase.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase 'one time use
        ' The same m_shoUseLO lookup as ReadDataH decides local versus online, so reads and writes
        ' for a given number go to the same kind of target.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The label is set before the statement runs, so it shows the intended target even if
            ' every attempt fails.
            Label16.Text = "Local"
            ' Only a Closed or Broken connection is re-established before the command runs.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The command object is reused across calls; only its text is replaced each time.
            m_command.CommandText = m_strSQL
            Try 'WriteData
                ' On success m_lngReturn receives the number of rows affected. If all three
                ' attempts fail, it is never assigned and still holds the previous call's value.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As System.Exception
                ' Waits twice p_shoTimer milliseconds, for example 600 ms when p_shoTimer = 300,
                ' then checks the connection before the second attempt.
                Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try 'WriteData
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex2 As System.Exception
                    Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try 'WriteData
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex3 As System.Exception
                        MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaving here skips the reset at the end of the sub, so after a final
                        ' failure m_shoUseDatabase keeps this call's value and the next write goes
                        ' to the same database without falling back to the default.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before the command text is assigned below, so any change it makes to
            ' m_strSQL reaches the online command.
            OnlineSQL()
            ' Each case repeats the local pattern with its own numbered connection, command and
            ' label text. A value outside 1 to 5 runs nothing and leaves m_lngReturn and Label16
            ' unchanged.
            Select Case m_shoUseDatabase
                Case 1
                    ' "Online" plus the database number tells the user which of the five
                    ' connections handled the write.
                    Label16.Text = "Online 1"
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' Only the command paired with the chosen numbered connection gets the SQL;
                    ' the other commands keep their old text.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        ' The retry chain below mirrors the local one: up to three executions,
                        ' with a wait and a Closed or Broken check before each retry.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As System.Exception
                        ' The wait length is the same as in the local branch, twice p_shoTimer in
                        ' milliseconds.
                        Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As System.Exception
                            Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex3 As System.Exception
                                ' After the third failure the SQL and the caller's m_strErrorLine
                                ' are reported, and the early exit keeps m_shoUseDatabase set.
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2 follows the same three-attempt sequence, using the DB2 connection and
                ' command.
                Case 2
                    Label16.Text = "Online 2"
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As System.Exception
                        Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As System.Exception
                            Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex3 As System.Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3 follows the same sequence with its own connection and command.
                Case 3
                    Label16.Text = "Online 3"
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As System.Exception
                        Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As System.Exception
                            Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex3 As System.Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4 follows the same sequence.
                Case 4
                    Label16.Text = "Online 4"
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As System.Exception
                        Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As System.Exception
                            Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex3 As System.Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5 follows the same sequence; it is the last numbered target available.
                Case 5
                    Label16.Text = "Online 5"
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As System.Exception
                        Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As System.Exception
                            Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex3 As System.Exception
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select

        End If

        ' Reached only when no attempt ended in the final reported failure. Successful writes, and
        ' database numbers outside 1 to 5, restore the default for the next call.
        m_shoUseDatabase = Nothing 'downgrade to _BackOffice

    End Sub 'WriteData

    ''' <summary>
    ''' Executes m_strSQL on the single W connection. There is no database number, no OnlineSQL step
    ''' and no label update, and m_shoUseDatabase is neither read nor reset.
    ''' </summary>
    Private Sub WriteDataW()
        ' Reconnects only when the W connection is Closed or Broken, the same rule the other subs
        ' apply.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' The caller must set m_strSQL before calling, because this sub does no rewriting of its
        ' own.
        m_commandW.CommandText = m_strSQL
        Try 'WriteData
            ' The affected-row count goes into the same m_lngReturn field WriteData uses, so
            ' callers should read it before another write overwrites it.
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As System.Exception
            ' The retries pause for twice p_shoTimer milliseconds, as in the other subs. With
            ' p_shoTimer = 250 that is 500 ms per retry.
            Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try 'WriteData
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex2 As System.Exception
                Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try 'WriteData
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex3 As System.Exception
                    ' After the third failure the user sees the SQL and error details, and
                    ' m_lngReturn is left unchanged.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    ' Nothing follows the Try block, so this exit ends the sub exactly as falling
                    ' through would.
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub 'WriteDataW

End Class
