' Reads and writes sync rows for the form through OleDb. Each database call is tried up to three
' times, with a pause of twice p_shoTimer milliseconds between tries, and the form closes if the
' last try fails. ReadW and ReadWTick fill the shared table m_recSelectW, WriteMain runs m_strSQL
' on the main connection, and WriteOnline runs it on one of five online connections chosen by
' m_shoWhichOnline. Work passes through fields rather than arguments: callers set m_strSQL first
' and read results from the m_recSelect tables or m_lngReturn afterwards. Only10Main and
' LO10Online build on these calls to trim a tagged sync batch down to seven rows, removing
' duplicate rows when the batch is large.
Imports System.Math
Imports System.Data.OleDb
Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Fills m_recSelectW with the result of m_strSQL on m_ConnectionW, making at most three
    ''' attempts. The table is cleared on entry, so when p_shoNoConnection is 1 the caller gets an
    ''' empty table, which looks the same as a query that returned no rows.
    ''' </summary>
    Private Sub ReadW()

        m_recSelectW.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        ' Reopens the connection only when it is closed or broken; an open connection is reused as
        ' it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' A new adapter is built on each call so it carries the current m_strSQL. All three
        ' attempts below reuse this adapter and the same connection, and the connection is not
        ' checked again between tries.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' Clearing before each Fill means any rows a failed attempt may have added are not
            ' kept next to the retry's rows.
            m_recSelectW.Clear()
            ' Fill runs only when the flag is exactly 0. Any other value skips the attempt without
            ' raising an error and leaves the table empty.
            If p_shoNoConnection = 0 Then
                m_daDataAdapterW.Fill(m_recSelectW)
            End If
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds before retrying. With p_shoTimer = 500 each wait
            ' is 1000 ms, so a read that fails three times sleeps about 2 seconds in total before
            ' giving up.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterW.Fill(m_recSelectW)
                End If
            Catch ey As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterW.Fill(m_recSelectW)
                    End If
                Catch exc As Exception
                    ' After the third failure the message appears only when p_shoShowError is 1,
                    ' but the form is closed either way.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                    End If
                    Me.Close()
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Makes the same three-attempt read as ReadW, but runs m_strSQLTick through its own adapter,
    ''' m_daDataAdapterWTick. It fills the same m_recSelectW table, so it replaces whatever ReadW
    ''' left there.
    ''' </summary>
    Private Sub ReadWTick()

        m_recSelectW.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' Built fresh from m_strSQLTick, so the tick query must be set before this is called.
        m_daDataAdapterWTick = New OleDbDataAdapter(m_strSQLTick, m_ConnectionW)
        Try
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then
                m_daDataAdapterWTick.Fill(m_recSelectW)
            End If
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterWTick.Fill(m_recSelectW)
                End If
            Catch ey As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterWTick.Fill(m_recSelectW)
                    End If
                Catch exc As Exception
                    ' Handles a final failure as ReadW does: an optional message, then the form
                    ' closes.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                    End If
                    Me.Close()
                End Try
            End Try
        End Try


    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on m_command and stores the number of affected rows in
    ''' m_lngReturn. Up to three attempts are made, and unlike ReadW the main connection is checked
    ''' and reopened before each retry. If every attempt is skipped or fails, m_lngReturn keeps its
    ''' previous value.
    ''' </summary>
    Private Sub WriteMain()
        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        ' Only the text of the shared command is replaced here; its connection and other settings
        ' stay as they were.
        m_command.CommandText = m_strSQL

        Try
            ' The flag is checked before every attempt. A value other than 0 or 1 gets past the
            ' early exit and the reconnect, but nothing is executed.
            If p_shoNoConnection = 0 Then
                m_lngReturn = m_command.ExecuteNonQuery
            End If
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            ' A failed attempt can leave the connection closed or broken, so it is reopened before
            ' the retry.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            Try
                If p_shoNoConnection = 0 Then
                    m_lngReturn = m_command.ExecuteNonQuery
                End If
            Catch ey As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_command.ExecuteNonQuery
                    End If
                Catch exc As Exception

                    If p_shoShowError = 1 Then
                        ' Lock-conflict errors are not shown. The message is skipped when the
                        ' error text contains either phrase, and both sides are upper-cased so
                        ' letter case does not matter. For example, "Could not update; currently
                        ' locked." shows no box. The form still closes below in every case.
                        If InStr(UCase(exc.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(exc.Message), UCase("same data at the same time")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                        End If
                    End If
                    Me.Close()

                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL on one of five online databases picked by m_shoWhichOnline, using the same
    ''' three-attempt, reconnecting retry as WriteMain. A value of 0 or below falls back to database
    ''' 1, so 0 uses DB1 and 3 uses DB3. A value above 5 matches no case, so nothing runs and
    ''' m_lngReturn is left unchanged.
    ''' </summary>
    Private Sub WriteOnline()
        Dim shoUseWhich As Short

        shoUseWhich = 1
        If m_shoWhichOnline > 0 Then
            shoUseWhich = m_shoWhichOnline
        End If
        ' The database is chosen before this exit, but m_shoUseDatabase is updated only when a
        ' connection is in use.
        If p_shoNoConnection = 1 Then Exit Sub

        ' OnlineSQL is called after m_shoUseDatabase is set and before m_strSQL is copied into a
        ' command. It therefore sees the chosen database, and any change it makes to m_strSQL is
        ' what gets executed.
        m_shoUseDatabase = shoUseWhich

        OnlineSQL()

        ' Every case repeats the same pattern with its own connection and command, so a change to
        ' the retry logic has to be made in all five.
        Select Case shoUseWhich
            Case Is = 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        End If
                    Catch ey As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            End If
                        Catch exc As Exception
                            ' Unlike WriteMain, lock-conflict errors are not filtered here, so any
                            ' third failure is shown when p_shoShowError is 1.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 differ from case 1 only in the connection, reconnect routine and
            ' command they use.
            Case Is = 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        End If
                    Catch ey As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            End If
                        Catch exc As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case Is = 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        End If
                    Catch ey As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            End If
                        Catch exc As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case Is = 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        End If
                    Catch ey As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            End If
                        Catch exc As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case Is = 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        End If
                    Catch ey As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            End If
                        Catch exc As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exc.Message & "    " & exc.StackTrace & "    " & exc.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Cuts the rows in m_strWhichSync tagged with m_strSyncID down to a batch of seven, working on
    ''' the main database. When more than 30 rows are tagged and some RecordID and WhichTable pair
    ''' appears on more than one of them, it instead deletes the extra copies, untags everything,
    ''' sets m_shoReDo to 1 and returns. m_shoReDo stays 0 on every other path. m_strWhichSync is
    ''' placed into the SQL as a bare table name, so it must be set before the call.
    ''' </summary>
    Private Sub Only10Main()
        Dim arrRecordNumber(7) As String
        Dim lngCounter As Long
        Dim lngCounter1 As Long
        Dim lngCounter2 As Long
        Dim shoLast10 As Short

        Dim strWhichID As String
        Dim strRecordID As String
        Dim strKeepTableName As String
        Dim strWhichTable As String
        Dim strPreviousRecord As String
        Dim strAutoNumber As String
        'Changed on 4/26/2019
        strRecordID = "RecordID"
        'End of changed on 4/26/2019
        m_shoReDo = 0
        ' Reads the distinct RecordID and WhichTable pairs of the tagged rows first; the code
        ' below uses m_recSelectCount as that list.
        m_strSQL = "SELECT DISTINCT " & strRecordID & ", WhichTable FROM " & m_strWhichSync
        ' Single quotes in the sync ID are doubled so the value stays a single SQL string literal.
        ' Every value placed in quotes in this file is escaped the same way.
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "';"
        ReadMainCount()

        shoLast10 = 1
        ' Next reads the AutoNumber of every tagged row. The code below uses m_recSelectMain as
        ' that list, so its row count is the total number of tagged rows.
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "';"
        ReadMain()

        ' With seven or fewer tagged rows the batch already fits, and nothing is changed.
        If m_recSelectMain.Rows.Count > 7 Then
            If shoLast10 = 1 Then
                ' More rows than distinct pairs means at least one pair is tagged on several rows.
                ' Example: 40 tagged rows over 25 pairs take the clean-up branch, while 40 rows
                ' over 40 pairs, or 20 rows with duplicates, take the trim branch below.
                If m_recSelectMain.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectMain.Rows.Count > 30 Then
                    For lngCounter = 0 To m_recSelectCount.Rows.Count - 1
                        p_strLabel1 = "In Only10Main - First Loop: " & lngCounter & " of " & m_recSelectCount.Rows.Count
                        strWhichID = Trim(m_recSelectCount.Rows(lngCounter).Item(strRecordID).ToString)
                        strWhichTable = Trim(m_recSelectCount.Rows(lngCounter).Item("WhichTable").ToString)
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND " & strRecordID & " = '" & Replace(strWhichID, "'", "''") & "';"
                        ReadMainCount1()
                        ' The inner loop starts at index 1, so the first row returned for each
                        ' pair is kept and every other row is deleted by its AutoNumber; a pair
                        ' with 3 rows loses 2. The deletes do not disturb the outer loop, because
                        ' m_recSelectCount was filled before it started.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngCounter1 = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Main - Second Loop: " & lngCounter1 & " of " & m_recSelectCount1.Rows.Count
                                strAutoNumber = Trim(m_recSelectCount1.Rows(lngCounter1).Item("AutoNumber").ToString)
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(strAutoNumber) & ";"
                                WriteMain()
                            Next
                        End If
                    Next
                    ' Once the duplicates are gone, every row still carrying this sync ID is
                    ' untagged, so none of them stays in a batch.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "';"
                    WriteMain()
                    m_shoReDo = 1
                    Exit Sub
                Else
                    ' Takes the AutoNumbers of the first seven rows in the order the query
                    ' returned them. At least eight rows exist on this path, so indexes 0 to 6 are
                    ' always present.
                    lngCounter = 0
                    Do While lngCounter <= 6
                        arrRecordNumber(lngCounter) = Trim(m_recSelectMain.Rows(lngCounter).Item("AutoNumber").ToString)
                        lngCounter = lngCounter + 1
                    Loop
                    ' Clears the tag from every row with this sync ID except those seven. For
                    ' example, 12 tagged rows leave 7 tagged and 5 untagged. AutoNumbers go in
                    ' without quotes, and the Tagged condition leaves rows of other sync IDs
                    ' untouched.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
                    m_strSQL = m_strSQL & " (AutoNumber <> " & arrRecordNumber(0)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(1)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(2)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(3)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(4)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(5)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(6)
                    m_strSQL = m_strSQL & " AND Tagged = '" & Replace(m_strSyncID, "'", "''") & "');"
                    WriteMain()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does the same trim as Only10Main on the online database chosen by m_shoWhichOnline. It only
    ''' touches rows whose WhoFor matches p_strCompanyID and whose OnlineID matches
    ''' p_strOnlineID(m_shoWhichOnline). The same index picks both the OnlineID filter here and the
    ''' database WriteOnline writes to, so m_shoWhichOnline must not change during the call.
    ''' </summary>
    Private Sub LO10Online()
        Dim arrRecordNumber(7) As String
        Dim lngCounter As Long
        Dim lngCounter1 As Long
        Dim lngCounter2 As Long
        Dim shoLast10 As Short

        Dim strWhichID As String
        Dim strRecordID As String
        Dim strKeepTableName As String
        Dim strWhichTable As String
        Dim strPreviousRecord As String
        Dim strAutoNumber As String
        ' p_strLabel5 and p_strLabel1 are updated at each stage, so the current step and loop
        ' position can be read from those shared fields while this runs.
        p_strLabel5 = "In LO10Online - Before 1st Select"
        'Changed on 4/26/2019
        strRecordID = "RecordID"
        'End of 4/26/2019
        m_shoReDo = 0
        m_strSQL = "SELECT DISTINCT " & strRecordID & ", WhichTable FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
        ' Makes the same distinct-pair read as Only10Main, with the company and online ID filters
        ' added.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "';"

        ReadOnlineCount()

        shoLast10 = 1
        p_strLabel5 = "In LO10Online - Before 2nd Select"
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "';"
        ReadOnline()
        If m_recSelectOnline.Rows.Count > 7 Then
            p_strLabel5 = "In LO10Online - Before 3rd Select"
            If shoLast10 = 1 Then
                ' Uses the same thresholds as Only10Main: more than 30 tagged rows, and more rows
                ' than distinct pairs.
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    For lngCounter = 0 To m_recSelectCount.Rows.Count - 1
                        strWhichID = Trim(m_recSelectCount.Rows(lngCounter).Item(strRecordID).ToString)
                        strWhichTable = Trim(m_recSelectCount.Rows(lngCounter).Item("WhichTable").ToString)
                        p_strLabel1 = "In LO10Online - First Loop: " & lngCounter & " of " & m_recSelectCount.Rows.Count
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND " & strRecordID & " = '" & Replace(strWhichID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "';"
                        ReadOnlineCount1()
                        ' Keeps the first row for each pair and deletes the rest through
                        ' WriteOnline. The DELETE matches on AutoNumber alone, which relies on the
                        ' rows selected above already being limited to this company and online ID.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngCounter1 = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In LO10Online - Second Loop: " & lngCounter1 & " of " & m_recSelectCount1.Rows.Count
                                strAutoNumber = Trim(m_recSelectCount1.Rows(lngCounter1).Item("AutoNumber").ToString)
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(strAutoNumber) & ";"
                                WriteOnline()
                            Next
                        End If
                    Next
                    ' Untags only the rows with this sync ID that belong to this company and
                    ' online ID, then sets m_shoReDo to 1.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "';"
                    WriteOnline()
                    m_shoReDo = 1
                    Exit Sub
                Else
                    lngCounter = 0
                    Do While lngCounter <= 6
                        arrRecordNumber(lngCounter) = Trim(m_recSelectOnline.Rows(lngCounter).Item("AutoNumber").ToString)
                        lngCounter = lngCounter + 1
                    Loop
                    ' Keeps the first seven rows tagged and untags the rest, within the same
                    ' company and online ID filters. As in Only10Main, this path runs when 8 to 30
                    ' rows are tagged, or when no pair appears twice.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
                    m_strSQL = m_strSQL & " (AutoNumber <> " & arrRecordNumber(0)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(1)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(2)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(3)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(4)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(5)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & arrRecordNumber(6)
                    m_strSQL = m_strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND Tagged = '" & Replace(m_strSyncID, "'", "''") & "');"
                    WriteOnline()
                End If
            End If
        End If

    End Sub

End Class
