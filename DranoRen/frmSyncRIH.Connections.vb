' Opens and keeps open the form's seven database connections, and rewrites boolean literals in
' m_strSQL before a query goes online. Each GetConnection method leaves an open or busy connection
' alone and closes a broken one. It then tries Open up to three times, pausing p_shoTimer
' milliseconds between tries. The methods share two flags: p_shoNoConnection, which once 1 makes
' every one of them return at once, and p_shoInternetDown, which limits the message box to the
' first failure. OnlineSQL edits m_strSQL in place and does nothing when
' p_shoUseLocalOnline(m_shoUseDatabase) is 1.
Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    Private Sub GetConnectionDB1H()

        ' A failure on any of the seven connections sets this shared flag, so after one failure no
        ' connection is attempted again while it stays 1.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()
        ' Any other state, such as Open or Connecting, skips the block, so repeated calls reuse
        ' the live connection.
        If m_ConnectionDB1H.State = ConnectionState.Closed Then
            ' The connection string is reassigned on every reopen while the connection is closed,
            ' so a changed p_strOnlinePathDB1H takes effect at the next open.
            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            Try
                m_ConnectionDB1H.Open()
            Catch ex1 As Exception
                ' With p_shoTimer at 500, a connection that never opens blocks the calling thread
                ' for about one second plus the time each of the three Open calls takes to fail.
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch ex As Exception
                        ' These methods only ever set p_shoInternetDown, so while it stays 1 later
                        ' failures on any connection show no message.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        ' No exception leaves this method; the failure is signalled only through
                        ' p_shoNoConnection, and the connection stays closed.
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionDB2H()

        ' Same three-try sequence for m_ConnectionDB2H; a failure here also stops DB1H and the
        ' others through the shared flag.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()
        If m_ConnectionDB2H.State = ConnectionState.Closed Then
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionDB3H()

        ' Same sequence for m_ConnectionDB3H with p_strOnlinePathDB3H.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()
        If m_ConnectionDB3H.State = ConnectionState.Closed Then
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionDB4H()

        ' Same sequence for m_ConnectionDB4H with p_strOnlinePathDB4H.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()
        If m_ConnectionDB4H.State = ConnectionState.Closed Then
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionDB5H()

        ' Same sequence for m_ConnectionDB5H with p_strOnlinePathDB5H.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()
        If m_ConnectionDB5H.State = ConnectionState.Closed Then
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionH()

        ' Same sequence for m_ConnectionH; its failure message calls this database LocalH.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()
        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to LocalH database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub GetConnectionW()

        ' Same sequence for m_ConnectionW with p_strOnlinePathW.
        If p_shoNoConnection = 1 Then Exit Sub
        'Keep connection open
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.ConnectionString = p_strOnlinePathW
            Try
                m_ConnectionW.Open()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionW.Open()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionW.Open()
                    Catch ex As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to W database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

    Private Sub OnlineSQL()

        ' When p_shoUseLocalOnline is 1 for the current m_shoUseDatabase index the SQL is left as
        ' written; otherwise TRUE and FALSE outside quotes become the quoted strings 'TRUE' and
        ' 'FALSE'.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        ' The code treats FindOutsideQuotes as returning a 1-based position, with 0 meaning no
        ' match remains.
        Dim lngTempPos As Long
        'Replace predicate in select statement "___ = TRUE" 
        Do
            ' Each pass rewrites the first match; the replacement "= 'TRUE'" no longer contains "=
            ' TRUE", so each pass removes one match and the loop ends when none remain.
            lngTempPos = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngTempPos > 0 Then
                ' Right keeps the text after the six-character needle. Example: "A = TRUE" has
                ' length 8 and the match at 3, so Left gives "A ", Right takes 8 - 3 - 5 = 0
                ' characters, and the result is "A = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngTempPos - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngTempPos - 5)
            End If
        Loop While lngTempPos <> 0
        'Replace selected value in select statement ", TRUE" 
        Do
            ' Handles TRUE as a listed value, so "SELECT ID, TRUE FROM T" becomes "SELECT ID,
            ' 'TRUE' FROM T".
            lngTempPos = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngTempPos > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngTempPos - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngTempPos - 5)
            End If
        Loop While lngTempPos <> 0
        'Replace predicate in select statement "___ = FALSE" 
        Do
            lngTempPos = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngTempPos > 0 Then
                ' The needle here is seven characters, hence minus 6: "X = FALSE AND Y" (length
                ' 15, match at 3) keeps "X ", takes 15 - 3 - 6 = 6 trailing characters " AND Y",
                ' and gives "X = 'FALSE' AND Y".
                m_strSQL = Strings.Left(m_strSQL, lngTempPos - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngTempPos - 6)
            End If
        Loop While lngTempPos <> 0
        'Replace selected value in select statement ", FALSE" 
        Do
            lngTempPos = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngTempPos > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngTempPos - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngTempPos - 6)
            End If
        Loop While lngTempPos <> 0
        'Replace predicate in select statement "___ <> FALSE" 
        Do
            ' "<> FALSE" contains "> FALSE" rather than "= FALSE", so the earlier loop leaves it
            ' and this loop needs its own eight-character needle.
            lngTempPos = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngTempPos > 0 Then
                ' Minus 7 drops the eight-character needle: "F <> FALSE" (length 10, match at 3)
                ' becomes "F " & "<> 'FALSE'" with 10 - 3 - 7 = 0 trailing characters.
                m_strSQL = Strings.Left(m_strSQL, lngTempPos - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngTempPos - 7)
            End If
        Loop While lngTempPos <> 0

    End Sub

End Class
