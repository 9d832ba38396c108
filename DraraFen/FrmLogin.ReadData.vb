' Loads query results into one of several result tables and keeps the Path table's columns in step
' with what the form expects. ReadData runs m_strSQL against either the local connection or one of
' five online connections. It fills the table named by m_strWhichRead, retrying twice after a
' pause and reconnect, and shows a critical message if all three attempts fail. SyncCount drives
' ReadData once per table for each online database and turns the row totals into the per-database
' local/online flags in p_shoUseLO and m_shoUseLO. Callers must set m_strSQL, m_strErrorLine,
' m_strWhichRead and, when needed, m_shoUseDatabase before each ReadData call, because ReadData
' resets the last two on exit. UpdatePath probes Path columns through m_Connection3 and drops or
' adds them depending on whether the probe query throws.
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads m_strSQL into the result table selected by m_strWhichRead. A zero m_shoUseDatabase
    ''' falls back to p_shoDataBase, so one call path serves both the local and the online
    ''' databases.
    ''' </summary>
    Private Sub ReadData() 'Adding to this to speed up the process already existed
        'm_shoUseDatabase allows to use the same form for both LO and DB

        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' Fill appends rows, so the target is emptied first; without this, rows from the previous
        ' query would remain. UCase on both sides makes the key case-insensitive, so "co" matches
        ' "CO". Any other key, including an empty one, goes to m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("4") : m_recSelect4.Clear()
            Case UCase("5") : m_recSelect5.Clear()
            Case UCase("6") : m_recSelect6.Clear()
            Case UCase("CO") : m_recSelectCo.Clear()
            Case UCase("R") : m_recSelectR.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("WO") : m_recSelectWO.Clear()
            Case UCase("SyncCount") : m_recSelectSyncCount.Clear()
            Case Else : m_recSelect.Clear()
        End Select

        ' m_shoUseLO is indexed by database number, and a value of 1 sends the query to the local
        ' m_Connection. Any other value uses the online connection numbered by m_shoUseDatabase.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only Closed or Broken connections are reopened; a connection in any other state is
            ' used as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()

            End If

            ' A new adapter is built on every call, so it always carries the current m_strSQL and
            ' connection.
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter reads m_strSQL, and only on the online branch.
            OnlineSQL()

            ' With a database number outside 1 to 5, no case matches and m_daDataAdapter keeps the
            ' adapter left by the previous call.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()

                    End If

                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()

                    End If

                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()

                    End If

                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()

                    End If

                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()

                    End If

                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' First of up to three fill attempts; each failure waits, reconnects if needed and tries
        ' again with the same adapter.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1") : m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("4") : m_daDataAdapter.Fill(m_recSelect4)
                Case UCase("5") : m_daDataAdapter.Fill(m_recSelect5)
                Case UCase("6") : m_daDataAdapter.Fill(m_recSelect6)
                Case UCase("CO") : m_daDataAdapter.Fill(m_recSelectCo)
                Case UCase("R") : m_daDataAdapter.Fill(m_recSelectR)
                Case UCase("W") : m_daDataAdapter.Fill(m_recSelectW)
                Case UCase("WO") : m_daDataAdapter.Fill(m_recSelectWO)
                Case UCase("SyncCount") : m_daDataAdapter.Fill(m_recSelectSyncCount)
                Case Else : m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 waits 1000 ms before the
            ' retry.
            Threading.Thread.Sleep(p_shoTimer * 2)

            ' The adapter is not rebuilt here, so the retry uses the connection object it was
            ' created with.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()

                End If
            Else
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
            End If

            Try
                Select Case UCase(m_strWhichRead)
                    ' A failed Fill can leave partial rows, so each retry clears the target before
                    ' filling again.
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("4") : m_recSelect4.Clear() : m_daDataAdapter.Fill(m_recSelect4)
                    Case UCase("5") : m_recSelect5.Clear() : m_daDataAdapter.Fill(m_recSelect5)
                    Case UCase("6") : m_recSelect6.Clear() : m_daDataAdapter.Fill(m_recSelect6)
                    Case UCase("CO") : m_recSelectCo.Clear() : m_daDataAdapter.Fill(m_recSelectCo)
                    Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapter.Fill(m_recSelectR)
                    Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapter.Fill(m_recSelectW)
                    Case UCase("WO") : m_recSelectWO.Clear() : m_daDataAdapter.Fill(m_recSelectWO)
                    Case UCase("SyncCount") : m_recSelectSyncCount.Clear() : m_daDataAdapter.Fill(m_recSelectSyncCount)
                    Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch ex1 As Exception

                ' Second pause, the same length as the first, before the last attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)

                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()

                    End If
                Else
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
                End If

                ' Final attempt; a failure here is reported to the user instead of being retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("4") : m_recSelect4.Clear() : m_daDataAdapter.Fill(m_recSelect4)
                        Case UCase("5") : m_recSelect5.Clear() : m_daDataAdapter.Fill(m_recSelect5)
                        Case UCase("6") : m_recSelect6.Clear() : m_daDataAdapter.Fill(m_recSelect6)
                        Case UCase("CO") : m_recSelectCo.Clear() : m_daDataAdapter.Fill(m_recSelectCo)
                        Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapter.Fill(m_recSelectR)
                        Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapter.Fill(m_recSelectW)
                        Case UCase("WO") : m_recSelectWO.Clear() : m_daDataAdapter.Fill(m_recSelectWO)
                        Case UCase("SyncCount") : m_recSelectSyncCount.Clear() : m_daDataAdapter.Fill(m_recSelectSyncCount)
                        Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch ex2 As Exception
                    ' The message includes the caller-supplied m_strErrorLine, the database
                    ' number, the VB Err number, exception details and the SQL text. After the
                    ' user closes it, the method continues to the reset below as if the read had
                    ' finished.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                            "     m_shoUseDatabase = " & m_shoUseDatabase &
                            "     Run Time Error Number: " &
                            Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine &
                            "    m_strSQL = " & m_strSQL & "       Please contact support at support@drarafensolutions. " &
                            "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Reset on every exit path, success or failure, so the next call defaults to p_shoDataBase
        ' unless the caller sets a database again.
        m_shoUseDatabase = 0
        ' Clearing the key makes the next call fill m_recSelect unless the caller names another
        ' table.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' For each of databases 1 to 5, forces online mode and counts rows whose WhoFor equals
    ''' p_strCompanyID across five tables. A total below 10 marks that database for local use. For
    ''' example, counts 3+0+2+4+0 = 9 give a flag of 1, and a total of 10 gives 0. A database with
    ''' an empty online ID totals 0 and is therefore flagged 1.
    ''' </summary>
    Private Sub SyncCount()
        Dim strSQL As String
        Dim shoDatabase As Long
        Dim strWhereFor As String

        Dim shoComputerCount As Long

        Dim shoTableNumber As Long
        ' Holds indices 0 to 5, and only 1 to 5 are used. It starts at zero, so the totals begin
        ' clean on each call.
        Dim shoComputerCounts(5) As Long

        strWhereFor = ""

        For shoDatabase = 1 To 5
            'Change Trail Colors Start
            m_shoUseLO(shoDatabase) = 0

            ' The progress value wraps to 0 once it passes m_shoBarMax; with m_shoBarMax = 100, a
            ' step from 100 to 101 shows 0.
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0

            End If

            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Lets the form repaint and handle input between the blocking queries.
            Application.DoEvents()

            m_shoUseDatabase = shoDatabase

            ' String comparison makes any non-empty online ID greater than "", so only databases
            ' with an ID are queried.
            If p_strOnlineID(shoDatabase) > "" Then
                For shoTableNumber = 1 To 5
                    Select Case shoTableNumber
                        Case 1
                            strWhereFor = "DranoRenDeleteA"
                        Case 2
                            strWhereFor = "DranoRenWipe"
                        Case 3
                            strWhereFor = "DranoRenRI"
                        Case 4
                            strWhereFor = "DranoRenRI2"
                        Case 5
                            strWhereFor = "DranoRenRIH"
                    End Select

                    ' The table name comes from the fixed list above. Quotes in the company ID are
                    ' doubled for the SQL literal, so O'Neil becomes 'O''Neil'.
                    strSQL = "SELECT WhoFor " &
                            "FROM " & strWhereFor & " " &
                            "WHERE WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "';"

                    ' Set again on every pass because ReadData resets m_shoUseDatabase to 0 when
                    ' it returns.
                    m_shoUseDatabase = shoDatabase

                    m_strSQL = strSQL
                    ' Captures this source line number for the error message; GetFileLineNumber
                    ' returns 0 when no debug symbols are available.
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "SyncCount"
                    ReadData()

                    ' Rows.Count reflects only this query because ReadData cleared the table
                    ' before filling it.
                    shoComputerCounts(shoDatabase) = shoComputerCounts(shoDatabase) + m_recSelectSyncCount.Rows.Count
                Next
            End If

            m_shoUseDatabase = 0
        Next

        ' Turns each database's total into the local/online flag.
        For shoComputerCount = 1 To 5
            p_shoUseLO(shoComputerCount) = 0
            ' The flag defaults to 0 (online) and becomes 1 (local) only when fewer than 10
            ' matching rows were found.
            If shoComputerCounts(shoComputerCount) < 10 Then p_shoUseLO(shoComputerCount) = 1

            ' The form copy is updated so later ReadData calls branch on the new decision.
            m_shoUseLO(shoComputerCount) = p_shoUseLO(shoComputerCount)
        Next
    End Sub

    ''' <summary>
    ''' Brings the Path table's columns in line through m_Connection3 and m_command3. Obsolete
    ''' columns are probed with a SELECT and dropped only if the SELECT succeeds; a missing column
    ''' throws and the empty Catch skips it. Required columns are probed the same way, and a throw
    ''' adds the column and sets a starting value. Statements inside those Catch blocks have no
    ''' handler of their own, so their failures reach the caller.
    ''' </summary>
    Private Sub UpdatePath()
        Dim strSQL As String

        '=============== Update Path Table
        Try 'ResizerOn Yes/No
            ' A successful SELECT proves the column exists, which is the only case where the DROP
            ' below is attempted.
            strSQL = "SELECT ResizerOn " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            ' m_recSelect1 is used as scratch for the probe, so whatever it held before is
            ' discarded.
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            ' Reached only when the probe did not throw; if the column is absent, control jumps
            ' straight to the empty Catch.
            strSQL = "ALTER TABLE Path DROP COLUMN ResizerOn;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            ' m_command3 is reused for every DDL and UPDATE here, and its CommandText is replaced
            ' before each execution.
            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            strSQL = "SELECT UpdateResizer " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN UpdateResizer;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            strSQL = "SELECT WhatSize " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN WhatSize;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        ' Required column: it is added only when this probe throws.
        Try 'DisableLocal Yes/No
            strSQL = "SELECT DisableLocal " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

        Catch ex As Exception
            ' YesNo is the Access Boolean type. The UPDATE below sets existing rows to False
            ' instead of leaving them without a value.
            strSQL = "ALTER TABLE Path ADD COLUMN DisableLocal YesNo;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

            ' Applied to all rows because the column was just created.
            strSQL = "UPDATE Path SET DisableLocal = False;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        End Try

        ' When ComputerNumber is missing from Path, the same column is also added to
        ' ProgramSettings on the main connection, and both tables start at '1'.
        Try
            strSQL = "SELECT ComputerNumber " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

        Catch ex As Exception
            ' char(7) is a fixed-width text column, so the value '1' is stored as text.
            strSQL = "ALTER TABLE Path ADD COLUMN ComputerNumber char(7);"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

            ' ProgramSettings lives on m_Connection rather than m_Connection3, so the change goes
            ' through WriteMain, which takes its statement from m_strSQL.
            strSQL = "ALTER TABLE ProgramSettings ADD COLUMN ComputerNumber char(7);"

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()

            End If

            ' m_strErrorLine and m_strSQL must both be set before WriteMain runs, since WriteMain
            ' reads them from the form's fields.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteMain()

            strSQL = "UPDATE ProgramSettings SET ComputerNumber = '1';"

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()

            End If

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteMain()

            ' Path gets the same starting value as ProgramSettings.
            strSQL = "UPDATE Path SET ComputerNumber = '1';"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        End Try

        ' PathBK, PathUsers, InitialDirectoryBK and InitialDirectoryUsers follow the
        ' drop-if-present pattern one after another. Each has its own Try, so one failure does not
        ' stop the rest.
        Try
            strSQL = "SELECT PathBK " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN PathBK;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            strSQL = "SELECT PathUsers " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN PathUsers;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            strSQL = "SELECT InitialDirectoryBK " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN InitialDirectoryBK;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            strSQL = "SELECT InitialDirectoryUsers " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            strSQL = "ALTER TABLE Path DROP COLUMN InitialDirectoryUsers;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' MyTimerCounter is the last required column and is added only when this probe throws.
        Try
            strSQL = "SELECT MyTimerCounter " &
                     "FROM Path;"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

        Catch ex As Exception
            ' The column is text, so numeric use of its value elsewhere needs a conversion.
            strSQL = "ALTER TABLE Path ADD COLUMN MyTimerCounter char(10);"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

            ' Existing rows start at the text value '20'.
            strSQL = "UPDATE Path SET MyTimerCounter = '20';"

            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()

            End If

            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()

        End Try

    End Sub

End Class
