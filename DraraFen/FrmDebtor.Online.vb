' Runs the form's current SQL against one of five OLE DB connections, either filling a chosen
' result target (ReadOnline) or executing a statement that returns no rows (WriteOnline). Both
' methods share form-level state: the database selector m_shoUseDatabase, which falls back to
' p_shoDataBase when it is zero, the SQL text m_strSQL read after OnlineSQL is called, and, for
' reads, the target key m_strWhichRead. A caller sets those fields and then calls one of the
' methods, which resets the selector on its normal path so the settings do not carry into the next
' call. Each attempt reopens the chosen connection only when it is Closed or Broken. A failed
' attempt is retried twice after a pause of p_shoTimer * 2 milliseconds, and a critical message
' box is shown only after the third failure.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one in-memory target with the rows returned by m_strSQL. Callers pick the database
    ''' with m_shoUseDatabase and the target with m_strWhichRead before calling, because both are
    ''' reset when the method ends.
    ''' </summary>
    Private Sub ReadOnline()

        ' A selector of zero, which is the value this method leaves behind, counts as unset here,
        ' so a call without an explicit choice uses the default database p_shoDataBase.
        If m_shoUseDatabase = Nothing Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' OnlineSQL is called before the adapter is built so that the adapter uses the SQL
        ' prepared for this call and not the text left over from an earlier one.
        OnlineSQL()

        'Open Connection -----------------------
        Select Case m_shoUseDatabase

            ' Cases 1 to 5 follow the same pattern, each with its own connection field and
            ' GetConnectionDB routine. Only a Closed or Broken connection is reopened, so a
            ' connection in any other state is used as it is.
            Case 1

                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                ' The adapter is rebuilt on every call from the current m_strSQL and the chosen
                ' connection. The retries below reuse this same adapter object.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

            Case 2

                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

            Case 3

                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

            Case 4

                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

            Case 5

                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

        End Select

        Try
            ' Both sides are upper-cased, so the key is matched without regard to case. For
            ' example, "garn" becomes "GARN" and fills m_recSelectGarn, and "z" fills
            ' m_recSelectZ.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill adds rows to whatever the target already holds, so each target is
                    ' cleared first. Without the Clear, rows from the previous read would stay
                    ' mixed in with the new ones.
                    m_recSelect1.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_recSelect2.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("3")
                    m_recSelect3.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect3)
                Case UCase("Garn")
                    m_recSelectGarn.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectGarn)
                Case UCase("M")
                    m_recSelectM.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectM)
                Case UCase("Z")
                    m_recSelectZ.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectZ)
                ' Any key not listed above, including the empty string the method resets it to,
                ' fills the general target m_recSelect.
                Case Else
                    m_recSelect.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select


        Catch ex As Exception

            ' Thread.Sleep takes milliseconds and blocks the calling thread, which freezes the
            ' form while it waits. For example, with p_shoTimer = 250 each pause lasts 500 ms, so
            ' a read that fails three times waits about 1 s in total before the message appears.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            '1st Retry ================================
            Select Case m_shoUseDatabase
                ' A failure may have left the connection Broken or Closed. It is reopened here
                ' before the same adapter tries again.
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
            End Select

            ' The second attempt repeats the same clear-and-fill on the same key.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect3)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectGarn)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectM)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select


            Catch ex2 As Exception

                ' A second pause of the same length comes before the last attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)


                '2nd Retry ==========================
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select

                ' This is the third and final attempt. If it fails, nothing is retried further.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect3)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectGarn)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectM)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select


                Catch ex3 As Exception

                    ' Inside a Catch, Err.Number reflects the caught exception. The message
                    ' combines it with m_strErrorLine, the exception details and the failing SQL
                    ' so the failure can be traced. Execution then continues to the resets below.
                    ' The target was cleared before the failed attempt, so the rows of any earlier
                    ' read are gone.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                           "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)

                End Try
            End Try
        End Try

        ' Resetting the selector to zero makes the next call fall back to p_shoDataBase unless the
        ' caller chooses again.
        m_shoUseDatabase = 0
        ' Clearing the key sends the next read to m_recSelect unless the caller sets
        ' m_strWhichRead again.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Executes m_strSQL on the chosen database as a non-query and stores the affected-row count in
    ''' m_lngReturn. The database is chosen with m_shoUseDatabase, which falls back to p_shoDataBase
    ''' when zero.
    ''' </summary>
    Private Sub WriteOnline()

        ' The zero-means-default rule is the same one ReadOnline uses.
        If m_shoUseDatabase = Nothing Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_strSQL has to be produced before it is copied into the command text below.
        OnlineSQL()

        Select Case m_shoUseDatabase

            Case 1

                ' Unlike an adapter's Fill, ExecuteNonQuery does not open a closed connection
                ' itself, so this check is what keeps the first attempt from failing on a Closed
                ' or Broken connection.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                'Execute SQL Statement
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' A successful attempt overwrites m_lngReturn. If all three attempts throw,
                    ' the value from the previous successful write is left in place.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' The retry sequence reuses the CommandText set above, so all three attempts
                    ' run the same statement.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    '1st Retry ================================
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' The first retry runs only after the connection has been reopened if it was
                    ' Closed or Broken.
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        '2nd Retry =================================
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        ' This is the last attempt for database 1.
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            ' The message carries the same diagnostic details as the one in
                            ' ReadOnline, including the statement that failed.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                   "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                                   "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   MsgBoxStyle.Critical)
                            ' Exit Sub skips the reset at the end of the method, so after a total
                            ' failure m_shoUseDatabase keeps this value for the next call.
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Databases 2 to 5 repeat the database 1 sequence using their own connection and
            ' command objects. A change to the retry logic has to be made in all five cases.
            Case 2

                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                'Execute SQL Statement
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    '1st Retry ================================
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        '2nd Retry =================================
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                   "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                                   "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   MsgBoxStyle.Critical)
                            ' As with database 1, leaving here skips the selector reset.
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case 3

                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                'Execute SQL Statement
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    '1st Retry ================================
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        '2nd Retry =================================
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                   "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                                   "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   MsgBoxStyle.Critical)
                            ' As with database 1, leaving here skips the selector reset.
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case 4

                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                'Execute SQL Statement
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    '1st Retry ================================
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        '2nd Retry =================================
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                   "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                                   "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   MsgBoxStyle.Critical)
                            ' As with database 1, leaving here skips the selector reset.
                            Exit Sub
                        End Try
                    End Try
                End Try

            Case 5

                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                'Execute SQL Statement
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    '1st Retry ================================
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        '2nd Retry =================================
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                   "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " & _
                                   "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   MsgBoxStyle.Critical)
                            ' As with database 1, leaving here skips the selector reset.
                            Exit Sub
                        End Try
                    End Try
                End Try

        End Select
        ' This reset is reached only after a success or when the selector matched none of the five
        ' cases. Unlike ReadOnline, it leaves m_strWhichRead unchanged.
        m_shoUseDatabase = 0
    End Sub

End Class
