' Reads query results into one of several row sets, or runs non-query SQL, against a database
' picked by number 1 to 5, trying each operation up to three times with a pause and a reconnect
' between tries. It also handles the form's buttons, one of which copies the account entries in
' lstEnlarge into the local Contact1 table. ReadOnline and WriteOnline share state with the rest
' of the form. The caller sets m_strWhichRead and, if needed, m_shoUseDatabase. OnlineSQL is
' called before m_strSQL is handed to the adapter or command. ReadOnline resets both selectors
' when it ends, and WriteOnline resets the database number. CmdPopQuickCollect_Click empties
' Contact1, parses each list item into account, database and online ID, inserts them through
' m_command7A, and closes the form with m_shoWhereToGo at 4. GetConnection7A opens that local
' connection, retrying silently nine times before it asks the user.
Imports System.Data.OleDb
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the row set named by m_strWhichRead from the database numbered m_shoUseDatabase; the
    ''' caller sets both before calling, because they are cleared at the end.
    ''' </summary>
    Private Sub ReadOnline()
        ' The target is cleared before filling so that Fill replaces the earlier rows rather than
        ' adding to them. UCase$ on both sides makes the choice case-insensitive, so "index" and
        ' "INDEX" both select m_recSelectIndex, and any value other than Index, 1, 3 or U falls to
        ' m_recSelect.
        Select Case UCase$(m_strWhichRead)
            Case UCase$("Index")
                m_recSelectIndex.Clear()
            Case UCase$("1")
                m_recSelect1.Clear()
            Case UCase$("3")
                m_recSelect3.Clear()
            Case UCase$("U")
                m_recSelectU.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' A zero database number means the caller chose none, so the default p_shoDataBase is used
        ' for this call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs before m_strSQL is passed to the adapter below, so it must come first.
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                ' Open requires a closed connection, so both Closed and Broken states send it
                ' through GetConnectionDBn to be reopened before the adapter is built on it.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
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
        ' First of three attempts. Each failure waits, reopens the connection if needed, and tries
        ' again with the same adapter and SQL.
        Try
            Select Case UCase$(m_strWhichRead)
                Case UCase$("Index")
                    m_daDataAdapterOnline.Fill(m_recSelectIndex)
                Case UCase$("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase$("3")
                    m_daDataAdapterOnline.Fill(m_recSelect3)
                Case UCase$("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex1 As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 each retry pauses 1000 ms
            ' before the connection is checked again.
            Threading.Thread.Sleep(p_shoTimer * 2)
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
            ' Second attempt. The target is cleared again, because the failed Fill may have added
            ' some rows before it stopped.
            Try
                Select Case UCase$(m_strWhichRead)
                    Case UCase$("Index")
                        m_recSelectIndex.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectIndex)
                    Case UCase$("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase$("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect3)
                    Case UCase$("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Same pause and reconnect as before the second attempt, now leading to the third
                ' and last try.
                Threading.Thread.Sleep(p_shoTimer * 2)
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
                ' Third attempt. If it fails too, the user is told, and the target keeps whatever
                ' the failed Fill left after being cleared.
                Try
                    Select Case UCase$(m_strWhichRead)
                        Case UCase$("Index")
                            m_recSelectIndex.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectIndex)
                        Case UCase$("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase$("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect3)
                        Case UCase$("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' The message includes the exception's text, stack trace and source, together
                    ' with m_strSQL, so the failing statement can be seen. No exception leaves the
                    ' method, and control carries on to the reset below.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Resetting here means the next call reads into m_recSelect from p_shoDataBase unless its
        ' caller sets m_strWhichRead and m_shoUseDatabase again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the numbered database's command object and stores the
    ''' affected row count in m_lngReturn, with the same three-try pattern as ReadOnline.
    ''' </summary>
    Private Sub WriteOnline()
        ' As in ReadOnline, zero picks the default database p_shoDataBase.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' The command is reused across calls, so only its text changes. It must be set
                ' after the reconnect check and after OnlineSQL has run.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' Each successful try overwrites m_lngReturn, so after a retry it holds the
                    ' count from the try that worked.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex1 As Exception
                    ' Pause of p_shoTimer * 2 milliseconds, then reopen the connection if it is
                    ' closed or broken, before the second try.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            ' After the third failure the SQL and exception details are shown to
                            ' the user.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaving here skips the reset at the end, so m_shoUseDatabase keeps
                            ' its value after a failed write.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 repeat case 1's steps on their own connection and command.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
        ' Clears the database choice so the next call starts from p_shoDataBase again.
        ' m_strWhichRead is not used or cleared by writes.
        m_shoUseDatabase = 0
    End Sub

    ''' <summary>
    ''' Marks the form as cancelled with m_shoCancel = 1 before closing it.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object,
                                       ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles LinkLabel3.LinkClicked
        m_shoCancel = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the enlarged-list panel, Panel3, without closing the form.
    ''' </summary>
    Private Sub CmdNotEnlarged_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles cmdNotEnlarged.Click
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the local Contact1 table from the entries in lstEnlarge, then closes the form.
    ''' </summary>
    Private Sub CmdPopQuickCollect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles cmdPopQuickCollect.Click
        'first pop online id and database number from #lstenlarge table (this table is only populated when this button is chosen).
        Dim lngArray As Long
        Dim strAccount As String
        Dim strOnlineID As String
        Dim shoTheDatabase As Short
        Dim strSQL As String

        ' An empty list stops here, before Contact1 is emptied, so the table keeps its old rows.
        If lstEnlarge.Items.Count = 0 Then
            MsgBox("You have no accounts on the list", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The maximum is one more than the item count and the loop adds one per item, so with 5
        ' items the bar ends at 5 of 6.
        m_shoBarMax = CShort(lstEnlarge.Items.Count + 1)
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Panel4.BringToFront()
        Panel4.Visible = True
        ' DoEvents lets the progress panel paint before the long work starts.
        System.Windows.Forms.Application.DoEvents()

        ' The buttons are disabled because DoEvents inside the loop pumps messages, and a click on
        ' them could otherwise start another run or close the form part way through.
        cmdNotEnlarged.Enabled = False
        cmdClose.Enabled = False
        cmdPopQuickCollect.Enabled = False

        ' Contact1 is emptied first so that it ends up holding only the entries from this list.
        strSQL = "DELETE Contact1.* FROM Contact1;"
        If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
            GetConnection7A()
            ' GetConnection7A can return without an open connection once the user gives up, so the
            ' method stops here instead of running SQL on it.
            If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
        End If
        m_command7A.CommandText = strSQL
        m_command7A.ExecuteNonQuery()

        For lngArray = 0 To lstEnlarge.Items.Count - 1
            strAccount = CStr(lstEnlarge.Items(CInt(lngArray)))
            m_shoStatusBar = CShort(m_shoStatusBar + 1)
            ' The bar is reset to zero if the value would go past its maximum.
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' The last character of the item is the database number. Val gives 0 if it is not a
            ' digit.
            shoTheDatabase = CShort(Val(Microsoft.VisualBasic.Right(strAccount, 1)))
            ' Drops the last six characters. The online ID is taken from what sits between the
            ' first "####" and those six characters. For the item "Jones####A100####77#####1",
            ' this leaves "Jones####A100####77" and then "A100####77".
            strOnlineID = Microsoft.VisualBasic.Left(strAccount, Len(strAccount) - 6)
            'find last # in string, then remove up to that point
            strOnlineID = Mid(strOnlineID, InStr(strOnlineID, "####") + 4)
            Do
                ' Cuts up to and including the first "#" on each pass until none remain.
                ' "A100####77" goes to "###77", then "##77" and "#77", and ends as "77". If there
                ' is no "#", InStr returns 0 and the text is unchanged.
                strOnlineID = Microsoft.VisualBasic.Right(strOnlineID, Len(strOnlineID) - InStr(strOnlineID, "#"))
            Loop Until InStr(strOnlineID, "#") = 0
            'remove first part of string (the account number)
            strAccount = Microsoft.VisualBasic.Left(strAccount, Len(strAccount) - Len(strOnlineID) - 10)
            'find last # in string, then remove up to that point
            Do
                ' The account is cut out of the item by removing the online ID's length plus ten
                ' characters from the right. For the example, 25 - 2 - 10 leaves "Jones####A100",
                ' and this loop strips it down to "A100" by the same first-"#" cutting.
                strAccount = Trim(Microsoft.VisualBasic.Right(strAccount, Len(strAccount) - InStr(strAccount, "#")))
            Loop Until InStr(strAccount, "#") = 0

            strSQL = "INSERT INTO Contact1 ("
            strSQL = strSQL & "ACCOUNTNO, strDatabase, OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' OleDb binds "?" placeholders by position, not by name, so the three AddWithValue
            ' calls below must stay in the column order ACCOUNTNO, strDatabase, OnlineID.
            strSQL = strSQL & "?"
            strSQL = strSQL & ", ?"
            strSQL = strSQL & ", ?"
            strSQL = strSQL & ");"
            If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
                GetConnection7A()
                If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
            End If
            m_command7A.CommandText = strSQL
            m_command7A.Parameters.Clear()
            ' Joining with "" turns a Nothing string into an empty one, so a value is always
            ' bound.
            m_command7A.Parameters.AddWithValue("@ACCOUNTNO", "" & strAccount)
            m_command7A.Parameters.AddWithValue("@strDatabase", Trim(CStr(shoTheDatabase)))
            m_command7A.Parameters.AddWithValue("@OnlineID", "" & strOnlineID)
            m_command7A.ExecuteNonQuery()
            ' The parameters are cleared after the insert so that later commands sent through
            ' m_command7A carry no leftover values.
            m_command7A.Parameters.Clear()
        Next lngArray
        ' The form closes with m_shoWhereToGo left at 4.
        m_shoWhereToGo = 4
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens m_Connection7A. On an error it retries the failing statement silently up to nine
    ''' times, then asks the user whether to keep trying.
    ''' </summary>
    Private Sub GetConnection7A()
        Dim intX As Short
        On Error GoTo SQLError
        ' A broken connection has to be closed before Open will accept it.
        If m_Connection7A.State = ConnectionState.Broken Then
            m_Connection7A.Close()
        End If
        If m_Connection7A.State = ConnectionState.Closed Then
            m_Connection7A.Open()
        End If
        Exit Sub

SQLError:
        ' intX counts errors. The first nine Resume at once, re-running the statement that failed.
        ' From the tenth on, every further error asks the user.
        intX += 1S
        If intX < 10 Then
            ' Resume without a label goes back to the statement that raised the error, not the
            ' next one.
            Resume
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim strMsg As String = "Local server is busy. Do you want to try to reconnect?"
        Dim strCap As String = "Server Busy - Retry?"
        Dim intResult As MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strCap)
        If intResult = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' On No, m_shoWhereToGo is set to 0 and the form closes. The method then ends without
            ' an open connection, which callers detect by checking State.
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' On Yes the wait cursor is shown and the failed Open is tried again. intX is not
            ' reset, so the next failure asks the user again.
            Resume
        End If

    End Sub

End Class
