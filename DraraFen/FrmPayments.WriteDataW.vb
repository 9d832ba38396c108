' Runs the SQL text held in m_strSQL on the write connection and generates time-based ID numbers.
' WriteDataW needs m_strSQL set beforehand and stores the affected-row count in m_lngReturn,
' making up to three attempts. If every attempt fails, m_lngReturn keeps its earlier value.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    Private Sub WriteDataW()
        ' Only a Closed or Broken connection is reopened; any other state is used as it stands.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch exR As Exception
            ' Waits twice p_shoTimer milliseconds before re-checking the connection and retrying.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch exR2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch exR3 As Exception
                    ' Third failure: shows the SQL text and stack trace, then gives up.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exR3.Message & "    " & exR3.StackTrace & "    " & exR3.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                    Return
                End Try
            End Try
        End Try
    End Sub

    Private Sub NewIDNumber()
        Dim strAddon As String = ""
        Dim lngC As Long
        ' The format yields 14 digits at one-second resolution, with the year first.
        Dim strAllTicks As String = Now.ToUniversalTime.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim strTickLetter As String
        Dim lngTickLength As Long = Len(strAllTicks)
        For lngC = 1 To lngTickLength
            strTickLetter = Mid(strAllTicks, CInt(lngC), 1)
            If strTickLetter <> " " And strTickLetter <> ":" And strTickLetter <> "/" Then
                strAddon = strAddon & strTickLetter
            End If
        Next
        ' The computer number is appended so that two machines in the same second produce
        ' different IDs.
        m_strNewIDNumber = strAddon & p_strComputerNumber
        ' Waiting over a second makes a following call on this thread land in a later second, so
        ' it gets a different ID.
        Threading.Thread.Sleep(1100)

    End Sub


End Class
