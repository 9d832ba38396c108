' Fills one of several form-level tables with the result of the SQL that OnlineSQL leaves in
' m_strSQL, run against one of five database connections. Callers pick the target by setting
' m_strWhichRead and may pick the database through m_shoUseDatabase. Both fields are reset at the
' end of a read, so each call must set them again. A failed fill is retried twice, each time after
' a pause and a reconnect check, and only the third failure is reported to the user. The button
' and list handlers set flags that other code reads, or load the history of a chosen user.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System
Imports System.Threading

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the target, resolves the database number, builds the SQL, makes sure the connection
    ''' is usable, builds a new adapter, then fills the target. The target and the database are
    ''' chosen from fields, not parameters, so the caller sets them just before the call.
    ''' </summary>
    Private Sub ReadOnline()

        ' UCase on both sides makes the match case-insensitive, so "u1" selects m_recSelectU1. Any
        ' other value, including an empty string, falls through to m_recSelect. Clearing first
        ' keeps the previous read's rows from staying next to the new ones.
        Select Case UCase(m_strWhichRead)

            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case UCase("Users")
                m_recSelectUsers.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case Else
                m_recSelect.Clear()

        End Select

        ' Zero means the caller chose no database, so the program-wide default p_shoDataBase is
        ' used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' The adapter below is built from m_strSQL as it stands after this call.
        OnlineSQL()

        ' Only the numbers 1 to 5 build a new adapter. With any other value, the fill uses
        ' whatever adapter m_daDataAdapterOnline already holds from an earlier read.
        Select Case m_shoUseDatabase

            Case 1
                ' A reconnect runs only when the connection is Closed or Broken. An open
                ' connection is reused as is. This call sits outside the Try, so an exception here
                ' skips the retries and the field reset at the end.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        ' First attempt. Any exception leads to a pause, a reconnect check and a second attempt.
        Try
            Select Case UCase(m_strWhichRead)

                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapterOnline.Fill(m_recSelect3)
                Case UCase("A")
                    m_daDataAdapterOnline.Fill(m_recSelectA)
                Case UCase("W")
                    m_daDataAdapterOnline.Fill(m_recSelectW)
                Case UCase("_Other")
                    m_daDataAdapterOnline.Fill(m_recSelect_Other)
                Case UCase("U1")
                    m_daDataAdapterOnline.Fill(m_recSelectU1)
                Case UCase("Users")
                    m_daDataAdapterOnline.Fill(m_recSelectUsers)
                Case UCase("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)

            End Select

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 gives a 1000 ms pause. It
            ' blocks whichever thread runs ReadOnline.
            Thread.Sleep(p_shoTimer * 2)

            ' Same reconnect check as before the first attempt. The adapter and SQL from the first
            ' attempt are kept.
            Select Case m_shoUseDatabase

                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
            End Select

            ' The second attempt reuses the same adapter and SQL. The connection is refreshed and
            ' the table is cleared of any rows the failed attempt added.
            Try
                Select Case UCase(m_strWhichRead)

                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect3)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectA)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectW)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect_Other)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU1)
                    Case UCase("Users")
                        m_recSelectUsers.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectUsers)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)

                End Select

            Catch ex2 As Exception
                ' Second failure: the same pause and reconnect check come before the last attempt.
                Thread.Sleep(p_shoTimer * 2)

                Select Case m_shoUseDatabase

                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select

                ' Third and final attempt. Each branch clears the target again, so a partial fill
                ' from the second attempt is dropped.
                Try
                    Select Case UCase(m_strWhichRead)

                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect3)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectA)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectW)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect_Other)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU1)
                        Case UCase("Users")
                            m_recSelectUsers.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectUsers)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)

                    End Select

                Catch ex3 As Exception

                    ' Shown only after all three attempts fail. The message holds m_strErrorLine,
                    ' the Err number, the exception text, stack trace and source, and the SQL that
                    ' failed. The method then goes on to the reset below, leaving the target empty
                    ' or partly filled.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " &
                               Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf &
                               "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try

        End Try

        ' Resetting to zero makes the next read use p_shoDataBase unless its caller chooses a
        ' database again. Every exception from the fills is caught, so this reset is reached after
        ' any of the three outcomes.
        m_shoUseDatabase = 0

        ' An empty m_strWhichRead would send the next read to m_recSelect.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' The window is not opened here. The handler only sets p_blnShowSync for other code to act on,
    ''' which is why the message asks the user to wait rather than click again.
    ''' </summary>
    Private Sub CmdShowDranoRen_Click(sender As Object, e As EventArgs) Handles CmdShowDranoRen.Click

        p_blnShowSync = True

        MsgBox("It might take up to 20 seconds for the DranoRen window to show up (after clicking OK) - so you do not have to re-click this button.", MsgBoxStyle.Information)

    End Sub

    Private Sub CmdCancelUpdate_Click(sender As Object, e As EventArgs) Handles CmdCancelUpdate.Click
        ' Sets m_shoExitPaySite to 1 for other code to read as a request to stop the running
        ' update. Nothing here waits for that code or resets the flag.
        m_shoExitPaySite = 1
    End Sub

    Private Sub LstUsers_DoubleClick(sender As Object, e As System.EventArgs) Handles lstUsers.DoubleClick

        Cursor.Current = Cursors.WaitCursor

        ' sender is typed As Object, so .text is resolved late at run time. For the list this
        ' gives the text of the double-clicked, selected item, which is stored in m_strHistoryUser
        ' before PopHistoryList runs.
        m_strHistoryUser = sender.text

        PopHistoryList()

        ' Restores the normal cursor once PopHistoryList returns. If PopHistoryList throws, this
        ' line is skipped.
        Cursor.Current = Cursors.Default


    End Sub

End Class
