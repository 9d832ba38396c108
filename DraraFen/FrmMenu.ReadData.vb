' Routes list-selection clicks into Populate_Other, copies shared status strings onto labels on a
' timer, and runs SQL through OLE DB. ReadData chooses a result target from the key in
' m_strWhichRead and a connection from m_shoUseDatabase. It then fills the target with m_strSQL,
' retrying twice after a pause and a reconnect. WriteMain runs m_strSQL as a non-query on the
' local connection with the same three-attempt pattern. Callers set m_strSQL, and for reads
' m_strWhichRead and optionally m_shoUseDatabase, before calling; ReadData resets both selectors
' when it finishes.
Imports System.Math
Imports System.Threading
Imports System.Data.OleDb
Imports IWshRuntimeLibrary


Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

#Region "Control Events"

   
#End Region

#Region "Subroutines for movement."

   
#End Region

#Region "Subroutines for misc code."

   
#End Region

#Region "ToolStrip Buttons."


#End Region

#Region "ToolStrip Menu."


#End Region

#Region "StatusStrip Events."

   
#End Region

#Region "SubForms."

   
#End Region

#Region "Control Events"


    ''' <summary>
    ''' Shared by the three status combo boxes: the selected text becomes p_strLastList, which is
    ''' the list key Populate_Other works from. Empty text exits early, so Populate_Other is never
    ''' run with a blank key, for example while a box is being cleared. The text is read late-bound
    ''' because sender is typed as Object.
    ''' </summary>
    Private Sub CboSubStatusC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSubStatusC.SelectedIndexChanged, CboSubStatusS.SelectedIndexChanged, CboSubStatusJ.SelectedIndexChanged
        If sender.text = "" Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = sender.text
        Populate_Other()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each list button sets a fixed key in p_strLastList and then calls Populate_Other, with the
    ''' wait cursor shown only for the duration of that call.
    ''' </summary>
    Private Sub CmdCollections_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCollections.Click
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "Collection"
        Populate_Other()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern as the collections button, using the judgment key.
    ''' </summary>
    Private Sub CmdJudgments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdJudgments.Click
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "Judgment"
        Populate_Other()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern, using the solicitation key.
    ''' </summary>
    Private Sub CmdSolicitations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSolicitations.Click
        Cursor.Current = Cursors.WaitCursor
        p_strLastList = "Solicitation"
        Populate_Other()
        Cursor.Current = Cursors.Default
    End Sub

   

#End Region

#Region "Subroutines for movement."

    
#End Region

#Region "Subroutines for misc code."

    
#End Region

#Region "ToolStrip Buttons."

   
#End Region

#Region "ToolStrip Menu."

#End Region

#Region "StatusStrip Events."

    
#End Region

#Region "SubForms."

   
#End Region

#Region "Procedures."

    
    ''' <summary>
    ''' Only sets the m_shoClose flag; the timer is not stopped here, so the flag is set again on
    ''' every tick while the timer runs.
    ''' </summary>
    Private Sub TimerToFrom_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerToFrom.Tick
        m_shoClose = 1
    End Sub

   

    ''' <summary>
    ''' Labels change only when this timer fires, so they can lag p_strlblRecord and p_strlblSyncUp
    ''' by up to one interval.
    ''' </summary>
    Private Sub TimerSync_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerSync.Tick
        lblRecord.Text = p_strlblRecord
        lblSyncUp.Text = p_strlblSyncUp
    End Sub

    ''' <summary>
    ''' Fills one of several result targets with the rows from m_strSQL. The target and connection
    ''' are chosen from form fields rather than parameters, so those fields must be set immediately
    ''' before the call.
    ''' </summary>
    Private Sub ReadData()

        ' Both sides are upper-cased, so the key match ignores case: "u1" and "U1" choose the same
        ' target. An empty or unknown key falls through to m_recSelect. Clearing first makes the
        ' fill replace the rows instead of appending to the previous result.
        Select Case UCase(m_strWhichRead)
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("2") : m_recSelect2.Clear()
            Case UCase("3") : m_recSelect3.Clear()
            Case UCase("A") : m_recSelectA.Clear()
            Case UCase("U") : m_recSelectU.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("_Other") : m_recSelect_Other.Clear()
            Case UCase("U1") : m_recSelectU1.Clear()
            Case UCase("Users") : m_recSelectUsers.Clear()
            Case UCase("main") : m_recSelectMain.Clear()
            Case Else : m_recSelect.Clear()
        End Select

        ' Zero means no database was chosen for this call, so the default p_shoDataBase is used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by database number. A value of 1 sends the read to the single
        ' local m_Connection; any other value takes the numbered-connection path.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is reopened only when it is Closed or Broken; all other states are
            ' left alone.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' A new adapter is built on every call, so it always carries the current m_strSQL.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs only on the non-local path, and it runs before the adapter is
            ' created.
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' Uses the same key switch as the clear above, so the rows go into the target that was
        ' just emptied.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1") : m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2") : m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("3") : m_daDataAdapter.Fill(m_recSelect3)
                Case UCase("A") : m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("W") : m_daDataAdapter.Fill(m_recSelectW)
                Case UCase("_Other") : m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("U") : m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("U1") : m_daDataAdapter.Fill(m_recSelectU1)
                Case UCase("Users") : m_daDataAdapter.Fill(m_recSelectUsers)
                Case UCase("main") : m_daDataAdapter.Fill(m_recSelectMain)
                Case Else : m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Sleep takes milliseconds, so the pause is twice p_shoTimer; for example, 500 gives
            ' one second. The pause blocks the calling thread, and the connection is then reopened
            ' if it dropped.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select
            End If
            ' The second attempt clears the target again because the failed fill may already have
            ' added some rows.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapter.Fill(m_recSelect3)
                    Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapter.Fill(m_recSelectW)
                    Case UCase("_Other") : m_recSelect_Other.Clear() : m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("U1") : m_recSelectU1.Clear() : m_daDataAdapter.Fill(m_recSelectU1)
                    Case UCase("Users") : m_recSelectUsers.Clear() : m_daDataAdapter.Fill(m_recSelectUsers)
                    Case UCase("main") : m_recSelectMain.Clear() : m_daDataAdapter.Fill(m_recSelectMain)
                    Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' Same pause and reconnect as before, ahead of the third and final attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    End Select
                End If
                ' Last attempt; its failure is reported to the user and is not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("3") : m_recSelect3.Clear() : m_daDataAdapter.Fill(m_recSelect3)
                        Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapter.Fill(m_recSelectW)
                        Case UCase("_Other") : m_recSelect_Other.Clear() : m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("U1") : m_recSelectU1.Clear() : m_daDataAdapter.Fill(m_recSelectU1)
                        Case UCase("Users") : m_recSelectUsers.Clear() : m_daDataAdapter.Fill(m_recSelectUsers)
                        Case UCase("main") : m_recSelectMain.Clear() : m_daDataAdapter.Fill(m_recSelectMain)
                        Case Else : m_recSelect.Clear() : m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' The message shows the exception details and the SQL text. Execution then
                    ' continues normally, so the caller receives an empty or partly filled target
                    ' and no error.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors are reset on success and after a reported failure alike. Nothing for a
        ' numeric field is zero, so the next call falls back to p_shoDataBase unless a database is
        ' set again.
        m_shoUseDatabase = Nothing
        m_strWhichRead = ""

    End Sub


    ''' <summary>
    ''' Executes m_strSQL as a non-query. It always uses the local m_Connection, whatever
    ''' m_shoUseDatabase holds, and reuses m_command with only its CommandText replaced.
    ''' </summary>
    Private Sub WriteMain()

        ' Reopens the connection only when it is Closed or Broken, before the first attempt.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        m_command.CommandText = m_strSQL

        Try
            ' m_lngReturn holds the count of affected rows from ExecuteNonQuery. If all three
            ' attempts fail, it is set to zero.
            m_lngReturn = m_command.ExecuteNonQuery()
        Catch ex As Exception
            ' Pauses twice p_shoTimer milliseconds, reconnects if needed, then tries the same
            ' command again.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Try
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex1 As Exception
                ' Second failure: the same pause and reconnect come before the final attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex2 As Exception
                    m_lngReturn = 0
                    ' The message shows the exception details and the SQL text, then the method
                    ' returns normally; callers can tell the failure only from m_lngReturn being
                    ' zero.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try

            End Try

        End Try

    End Sub

#End Region

End Class
