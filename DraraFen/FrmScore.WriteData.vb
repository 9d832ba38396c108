' Writes the form's Score rows and runs each SQL statement against one of six OleDb commands,
' retrying any statement that fails. FrmScore_FormClosed goes through up to 25 rows of named
' controls. For each row it calls NewIDNumber to get a fresh record ID, sets m_strSQL, and passes
' the values to WriteWith, which loads them as positional parameters onto all six commands before
' calling WriteData. WriteData picks the command from m_shoUseDatabase and m_shoUseLO, reconnects
' where needed, and makes up to three attempts. m_strSQL must be set before WriteWith is called,
' and m_strNewIDNumber must be refreshed before each Score insert and its sync rows.
Imports System.Data.OleDb
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row count returned by the most recent successful ExecuteNonQuery in WriteData; when all
    ''' attempts fail it keeps its earlier value.
    ''' </summary>
    Private m_lngReturn As Long
    ''' <summary>
    ''' Set by NewIDNumber and read by FrmScore_FormClosed as the RecordID of the Score row and of
    ''' each of its sync rows.
    ''' </summary>
    Private m_strNewIDNumber As String

    ''' <summary>
    ''' Executes m_strSQL with ExecuteNonQuery on one command and stores the row count in
    ''' m_lngReturn. Callers put the parameters on the command beforehand, and WriteWith does this
    ''' for all six commands. When m_shoUseLO for the chosen index is 1, m_command is used.
    ''' Otherwise cases 1 to 5 use m_commandDB1 to m_commandDB5.
    ''' </summary>
    Private Sub WriteData()

        ' A caller may set m_shoUseDatabase to aim one write at a given database; 0 falls back to
        ' the default in p_shoDataBase.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is reopened only when it is closed or broken; an open connection is
            ' reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' CommandText is set on every call because the same command object serves each
            ' statement; the parameters already on it are left in place.
            m_command.CommandText = m_strSQL

            ' Makes up to three attempts. Before the second and third, the thread sleeps
            ' p_shoTimer * 2 milliseconds and reconnects if needed. With p_shoTimer at 500 that
            ' gives two 1000 ms pauses, about 2 s of waiting before the error box appears.
            Try
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                'WriteData - ExecuteNonQuery failed
                Threading.Thread.Sleep(p_shoTimer * 2)

                ' The first failure may have dropped the connection, so its state is checked again
                ' before retrying the same command with the same parameters.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex2 As Exception
                    'WriteData - ExecuteNonQuery failed
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If

                    ' Last attempt; a third failure ends the write with a message box instead of
                    ' throwing.
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex3 As Exception
                        'WriteData - ExecuteNonQuery failed
                        MsgBox("DraraFen - " & Name _
                               & " - Error Line Number: " & m_strErrorLine _
                               & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                               & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                               & "    " & vbNewLine _
                               & "    m_strSQL = " & m_strSQL _
                               & "       Please contact support at support@helpdesk.example." _
                               & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                               vbCritical + vbOKOnly)
                        ' Returning here skips the reset of m_shoUseDatabase at the end, so the
                        ' selection keeps its value; WriteWith still clears the parameters
                        ' afterwards.
                        Exit Sub
                    End Try
                End Try

            End Try

        Else


            ' OnlineSQL runs before m_strSQL is copied into a command below, so any change it
            ' makes to m_strSQL is what gets executed.
            OnlineSQL()

            ' Each case repeats the same steps on its own connection and command: connect, set the
            ' text, then make up to three attempts. A value outside 1 to 5 matches no case, so
            ' nothing is executed.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    m_commandDB1.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        'WriteData - ExecuteNonQuery failed
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If

                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception
                            'WriteData - ExecuteNonQuery failed

                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If

                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex3 As Exception
                                'WriteData - ExecuteNonQuery failed

                                MsgBox("DraraFen - " & Name _
                                      & " - Error Line Number: " & m_strErrorLine _
                                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                      & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                                      & "    " & vbNewLine _
                                      & "    m_strSQL = " & m_strSQL _
                                      & "       Please contact support at support@helpdesk.example." _
                                      & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                      vbCritical + vbOKOnly)
                                Exit Sub
                            End Try
                        End Try

                    End Try

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        'WriteData - ExecuteNonQuery failed
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception
                            'WriteData - ExecuteNonQuery failed
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If

                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex3 As Exception
                                'WriteData - ExecuteNonQuery failed

                                MsgBox("DraraFen - " & Name _
                                      & " - Error Line Number: " & m_strErrorLine _
                                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                      & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                                      & "    " & vbNewLine _
                                      & "    m_strSQL = " & m_strSQL _
                                      & "       Please contact support at support@helpdesk.example." _
                                      & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                      vbCritical + vbOKOnly)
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
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        'WriteData - ExecuteNonQuery failed
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If

                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception
                            'WriteData - ExecuteNonQuery failed
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If

                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex3 As Exception
                                'WriteData - ExecuteNonQuery failed

                                MsgBox("DraraFen - " & Name _
                                      & " - Error Line Number: " & m_strErrorLine _
                                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                      & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                                      & "    " & vbNewLine _
                                      & "    m_strSQL = " & m_strSQL _
                                      & "       Please contact support at support@helpdesk.example." _
                                      & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                      vbCritical + vbOKOnly)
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
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        'WriteData - ExecuteNonQuery failed
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If

                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception
                            'WriteData - ExecuteNonQuery failed
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If

                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex3 As Exception
                                'WriteData - ExecuteNonQuery failed

                                MsgBox("DraraFen - " & Name _
                                      & " - Error Line Number: " & m_strErrorLine _
                                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                      & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                                      & "    " & vbNewLine _
                                      & "    m_strSQL = " & m_strSQL _
                                      & "       Please contact support at support@helpdesk.example." _
                                      & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                      vbCritical + vbOKOnly)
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
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        'WriteData - ExecuteNonQuery failed
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception
                            'WriteData - ExecuteNonQuery failed
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If

                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex3 As Exception
                                'WriteData - ExecuteNonQuery failed

                                MsgBox("DraraFen - " & Name _
                                      & " - Error Line Number: " & m_strErrorLine _
                                      & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                                      & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source _
                                      & "    " & vbNewLine _
                                      & "    m_strSQL = " & m_strSQL _
                                      & "       Please contact support at support@helpdesk.example." _
                                      & " Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                                      vbCritical + vbOKOnly)
                                Exit Sub
                            End Try
                        End Try

                    End Try

            End Select

        End If

        ' Resets the target so the next call defaults to p_shoDataBase again unless its caller
        ' sets one.
        m_shoUseDatabase = 0

    End Sub
    ''' <summary>
    ''' Builds m_strNewIDNumber from the current UTC time, to the second, followed by
    ''' p_strComputerNumber. For example, the 14-digit stamp plus a p_strComputerNumber of "07"
    ''' gives a 16-character ID.
    ''' </summary>
    Private Sub NewIDNumber()

        Dim lngPosition As Long
        Dim strCurrentCharacter As String
        Dim strTempID As String = ""
        Dim Date1 As Date = Now.ToUniversalTime
        ' InvariantCulture keeps the output fixed whatever the user's regional settings: exactly
        ' 14 digits, for year, month, day, hour, minute and second.
        Dim strtempdate As String = Date1.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        ' Copies the stamp one character at a time, leaving out any space, colon or slash.
        For lngPosition = 1 To Len(strtempdate)
            strCurrentCharacter = Mid(strtempdate, lngPosition, 1)
            If strCurrentCharacter <> " " And strCurrentCharacter <> ":" And strCurrentCharacter <> "/" Then
                strTempID = strTempID & strCurrentCharacter
            End If
        Next

        m_strNewIDNumber = strTempID & p_strComputerNumber

        ' The stamp changes only once a second, so waiting 1.1 s before returning makes the next
        ' call on this machine produce a different ID. Each call holds the calling thread for that
        ' long.
        System.Threading.Thread.Sleep(1100)

    End Sub

    ''' <summary>
    ''' Closing the form raises FrmScore_FormClosed, which does the writing.
    ''' </summary>
    Private Sub CmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shown flagged the Score rows it read NeedDelete, so every row that has a date is written
    ''' back as a new Score row, with its sync rows; then the screen that opened this one is shown
    ''' again (p_shoScoreFrom 0 is the debtor screen, 1 and 2 the account screen).
    ''' </summary>
    Private Sub FrmScore_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim shoRow As Short
        Dim shoUser As Short

        ' A nonzero m_shoSkipShutDown closes the form without writing any rows, but the
        ' connections are still closed and the opener is still shown.
        If m_shoSkipShutDown = 0 Then
            ' Rows are fixed-name controls numbered 1 to 25. Controls.Find(...)(0) needs every one
            ' of them to exist, or indexing the empty result throws.
            For shoRow = 1 To 25
                ' Comparing with > "" is true for any non-empty text, so a row is saved only when
                ' its date box has something in it.
                If Controls.Find("txtDate" & shoRow, True)(0).Text > "" Then
                    ' Each row gets its own ID, and NewIDNumber sleeps 1.1 s each time, so closing
                    ' with 10 dated rows takes at least 11 s.
                    NewIDNumber()
                    m_strSQL = "INSERT INTO Score (IDNumber, OnlineID, CaseNumber, CaseDate, CaseType, Drugs, Paid, RecordID, RecordStamp)" &
                        " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?);"
                    ' The values must follow the order of the ? marks. The check boxes go in as
                    ' "True" or "False" text, and the stamp goes in as CStr of the UTC time, which
                    ' follows the current culture's format.
                    WriteWith(lblIDNumber.Text, lblOnlineID.Text, Controls.Find("txtCaseNumber" & shoRow, True)(0).Text,
                              Controls.Find("txtDate" & shoRow, True)(0).Text, Controls.Find("cboType" & shoRow, True)(0).Text,
                              CType(Controls.Find("chkDrugs" & shoRow, True)(0), CheckBox).Checked.ToString,
                              CType(Controls.Find("chkPaid" & shoRow, True)(0), CheckBox).Checked.ToString,
                              m_strNewIDNumber, CStr(Now.ToUniversalTime))
                    ' Writes one sync row per online user of the default database, each carrying
                    ' the new Score row's ID; with 0 users none is written.
                    For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable) VALUES (?, ?, ?, ?);"
                        WriteWith(m_strNewIDNumber, p_strOnlineID(p_shoDataBase), p_strOnlineUsers(p_shoDataBase, shoUser), "Score")
                    Next
                End If
            Next
        End If
        ' Connections are closed only after all the inserts, since WriteData needs them open.
        CloseConnections()

        ' Any value other than 0 shows the account screen.
        If p_shoScoreFrom = 0 Then
            My.Forms.FrmDebtor.Show()
        Else
            My.Forms.FrmAccount.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs m_strSQL through WriteData with the given values as its ? parameters, on whichever
    ''' command WriteData picks.
    ''' </summary>
    Private Sub WriteWith(ByVal ParamArray objValues() As Object)
        ' WriteData decides which of these six commands runs, so every one of them gets the same
        ' parameters.
        Dim cmdAll() As OleDbCommand = {m_command, m_commandDB1, m_commandDB2, m_commandDB3, m_commandDB4, m_commandDB5}
        For Each cmdP As OleDbCommand In cmdAll
            cmdP.Parameters.Clear()
            For Each objValue As Object In objValues
                ' OleDb binds parameters by position, not by name, so "?" is only a placeholder
                ' and the ParamArray order is what matters.
                cmdP.Parameters.AddWithValue("?", objValue)
            Next
        Next
        ' After three failed attempts WriteData shows its own message and returns normally, so the
        ' clearing below still runs in that case.
        WriteData()
        For Each cmdP As OleDbCommand In cmdAll
            ' Clearing afterwards leaves no old values on a command that a later caller might run
            ' without going through WriteWith.
            cmdP.Parameters.Clear()
        Next
    End Sub

End Class
