' Loads query results into the form's shared result tables through OleDb, with one routine for
' each connection family: the W connection, the main connection, and one of five numbered online
' databases. Callers set m_strSQL and the m_strWhichRead selector before calling. The selector
' chooses which result table is cleared and filled, and every routine resets it to an empty string
' on exit, so an unset selector falls through to m_recSelect. Each routine reopens a closed or
' broken connection and tries the fill up to three times, pausing between tries; after the third
' failure it shows a critical message box instead of raising. Before querying, the online routine
' runs OnlineSQL to rewrite bare TRUE and FALSE comparisons as quoted text, unless the chosen
' database is flagged as local.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmCourtSheriff
    Inherits Form


    ''' <summary>
    ''' Fills the table picked by m_strWhichRead from m_strSQL over m_ConnectionW. The selector is
    ''' compared after UCase, so "r" and "R" pick the same table. Any value other than 1, R or W,
    ''' including an empty one, fills m_recSelect.
    ''' </summary>
    Private Sub ReadDataW()

        ' The target is cleared before the first attempt, and the retries below clear it again
        ' before each fill.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' The adapter is built after this check, so it is given the connection object as it stands
        ' once GetConnectionW has run.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' One adapter is built per call and reused by both retries below, so every retry runs the
        ' SQL text captured here. A change to m_strSQL during the pause does not reach the
        ' retries.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapterW.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds. With p_shoTimer at 500, each pause is 1000 ms, so a
            ' call that fails all three tries blocks the calling thread for about 2 seconds of
            ' waiting plus the time the fills take.
            Thread.Sleep(2 * p_shoTimer)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' Clearing again before the refill drops any rows the failed fill may have added, so
            ' the retry starts from an empty table.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterW.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                Thread.Sleep(2 * p_shoTimer)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterW.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select

                Catch ex2 As Exception
                    ' Third failure: the message reports m_strErrorLine, the Err number, the
                    ' exception text, stack and source, and the SQL that failed. Nothing is
                    ' rethrown, so the caller carries on with whatever the cleared table holds.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Reached both on success and after the message box. Because of this reset, the caller
        ' must set the selector again before each read, or the next read lands in m_recSelect.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Rewrites unquoted boolean literals in m_strSQL as quoted text such as 'TRUE', for databases
    ''' whose flag in p_shoUseLocalOnline is not 1. FindOutsideQuotes gives the 1-based position of
    ''' the pattern outside string literals, and a result of 0 ends each loop.
    ''' </summary>
    Private Sub OnlineSQL()

        Dim lngIn As Long

        ' The flag is indexed by m_shoUseDatabase, so that value must already be set; ReadOnline
        ' sets it before calling.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Do
            lngIn = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngIn > 0 Then
                ' Keeps the lngIn - 1 characters before the match and the Len - lngIn - 5
                ' characters after the six-character "= TRUE". In "WHERE A = TRUE AND B" (20
                ' characters), the match is at 9: Left keeps "WHERE A " and Right keeps the last
                ' 6, " AND B", giving "WHERE A = 'TRUE' AND B". The quoted result no longer
                ' matches, so the next pass finds the next occurrence.
                m_strSQL = Strings.Left(m_strSQL, (lngIn - 1)) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngIn - 5)
            End If
        Loop Until lngIn = 0
        Do
            lngIn = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngIn > 0 Then
                ' ", TRUE" is also six characters, so the trailing count uses the same minus 5.
                m_strSQL = Strings.Left(m_strSQL, (lngIn - 1)) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngIn - 5)
            End If
        Loop Until lngIn = 0
        Do
            lngIn = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngIn > 0 Then
                ' "= FALSE" is seven characters, so one more character is skipped and the trailing
                ' count is Len - lngIn - 6.
                m_strSQL = Strings.Left(m_strSQL, (lngIn - 1)) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngIn - 6)
            End If
        Loop Until lngIn = 0
        Do
            lngIn = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngIn > 0 Then
                m_strSQL = Strings.Left(m_strSQL, (lngIn - 1)) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngIn - 6)
            End If
        Loop Until lngIn = 0
        Do
            lngIn = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngIn > 0 Then
                ' "<> FALSE" is eight characters, so the trailing count is Len - lngIn - 7.
                m_strSQL = Strings.Left(m_strSQL, (lngIn - 1)) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngIn - 7)
            End If
        Loop Until lngIn = 0

    End Sub

    ''' <summary>
    ''' Runs the same three-try fill as ReadDataW, but over m_Connection and m_daDataAdapter and
    ''' with only the 1 and R selectors. W is not a case of its own here, so it fills m_recSelect.
    ''' </summary>
    Private Sub ReadMain()

        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If


        ' As in ReadDataW, the adapter is built after the reconnect check and reused by both
        ' retries.
        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Pauses, reconnects through GetConnection if needed, then clears and refills with the
            ' same adapter. A second failure repeats this once more before the message.
            Thread.Sleep(2 * p_shoTimer)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                Thread.Sleep(2 * p_shoTimer)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try
        ' Cleared on every exit, as in ReadDataW.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Runs m_strSQL against one of five numbered databases chosen by m_shoUseDatabase, filling the
    ''' table picked by m_strWhichRead, which here also accepts Z. Both selectors are reset at the
    ''' end, so each call must set them again or fall back to p_shoDataBase and m_recSelect.
    ''' </summary>
    Private Sub ReadOnline()

        ' Zero means no database was chosen. The default must be applied before OnlineSQL runs,
        ' because OnlineSQL reads the local flag at this index.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        OnlineSQL()

        ' Each branch reopens only its own connection and binds a fresh adapter to it. Only values
        ' 1 to 5 build an adapter here; any other value leaves m_daDataAdapterOnline as an earlier
        ' call set it.
        Select Case m_shoUseDatabase
            Case 1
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

        ' Unlike ReadDataW and ReadMain, the clear for the first attempt sits inside the Try, just
        ' before the fill.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_recSelect1.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("R")
                    m_recSelectR.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case UCase("W")
                    m_recSelectW.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectW)
                Case UCase("Z")
                    m_recSelectZ.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectZ)
                Case Else
                    m_recSelect.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            ' During the pause, only the connection chosen above is checked and reopened; the
            ' retry reuses the adapter built before the first attempt.
            Thread.Sleep(2 * p_shoTimer)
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
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectW)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                Thread.Sleep(2 * p_shoTimer)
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
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectW)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After the third failure, the error is shown and swallowed, and execution
                    ' continues to the resets below.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Both resets run whether the fill succeeded or not, so the next call returns to the
        ' defaults: database p_shoDataBase and table m_recSelect.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub


End Class
