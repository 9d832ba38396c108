' Runs the form's SQL text against one of several OLE DB connections: reads fill a chosen result
' table, and writes run as non-queries. OnlineSQL rewrites bare TRUE/FALSE literals in m_strSQL
' into quoted strings for some database slots. ReadDataDB picks the slot from m_shoDatabase and
' the target table from m_strWhichRead, then fills it. WriteDataMD always uses the MD connection.
' Both methods reopen a Closed or Broken connection, try up to three times with a pause of
' p_shoTimer * 2 milliseconds between tries, and show a critical message box after the third
' failure.
Partial Public Class FrmMDRecords
    Inherits System.Windows.Forms.Form

    Private Sub OnlineSQL()
        Dim lngStart As Long

        ' When the flag for the current m_shoUseDatabase slot is 1, the SQL is left untouched.
        ' Callers must set m_shoUseDatabase before calling.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each loop replaces one match per pass until InStr finds none. The search is
        ' case-insensitive through UCase, but the inserted text is always upper case. Because the
        ' replacement puts a quote in front of the word, it no longer matches the pattern, so the
        ' loop ends.
        Do
            lngStart = InStr(UCase(m_strSQL), "= TRUE")
            If lngStart > 0 Then
                ' The right part keeps what follows the 6-character match. For "a = TRUE" (length
                ' 8), the match is at 3, so the result is Left 2 = "a " plus "= 'TRUE'" plus
                ' Right(8 - 3 - 5 = 0), giving "a = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngStart - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStart - 5)
            End If
        Loop Until lngStart = 0

        Do
            lngStart = InStr(UCase(m_strSQL), ", TRUE")
            If lngStart > 0 Then
                ' Same arithmetic as the "= TRUE" case, because ", TRUE" is also 6 characters
                ' long. This covers TRUE values in INSERT value lists and argument lists.
                m_strSQL = Strings.Left(m_strSQL, lngStart - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStart - 5)
            End If
        Loop Until lngStart = 0

        Do
            lngStart = InStr(UCase(m_strSQL), "= FALSE")
            If lngStart > 0 Then
                ' "= FALSE" is 7 characters long, so the tail is Len - lngStart - 6. For "x =
                ' false" (length 9, match at 3), the result is "x " plus "= 'FALSE'" plus
                ' Right(0).
                m_strSQL = Strings.Left(m_strSQL, lngStart - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStart - 6)
            End If
        Loop Until lngStart = 0

        Do
            lngStart = InStr(UCase(m_strSQL), ", FALSE")
            If lngStart > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngStart - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStart - 6)
            End If
        Loop Until lngStart = 0

        Do
            ' This is an 8-character pattern, hence Len - lngStart - 7. It runs after the "=
            ' FALSE" loop, but the two patterns never overlap, because "<> FALSE" has no "=".
            lngStart = InStr(UCase(m_strSQL), "<> FALSE")
            If lngStart > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngStart - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStart - 7)
            End If
        Loop Until lngStart = 0
    End Sub

    Private Sub WriteDataMD()

        ' The connection is reopened only when it is Closed or Broken. Any other state, such as
        ' Open, is used as is.
        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
            GetConnectionMD()
        End If

        m_commandMD.CommandText = m_strSQL
        Try
            ' On success, m_lngReturn holds the count that ExecuteNonQuery returns. On the
            ' final-failure path it is not assigned, so it keeps its earlier value.
            m_lngReturn = m_commandMD.ExecuteNonQuery()
        Catch ex As Exception
            ' The command object and its CommandText are reused on each retry. Only the connection
            ' is re-checked.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
                GetConnectionMD()
            End If
            Try
                m_lngReturn = m_commandMD.ExecuteNonQuery()
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then
                    GetConnectionMD()
                End If
                Try
                    m_lngReturn = m_commandMD.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' After the third failure, the error is reported and execution returns to the
                    ' caller. No exception is raised.
                    MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                           "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@vendorsupport.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                           MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

    Private Sub ReadDataDB()
        ' m_strWhichRead selects the target table with a case-insensitive comparison: "J", "J1",
        ' "J2", or anything else, including "", for m_recSelect. The table is cleared first, so a
        ' successful Fill leaves only the new rows.
        Select Case UCase(m_strWhichRead)
            Case UCase("J")
                m_recSelectJ.Clear()
            Case UCase("J1")
                m_recSelectJ1.Clear()
            Case UCase("J2")
                m_recSelectJ2.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' This must be set before OnlineSQL, because OnlineSQL reads m_shoUseDatabase to decide
        ' whether to rewrite the boolean literals.
        m_shoUseDatabase = m_shoDatabase
        OnlineSQL()
        ' Slots 1 to 5 each have their own connection. A new adapter is built for every read from
        ' the rewritten m_strSQL. Any other slot number creates no adapter, and the previous
        ' m_daDataAdapter is left in place.
        Select Case m_shoDatabase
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

        Try
            ' The target selection is the same as in the clearing step above, so the table that
            ' was cleared is the one that gets filled.
            Select Case UCase(m_strWhichRead)
                Case UCase("J")
                    m_daDataAdapter.Fill(m_recSelectJ)
                Case UCase("J1")
                    m_daDataAdapter.Fill(m_recSelectJ1)
                Case UCase("J2")
                    m_daDataAdapter.Fill(m_recSelectJ2)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Same retry pattern as WriteDataMD. The retries reuse this adapter, and the table is
            ' cleared again before each retry.
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' Only the connection for the current m_shoDatabase slot is checked. The adapter still
            ' holds that same connection object.
            Select Case m_shoDatabase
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
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("J")
                        m_recSelectJ.Clear()
                        m_daDataAdapter.Fill(m_recSelectJ)
                    Case UCase("J1")
                        m_recSelectJ1.Clear()
                        m_daDataAdapter.Fill(m_recSelectJ1)
                    Case UCase("J2")
                        m_recSelectJ2.Clear()
                        m_daDataAdapter.Fill(m_recSelectJ2)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)

                End Select
            Catch ex2 As Exception
                ' This is the second pause before the third and final attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoDatabase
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
                ' The third attempt clears the table again, so rows from a partly completed
                ' earlier Fill are not doubled.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("J")
                            m_recSelectJ.Clear()
                            m_daDataAdapter.Fill(m_recSelectJ)
                        Case UCase("J1")
                            m_recSelectJ1.Clear()
                            m_daDataAdapter.Fill(m_recSelectJ1)
                        Case UCase("J2")
                            m_recSelectJ2.Clear()
                            m_daDataAdapter.Fill(m_recSelectJ2)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After the third failure, the message shows the SQL text, and the cleared
                    ' table stays empty.
                    MsgBox("DraraFen" & " - " & Name & " - " & "Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & _
                           "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@vendorsupport.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                           MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                End Try
            End Try
        End Try
        ' The selector is reset after every read, whether it succeeded or failed. The next call
        ' fills m_recSelect unless the caller sets m_strWhichRead again.
        m_strWhichRead = ""
    End Sub

End Class
