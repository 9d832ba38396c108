' Reads query results into form-level tables through OLE DB. ReadDataW uses the W connection and
' adapter, and ReadMain uses the main ones. Both take the query from m_strSQL and choose the
' target from m_strWhichRead, so a caller must set both fields before calling. Each method clears
' the target, reconnects if the connection is closed or broken, builds a new adapter and fills.
' After a failure it pauses and tries again, up to three attempts in all, then shows a critical
' message box. Both reset m_strWhichRead to empty at the end, so the next read goes to m_recSelect
' unless a key is set again.
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the table selected by m_strWhichRead with the rows of m_strSQL on m_ConnectionW. It
    ''' returns nothing and raises nothing: a caller sees success or failure only through the
    ''' target's contents and any message box.
    ''' </summary>
    Private Sub ReadDataW()
        ' Both sides are upper-cased, so the match ignores case: "head" and "HEAD" both pick
        ' m_recSelectHead. Any other key, including the empty string left by the last call, falls
        ' to m_recSelect. This list must stay in step with the three Fill lists below, or one key
        ' could clear one table and fill another.
        Select Case UCase(m_strWhichRead)
            Case UCase("A") : m_recSelectA.Clear()
            Case UCase("Head") : m_recSelectHead.Clear()
            Case UCase("LT") : m_recSelectLT.Clear()
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("2") : m_recSelect2.Clear()
            Case UCase("3") : m_recSelect3.Clear()
            Case UCase("4") : m_recSelect4.Clear()
            Case UCase("5") : m_recSelect5.Clear()
            Case UCase("P") : m_recSelectP.Clear()
            Case UCase("Print") : m_recSelectPrint.Clear()
            Case UCase("M") : m_recSelectM.Clear()
            Case UCase("_Other") : m_recSelect_Other.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("R") : m_recSelectR.Clear()
            Case UCase("Sync") : m_recSelectSync.Clear()
            Case UCase("U") : m_recSelectU.Clear()
            Case UCase("X") : m_recSelectX.Clear()
            Case Else : m_recSelect.Clear()
        End Select

        ' Only Closed and Broken cause a GetConnectionW call; any other state is used as it
        ' stands.
        If m_ConnectionW.State = _
                        ConnectionState.Closed _
                          Or _
                            m_ConnectionW.State = _
                                ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' A new adapter is built from the current m_strSQL on each call. Both retries reuse this
        ' instance, so every attempt runs the same SQL text.
        m_daDataAdapterW = _
                New OleDbDataAdapter(m_strSQL, _
                                      m_ConnectionW)
        ' First attempt. A failure here moves to the pause and the second attempt.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("A") : m_daDataAdapterW.Fill(m_recSelectA)
                Case UCase("Head") : m_daDataAdapterW.Fill(m_recSelectHead)
                Case UCase("LT") : m_daDataAdapterW.Fill(m_recSelectLT)
                Case UCase("1") : m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("2") : m_daDataAdapterW.Fill(m_recSelect2)
                Case UCase("3") : m_daDataAdapterW.Fill(m_recSelect3)
                Case UCase("4") : m_daDataAdapterW.Fill(m_recSelect4)
                Case UCase("5") : m_daDataAdapterW.Fill(m_recSelect5)
                Case UCase("P") : m_daDataAdapterW.Fill(m_recSelectP)
                Case UCase("Print") : m_daDataAdapterW.Fill(m_recSelectPrint)
                Case UCase("M") : m_daDataAdapterW.Fill(m_recSelectM)
                Case UCase("_Other") : m_daDataAdapterW.Fill(m_recSelect_Other)
                Case UCase("W") : m_daDataAdapterW.Fill(m_recSelectW)
                Case UCase("R") : m_daDataAdapterW.Fill(m_recSelectR)
                Case UCase("Sync") : m_daDataAdapterW.Fill(m_recSelectSync)
                Case UCase("U") : m_daDataAdapterW.Fill(m_recSelectU)
                Case UCase("X") : m_daDataAdapterW.Fill(m_recSelectX)
                Case Else : m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The wait is p_shoTimer * 2 milliseconds, because Thread.Sleep counts in
            ' milliseconds. With p_shoTimer at 500, each pause blocks the calling thread for one
            ' second, so three failed attempts add about two seconds.
            Threading.Thread.Sleep(p_shoTimer * 2) 'Just a short wait, then re-try to see if it refreshes
            ' The state is checked again because the failed Fill may have left the connection
            ' closed or broken.
            If m_ConnectionW.State = _
                                ConnectionState.Closed _
                                  Or _
                                    m_ConnectionW.State = _
                                        ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    ' Each retry clears its target before filling again, because the failed Fill
                    ' may already have added some rows and the retry would otherwise add them a
                    ' second time.
                    Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapterW.Fill(m_recSelectA)
                    Case UCase("Head") : m_recSelectHead.Clear() : m_daDataAdapterW.Fill(m_recSelectHead)
                    Case UCase("LT") : m_recSelectLT.Clear() : m_daDataAdapterW.Fill(m_recSelectLT)
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapterW.Fill(m_recSelect2)
                    Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapterW.Fill(m_recSelect3)
                    Case UCase("4") : m_recSelect4.Clear() : m_daDataAdapterW.Fill(m_recSelect4)
                    Case UCase("5") : m_recSelect5.Clear() : m_daDataAdapterW.Fill(m_recSelect5)
                    Case UCase("P") : m_recSelectP.Clear() : m_daDataAdapterW.Fill(m_recSelectP)
                    Case UCase("Print") : m_recSelectPrint.Clear() : m_daDataAdapterW.Fill(m_recSelectPrint)
                    Case UCase("M") : m_recSelectM.Clear() : m_daDataAdapterW.Fill(m_recSelectM)
                    Case UCase("_Other") : m_recSelect_Other.Clear() : m_daDataAdapterW.Fill(m_recSelect_Other)
                    Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapterW.Fill(m_recSelectW)
                    Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapterW.Fill(m_recSelectR)
                    Case UCase("Sync") : m_recSelectSync.Clear() : m_daDataAdapterW.Fill(m_recSelectSync)
                    Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapterW.Fill(m_recSelectU)
                    Case UCase("X") : m_recSelectX.Clear() : m_daDataAdapterW.Fill(m_recSelectX)
                    Case Else : m_recSelect.Clear() : m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second pause, the same length as the first, before the last try.
                Threading.Thread.Sleep(p_shoTimer * 2) 'Just a short wait, then try again to see if it refreshes
                If m_ConnectionW.State = _
                                    ConnectionState.Closed _
                                      Or _
                                        m_ConnectionW.State = _
                                            ConnectionState.Broken Then
                    GetConnectionW()
                End If
                ' Third and last attempt. Its failure is not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapterW.Fill(m_recSelectA)
                        Case UCase("Head") : m_recSelectHead.Clear() : m_daDataAdapterW.Fill(m_recSelectHead)
                        Case UCase("LT") : m_recSelectLT.Clear() : m_daDataAdapterW.Fill(m_recSelectLT)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapterW.Fill(m_recSelect2)
                        Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapterW.Fill(m_recSelect3)
                        Case UCase("4") : m_recSelect4.Clear() : m_daDataAdapterW.Fill(m_recSelect4)
                        Case UCase("5") : m_recSelect5.Clear() : m_daDataAdapterW.Fill(m_recSelect5)
                        Case UCase("P") : m_recSelectP.Clear() : m_daDataAdapterW.Fill(m_recSelectP)
                        Case UCase("Print") : m_recSelectPrint.Clear() : m_daDataAdapterW.Fill(m_recSelectPrint)
                        Case UCase("M") : m_recSelectM.Clear() : m_daDataAdapterW.Fill(m_recSelectM)
                        Case UCase("_Other") : m_recSelect_Other.Clear() : m_daDataAdapterW.Fill(m_recSelect_Other)
                        Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapterW.Fill(m_recSelectW)
                        Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapterW.Fill(m_recSelectR)
                        Case UCase("Sync") : m_recSelectSync.Clear() : m_daDataAdapterW.Fill(m_recSelectSync)
                        Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapterW.Fill(m_recSelectU)
                        Case UCase("X") : m_recSelectX.Clear() : m_daDataAdapterW.Fill(m_recSelectX)
                        Case Else : m_recSelect.Clear() : m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' The error is shown but not rethrown, so the caller carries on with an empty
                    ' or partly filled target. The message includes m_strErrorLine, the exception
                    ' text, stack and source, and the SQL that failed.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                           ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' The reset runs after success and after the final message alike, because every failure is
        ' caught above.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Follows the same clear, reconnect, fill and retry pattern as ReadDataW, but on m_Connection
    ''' and m_daDataAdapter. It recognises only the keys "1" and "R". Every other key, such as "A"
    ''' or "Head", reads into m_recSelect instead of its own table.
    ''' </summary>
    Private Sub ReadMain()
        ' Case-insensitive like ReadDataW. The keys here must match the three Fill lists below.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("R") : m_recSelectR.Clear()
            Case Else : m_recSelect.Clear()
        End Select

        ' Only Closed or Broken leads to GetConnection. Other states are used as they are.
        If m_Connection.State = _
     ConnectionState.Closed _
       Or _
         m_Connection.State = _
             ConnectionState.Broken Then
            GetConnection()
        End If

        ' A new adapter is built from m_strSQL on each call and shared by all three attempts.
        m_daDataAdapter = _
                New OleDbDataAdapter(m_strSQL, _
                                      m_Connection)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1") : m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R") : m_daDataAdapter.Fill(m_recSelectR)
                Case Else : m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The pause is p_shoTimer * 2 milliseconds on the calling thread, the same as in
            ' ReadDataW.
            Threading.Thread.Sleep(p_shoTimer * 2) 'Just a short wait, then re-try to see if it refreshes
            ' The state is rechecked because the first failure may have broken the connection.
            If m_Connection.State = _
                 ConnectionState.Closed _
                   Or _
                     m_Connection.State = _
                         ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    ' The target is cleared before refilling, so rows added by the failed attempt
                    ' are not doubled.
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapter.Fill(m_recSelectR)
                    Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2) 'Just a short wait, then re-try to see if it refreshes
                If m_Connection.State = _
                     ConnectionState.Closed _
                       Or _
                         m_Connection.State = _
                             ConnectionState.Broken Then
                    GetConnection()
                End If
                ' Final attempt. If it fails, the only result is the message box below.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapter.Fill(m_recSelectR)
                        Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' Reports the third failure with the same details as ReadDataW and then
                    ' returns normally. The target may be empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                           ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & _
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Clears the key after any outcome, so a later call without a new key fills m_recSelect.
        m_strWhichRead = ""
    End Sub

End Class
