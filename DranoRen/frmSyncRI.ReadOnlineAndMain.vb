' Fills in-memory tables with the rows returned by the SQL text in m_strSQL, using OLE DB data
' adapters over this form's database connections. ReadOnline picks one of five online connections
' and fills m_recSelectOnline. ReadMain, ReadMainCount and ReadMainCount1 all use the main
' connection m_Connection and each fill their own table. Every method follows the same pattern:
' clear the target table, reopen the connection if it is closed or broken, then make up to three
' fill attempts with a pause between them. If the third attempt fails, the form may show an error
' and then closes itself. Callers must set m_strSQL before each call, because every adapter is
' built from its current text.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

#Region "Members"
#End Region

    ''' <summary>
    ''' Fills m_recSelectOnline from whichever online database m_shoWhichOnline selects, running
    ''' m_strSQL against that connection.
    ''' </summary>
    Private Sub ReadOnline()
        ' The table is cleared before the no-connection check, so callers never read rows left
        ' over from an earlier query, even when no query runs.
        m_recSelectOnline.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        Dim shoOnline As Short

        ' Defaults to connection 1 when m_shoWhichOnline is zero or negative. For example,
        ' m_shoWhichOnline = 0 gives shoOnline = 1, and m_shoWhichOnline = 3 gives 3.
        shoOnline = 1
        If m_shoWhichOnline > 0 Then
            shoOnline = m_shoWhichOnline
        End If

        ' Only values 1 to 5 have a branch. A value such as 6 matches no case, so the method
        ' returns with the table left empty and no error.
        Select Case shoOnline
            Case 1
                ' A connection is reopened only when it is Closed or Broken. Any other state, such
                ' as Open, leaves the existing connection as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter is built on every call, so it always uses the current m_strSQL and
                ' the connection chosen above. Later retries in this branch reuse this same
                ' adapter.
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectOnline.Clear()
                Try
                    ' The flag is checked again here. If p_shoNoConnection holds a value other
                    ' than 0 or 1, for example 2, the early exit does not happen, the connection
                    ' may still be opened, and the Fill is skipped, so the table stays empty.
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ex As Exception
                    ' Waits twice p_shoTimer milliseconds before retrying. For example, p_shoTimer
                    ' = 500 gives a 1000 ms pause on the calling thread, which blocks the form
                    ' while it waits.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Retry if error
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Clearing before each retry keeps any rows from a failed Fill out of the
                        ' next attempt's result.
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        'Try for last time
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ex2 As Exception
                            ' The third failure is only reported when p_shoShowError is 1.
                            ' Otherwise the failure is silent apart from the form closing.
                            If p_shoShowError = 1 Then
                                ' InStr is run on upper-cased text, so a message containing
                                ' "deadlock" in any letter case is never shown. The form still
                                ' closes in that case.
                                If InStr(UCase(ex2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' After the final failure the form closes, and ReadOnline then returns
                            ' normally to its caller. Code that runs after this call should not
                            ' assume that m_recSelectOnline holds data.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' This branch repeats the same three-attempt sequence as connection 1, using
            ' m_ConnectionDB2 and GetConnectionDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Retry if error
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        'Try for last time
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' This is the same sequence for m_ConnectionDB3, reconnected through GetConnectionDB3.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Retry if error
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        'Try for last time
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' This is the same sequence for m_ConnectionDB4, reconnected through GetConnectionDB4.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Retry if error
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        'Try for last time
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' This is the same sequence for m_ConnectionDB5, reconnected through GetConnectionDB5.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectOnline.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Retry if error
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectOnline.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        'Try for last time
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectOnline.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterOnline.Fill(m_recSelectOnline)
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex2.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' This Close ends the last branch. When any of the five branches fails
                            ' three times, control comes back here and the form closes.
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Fills m_recSelectMain by running m_strSQL on the main connection m_Connection. It has the
    ''' same three-attempt and close-on-failure behaviour as ReadOnline.
    ''' </summary>
    Private Sub ReadMain()
        ' The table is emptied first, so an early exit or a total failure leaves it with no rows
        ' rather than stale ones.
        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        ' The connection state is checked only once, before the first attempt. In this method the
        ' two retries use the connection in whatever state it is then in.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' A fresh adapter is bound to the current m_strSQL. It is kept in m_daDataAdapterMain,
        ' separate from the count adapters, so a call to one method does not replace another
        ' method's adapter.
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch ex1 As Exception
            ' Pauses for p_shoTimer * 2 milliseconds before the second attempt. With p_shoTimer =
            ' 250, that is a 500 ms pause.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            'Try again if error
            Try
                ' This clear, and the one before the third attempt, drops any rows a failed Fill
                ' added, so the final table reflects one attempt only.
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                'Try for last time
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        ' Deadlock errors are filtered out of the message box by a
                        ' case-insensitive text match on the exception message.
                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                        End If
                    End If
                    ' Closing the form is the only signal that all three attempts failed. The
                    ' method itself returns without raising an exception.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Fills m_recSelectCount by running m_strSQL on m_Connection, using its own adapter
    ''' m_daDataAdapterMainCount and the same retry pattern as ReadMain.
    ''' </summary>
    Private Sub ReadMainCount()
        m_recSelectCount.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' Because this adapter is built from the shared m_strSQL, the caller has to put the query
        ' meant for this table into m_strSQL just before calling.
        m_daDataAdapterMainCount = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        ' This second clear has the same effect as the first one, since no rows can be added
        ' between the two.
        m_recSelectCount.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
        Catch ex1 As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            'Try again if error
            Try
                m_recSelectCount.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                'Try for last time
                Try
                    m_recSelectCount.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMainCount.Fill(m_recSelectCount)
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                        End If
                    End If
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Fills m_recSelectCount1 from m_strSQL on m_Connection. It is a copy of ReadMainCount that
    ''' keeps a separate table and adapter, so two results from the same connection can be held at
    ''' once.
    ''' </summary>
    Private Sub ReadMainCount1()
        m_recSelectCount1.Clear()
        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' This adapter replaces whatever m_daDataAdapterMainCount1 held before. The adapters used
        ' by ReadMain and ReadMainCount are not affected.
        m_daDataAdapterMainCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectCount1.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
        Catch ex1 As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            'Try again if error
            Try
                m_recSelectCount1.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                'Try for last time
                Try
                    m_recSelectCount1.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMainCount1.Fill(m_recSelectCount1)
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                        End If
                    End If
                    ' As in the other methods, the form closes after three failed attempts. The
                    ' message is shown first only when p_shoShowError is 1 and the error text has
                    ' no mention of a deadlock.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub
End Class
