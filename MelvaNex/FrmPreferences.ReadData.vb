' Holds the data-access routines of the preferences form: a list double-click that switches the
' active database, two retrying writers that run the SQL in m_strSQL as a non-query, and a
' retrying reader that fills one of several record holders from that SQL. All three data routines
' share form-level state rather than taking arguments. Callers set m_strSQL, and for reads also
' m_strWhichRead and optionally m_shoUseDatabase, before each call. Each attempt reopens a closed
' or broken connection first, and after a failed attempt it waits p_shoTimer * 2 milliseconds
' before trying again. After three failures the routine shows a critical message box.
Imports System.Threading

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Private Sub lstDB_DoubleClick(sender As Object, e As EventArgs) Handles LstDB.DoubleClick
        ' The handler reads sender late-bound, so it relies on the sender being the list. An index
        ' of -1 means nothing is selected, and in that case nothing happens.
        If sender.SelectedIndex > -1 Then
            ' The database number comes only from the last character of the item text. An item
            ' ending in "3" gives 3, and one ending in "12" gives 2. A non-digit last character
            ' gives 0.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))
            Panel1.Visible = False
            ' Lets the form repaint with the panel hidden before DoOnShow runs under the newly
            ' chosen database.
            Application.DoEvents()
            DoOnShow()
        End If
    End Sub
#Region " Writing Data "

    ' write online sql to any database
    Private Sub WriteDataRPS()

        ' CheckInternet4 runs before every attempt, not only before the first, so each retry
        ' checks again before touching m_Connection4.
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If
        ' The caller must have set m_strSQL already. The same command object is reused by both
        ' retries, so the text is set once here.
        m_command4.CommandText = m_strSQL
        Try
            ' m_lngReturn receives the ExecuteNonQuery result. When all three attempts fail, it is
            ' left holding whatever an earlier call stored.
            m_lngReturn = m_command4.ExecuteNonQuery
        Catch ex As Exception
            ' The pause before retrying is p_shoTimer * 2 milliseconds, so a p_shoTimer of 500
            ' waits 1000 ms. It blocks the calling thread, and a full failure costs two such
            ' pauses before the message appears.
            Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If
            Try
                m_lngReturn = m_command4.ExecuteNonQuery
            Catch ex2 As Exception
                Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                Try
                    m_lngReturn = m_command4.ExecuteNonQuery
                Catch ex3 As Exception
                    ' This is the third and final failure. The message includes the form name,
                    ' m_strErrorLine, the exception details and the failing SQL, and then the
                    ' routine returns without a fourth attempt.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                           "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & _
                           "Please contact support at support@vendor.example. " & _
                           "Send error message and what you were doing at the time of the error. " & _
                           "You should now close and restart DraraFen.", _
                           MsgBoxStyle.Critical, vbNullString)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ' write new table data or update to existing table
    Private Sub WriteDataW()
        ' Unlike WriteDataRPS, this writer does no internet check and works only through
        ' m_ConnectionW and m_commandW.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' With p_shoCloseOut set to 1, a first failure is dropped silently: there is no pause,
            ' no retry and no message. The other two attempts are skipped as well.
            If p_shoCloseOut = 1 Then Exit Sub
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                ' The retry reuses the command and its text, so only a reopened connection differs
                ' from the first attempt.
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex2 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex3 As Exception
                    ' Same final message as the online writer. m_lngReturn keeps its earlier value
                    ' here too.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                           "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & _
                           "Please contact support at support@vendor.example. " & _
                           "Send error message and what you were doing at the time of the error. " & _
                           "You should now close and restart DraraFen.", _
                           MsgBoxStyle.Critical, vbNullString)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub
#End Region

#Region " Reading Data "

    ''' <summary>
    ''' Fills one target chosen by m_strWhichRead, using the connection chosen by m_shoUseDatabase,
    ''' then resets both selectors. For example, with m_strWhichRead "p1", m_shoUseDatabase 0,
    ''' p_shoDataBase 3 and m_shoUseLO(3) 0, it runs OnlineSQL, uses m_ConnectionDB3 and fills
    ''' m_recSelectP1.
    ''' </summary>
    Private Sub ReadData()

        ' Both sides go through UCase, so matching ignores case: "acc" selects m_recSelectAcc. An
        ' empty or unrecognised value falls to m_recSelect. The target is cleared first because
        ' Fill adds rows to what is already there.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("_Company")
                m_recSelect_Company.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("Acc")
                m_recSelectAcc.Clear()
            Case UCase("Del")
                m_recSelectDel.Clear()
            Case UCase("P1")
                m_recSelectP1.Clear()
            Case UCase("RI")
                m_recSelectRI.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means no database was requested for this call, so the form-wide choice in
        ' p_shoDataBase is used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by the database number. A value of 1 routes the read to the single
        ' m_Connection; anything else goes through OnlineSQL and one of the five numbered
        ' connections.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or _
                        m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The adapter is rebuilt on each call from the current m_strSQL and the chosen
            ' connection, and the retries below reuse this same adapter.
            m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs only on this path, before m_strSQL is handed to the new adapter.
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or _
                        m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or _
                        m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or _
                        m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or _
                        m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or _
                        m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter _
                                (m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' This second Select must list the same keys as the clearing Select above, or a target
        ' would be filled without being cleared.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("_Company")
                    m_daDataAdapter.Fill(m_recSelect_Company)
                Case UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("Acc")
                    m_daDataAdapter.Fill(m_recSelectAcc)
                Case UCase("Del")
                    m_daDataAdapter.Fill(m_recSelectDel)
                Case UCase("P1")
                    m_daDataAdapter.Fill(m_recSelectP1)
                Case UCase("RI")
                    m_daDataAdapter.Fill(m_recSelectRI)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The retry only reopens the connection if it is closed or broken. The adapter and its
            ' SQL stay the same, so a failure caused by the query itself fails all three times.
            Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or _
                            m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or _
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or _
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or _
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or _
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or _
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' The target is cleared again before refilling because the failed Fill may
                        ' have added some rows before it threw.
                        m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear() : m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("_Company")
                        m_recSelect_Company.Clear() : m_daDataAdapter.Fill(m_recSelect_Company)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear() : m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("C")
                        m_recSelectC.Clear() : m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("Acc")
                        m_recSelectAcc.Clear() : m_daDataAdapter.Fill(m_recSelectAcc)
                    Case UCase("Del")
                        m_recSelectDel.Clear() : m_daDataAdapter.Fill(m_recSelectDel)
                    Case UCase("P1")
                        m_recSelectP1.Clear() : m_daDataAdapter.Fill(m_recSelectP1)
                    Case UCase("RI")
                        m_recSelectRI.Clear() : m_daDataAdapter.Fill(m_recSelectRI)
                    Case Else
                        m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second pause and reconnect, made with the same database selection as the first
                ' attempt.
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or _
                                m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or _
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or _
                                m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or _
                                m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or _
                                m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or _
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            ' Third and last attempt. Each target is cleared again so that only
                            ' one complete result is kept.
                            m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear() : m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("_Company")
                            m_recSelect_Company.Clear() : m_daDataAdapter.Fill(m_recSelect_Company)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear() : m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("C")
                            m_recSelectC.Clear() : m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("Acc")
                            m_recSelectAcc.Clear() : m_daDataAdapter.Fill(m_recSelectAcc)
                        Case UCase("Del")
                            m_recSelectDel.Clear() : m_daDataAdapter.Fill(m_recSelectDel)
                        Case UCase("P1")
                            m_recSelectP1.Clear() : m_daDataAdapter.Fill(m_recSelectP1)
                        Case UCase("RI")
                            m_recSelectRI.Clear() : m_daDataAdapter.Fill(m_recSelectRI)
                        Case Else
                            m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After this message the routine does not exit early. It falls through to the
                    ' reset below, leaving the target empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                           "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & _
                           "Please contact support at support@vendor.example. " & _
                           "Send error message and what you were doing at the time of the error. " & _
                           "You should now close and restart DraraFen.", _
                           MsgBoxStyle.Critical, vbNullString)
                End Try
            End Try
        End Try

        ' Resetting on every path, including failure, means the next read falls back to
        ' p_shoDataBase and m_recSelect unless the caller sets both selectors again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

#End Region

End Class
