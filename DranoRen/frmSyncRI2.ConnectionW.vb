' Two helpers for the sync form that share state through fields. GetConnectionW opens
' m_ConnectionW with up to three attempts, sleeping p_shoTimer between them. If every attempt
' fails it sets p_shoNoConnection to 1, so later calls return at once. OnlineSQL rewrites m_strSQL
' in place so that bare TRUE/FALSE comparisons become quoted text, unless the selected online
' database is flagged 1 in p_shoUseLocalOnline.
Imports System.Data.OleDb
Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form

    '--------------------
    Private Sub GetConnectionW()

        ' Nothing in this method clears this flag, so after one total failure every later call
        ' returns without trying.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' Closing a broken connection moves it to Closed, which lets the next block reset and
        ' reopen it.
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            ' The connection string can only be changed while the connection is closed.
            m_ConnectionW.ConnectionString = p_strOnlinePathW
            Try
                m_ConnectionW.Open()
            Catch ex As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionW.Open()
                Catch ex1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionW.Open()
                    Catch ex2 As Exception
                        ' The message box appears only while p_shoInternetDown is still 0, so
                        ' repeated failures warn once.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to W database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    '--------------------
    Private Sub OnlineSQL()

        Dim lngPos As Long
        '----------------
        'If online database is not SQL dont do this!
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If
        '----------------
        'Change any true/false queries to 'true'/'false' text.
        Do
            lngPos = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngPos > 0 Then
                ' Splices out the 6-character match. For "x = TRUE" (length 8) at position 3, Left
                ' gives "x " and Right takes 8-3-5=0 characters, giving "x = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngPos - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPos - 5)
            End If
        Loop While lngPos <> 0

        Do
            lngPos = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngPos > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngPos - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPos - 5)
            End If
        Loop While lngPos <> 0

        Do
            lngPos = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngPos > 0 Then
                ' Subtracts 6 because "= FALSE" is 7 characters.
                m_strSQL = Strings.Left(m_strSQL, lngPos - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPos - 6)
            End If
        Loop While lngPos <> 0

        Do
            lngPos = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngPos > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngPos - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPos - 6)
            End If
        Loop While lngPos <> 0

        Do
            lngPos = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngPos > 0 Then
                ' Subtracts 7 because "<> FALSE" is 8 characters.
                m_strSQL = Strings.Left(m_strSQL, lngPos - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngPos - 7)
            End If
        Loop While lngPos <> 0
        '----------------

    End Sub
    '--------------------
End Class
