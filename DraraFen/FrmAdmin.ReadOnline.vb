' Fills one of four shared result sets from one of five database connections, retrying a failed
' read twice before reporting it, and lets a link close the form with a cancel flag set. Callers
' choose the target through m_strWhichRead and, optionally, the database through m_shoUseDatabase
' before calling ReadOnline. OnlineSQL supplies the query text, and the matching connection is
' reopened when it is closed or broken. Both selectors are reset at the end, so each read must set
' them again.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmAdmin
    Inherits Form
    'Admin is the area where the user can change certain master files that should have limited access in the system UC 5 in document

    Private Sub ReadOnline()
        ' Clear first so that Fill does not add to rows left from an earlier read. Any selector
        ' other than 1, 2 or D, including an empty string, falls to m_recSelect. A lowercase "d"
        ' matches D because both sides are upper-cased.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means the caller chose no database, so the default p_shoDataBase is used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' The adapter below is built from m_strSQL right after this call, so the query must be in
        ' place when OnlineSQL returns.
        OnlineSQL()

        Select Case m_shoUseDatabase
            Case 1
                ' An open connection is reused as it is; only a closed or broken one is opened
                ' again before the adapter is bound to it.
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

        ' First of up to three attempts, all using the same adapter and query text.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("D")
                    m_daDataAdapterOnline.Fill(m_recSelectD)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Wait twice p_shoTimer milliseconds before retrying, for example 500 gives a 1000 ms
            ' pause.
            Thread.Sleep(p_shoTimer * 2)
            ' Only the connection is checked again here; the adapter built above is reused
            ' unchanged.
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
                    ' Clear again because the failed Fill may already have loaded some rows.
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectD)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second failure: pause again and repeat the same connection check before the last
                ' try.
                Thread.Sleep(p_shoTimer * 2)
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

                ' Third and final attempt; a failure here is not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect2)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectD)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' The message carries the error text, stack trace, source and the SQL that
                    ' failed. Execution then goes on with whatever rows the set holds.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & Space(4) & ex3.Message & Space(4) & ex3.StackTrace & Space(4) & ex3.Source & Space(4) & vbNewLine & Space(4) & "m_strSQL = " & m_strSQL & Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Reset both selectors so that the next call falls back to p_shoDataBase and m_recSelect
        ' unless its caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub


    ''' <summary>
    ''' m_shoCancel is set to 1 before the form closes, so code that checks the flag after the form
    ''' is gone can tell that the user stopped.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'Stop.
        m_shoCancel = 1
        Me.Close()

    End Sub

End Class
