' Opens the form's OleDb connections on demand and rewrites SQL text before it runs online. Each
' GetConnection method follows one pattern for its own connection field and connection string:
' close a broken connection, open a closed one with up to three attempts separated by pauses, and
' set shared flags if all three fail. Because every method here reads and sets the same flags, one
' connection that cannot be opened makes all later GetConnection calls return at once until other
' code clears p_shoNoConnection. OnlineSQL edits m_strSQL in place, quoting bare TRUE and FALSE
' literals that follow "=", "," or "<>".
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes m_ConnectionDB2 usable when possible. No exception leaves this method, so callers
    ''' learn the outcome only from m_ConnectionDB2.State or from p_shoNoConnection being 1
    ''' afterwards.
    ''' </summary>
    Private Sub GetConnectionDB2()
        ' The flag is sticky. Once any GetConnection method has failed three times, every one of
        ' them skips its work, even for a connection that might still open.
        If p_shoNoConnection = 1 Then Return

        ' A broken connection cannot simply be reopened. Closing it first moves it to Closed, so
        ' the block below retries it in the same call.
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()

        ' Only Closed is handled. A connection that is already open or in another state is left as
        ' it is.
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            ' The string is set only while the connection is closed, because an OleDbConnection
            ' refuses a new ConnectionString while it is open.
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2
            Try
                m_ConnectionDB2.Open()
            Catch ex As Exception
                ' Thread.Sleep takes milliseconds and blocks the calling thread. With p_shoTimer
                ' at 500, a full failure spends at least 1 second sleeping, plus the time each
                ' Open attempt takes to fail.
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch ex3 As Exception
                        ' p_shoInternetDown ensures the message box appears only for the first
                        ' failure among all these connections. Later failures stay silent.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        ' This failure is what raises the sticky flag tested at the top of each
                        ' GetConnection method.
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same three-attempt open as GetConnectionDB2, applied to m_ConnectionDB3 with
    ''' p_strOnlinePathDB3. A failure here also stops all the other GetConnection methods through
    ''' the shared flag.
    ''' </summary>
    Private Sub GetConnectionDB3()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3
            Try
                m_ConnectionDB3.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This is the same open-and-retry pattern for m_ConnectionDB4 and p_strOnlinePathDB4. Only the
    ''' message text identifies which connection failed, and only if this is the first failure.
    ''' </summary>
    Private Sub GetConnectionDB4()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4
            Try
                m_ConnectionDB4.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB5 and p_strOnlinePathDB5. A call on an already
    ''' open connection does nothing beyond the two state checks.
    ''' </summary>
    Private Sub GetConnectionDB5()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5
            Try
                m_ConnectionDB5.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB1H and p_strOnlinePathDB1H. It returns silently
    ''' if an earlier connection has already failed.
    ''' </summary>
    Private Sub GetConnectionDB1H()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()

        If m_ConnectionDB1H.State = ConnectionState.Closed Then
            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            Try
                m_ConnectionDB1H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB2H and p_strOnlinePathDB2H. The worst-case wait
    ''' is two pauses of p_shoTimer plus three failed Open calls.
    ''' </summary>
    Private Sub GetConnectionDB2H()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()

        If m_ConnectionDB2H.State = ConnectionState.Closed Then
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB3H and p_strOnlinePathDB3H, sharing both failure
    ''' flags with every other GetConnection method.
    ''' </summary>
    Private Sub GetConnectionDB3H()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()

        If m_ConnectionDB3H.State = ConnectionState.Closed Then
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB4H and p_strOnlinePathDB4H. A broken connection
    ''' is closed and reopened within one call.
    ''' </summary>
    Private Sub GetConnectionDB4H()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()

        If m_ConnectionDB4H.State = ConnectionState.Closed Then
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionDB5H and p_strOnlinePathDB5H. Exceptions from Open
    ''' are caught and never passed on.
    ''' </summary>
    Private Sub GetConnectionDB5H()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()

        If m_ConnectionDB5H.State = ConnectionState.Closed Then
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern for m_ConnectionH and p_strOnlinePathH, with the connection string
    ''' applied only when the connection is closed.
    ''' </summary>
    Private Sub GetConnectionH()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()

        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This is the same pattern for m_ConnectionW and p_strOnlinePathW, and the last of the
    ''' connection helpers sharing p_shoNoConnection and p_shoInternetDown.
    ''' </summary>
    Private Sub GetConnectionW()
        If p_shoNoConnection = 1 Then Return

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.ConnectionString = p_strOnlinePathW
            Try
                m_ConnectionW.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionW.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionW.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to W database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rewrites m_strSQL so that bare TRUE and FALSE after "=", "," or "&lt;&gt;" become quoted
    ''' strings. Each loop replaces one match per pass until FindOutsideQuotes reports none. The
    ''' loops end because each replacement puts a quote between the operator and the word, so the
    ''' same text no longer matches.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngPOS As Long

        ' When the entry for the current m_shoUseDatabase is 1, the SQL text is left unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Do
            ' A positive result is treated as the 1-based start of a match, and 0 as no match.
            ' Loop While relies on 0 converting to False.
            lngPOS = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' "= TRUE" is 6 characters, so the kept tail is Len minus lngPOS minus 5. For "a =
            ' TRUE" (length 8, match at 3): Left gives "a ", Right(0) gives "", and the result is
            ' "a = 'TRUE'".
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 5)
        Loop While lngPOS
        Do
            ' ", TRUE" is also 6 characters, so the offset stays 5. "x, TRUE, y" with the match at
            ' 2 keeps Right(10 - 2 - 5 = 3) = ", y" and becomes "x, 'TRUE', y".
            lngPOS = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 5)
        Loop While lngPOS

        Do
            lngPOS = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' "= FALSE" is 7 characters, so the offset grows to 6 to skip the whole match.
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 6)
        Loop While lngPOS
        Do
            lngPOS = FindOutsideQuotes(m_strSQL, ", FALSE")
            ' ", FALSE" is 7 characters, which again gives an offset of 6.
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 6)
        Loop While lngPOS

        Do
            lngPOS = FindOutsideQuotes(m_strSQL, "<> FALSE")
            ' "<> FALSE" is 8 characters, so the offset is 7. An earlier "= FALSE" pass cannot
            ' consume this text, because "<> FALSE" contains no "=".
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 7)
        Loop While lngPOS
        Do
            lngPOS = FindOutsideQuotes(m_strSQL, "<> TRUE")
            ' The offset is 6 for the 7-character "<> TRUE".
            If lngPOS > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPOS - 1) & "<> 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPOS - 6)
        Loop While lngPOS
    End Sub

End Class
