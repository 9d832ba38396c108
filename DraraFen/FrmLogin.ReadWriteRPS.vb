' Runs SQL text held in shared form fields against the database connections and stores the results
' in form-level fields. ReadDataRPS fills one of several result containers, chosen by
' m_strWhichRead, by running m_strSQL over m_Connection4. WriteDataRPS runs m_strSQL as a
' non-query on m_command4. WriteOnline calls OnlineSQL and then runs m_strSQL on one of five
' numbered connections chosen by m_shoUseDatabase. Callers must set m_strSQL, and any selector
' field, before calling. Every execution makes up to three attempts, waiting p_shoTimer * 2
' milliseconds and reopening the connection between them, and shows a message box after the third
' failure.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Diagnostics
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form
#Region "Database and Data Set declarations"
    'Connection string & object

    'Command object

    ' Adapter Object declarations
    'Query string
    ' Used to decide which connection to use
    ' Used to check record counts & errors
#End Region
#Region "Read & write Database"
    ''' <summary>
    ''' Fills the container named by m_strWhichRead with the rows from m_strSQL. The selector is
    ''' compared after UCase on both sides, so "co" and "Co" both match "CO", and "synccount"
    ''' matches "SyncCount". An empty or unrecognised selector falls through to m_recSelect.
    ''' </summary>
    Private Sub ReadDataRPS()
        ' The target is emptied before any query runs, because Fill adds rows to whatever the
        ' container already holds. Without this step, a second read into m_recSelectR would return
        ' the new rows mixed with the old ones.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("4")
                m_recSelect4.Clear()
            Case UCase("5")
                m_recSelect5.Clear()
            Case UCase("CO")
                m_recSelectCo.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("WO")
                m_recSelectWO.Clear()
            Case UCase("SyncCount")
                m_recSelectSyncCount.Clear()
            Case UCase("RPS")
                m_recSelectRPS.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' CheckInternet4 runs before the state test on every attempt in this method and in
        ' WriteDataRPS, but WriteOnline never calls it.
        CheckInternet4()
        ' The connection is rebuilt only when it is Closed or Broken. A connection in any other
        ' state, such as Open, is reused as it is.
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If
        ' A new adapter is built on each call from the current m_strSQL, so changing m_strSQL
        ' afterwards does not affect this read. The same adapter and query are reused for both
        ' retries below.
        m_daDataAdapterRPS = New OleDbDataAdapter(m_strSQL, m_Connection4)
        Try
            ' This second Select must list the same selector values as the Clear block above it,
            ' or a selector would be cleared into one container and filled into another.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterRPS.Fill(m_recSelect1)
                Case UCase("4")
                    m_daDataAdapterRPS.Fill(m_recSelect4)
                Case UCase("5")
                    m_daDataAdapterRPS.Fill(m_recSelect5)
                Case UCase("CO")
                    m_daDataAdapterRPS.Fill(m_recSelectCo)
                Case UCase("R")
                    m_daDataAdapterRPS.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapterRPS.Fill(m_recSelectW)
                Case UCase("WO")
                    m_daDataAdapterRPS.Fill(m_recSelectWO)
                Case UCase("SyncCount")
                    m_daDataAdapterRPS.Fill(m_recSelectSyncCount)
                Case UCase("RPS")
                    m_daDataAdapterRPS.Fill(m_recSelectRPS)
                Case Else
                    m_daDataAdapterRPS.Fill(m_recSelect)
            End Select
        Catch exError As Exception
            ' First retry. The wait is p_shoTimer * 2 milliseconds; a p_shoTimer of 500, for
            ' example, gives a 1000 ms pause before the connection check and second attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Each retry clears its target again, because a Fill that threw part way
                        ' may already have added some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelect1)
                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelect4)
                    Case UCase("5")
                        m_recSelect5.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelect5)
                    Case UCase("CO")
                        m_recSelectCo.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectCo)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectW)
                    Case UCase("WO")
                        m_recSelectWO.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectWO)
                    Case UCase("SyncCount")
                        m_recSelectSyncCount.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectSyncCount)
                    Case UCase("RPS")
                        m_recSelectRPS.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelectRPS)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterRPS.Fill(m_recSelect)
                End Select
            Catch
                ' Second retry, with the same wait and reconnect, giving three Fill attempts in
                ' all before the error is reported.
                Threading.Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect1)
                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect4)
                        Case UCase("5")
                            m_recSelect5.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect5)
                        Case UCase("CO")
                            m_recSelectCo.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectCo)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectW)
                        Case UCase("WO")
                            m_recSelectWO.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectWO)
                        Case UCase("SyncCount")
                            m_recSelectSyncCount.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectSyncCount)
                        Case UCase("RPS")
                            m_recSelectRPS.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelectRPS)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterRPS.Fill(m_recSelect)
                    End Select
                Catch exError2 As Exception
                    ' After the third failure the message shows m_strErrorLine, Err.Number, the
                    ' exception text, stack trace, source and the SQL. No exception is rethrown,
                    ' so the caller carries on with the target container left cleared.
                    MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                           & "    " & exError2.Message & "    " & exError2.StackTrace & "    " & exError2.Source _
                           & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                           & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           vbCritical, )
                End Try
            End Try
        End Try
        ' The selector is reset on every path, success or failure. A caller that does not set
        ' m_strWhichRead again before its next read will fill m_recSelect.
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Runs m_strSQL as an insert, update or other non-query on m_command4. The affected-row count
    ''' that ExecuteNonQuery returns is stored in m_lngReturn for the caller to inspect.
    ''' </summary>
    Private Sub WriteDataRPS()
        '*** Add record
        CheckInternet4()
        ' The same reconnect test as ReadDataRPS, run after CheckInternet4.
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If
        ' The command text is set once, so all three attempts run identical SQL.
        m_command4.CommandText = m_strSQL
        Try
            ' When all three attempts fail, this assignment never completes, so m_lngReturn keeps
            ' whatever value it had before the call. Callers should not rely on it to detect the
            ' failure.
            m_lngReturn = m_command4.ExecuteNonQuery()
        Catch exError2 As Exception
            ' First retry: wait p_shoTimer * 2 ms, check the connection, reopen it if it is Closed
            ' or Broken, and execute again.
            Threading.Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If
            Try
                m_lngReturn = m_command4.ExecuteNonQuery()
            Catch exError3 As Exception
                ' Second and last retry before the error message.
                Threading.Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                Try
                    m_lngReturn = m_command4.ExecuteNonQuery()
                Catch exError4 As Exception
                    ' The message carries the same diagnostic fields as in ReadDataRPS. The method
                    ' then returns without raising the error to its caller.
                    MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                           & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                           & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                           & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                           vbCritical, )
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Sends a write to one of five databases. A m_shoUseDatabase of 0 means no target was chosen,
    ''' and the default p_shoDataBase is used instead.
    ''' </summary>
    Private Sub WriteOnline()
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' OnlineSQL runs after the target is chosen and before any command text is set. Whatever
        ' it leaves in m_strSQL is the text that executes.
        OnlineSQL()
        ' Only values 1 to 5 match a Case. Any other value runs nothing and leaves m_lngReturn
        ' unchanged, then falls through to the reset at the end.
        Select Case m_shoUseDatabase
            Case 1
                ' Unlike the other two methods, this method reconnects without calling
                ' CheckInternet4 first, both here and in the retries.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                '*** Add record
                Try
                    ' Each branch stores the affected-row count in m_lngReturn on success, just as
                    ' WriteDataRPS does.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch exError2 As Exception
                    ' Retries follow the same three-attempt pattern used above, applied to the
                    ' connection and command pair for this branch.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch exError3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch exError4 As Exception
                            MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                                   & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                                   & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                                   & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   vbCritical, )
                            ' The database number is reset before this exit, so the next
                            ' WriteOnline call falls back to p_shoDataBase.
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 2 uses m_ConnectionDB2 and m_commandDB2, with the same steps as branch 1.
            Case 2

                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_commandDB2.CommandText = m_strSQL
                '*** Add record
                Try
                    ' The first attempt for database 2. A failure here starts the
                    ' wait-and-reconnect retries.
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch exError2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch exError3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch exError4 As Exception
                            ' After the third failure on database 2, the selector is cleared
                            ' before returning, as in branch 1.
                            MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                                   & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                                   & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                                   & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   vbCritical, )
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 3 uses m_ConnectionDB3 and m_commandDB3, with the same steps as branch 1.
            Case 3
                '*** Build connection object
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                '*** Add record
                Try
                    ' The first attempt for database 3.
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch exError2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch exError3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch exError4 As Exception
                            MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                                   & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                                   & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                                   & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   vbCritical, )
                            ' The selector is reset on the failure exit for database 3, just as on
                            ' success.
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 4 uses m_ConnectionDB4 and m_commandDB4, with the same steps as branch 1.
            Case 4

                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_commandDB4.CommandText = m_strSQL
                '*** Add record
                Try
                    ' The first attempt for database 4.
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch exError2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch exError3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch exError4 As Exception
                            MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                                   & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                                   & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                                   & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   vbCritical, )
                            ' Failure exit for database 4. The selector returns to 0 so the next
                            ' call falls back to the default database.
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Database 5 uses m_ConnectionDB5 and m_commandDB5, with the same steps as branch 1.
            Case 5

                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_commandDB5.CommandText = m_strSQL
                '*** Add record
                Try
                    ' The first attempt for database 5.
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch exError2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch exError3 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch exError4 As Exception
                            MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                                   & "    " & exError4.Message & "    " & exError4.StackTrace & "    " & exError4.Source _
                                   & "    " & vbNewLine & "    m_strSQL = " & m_strSQL _
                                   & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                   vbCritical, )
                            ' Failure exit for database 5, with the same reset.
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
        ' The reset also happens after a successful write, so a chosen target lasts for one call
        ' only. For example, a caller that sets m_shoUseDatabase to 3 writes once to database 3;
        ' its next call, if it does not set the field again, goes to p_shoDataBase.
        m_shoUseDatabase = 0
    End Sub
#End Region
End Class
