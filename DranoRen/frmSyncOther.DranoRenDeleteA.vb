' Removes accounts queued for deletion in DranoRenDeleteA from the local and remote copies of
' DranoRenA and from every table named in DranoRenDeleteA. Each SQL statement is handed over
' through the shared field m_strSQL before ReadSyncFrom, WriteSyncTo or WriteSyncFrom is called,
' and m_strErrorLine is set just before. The work runs in a fixed order: read the tagged accounts,
' read the sub-table names, then delete each account everywhere. When m_shoWhichOnline is 6, the
' code also inserts a deletion row for each other user of that account's online and then clears
' the tagged rows.
Imports System.Data.OleDb

Partial Public Class frmSyncOther
    Inherits Form

#Region "Sync to DA Routine"

    ''' <summary>
    ''' Deletes each tagged account from DranoRenA and the sub-tables. When m_shoWhichOnline is 6,
    ''' queues notices for other users, then clears the tagged rows.
    ''' </summary>
    Private Sub DranoRenDeleteA()
        ' A value of 1 in p_shoNoConnection ends the routine before any SQL is built.
        If p_shoNoConnection = 1 Then Exit Sub

        'Handel deletions
        p_strLabel5 = "In DranoRenDeleteA"
        '------------------------------------------------------------------
        'Start looking for deletions of DranoRenA
        '------------------------------------------------------------------
        Dim strSQL As String
        strSQL = "SELECT DISTINCT AccountNumber, OnlineID FROM DranoRenDeleteA"
        ' Replace doubles each apostrophe so the value stays inside its SQL literal; for example,
        ' O'Neil becomes O''Neil.
        strSQL = strSQL & " WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
        strSQL = strSQL & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
        ' With m_shoWhichOnline at 6, rows from every online are taken. Any other value keeps only
        ' rows whose OnlineID equals p_strOnlineID at that index.
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoWhichOnline), "'", "''") & "';"
        End If
        ' Records the current source line number in m_strErrorLine, and this is repeated before
        ' each later SQL call.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        m_strWhichRead = "DA"
        ' The tagged accounts read here are used below through m_recSelectDA.
        ReadSyncFrom()

        Dim shoDranoRenDeleteW As Short
        Dim lngW, lngDA, lngU As Long
        Dim strDeleteAcct As String
        Dim dteStartDate As Date
        Dim shoOnlineIDInArray As Short
        Dim shoOnlineUser As Short
        ' With no tagged accounts, nothing is deleted and no tagged rows are cleared.
        If m_recSelectDA.Rows.Count > 0 Then
            'READ ALL TABLE NAMES
            strSQL = "SELECT DranoRenDeleteA.* FROM DranoRenDeleteA;"

            'Need this to remove locking, maybe
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            ' Reads every DranoRenDeleteA row, not just tagged ones, to collect the sub-table names.
            m_daDataAdapterW = New OleDbDataAdapter(strSQL, m_ConnectionW)
            m_recSelectW.Clear()     'Clear the data table
            Try
                ' The fill is tried up to three times. Before each retry it waits p_shoTimer * 2
                ' milliseconds and reopens the connection if it is closed or broken.
                If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
            Catch excpt As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                'Need this to reconnect
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    m_recSelectW.Clear()     'Clear the data table
                    If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                Catch excpt2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    'Need this to reconnect
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    Try
                        m_recSelectW.Clear()     'Clear the data table
                        If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                    Catch excpt4 As Exception
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        If p_shoShowError = 1 Then MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excpt4.Message & "    " & excpt4.StackTrace & "    " & excpt4.Source & "    " & vbCrLf & "    " &
                            "strSQL = " & strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                        ' After the third failure the routine ends without deleting anything. A
                        ' message is shown only when p_shoShowError is 1.
                        Exit Sub
                    End Try
                End Try
            End Try
            ' CShort throws if there are more than 32767 table rows.
            shoDranoRenDeleteW = CShort(m_recSelectW.Rows.Count)
            ' VB sizes the array to Count + 1 elements, and the names go in slots 1 to Count. For
            ' example, 3 rows give strTables(0) to strTables(3) with slot 0 left empty, which
            ' matches the 1-based loop further down.
            Dim strTables(shoDranoRenDeleteW) As String
            If shoDranoRenDeleteW > 0 Then
                For lngW = 0 To shoDranoRenDeleteW - 1
                    p_dteSyncOther = Now()
                    ' p_dteSyncOther is stamped with the current time and DoEvents keeps the form
                    ' responsive during long loops; the same pair appears in each loop below.
                    Application.DoEvents()
                    strTables(lngW + 1) = Trim(m_recSelectW.Rows(CInt(lngW)).Item("TableName").ToString)
                Next lngW
            End If
            'Do for the number of DranoRenDeleteA records, delete all subtables, add to
            '     tickets for offline to work on, and delete DranoRenDeleteA records
            For lngDA = 0 To m_recSelectDA.Rows.Count - 1
                p_dteSyncOther = Now()
                Application.DoEvents()
                ' m_strOnlineID is a field, so after the loop it still holds the last row's online
                ' ID, which is used in the final delete.
                strDeleteAcct = Trim(m_recSelectDA.Rows(CInt(lngDA)).Item("AccountNumber").ToString)
                m_strOnlineID = Trim(m_recSelectDA.Rows(CInt(lngDA)).Item("OnlineID").ToString)
                ' Maps the online ID to index 1 to 5 for the user arrays. If nothing matches, the
                ' index keeps its value from the previous row, or 0 on the first row.
                Select Case m_strOnlineID
                    Case p_strOnlineID(1)
                        shoOnlineIDInArray = 1
                    Case p_strOnlineID(2)
                        shoOnlineIDInArray = 2
                    Case p_strOnlineID(3)
                        shoOnlineIDInArray = 3
                    Case p_strOnlineID(4)
                        shoOnlineIDInArray = 4
                    Case p_strOnlineID(5)
                        shoOnlineIDInArray = 5
                End Select
                dteStartDate = Now()
                Application.DoEvents()
                ' For example, the second of five rows gives "Record 2  of  5".
                m_strRecord = "Record " & Trim(CStr(lngDA + 1)) & "  of  " & Trim(CStr(m_recSelectDA.Rows.Count))
                ' Online 6 shows progress on the up status, and any other value shows it on the
                ' down status.
                If m_shoWhichOnline = 6 Then
                    p_strRecordStatusDown = ""
                    p_strRecordStatusUp = m_strRecord
                Else
                    p_strRecordStatusDown = m_strRecord
                    p_strRecordStatusUp = ""
                End If
                'Delete from DranoRenA.
                strSQL = "DELETE FROM DranoRenA"
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strDeleteAcct, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' WriteSyncTo runs the DranoRenA delete held in m_strSQL. It is filtered by both
                ' account and online ID, so the same account number under another online is kept.
                WriteSyncTo()
                'Delete from DranoRenA.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' The same DranoRenA delete is sent through WriteSyncFrom as well as WriteSyncTo.
                WriteSyncFrom()
                'Delete from DranoRenMultA.
                ' The DranoRenMultA and DranoRenMA deletes are built but deliberately not run: an
                ' account's deletion queues rows there for every user (DraraFen's FrmMenu purge,
                ' MelvaNex's FrmPreferences), and these deletes, with no WhoFor or Tagged test,
                ' would remove the other users' rows.
                strSQL = "DELETE FROM DranoRenMultA"
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strDeleteAcct, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                'Delete multple occurences tables from DranoRenMA.
                strSQL = "DELETE FROM DranoRenMA"
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strDeleteAcct, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' Loops over the table names from slot 1 up to the row count. A count of zero
                ' skips the loop.
                For lngU = 1 To shoDranoRenDeleteW
                    p_dteSyncOther = Now()
                    Application.DoEvents()
                    strSQL = "DELETE FROM " & strTables(lngU)
                    strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strDeleteAcct, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    ' The flag is reset to 0 for every table and set to 1 only for ReviewsRemarks,
                    ' in any letter case, before WriteSyncTo is called.
                    m_shoReviewsRemarks = 0
                    If UCase(strTables(lngU)) = UCase("ReviewsRemarks") Then
                        m_shoReviewsRemarks = 1
                    End If
                    WriteSyncTo()
                Next lngU
                    'Add Tickets for all offline programs for the offline update with a query to delete subtable, DranoRenA, and DranoRenDeleteA for all tags
                    '     for one account numer in an online is a deletion.
                    If m_shoWhichOnline = 6 Then
                        ' Loops over the users listed for this account's online. Each user other
                        ' than p_strCompanyID gets a DranoRenDeleteA row with the account, online
                        ' ID and their ID in WhoFor.
                        For shoOnlineUser = 1 To p_shoOnlineUsers(shoOnlineIDInArray)
                            If p_strOnlineUsers(shoOnlineIDInArray, shoOnlineUser) <> p_strCompanyID Then
                                strSQL = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & Replace(strDeleteAcct, "'", "''") & "'"
                                strSQL = strSQL & ", '" & Replace(m_strOnlineID, "'", "''") & "'"
                                strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(shoOnlineIDInArray, shoOnlineUser), "'", "''") & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strSQL
                                WriteSyncTo()
                            End If
                        Next shoOnlineUser
                    End If
            Next lngDA
            ' Runs once after all accounts are handled and removes the rows tagged with this sync
            ' ID. Outside online 6 it is also limited to the online ID left in m_strOnlineID by
            ' the last row.
            strSQL = "DELETE FROM DranoRenDeleteA WHERE Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
            If m_shoWhichOnline = 6 Then
                strSQL = strSQL & ";"
            Else
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' The clearing statement goes only through WriteSyncFrom, the same path used for the
            ' first DranoRenA delete.
            WriteSyncFrom()
        End If
    End Sub

#End Region

End Class
