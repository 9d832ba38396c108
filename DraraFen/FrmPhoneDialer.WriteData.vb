' Runs the form's SQL text through one of several OleDb connections, picked by m_shoUseDatabase,
' which falls back to p_shoDataBase when it is 0. ReadDataH fills one of four data tables from
' m_strSQL, and WriteData and WriteDataW execute m_strSQL as a non-query. All three follow the
' same pattern: open the connection if it is closed or broken, make the call, and on failure
' sleep, reopen and try again, for three attempts in all before a critical message box is shown.
' Callers set m_strSQL, and for ReadDataH also m_strWhichRead, before the call, and ReadDataH
' resets both selectors when it finishes.
Imports System.Data.OleDb
Partial Public Class FrmPhoneDialer
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Each command is created with empty text against its matching connection field, and WriteData
   ''' sets CommandText just before it runs, so one command object per connection is reused for
   ''' every write.
   ''' </summary>
   Private m_command As New OleDbCommand("", m_Connection)
   Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
   Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
   Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
   Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
   Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
   ''' <summary>
   ''' Used only by WriteDataW, which ignores the database selector and always writes through
   ''' m_ConnectionW.
   ''' </summary>
   Private m_commandW As New OleDbCommand("", m_ConnectionW)
   ''' <summary>
   ''' Holds the rows-affected count from the last ExecuteNonQuery that succeeded; a write that
   ''' fails all three times leaves the previous count in place.
   ''' </summary>
   Private m_lngReturn As Long

   ''' <summary>
   ''' Fills the table named by m_strWhichRead with the rows returned by m_strSQL, building a new
   ''' adapter on the connection chosen by m_shoUseDatabase and m_shoUseLO.
   ''' </summary>
   Private Sub ReadDataH()
      ' A selector of 0 means the caller did not choose a database, so the form-wide default
      ' p_shoDataBase is used for this call only.
      If m_shoUseDatabase = 0 Then
         m_shoUseDatabase = p_shoDataBase
      End If
      ' The target table is emptied first because Fill adds rows to what is already there, so a
      ' repeated read would otherwise stack results; both sides are upper-cased, so "accounts"
      ' also selects m_recSelectAccounts and any other text, including "", goes to m_recSelect.
      Select Case UCase(m_strWhichRead)
         Case UCase("1")
            m_recSelect1.Clear()
         Case UCase("2")
            m_recSelect2.Clear()
         Case UCase("Accounts")
            m_recSelectAccounts.Clear()
         Case Else
            m_recSelect.Clear()
      End Select

      ' When the m_shoUseLO entry for the chosen database is 1, the read goes through
      ' m_ConnectionH and OnlineSQL is not called; any other value takes the numbered connection
      ' path.
      If m_shoUseLO(CInt(m_shoUseDatabase)) = 1 Then
         If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            GetConnectionH()
         End If
         m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
      Else
         ' OnlineSQL runs before the adapter is built from m_strSQL, so anything it changes in the
         ' shared form state is already in place when the adapter takes the SQL text.
         OnlineSQL()
         ' Only selector values 1 to 5 are matched; any other value makes no new adapter in this
         ' block.
         Select Case m_shoUseDatabase
            Case 1
               If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                  GetConnectionHDB1()
               End If
               m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB1)
            Case 2
               If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                  GetConnectionHDB2()
               End If
               m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB2)
            Case 3
               If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                  GetConnectionHDB3()
               End If
               m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB3)
            Case 4
               If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                  GetConnectionHDB4()
               End If
               m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB4)
            Case 5
               If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                  GetConnectionHDB5()
               End If
               m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionHDB5)
         End Select
      End If

      ' First of up to three fill attempts; the same adapter and target-table choice are used for
      ' every attempt.
      Try
         Select Case UCase(m_strWhichRead)
            Case UCase("1")
               m_daDataAdapter.Fill(m_recSelect1)
            Case UCase("2")
               m_daDataAdapter.Fill(m_recSelect2)
            Case UCase("Accounts")
               m_daDataAdapter.Fill(m_recSelectAccounts)
            Case Else
               m_daDataAdapter.Fill(m_recSelect)
         End Select

      Catch excError As Exception
         ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 each retry waits 1000 ms;
         ' two failures cost two such waits before the final attempt.
         Threading.Thread.Sleep(p_shoTimer * 2)

         ' The same connection-selection rules as above decide which connection to reopen, but the
         ' adapter built earlier is reused rather than rebuilt.
         If m_shoUseLO(CInt(m_shoUseDatabase)) = 1 Then
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
               GetConnectionH()
            End If
         Else
            Select Case m_shoUseDatabase
               Case 1
                  If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                     GetConnectionHDB1()
                  End If
               Case 2
                  If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                     GetConnectionHDB2()
                  End If
               Case 3
                  If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                     GetConnectionHDB3()
                  End If
               Case 4
                  If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                     GetConnectionHDB4()
                  End If
               Case 5
                  If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                     GetConnectionHDB5()
                  End If
            End Select
         End If

         ' Second attempt; the table is cleared again so rows loaded by a failed Fill are not
         ' doubled when the fill repeats.
         Try
            Select Case UCase(m_strWhichRead)
               Case UCase("1")
                  m_recSelect1.Clear()
                  m_daDataAdapter.Fill(m_recSelect1)
               Case UCase("2")
                  m_recSelect2.Clear()
                  m_daDataAdapter.Fill(m_recSelect2)
               Case UCase("Accounts")
                  m_recSelectAccounts.Clear()
                  m_daDataAdapter.Fill(m_recSelectAccounts)
               Case Else
                  m_recSelect.Clear()
                  m_daDataAdapter.Fill(m_recSelect)
            End Select

         Catch excError1 As Exception
            ' Waits the same interval again before the third and last attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)

            ' Reopens the chosen connection once more if it is still closed or broken.
            If m_shoUseLO(CInt(m_shoUseDatabase)) = 1 Then
               If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                  GetConnectionH()
               End If
            Else
               Select Case m_shoUseDatabase
                  Case 1
                     If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                        GetConnectionHDB1()
                     End If
                  Case 2
                     If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                        GetConnectionHDB2()
                     End If
                  Case 3
                     If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                        GetConnectionHDB3()
                     End If
                  Case 4
                     If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                        GetConnectionHDB4()
                     End If
                  Case 5
                     If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                        GetConnectionHDB5()
                     End If
               End Select
            End If

            ' Final attempt; if it fails, the error is only shown to the user and the method goes
            ' on to reset its selectors.
            Try
               Select Case UCase(m_strWhichRead)
                  Case UCase("1")
                     m_recSelect1.Clear()
                     m_daDataAdapter.Fill(m_recSelect1)
                  Case UCase("2")
                     m_recSelect2.Clear()
                     m_daDataAdapter.Fill(m_recSelect2)
                  Case UCase("Accounts")
                     m_recSelectAccounts.Clear()
                     m_daDataAdapter.Fill(m_recSelectAccounts)
                  Case Else
                     m_recSelect.Clear()
                     m_daDataAdapter.Fill(m_recSelect)
               End Select

            Catch excErrorX As Exception
               ' The message joins the form name, m_strErrorLine, Err.Number, the exception's
               ' message, stack trace and source, and the SQL that failed, so the failing
               ' statement can be read from the dialog.
               MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                      "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                      "Please contact support at support@helpdesk.example. " & _
                      "Send error message and what you were doing at the time of the error. " & _
                      "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
            End Try

         End Try
      End Try

      ' Both selectors are reset on every exit path of this method, so the next caller gets
      ' p_shoDataBase and m_recSelect unless it sets them again.
      m_shoUseDatabase = 0
      m_strWhichRead = ""

   End Sub

   ''' <summary>
   ''' Runs m_strSQL as a non-query on the connection chosen by m_shoUseDatabase and m_shoUseLO,
   ''' retrying twice with a pause and reconnect before showing a critical message.
   ''' </summary>
   Private Sub WriteData()
      ' As in ReadDataH, a selector of 0 takes the default database for this call.
      If m_shoUseDatabase = 0 Then
         m_shoUseDatabase = p_shoDataBase
      End If

      ' An m_shoUseLO entry of 1 sends the write through m_Connection and m_command without
      ' calling OnlineSQL.
      If m_shoUseLO(CInt(m_shoUseDatabase)) = 1 Then
         If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
         End If

         ' CommandText is set once before the attempts, so all three retries send the same SQL.
         m_command.CommandText = m_strSQL
         Try
            m_lngReturn = m_command.ExecuteNonQuery()  ' Write the updated record

         Catch excError As Exception
            ' Pauses p_shoTimer * 2 milliseconds before reconnecting and trying again.
            Threading.Thread.Sleep(p_shoTimer * 2)

            ' Only a closed or broken connection is reopened; an open connection is reused as it
            ' is for the retry.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
               GetConnection()
            End If
            Try
               m_lngReturn = m_command.ExecuteNonQuery()  ' Write the updated record

            Catch excError1 As Exception
               ' Second failure: waits again before the last attempt.
               Threading.Thread.Sleep(p_shoTimer * 2)

               If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                  GetConnection()
               End If
               Try
                  m_lngReturn = m_command.ExecuteNonQuery()  ' Write the updated record

               Catch excErrorX As Exception
                  ' Shown only after all three attempts have failed, with the same details as the
                  ' read error message.
                  MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                         "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                         "Please contact support at support@helpdesk.example. " & _
                         "Send error message and what you were doing at the time of the error. " & _
                         "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                  ' Returning here skips the reset at the end of the method, so m_shoUseDatabase
                  ' keeps the value used for this call and m_lngReturn keeps its previous count.
                  Exit Sub
               End Try
            End Try
         End Try

      Else
         ' OnlineSQL runs before the numbered command takes m_strSQL, matching the order used in
         ' ReadDataH.
         OnlineSQL()
         ' Each numbered selector value pairs a connection with its own command; a value outside 1
         ' to 5 matches no case, so nothing is executed and m_lngReturn is unchanged.
         Select Case m_shoUseDatabase
            Case 1
               If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                  GetConnectionDB1()
               End If

               ' The command text is taken from m_strSQL after OnlineSQL has run.
               m_commandDB1.CommandText = m_strSQL
               Try
                  m_lngReturn = m_commandDB1.ExecuteNonQuery()  ' Write the updated record

               Catch excError As Exception
                  ' Same pause, reconnect and retry sequence as the other branches, applied to the
                  ' first numbered connection.
                  Threading.Thread.Sleep(p_shoTimer * 2)

                  If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                     GetConnectionDB1()
                  End If
                  Try
                     m_lngReturn = m_commandDB1.ExecuteNonQuery()  ' Write the updated record

                  Catch excError1 As Exception
                     Threading.Thread.Sleep(p_shoTimer * 2)

                     If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                     End If
                     Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()  ' Write the updated record

                     Catch excErrorX As Exception
                        ' After the third failure on this connection the user sees the error and
                        ' the method returns without resetting the selector.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                               "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                               "Please contact support at support@helpdesk.example. " & _
                               "Send error message and what you were doing at the time of the error. " & _
                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                     End Try
                  End Try
               End Try

            ' Second numbered connection, using m_commandDB2 with the same three-attempt pattern.
            Case 2
               If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                  GetConnectionDB2()
               End If

               ' The command text is taken from m_strSQL after OnlineSQL has run.
               m_commandDB2.CommandText = m_strSQL
               Try
                  m_lngReturn = m_commandDB2.ExecuteNonQuery()  ' Write the updated record

               Catch excError As Exception
                  Threading.Thread.Sleep(p_shoTimer * 2)

                  If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                     GetConnectionDB2()
                  End If
                  Try
                     m_lngReturn = m_commandDB2.ExecuteNonQuery()  ' Write the updated record

                  Catch excError1 As Exception
                     Threading.Thread.Sleep(p_shoTimer * 2)

                     If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                     End If
                     Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()  ' Write the updated record

                     Catch excErrorX As Exception
                        ' Third failure on this connection shows the error and returns early.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                               "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                               "Please contact support at support@helpdesk.example. " & _
                               "Send error message and what you were doing at the time of the error. " & _
                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                     End Try
                  End Try
               End Try

            ' Third numbered connection, using m_commandDB3 with the same three-attempt pattern.
            Case 3
               If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                  GetConnectionDB3()
               End If

               ' The command text is taken from m_strSQL after OnlineSQL has run.
               m_commandDB3.CommandText = m_strSQL
               Try
                  m_lngReturn = m_commandDB3.ExecuteNonQuery()  ' Write the updated record

               Catch excError As Exception
                  Threading.Thread.Sleep(p_shoTimer * 2)

                  If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                     GetConnectionDB3()
                  End If
                  Try
                     m_lngReturn = m_commandDB3.ExecuteNonQuery()  ' Write the updated record

                  Catch excError1 As Exception
                     Threading.Thread.Sleep(p_shoTimer * 2)

                     If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                     End If
                     Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()  ' Write the updated record

                     Catch excErrorX As Exception
                        ' Third failure on this connection shows the error and returns early.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                               "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                               "Please contact support at support@helpdesk.example. " & _
                               "Send error message and what you were doing at the time of the error. " & _
                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                     End Try
                  End Try
               End Try

            ' Fourth numbered connection, using m_commandDB4 with the same three-attempt pattern.
            Case 4
               If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                  GetConnectionDB4()
               End If

               ' The command text is taken from m_strSQL after OnlineSQL has run.
               m_commandDB4.CommandText = m_strSQL
               Try
                  m_lngReturn = m_commandDB4.ExecuteNonQuery()  ' Write the updated record

               Catch excError As Exception
                  Threading.Thread.Sleep(p_shoTimer * 2)

                  If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                     GetConnectionDB4()
                  End If
                  Try
                     m_lngReturn = m_commandDB4.ExecuteNonQuery()  ' Write the updated record

                  Catch excError1 As Exception
                     Threading.Thread.Sleep(p_shoTimer * 2)

                     If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                     End If
                     Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()  ' Write the updated record

                     Catch excErrorX As Exception
                        ' Third failure on this connection shows the error and returns early.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                               "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                               "Please contact support at support@helpdesk.example. " & _
                               "Send error message and what you were doing at the time of the error. " & _
                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                     End Try
                  End Try
               End Try

            ' Fifth numbered connection, using m_commandDB5 with the same three-attempt pattern.
            Case 5
               If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                  GetConnectionDB5()
               End If

               ' The command text is taken from m_strSQL after OnlineSQL has run.
               m_commandDB5.CommandText = m_strSQL
               Try
                  m_lngReturn = m_commandDB5.ExecuteNonQuery()  ' Write the updated record

               Catch excError As Exception
                  Threading.Thread.Sleep(p_shoTimer * 2)

                  If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                     GetConnectionDB5()
                  End If
                  Try
                     m_lngReturn = m_commandDB5.ExecuteNonQuery()  ' Write the updated record

                  Catch excError1 As Exception
                     Threading.Thread.Sleep(p_shoTimer * 2)

                     If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                     End If
                     Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()  ' Write the updated record

                     Catch excErrorX As Exception
                        ' Third failure on this connection shows the error and returns early.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                               "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                               "Please contact support at support@helpdesk.example. " & _
                               "Send error message and what you were doing at the time of the error. " & _
                               "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                     End Try
                  End Try
               End Try
         End Select
      End If

      ' Reached only when no attempt ended in the final error message, or when the selector
      ' matched no case; it restores the default choice for the next call.
      m_shoUseDatabase = 0

   End Sub

   ''' <summary>
   ''' Writes m_strSQL through m_ConnectionW alone, ignoring m_shoUseDatabase and m_shoUseLO,
   ''' without calling OnlineSQL and without resetting any selector.
   ''' </summary>
   Private Sub WriteDataW()

      ' The connection is opened on demand before the command runs.
      If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
         GetConnectionW()
      End If

      ' CommandText is set once, so all three attempts run the same SQL.
      m_commandW.CommandText = m_strSQL
      Try
         m_lngReturn = m_commandW.ExecuteNonQuery()  ' Write the updated record

      Catch excError As Exception
         ' Waits p_shoTimer * 2 milliseconds before reconnecting and retrying, the same interval
         ' the other methods use.
         Threading.Thread.Sleep(p_shoTimer * 2)

         If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
         End If
         Try
            m_lngReturn = m_commandW.ExecuteNonQuery()  ' Write the updated record

         Catch excError1 As Exception
            ' Second failure: waits again before the last attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
               GetConnectionW()
            End If
            Try
               m_lngReturn = m_commandW.ExecuteNonQuery()  ' Write the updated record

            Catch excErrorX As Exception
               ' Shown after the third failed attempt, with the same details as the other error
               ' messages.
               MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                      "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excErrorX.Message & "    " & excErrorX.StackTrace & "    " & excErrorX.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       " & _
                      "Please contact support at support@helpdesk.example. " & _
                      "Send error message and what you were doing at the time of the error. " & _
                      "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
               ' Returning here leaves m_lngReturn at the count from the last write that
               ' succeeded.
               Exit Sub
            End Try
         End Try
      End Try

   End Sub

End Class
