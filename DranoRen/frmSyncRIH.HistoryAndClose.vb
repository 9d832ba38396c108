' Keeps the online sync table's tag flags in order for one sync ID and one company, runs
' history-database writes with retries, and closes the form's database connections at shutdown.
' Only10Online reads the rows tagged for this run and either deletes duplicates or clears every
' tag except seven, reporting through m_shoReDo whether a full reset happened. WriteHistory
' executes whatever statement is in the shared m_strSQL field, so a caller must set m_strSQL
' before calling it. When the shutdown timer sees m_shoStartTimer set to 1 it closes the form, and
' the FormClosed handler then closes every open or broken connection.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRIH
    Inherits Form

    ''' <summary>
    ''' Its results are left in shared state: m_shoReDo is 1 only when the duplicate cleanup ran and
    ''' every tag was cleared, and 0 otherwise. With seven or fewer tagged rows it changes nothing.
    ''' </summary>
    Private Sub Only10Online()
        Dim ReplacedList(7) As String
        Dim AutoNumber As Long
        Dim intRcd As String
        Dim AutoNumber2 As String
        Dim AutoNumberOnline As Long
        Dim AutoNumber0 As Long
        Dim strRecordID As String
        Dim shoFinal As Short
        Dim strWhichTable As String

        strRecordID = "RecordID"
        m_shoReDo = 0

        ' Each text value has its single quotes doubled before it goes into a quoted SQL literal,
        ' so a value containing an apostrophe still parses; the same pattern is used for every
        ' statement built here.
        m_strSQL = "SELECT DISTINCT " & strRecordID & ", WhichTable FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strCompanyID, "'", "''") & "';"
        Call ReadOnlineCount()
        '''''''''''''''''''''''''''''''''''''''''''''
        'This first loop looks for duplicate records when there are more than 30
        'tagged records online and more tagged records than distinct records.
        'All but the first record of each duplicate set are deleted and the
        'tagged flags are cleared.
        '''''''''''''''''''''''''''''''''''''''''''''
        shoFinal = 1
        'This gets the tagged records; below, either the duplicates are removed
        'or the tagged flag is cleared on all but the first 7 records
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strCompanyID, "'", "''") & "';"
        ' Later steps read m_recSelectCount, the distinct RecordID and WhichTable pairs, and
        ' m_recSelectOnline, every tagged AutoNumber, so these two reads must happen before the
        ' size checks below.
        Call ReadOnline()
        '''''''''''''''''''''''''''''''''''''''''''''
        If m_recSelectOnline.Rows.Count > 7 Then
            If shoFinal = 1 Then 'Something screwed up
                ' Cleanup runs only when tagged rows outnumber distinct pairs and there are over
                ' 30 of them. For example, 40 rows over 25 pairs takes this branch; 20 rows over
                ' 20 pairs, or 28 rows over 10 pairs, skips to the keep-seven step.
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    For AutoNumber0 = 0 To m_recSelectCount.Rows.Count - 1
                        intRcd = Trim(m_recSelectCount.Rows(AutoNumber0).Item(strRecordID).ToString)
                        strWhichTable = Trim(m_recSelectCount.Rows(AutoNumber0).Item("WhichTable").ToString)
                        p_strLabel1 = "In Only10Online - First Loop: " & AutoNumber0 & " of " & m_recSelectCount.Rows.Count
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND " & strRecordID & " = '" & Replace(intRcd, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strCompanyID, "'", "''") & "';"
                        Call ReadOnlineCount1()
                        ' A pair with a single matching row has nothing to delete.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            ' Starting at index 1 keeps the row at index 0 of each duplicate set
                            ' and deletes the rest, so three matching rows lose two.
                            For AutoNumber = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Online - Second Loop: " & AutoNumber & " of " & m_recSelectCount1.Rows.Count
                                AutoNumber2 = Trim(m_recSelectCount1.Rows(AutoNumber).Item("AutoNumber").ToString)
                                ' AutoNumber goes into the SQL unquoted, so it is compared as a
                                ' number.
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(AutoNumber2) & ";"
                                WriteOnline()

                            Next
                        End If
                    Next

                    'Set Sync Flags
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strCompanyID, "'", "''") & "';"
                    WriteOnline()
                    ' Tells the caller that all tags were cleared and the keep-seven step below
                    ' was skipped.
                    m_shoReDo = 1
                    Exit Sub
                End If
            End If
            'I forget why I wanted 7 then I used 6.  If strange things start happening 
            'change to 7 up to 9, but don't change to 10.
            For AutoNumberOnline = 0 To 6
                ' Only indexes 0 through 6 are read, so seven AutoNumbers are kept; the outer
                ' check of more than seven rows guarantees those rows exist.
                ReplacedList(AutoNumberOnline) = Trim(m_recSelectOnline.Rows(AutoNumberOnline).Item("AutoNumber").ToString)
            Next

            'Set Sync Flags
            'This removes the flags from all tagged records except the first 7
            '7 records remain tagged in case of failure.
            m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
            ' Every other row tagged for this run and company loses its tag; with 20 tagged rows,
            ' 13 are cleared and 7 stay tagged.
            m_strSQL = m_strSQL & " (AutoNumber <> " & ReplacedList(0)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(1)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(2)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(3)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(4)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(5)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & ReplacedList(6)
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strCompanyID, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND Tagged = '" & Replace(m_strSyncID, "'", "''") & "');"
            '''''''''''''''''''''''''''''''''''''''''''''
            WriteOnline()
        End If
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the history connection, trying up to three times. After the
    ''' third failure it shows an error message instead of throwing, and m_lngReturn keeps whatever
    ''' value it had before.
    ''' </summary>
    Private Sub WriteHistory()
        ' GetConnectionH is called only when the connection is closed or broken, so a connection
        ' that is already open is reused.
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            GetConnectionH()
        End If

        m_commandH.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandH.ExecuteNonQuery()
        Catch RPError As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 each retry waits 1000 ms.
            ' The connection is checked again because the failure may have closed it.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If
            Try
                m_lngReturn = m_commandH.ExecuteNonQuery()
            Catch RPError1 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
                Try
                    m_lngReturn = m_commandH.ExecuteNonQuery()
                Catch RPError2 As Exception
                    ' The message includes the failing SQL and the stack trace to help diagnose
                    ' the error. Execution then continues as though the write had finished.
                    MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine &
                           "     History Database: " & " Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & RPError2.Message &
                           "    " & RPError2.StackTrace & "    " & RPError2.Source &
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " &
                    "Please contact support at support@supportdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Only connections that are Open or Broken are closed. One that is already Closed is left
    ''' alone, so calling this method again does no harm.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB1H.State = ConnectionState.Open Or m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If
        If m_ConnectionDB2H.State = ConnectionState.Open Or m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If
        If m_ConnectionDB3H.State = ConnectionState.Open Or m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If
        If m_ConnectionDB4H.State = ConnectionState.Open Or m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If
        If m_ConnectionDB5H.State = ConnectionState.Open Or m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    ''' <summary>
    ''' Setting p_shoCloseSyncRIH to 0 marks this form as no longer open for any code that checks
    ''' that flag.
    ''' </summary>
    Private Sub frmDranoRenRIH_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        p_shoCloseSyncRIH = 0
        If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        ' This also closes the history connections for DB1H through DB5H, which the checks above
        ' do not cover. Connections closed above now report Closed, so they are skipped there.
        CloseConnections()
    End Sub

    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick
        ' Me.Close raises FormClosed, so the handler above closes the connections whenever this
        ' timer shuts the form.
        If m_shoStartTimer = 1 Then
            Me.Close()
        End If
    End Sub
End Class
