' Runs the SQL text in m_strSQL as a non-query on the form's write connection and stores the
' affected-row count in m_lngReturn, retrying up to twice after failures before reporting the
' error.
Partial Class FrmStats
    Inherits System.Windows.Forms.Form

    Private Sub WriteDataW()
        ' Reconnects only when the state is Closed or Broken; any other state reuses the
        ' connection as it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            ' When p_shoCloseOut is 1, the first failure ends the call silently and leaves
            ' m_lngReturn unchanged.
            If p_shoCloseOut = 1 Then Exit Sub
            ' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 waits one second before each
            ' retry.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' After the third failed attempt, the error details and the SQL text are
                    ' shown, and m_lngReturn keeps its earlier value.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                    Return
                End Try
            End Try
        End Try
    End Sub

End Class
