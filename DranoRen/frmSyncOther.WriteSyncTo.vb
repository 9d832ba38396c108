' Runs one write statement, either by handing off to a separate writer or directly against one of
' five databases. Each database has a main and a history connection-and-command pair held on the
' form. WriteSyncTo is the entry point: when the m_shoReviewsRemarks flag is set it delegates to
' WriteSyncToH, which repeats the same logic with the history pairs. On the direct path,
' m_strOnlineID is matched against p_strOnlineID(1) to p_strOnlineID(5) to pick a database index,
' which is stored in m_shoUseDatabase before OnlineSQL runs. The statement in m_strSQL is then
' executed with up to three attempts, and the affected row count lands in m_lngReturn. After a
' third failure the form can show a message, and it always closes.
Imports System.Data.OleDb
Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches one write. It does nothing when p_shoNoConnection is 1. It takes the history path
    ''' when m_shoReviewsRemarks is 1, and hands off to WriteMain unless m_shoWhichOnline is 6.
    ''' Otherwise it executes m_strSQL on the main connection of the database chosen from
    ''' m_strOnlineID.
    ''' </summary>
    Private Sub WriteSyncTo()
        ' Starts at 0, the Short default, and stays 0 when m_strOnlineID matches none of the five
        ' IDs below.
        Dim shoDB As Short
        ' Only the value 1 exits here. Any other non-zero value continues, but every
        ' ExecuteNonQuery below requires exactly 0, so such a value still runs the reconnect
        ' checks and sets CommandText without executing any statement.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        ' The flag is consumed here: it is reset to 0 once WriteSyncToH returns, whether or not
        ' that call executed anything. The next call then takes the main path unless the flag is
        ' set again.
        If m_shoReviewsRemarks = 1 Then
            WriteSyncToH()
            m_shoReviewsRemarks = 0
        Else
            ' Any value other than 6 hands the whole write to WriteMain. Only 6 uses the
            ' per-database main connections below.
            If m_shoWhichOnline <> 6 Then
                WriteMain()
            Else
                ' Select Case compares in order and takes the first match. If two p_strOnlineID
                ' entries hold the same text, the lower index wins. Example: m_strOnlineID equal
                ' to p_strOnlineID(3) but not to entries 1 or 2 gives shoDB = 3. The comparison
                ' follows the file's Option Compare setting, which is binary unless changed.
                Select Case m_strOnlineID
                    Case p_strOnlineID(1)
                        shoDB = 1
                    Case p_strOnlineID(2)
                        shoDB = 2
                    Case p_strOnlineID(3)
                        shoDB = 3
                    Case p_strOnlineID(4)
                        shoDB = 4
                    Case p_strOnlineID(5)
                        shoDB = 5
                End Select
                ' Order matters: m_shoUseDatabase is set before OnlineSQL runs, and m_strSQL is
                ' read only after it returns. With no ID match, this stores 0 and OnlineSQL still
                ' runs.
                m_shoUseDatabase = shoDB
                OnlineSQL()
                ' Cases 1 to 5 run the same sequence, each against that database's own main
                ' connection and command. A shoDB of 0 matches no case, so nothing is executed and
                ' m_lngReturn keeps whatever value it held before.
                Select Case shoDB
                    Case 1
                        ' Reconnects only when the connection is Closed or Broken. Any other
                        ' state, such as Open, is used as it is.
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        ' CommandText is set once and reused by every retry below, so all three
                        ' attempts run the same statement.
                        m_commandDB1.CommandText = m_strSQL
                        Try
                            ' p_shoNoConnection is rechecked on each attempt. When it is not 0,
                            ' the attempt is skipped without raising, so no retry follows and
                            ' m_lngReturn is left unchanged.
                            If p_shoNoConnection = 0 Then
                                ' ExecuteNonQuery returns the number of affected rows, kept in
                                ' m_lngReturn so other methods can read it after this one returns.
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            ' After the first failure the calling thread pauses p_shoTimer * 2
                            ' milliseconds before retrying, so p_shoTimer = 500 waits 1000 ms. The
                            ' product is computed as Integer, so it cannot overflow Short. With
                            ' p_shoTimer = 0 the retry is immediate. A negative value makes Sleep
                            ' throw from inside this Catch.
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            ' A failed execute may leave the connection Broken or Closed, so its
                            ' state is checked again before the second attempt.
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                ' After the second failure the same pause and reconnect check come
                                ' before the third and last attempt. A statement that keeps
                                ' failing therefore costs two pauses in total, for example 2 ×
                                ' 1000 ms with p_shoTimer = 500.
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                    GetConnectionDB1()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    ' Reached only after three failed attempts. The message
                                    ' appears only when p_shoShowError is exactly 1. It joins
                                    ' m_strErrorLine, the chosen database index, Err.Number (set
                                    ' when the Catch is entered), and the exception's message,
                                    ' stack trace and source, followed by the SQL text on a new
                                    ' line.
                                    If p_shoShowError = 1 Then
                                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                    End If
                                    ' The form closes after the third failure whether or not the
                                    ' message was shown. The exception is not rethrown, so the
                                    ' caller of WriteSyncTo sees a normal return.
                                    Me.Close()
                                End Try
                            End Try
                        End Try
                    ' Same three-attempt sequence as case 1, but against the second database's
                    ' main connection and command.
                    Case 2
                        ' Only this database's main connection is checked here. The other four are
                        ' not touched for this write.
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
                            Catch ex2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                    GetConnectionDB2()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                    End If
                                    Me.Close()
                                End Try
                            End Try
                        End Try
                    ' Same three-attempt sequence against the third database's main pair.
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        ' The statement text goes onto this database's own command object, so
                        ' commands for the other indexes keep whatever text they held last.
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
                            Catch ex2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                    GetConnectionDB3()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                    End If
                                    Me.Close()
                                End Try
                            End Try
                        End Try
                    ' Same three-attempt sequence against the fourth database's main pair.
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        m_commandDB4.CommandText = m_strSQL
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            End If
                        Catch ex As Exception
                            ' The pause blocks the thread running this method for the whole
                            ' interval, the same as in the other cases.
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                                End If
                            Catch ex2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                    GetConnectionDB4()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                    End If
                                    Me.Close()
                                End Try
                            End Try
                        End Try
                    ' Same three-attempt sequence against the fifth database's main pair, the
                    ' highest index the ID match can produce.
                    Case 5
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
                            Catch ex2 As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                    GetConnectionDB5()
                                End If
                                Try
                                    If p_shoNoConnection = 0 Then
                                        ' The third and last attempt. A failure here goes straight
                                        ' to the error branch with no further pause.
                                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                                    End If
                                Catch ex3 As Exception
                                    If p_shoShowError = 1 Then
                                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                    End If
                                    ' Closing the form is the last step of this path. Nothing
                                    ' after the Select runs for it in this method.
                                    Me.Close()
                                End Try
                            End Try
                        End Try
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' History counterpart of WriteSyncTo's direct path. It uses the same p_shoNoConnection guard,
    ''' database selection and three-attempt execution, but works on each database's H connection
    ''' and command. When m_shoWhichOnline is not 6 it routes to WriteHistory instead of WriteMain.
    ''' It neither reads nor clears m_shoReviewsRemarks; WriteSyncTo resets that flag after this
    ''' returns.
    ''' </summary>
    Private Sub WriteSyncToH()
        Dim shoDB As Short
        ' Same guard as in WriteSyncTo: only the value 1 exits. When reached through WriteSyncTo,
        ' this check has already passed unless p_shoNoConnection changed in between.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        ' Any value other than 6 hands the history write to WriteHistory. Only 6 executes directly
        ' below.
        If m_shoWhichOnline <> 6 Then
            WriteHistory()
        Else
            ' Same ordered ID match as WriteSyncTo, with the lower index winning on duplicates.
            ' With no match, shoDB stays 0 and no case below runs.
            Select Case m_strOnlineID
                Case p_strOnlineID(1)
                    shoDB = 1
                Case p_strOnlineID(2)
                    shoDB = 2
                Case p_strOnlineID(3)
                    shoDB = 3
                Case p_strOnlineID(4)
                    shoDB = 4
                Case p_strOnlineID(5)
                    shoDB = 5
            End Select
            ' Same ordering rule as the main path: the index goes into m_shoUseDatabase before
            ' OnlineSQL, and m_strSQL is read afterwards.
            m_shoUseDatabase = shoDB
            OnlineSQL()
            Select Case shoDB
                Case 1
                    ' Only the history connection of the chosen database is checked and reopened.
                    ' This method never touches the main connection with the same index.
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                        GetConnectionDB1H()
                    End If
                    ' The history command receives the statement, and all three attempts below
                    ' reuse it.
                    m_commandDB1H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1H.ExecuteNonQuery
                        End If
                    Catch ex As Exception
                        ' Same pause of p_shoTimer * 2 milliseconds before the second attempt as
                        ' on the main path.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            GetConnectionDB1H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery
                            End If
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                                GetConnectionDB1H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB1H.ExecuteNonQuery
                                End If
                            Catch ex3 As Exception
                                ' After three failed history attempts the details appear only when
                                ' p_shoShowError is 1. The message has the same layout as on the
                                ' main path, so the history and main failures read alike.
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                End If
                                ' The form closes without rethrowing. WriteSyncTo then returns
                                ' normally and still resets m_shoReviewsRemarks.
                                Me.Close()
                            End Try
                        End Try
                    End Try
                ' Same history sequence against the second database's H connection and command.
                Case 2
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                        GetConnectionDB2H()
                    End If
                    m_commandDB2H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2H.ExecuteNonQuery
                        End If
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            GetConnectionDB2H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery
                            End If
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                                GetConnectionDB2H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB2H.ExecuteNonQuery
                                End If
                            Catch ex3 As Exception
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                End If
                                Me.Close()
                            End Try
                        End Try
                    End Try
                ' Same history sequence against the third database's H pair.
                Case 3
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                        GetConnectionDB3H()
                    End If
                    m_commandDB3H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3H.ExecuteNonQuery
                        End If
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            GetConnectionDB3H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery
                            End If
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                                GetConnectionDB3H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB3H.ExecuteNonQuery
                                End If
                            Catch ex3 As Exception
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                End If
                                Me.Close()
                            End Try
                        End Try
                    End Try
                ' Same history sequence against the fourth database's H pair.
                Case 4
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                        GetConnectionDB4H()
                    End If
                    m_commandDB4H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4H.ExecuteNonQuery
                        End If
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            GetConnectionDB4H()
                        End If
                        ' The second attempt reuses the CommandText set before the first, so the
                        ' statement is not rebuilt between tries.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery
                            End If
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                                GetConnectionDB4H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    m_lngReturn = m_commandDB4H.ExecuteNonQuery
                                End If
                            Catch ex3 As Exception
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                End If
                                Me.Close()
                            End Try
                        End Try
                    End Try
                ' Same history sequence against the fifth database's H pair.
                Case 5
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                        GetConnectionDB5H()
                    End If
                    m_commandDB5H.CommandText = m_strSQL
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5H.ExecuteNonQuery
                        End If
                    Catch ex As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            GetConnectionDB5H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery
                            End If
                        Catch ex2 As Exception
                            ' The second pause. A history write that keeps failing waits twice in
                            ' total before giving up.
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                                GetConnectionDB5H()
                            End If
                            Try
                                If p_shoNoConnection = 0 Then
                                    ' The third and last history attempt stores its row count in
                                    ' m_lngReturn, which is shared with the main path, so a later
                                    ' main write overwrites it.
                                    m_lngReturn = m_commandDB5H.ExecuteNonQuery
                                End If
                            Catch ex3 As Exception
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     shoDB = " & CStr(shoDB) & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & Chr(13) & Chr(10) & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                                End If
                                ' The final failure path ends here. The form closes and control
                                ' returns to the caller.
                                Me.Close()
                            End Try
                        End Try
                    End Try
            End Select
        End If
    End Sub

End Class
