' Opens the form's shared database connections and rewrites boolean literals in SQL text for the
' online database. Each GetConnection method leaves an already open connection alone, closes a
' Broken one, and otherwise sets the connection string from its shared path and tries to open up
' to three times, pausing p_shoTimer milliseconds between tries. All of them share two flags.
' p_shoInternetDown makes the failure message appear only once. p_shoNoConnection, once set to 1
' by any third failure, makes every GetConnection method here return at its first line. OnlineSQL
' edits m_strSQL in place and does nothing when the p_shoUseLocalOnline entry chosen by
' m_shoUseDatabase is 1.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRI
    Inherits Form

    'Database Objects

#Region "Database Connection Functions"

    ''' <summary>
    ''' Opens m_Connection from p_strOnlinePath. It reports failure only through the shared flags
    ''' and a message box, never by throwing, so after calling it a caller has to check the
    ''' connection state or p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnection()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        ' Closing a Broken connection first puts it in the Closed state, so the next check goes on
        ' to reopen it.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        ' Only a Closed connection is reopened, so repeated calls on an open connection do no
        ' work. The connection string can only be assigned while the connection is closed.
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.ConnectionString = p_strOnlinePath

            Try
                m_Connection.Open()

            Catch ex As Exception
                ' The second try comes after one p_shoTimer pause and the third after another, so
                ' a total failure blocks the calling thread for about twice p_shoTimer plus the
                ' time of the three failed opens.
                Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()

                    Catch ex2 As Exception
                        ' The message is shown only while p_shoInternetDown is still 0. After one
                        ' failure on any of these connections, later failures stay silent.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to Main database!", MsgBoxStyle.Critical)
                        End If
                        ' Setting this flag makes all seven GetConnection methods in this file
                        ' return at once while it stays 1, even for connections that never failed.
                        ' The connection that failed is left not open.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionDB1 and p_strOnlinePathDB1. Because the
    ''' flags are shared, a failure here also stops later attempts on the main connection.
    ''' </summary>
    Private Sub GetConnectionDB1()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1

            Try
                m_ConnectionDB1.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB1 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionDB2 and p_strOnlinePathDB2, with the same
    ''' shared flags.
    ''' </summary>
    Private Sub GetConnectionDB2()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2

            Try
                m_ConnectionDB2.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionDB3 and p_strOnlinePathDB3, with the same
    ''' shared flags.
    ''' </summary>
    Private Sub GetConnectionDB3()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3

            Try
                m_ConnectionDB3.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionDB4 and p_strOnlinePathDB4, with the same
    ''' shared flags.
    ''' </summary>
    Private Sub GetConnectionDB4()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4

            Try
                m_ConnectionDB4.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionDB5 and p_strOnlinePathDB5, with the same
    ''' shared flags.
    ''' </summary>
    Private Sub GetConnectionDB5()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5

            Try
                m_ConnectionDB5.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-try pattern for m_ConnectionW and p_strOnlinePathW, with the same shared
    ''' flags.
    ''' </summary>
    Private Sub GetConnectionW()
        'Global Connection - Online

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.ConnectionString = p_strOnlinePathW

            Try
                m_ConnectionW.Open()

            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionW.Open()

                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionW.Open()

                    Catch ex2 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRI - Unable to connect to W database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Quotes the bare TRUE and FALSE literals that follow "= ", ", " or "&lt;&gt; " in m_strSQL.
    ''' The loops run in a fixed order, and each one ends only when its pattern no longer appears.
    ''' </summary>
    Private Sub OnlineSQL()
        ' When the entry for the current database is 1, the statement is left exactly as written.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Dim lngSpace As Long

        'Fix SQL sentence
        Do
            ' A positive result is used as the 1-based start of the match, and 0 ends the loop.
            lngSpace = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngSpace > 0& Then
                ' Keeps the text before the match, inserts the quoted form, then keeps Len -
                ' position - 5 characters, which is everything after the 6-character pattern. For
                ' "x = TRUE" (length 8) the match is at 3: Left 2 gives "x ", and Right(8 - 3 - 5
                ' = 0) adds nothing, so the result is "x = 'TRUE'". The new text no longer
                ' contains "= TRUE", so the loop always finishes.
                m_strSQL = Strings.Left(m_strSQL, CInt(lngSpace - 1&)) & "= 'TRUE'" & Strings.Right(m_strSQL, CInt(Len(m_strSQL) - lngSpace - 5&))
            End If
        Loop Until lngSpace = 0&
        Do
            lngSpace = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngSpace > 0& Then
                ' ", TRUE" is also 6 characters long, so the same -5 keeps everything after the
                ' match. For example, "(1, TRUE)" becomes "(1, 'TRUE')".
                m_strSQL = Strings.Left(m_strSQL, CInt(lngSpace - 1&)) & ", 'TRUE'" & Strings.Right(m_strSQL, CInt(Len(m_strSQL) - lngSpace - 5&))
            End If
        Loop Until lngSpace = 0&
        Do
            lngSpace = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngSpace > 0& Then
                ' "= FALSE" is 7 characters long, so -6 keeps the tail. For "a = FALSE" (length 9,
                ' match at 3), Right(9 - 3 - 6 = 0) is empty, giving "a = 'FALSE'".
                m_strSQL = Strings.Left(m_strSQL, CInt(lngSpace - 1&)) & "= 'FALSE'" & Strings.Right(m_strSQL, CInt(Len(m_strSQL) - lngSpace - 6&))
            End If
        Loop Until lngSpace = 0&
        Do
            lngSpace = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngSpace > 0& Then
                ' ", FALSE" is 7 characters long like the previous pattern, so the same -6
                ' applies.
                m_strSQL = Strings.Left(m_strSQL, CInt(lngSpace - 1&)) & ", 'FALSE'" & Strings.Right(m_strSQL, CInt(Len(m_strSQL) - lngSpace - 6&))
            End If
        Loop Until lngSpace = 0&
        Do
            lngSpace = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngSpace > 0& Then
                ' "<> FALSE" is 8 characters long, hence -7. This pattern needs its own loop
                ' because the "= FALSE" search does not match it, as the character before FALSE
                ' there is ">".
                m_strSQL = Strings.Left(m_strSQL, CInt(lngSpace - 1&)) & "<> 'FALSE'" & Strings.Right(m_strSQL, CInt(Len(m_strSQL) - lngSpace - 7&))
            End If
        Loop Until lngSpace = 0&

    End Sub


#End Region


End Class
