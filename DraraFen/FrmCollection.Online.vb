' Sends the statement held in m_strSQL to one of five OLE DB connections and either runs it as a
' non-query or loads its rows into one of several result tables, then keeps the sub-status combo
' boxes in step with the selected status radio button. Both database routines use the same setup:
' a caller may set m_shoUseDatabase (and, for reads, m_strWhichRead) first, then OnlineSQL is
' called, then the matching connection and command or adapter are used with up to three attempts.
' A pause of p_shoTimer * 2 milliseconds comes before each retry. After the third failure a
' critical message box shows the error and the SQL text. The selector fields are reset at the end,
' so each call must set them again.
Imports System.Data.OleDb
Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    '__________________________________________________________________________________
    '
    'Sets up variables for use in this form.
    '__________________________________________________________________________________
    '

    Private Sub WriteOnline()
        ' Zero means no database was picked for this call, so the form-wide default p_shoDataBase
        ' is used. A nonzero value set by the caller overrides the default for this one call only.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs after the database number is settled and before m_strSQL is read below,
        ' so anything it does to m_strSQL or the selector is seen by the command.
        OnlineSQL()
        ' Each case is the same three-attempt pattern on its own connection and command pair. Any
        ' change to the retry logic has to be made in all five cases to keep them alike.
        Select Case m_shoUseDatabase
            Case 1
                ' GetConnectionDB1 is called only when the connection is Closed or Broken. A
                ' connection in any other state, such as Open, is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                ' The command text is set once, before the first attempt, and the retries reuse
                ' it. If m_strSQL changed between attempts, the retries would still send the text
                ' captured here.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' m_lngReturn receives the count that ExecuteNonQuery returns, and the caller
                    ' can read it after this method ends.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds. With p_shoTimer = 500, each retry waits
                    ' 1000 ms, so two failures add about 2000 ms before the third attempt. The
                    ' wait blocks the form's UI thread.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The connection state is checked again after the pause because the failure
                    ' may have left it Closed or Broken. Calling GetConnectionDB1 here lets the
                    ' retry run against that connection.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                        Try
                            ' This is the third and last attempt. Only its exception reaches the
                            ' message box, so the errors from the first two attempts are dropped.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            ' The message joins the form name, m_strErrorLine, the VB error
                            ' number, the exception text, the stack trace, the source and the full
                            ' SQL text, so whoever reads the box can see which statement failed.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                            ' Exit Sub returns before the reset at the end of the method, so
                            ' m_shoUseDatabase keeps the number used for this call.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three attempts as case 1, but on connection and command 2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three attempts as case 1, but on connection and command 3.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three attempts as case 1, but on connection and command 4.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three attempts as case 1, but on connection and command 5.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' A database number outside 1 to 5 runs nothing and raises no error. m_lngReturn keeps
            ' whatever value it had before.
            Case Else
        End Select
        ' The reset to zero makes the next call fall back to p_shoDataBase unless the caller picks
        ' a database again.
        m_shoUseDatabase = 0
    End Sub

    Private Sub ReadOnline()
        ' m_strWhichRead names the target table. Both sides go through UCase, so the match ignores
        ' case: "accounts" or "ACCOUNTS" both pick m_recSelectAccounts. Any other value, including
        ' an empty string, falls to m_recSelect.
        Select Case UCase(m_strWhichRead)
            ' Each table is cleared before the fill because Fill adds rows to what a table already
            ' holds. Without the clear, rows from an earlier read would stay in front of the new
            ' ones.
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("Accounts")
                m_recSelectAccounts.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' The same default rule as WriteOnline applies here: zero means use p_shoDataBase.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        OnlineSQL()
        ' A new adapter is built for every read from the current m_strSQL and the chosen
        ' connection. For a number outside 1 to 5, no adapter is built, and m_daDataAdapterOnline
        ' still holds the one from the last read.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                ' The adapter only stores the SQL and the connection here. No rows are fetched
                ' until Fill runs below.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1) 'Data adapter holds the selected records from the SQL  
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2) 'Data adapter holds the selected records from the SQL  
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3) 'Data adapter holds the selected records from the SQL  
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4) 'Data adapter holds the selected records from the SQL  
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5) 'Data adapter holds the selected records from the SQL  
        End Select
        Try
            ' The key order here differs from the clearing Select above, but each key still maps
            ' to the same table, so the order has no effect.
            Select Case UCase(m_strWhichRead)
                Case UCase("A")
                    m_daDataAdapterOnline.Fill(m_recSelectA)
                Case UCase("_Other")
                    m_daDataAdapterOnline.Fill(m_recSelect_Other)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Case UCase("Accounts")
                    m_daDataAdapterOnline.Fill(m_recSelectAccounts)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' First failure: pause, reconnect the selected database if its state is Closed or
            ' Broken, then fill again. The reconnect Select must use the same m_shoUseDatabase as
            ' the adapter, and it does because that value is not reset until the end.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
            End Select
            ' Only the connection is refreshed. The adapter built above is reused, so the retry
            ' runs the same SQL.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("A")
                        ' The table is cleared again before the retry, because the failed Fill may
                        ' already have added some rows. Without the clear, those rows could be
                        ' doubled.
                        m_recSelectA.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectA)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect_Other)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case UCase("Accounts")
                        m_recSelectAccounts.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectAccounts)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second failure: the same pause and reconnect check happen once more before the
                ' final attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                End Select
                ' Third and last fill. Each branch clears the table first for the same reason as
                ' the second attempt.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectA)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect_Other)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect2)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case UCase("Accounts")
                            m_recSelectAccounts.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectAccounts)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After three failed fills the error is shown and the method carries on to the
                    ' resets below. The chosen table may then be empty or only partly filled, and
                    ' the caller gets no other sign of the failure.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical) 'We had an error so put error message in a message box.
                End Try
            End Try
        End Try
        ' Unlike WriteOnline, no path here returns early, so both selectors are reset even after
        ' an error.
        m_shoUseDatabase = 0
        ' The next read goes to m_recSelect unless the caller sets m_strWhichRead again.
        m_strWhichRead = ""
    End Sub
    '
    '__________________________________________________________________________________
    '
    '  change the status types available depending upon active status selected
    '
    '__________________________________________________________________________________
    '
    Private Sub RadioButtons_CheckedChanged(sender As Object, e As EventArgs) Handles rdoSolicitations.CheckedChanged, rdoJudgments.CheckedChanged, rdoCollections.CheckedChanged, rdoAllStatus.CheckedChanged
        ' One handler serves all four buttons, and CheckedChanged fires for both the button being
        ' unchecked and the one being checked. Each block acts only on a button whose Checked is
        ' True, so both calls of one switch end in the same state. With all statuses chosen, every
        ' sub-status box is disabled and emptied.
        If rdoAllStatus.Checked = True Then
            cboSubStatusC.Enabled = False
            cboSubStatusS.Enabled = False
            cboSubStatusJ.Enabled = False
            cboSubStatusC.Text = ""
            cboSubStatusS.Text = ""
            cboSubStatusJ.Text = ""
        End If
        ' Only the collections sub-status box stays enabled. Its text is kept while the other two
        ' are emptied, so an earlier collections choice survives when the user switches back.
        If rdoCollections.Checked = True Then
            cboSubStatusC.Enabled = True
            cboSubStatusS.Enabled = False
            cboSubStatusJ.Enabled = False
            cboSubStatusS.Text = ""
            cboSubStatusJ.Text = ""
        End If
        ' The judgments box is enabled and keeps its text, while the solicitations and collections
        ' boxes are disabled and emptied.
        If rdoJudgments.Checked = True Then
            cboSubStatusC.Enabled = False
            cboSubStatusS.Enabled = False
            cboSubStatusJ.Enabled = True
            cboSubStatusS.Text = ""
            cboSubStatusC.Text = ""
        End If
        ' The solicitations box is enabled and keeps its text, while the collections and judgments
        ' boxes are disabled and emptied.
        If rdoSolicitations.Checked = True Then
            cboSubStatusC.Enabled = False
            cboSubStatusS.Enabled = True
            cboSubStatusJ.Enabled = False
            cboSubStatusC.Text = ""
            cboSubStatusJ.Text = ""
        End If
    End Sub
End Class
