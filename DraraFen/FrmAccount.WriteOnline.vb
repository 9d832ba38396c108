' Runs one insert or update statement against one of five numbered database connections, trying it
' up to three times before reporting failure. WriteOnline first settles which database to use,
' falling back to the one the user last connected to, then calls OnlineSQL to fill m_strSQL. It
' reopens the matching connection if needed, loads the text into that connection's command and
' executes it, storing the result in m_lngReturn. Each of the five branches repeats the same
' reopen, execute, wait and retry pattern on its own connection and command pair.
Imports System.Data.OleDb

Partial Public Class FrmAccount
  Inherits System.Windows.Forms.Form


#Region "Declarations"

#End Region


#Region "Write Online SQL"

  ''' <summary>
  ''' Callers may set m_shoUseDatabase before calling to target a specific database. At the end it
  ''' is set to Nothing, which compares equal to 0, so the next call falls back to p_shoDataBase
  ''' unless it is set again.
  ''' </summary>
  Private Sub WriteOnline()

    'This routine is used to execute online SQL statements that insert and update. It has error checking and will 
    'check to see if the database connection is made and do prior to executing.

    'If no database has been assigned, use the one the user last connected to
    If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

    'The SQL Statement gets set here. The Online SQL module just sets the text for the variable m_strSQL.
    OnlineSQL()

    ' A value outside 1 to 5 matches no branch, so no statement runs and m_lngReturn keeps
    ' whatever value it had from an earlier call.
    Select Case m_shoUseDatabase

      Case 1
        ' Reopens only when the connection is Closed or Broken; any other state, such as Open, is
        ' used as it stands. GetConnectionDB1 is relied on to restore m_ConnectionDB1 so that
        ' m_commandDB1 can execute on it.
        If m_ConnectionDB1.State = System.Data.ConnectionState.Closed Or m_ConnectionDB1.State = System.Data.ConnectionState.Broken Then
          GetConnectionDB1()
        End If

        'Set the command to execute
        m_commandDB1.CommandText = m_strSQL

        'Execute the command to insert the record
        Try
          ' ExecuteNonQuery returns the number of rows the insert or update changed, and that
          ' count is what callers read from m_lngReturn afterwards.
          m_lngReturn = m_commandDB1.ExecuteNonQuery()
        Catch ex As Exception
          ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 the pause before the second
          ' attempt is 1000 ms. This gives a dropped link time to settle before the connection
          ' state is checked again.
          Threading.Thread.Sleep(p_shoTimer * 2)
          ' The state is checked again after the pause because the first failure may have left the
          ' connection Broken or Closed, and running the command again on it would fail the same
          ' way.
          If m_ConnectionDB1.State = System.Data.ConnectionState.Closed Or m_ConnectionDB1.State = System.Data.ConnectionState.Broken Then
            GetConnectionDB1()
          End If
          ' The retry reuses the command text already loaded, so OnlineSQL is not called again and
          ' every attempt sends the identical statement.
          Try
            m_lngReturn = m_commandDB1.ExecuteNonQuery()
          Catch exa As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionDB1.State = System.Data.ConnectionState.Closed Or m_ConnectionDB1.State = System.Data.ConnectionState.Broken Then
              GetConnectionDB1()
            End If
            ' Third and last attempt; counting the first two, a statement is tried at most three
            ' times, with two equal pauses between attempts.
            Try
              m_lngReturn = m_commandDB1.ExecuteNonQuery()
            Catch exb As Exception
              ' Shows the last exception's message, stack trace and source together with
              ' m_strErrorLine and the full SQL text, so the user can report exactly which
              ' statement failed.
              MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " _
                      & Trim(Str(Err.Number)) & "    " & exb.Message & "    " & exb.StackTrace & "    " & exb.Source & "    " & vbCrLf _
                      & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
              ' Leaving here skips the reset of m_shoUseDatabase at the end, so the database
              ' chosen for this call stays selected for the next one.
              Exit Sub
            End Try
          End Try
        End Try

      ' Same reopen, execute, wait and retry sequence as database 1, but using m_ConnectionDB2,
      ' m_commandDB2 and GetConnectionDB2.
      Case 2
        If m_ConnectionDB2.State = System.Data.ConnectionState.Closed Or m_ConnectionDB2.State = System.Data.ConnectionState.Broken Then
          GetConnectionDB2()
        End If

        'Set the command to execute
        m_commandDB2.CommandText = m_strSQL

        'Execute the command to insert the record
        Try
          m_lngReturn = m_commandDB2.ExecuteNonQuery()
        Catch ex As Exception
          Threading.Thread.Sleep(p_shoTimer * 2)
          If m_ConnectionDB2.State = System.Data.ConnectionState.Closed Or m_ConnectionDB2.State = System.Data.ConnectionState.Broken Then
            GetConnectionDB2()
          End If
          Try
            m_lngReturn = m_commandDB2.ExecuteNonQuery()
          Catch exa As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionDB2.State = System.Data.ConnectionState.Closed Or m_ConnectionDB2.State = System.Data.ConnectionState.Broken Then
              GetConnectionDB2()
            End If
            Try
              m_lngReturn = m_commandDB2.ExecuteNonQuery()
            Catch exb As Exception
              MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " _
                      & Trim(Str(Err.Number)) & "    " & exb.Message & "    " & exb.StackTrace & "    " & exb.Source & "    " & vbCrLf _
                      & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
              Exit Sub
            End Try
          End Try
        End Try

      ' Same sequence on the third connection and command pair; only the connection, command and
      ' reconnect routine differ between branches.
      Case 3
        If m_ConnectionDB3.State = System.Data.ConnectionState.Closed Or m_ConnectionDB3.State = System.Data.ConnectionState.Broken Then
          GetConnectionDB3()
        End If

        'Set the command to execute
        m_commandDB3.CommandText = m_strSQL

        'Execute the command to insert the record
        Try
          m_lngReturn = m_commandDB3.ExecuteNonQuery()
        Catch ex As Exception
          Threading.Thread.Sleep(p_shoTimer * 2)
          If m_ConnectionDB3.State = System.Data.ConnectionState.Closed Or m_ConnectionDB3.State = System.Data.ConnectionState.Broken Then
            GetConnectionDB3()
          End If
          Try
            m_lngReturn = m_commandDB3.ExecuteNonQuery()
          Catch exa As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionDB3.State = System.Data.ConnectionState.Closed Or m_ConnectionDB3.State = System.Data.ConnectionState.Broken Then
              GetConnectionDB3()
            End If
            Try
              m_lngReturn = m_commandDB3.ExecuteNonQuery()
            Catch exb As Exception
              MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " _
                      & Trim(Str(Err.Number)) & "    " & exb.Message & "    " & exb.StackTrace & "    " & exb.Source & "    " & vbCrLf _
                      & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
              Exit Sub
            End Try
          End Try
        End Try

      ' Same sequence on the fourth connection and command pair.
      Case 4
        If m_ConnectionDB4.State = System.Data.ConnectionState.Closed Or m_ConnectionDB4.State = System.Data.ConnectionState.Broken Then
          GetConnectionDB4()
        End If

        'Set the command to execute
        m_commandDB4.CommandText = m_strSQL

        'Execute the command to insert the record
        Try
          m_lngReturn = m_commandDB4.ExecuteNonQuery()
        Catch ex As Exception
          Threading.Thread.Sleep(p_shoTimer * 2)
          If m_ConnectionDB4.State = System.Data.ConnectionState.Closed Or m_ConnectionDB4.State = System.Data.ConnectionState.Broken Then
            GetConnectionDB4()
          End If
          Try
            m_lngReturn = m_commandDB4.ExecuteNonQuery()
          Catch exa As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionDB4.State = System.Data.ConnectionState.Closed Or m_ConnectionDB4.State = System.Data.ConnectionState.Broken Then
              GetConnectionDB4()
            End If
            Try
              m_lngReturn = m_commandDB4.ExecuteNonQuery()
            Catch exb As Exception
              MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " _
                      & Trim(Str(Err.Number)) & "    " & exb.Message & "    " & exb.StackTrace & "    " & exb.Source & "    " & vbCrLf _
                      & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
              Exit Sub
            End Try
          End Try
        End Try

      ' Same sequence on the fifth and last pair. Every branch writes into the shared m_lngReturn,
      ' so the value after the call reflects only the branch that ran.
      Case 5
        If m_ConnectionDB5.State = System.Data.ConnectionState.Closed Or m_ConnectionDB5.State = System.Data.ConnectionState.Broken Then
          GetConnectionDB5()
        End If

        'Set the command to execute
        m_commandDB5.CommandText = m_strSQL

        'Execute the command to insert the record
        Try
          m_lngReturn = m_commandDB5.ExecuteNonQuery()
        Catch ex As Exception
          Threading.Thread.Sleep(p_shoTimer * 2)
          If m_ConnectionDB5.State = System.Data.ConnectionState.Closed Or m_ConnectionDB5.State = System.Data.ConnectionState.Broken Then
            GetConnectionDB5()
          End If
          Try
            m_lngReturn = m_commandDB5.ExecuteNonQuery()
          Catch exa As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionDB5.State = System.Data.ConnectionState.Closed Or m_ConnectionDB5.State = System.Data.ConnectionState.Broken Then
              GetConnectionDB5()
            End If
            Try
              m_lngReturn = m_commandDB5.ExecuteNonQuery()
            Catch exb As Exception
              MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine _
                      & "     Run Time Error Number: " _
                      & Trim(Str(Err.Number)) & "    " & exb.Message & "    " & exb.StackTrace & "    " & exb.Source & "    " & vbCrLf _
                      & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
              Exit Sub
            End Try
          End Try
        End Try

    End Select

    'Reset variables
    m_shoUseDatabase = Nothing

  End Sub

#End Region


End Class
