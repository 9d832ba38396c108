' Loads query results into one of three tables and lets the user cancel the form. ReadOnline reads
' two fields that its caller sets: m_strWhichRead picks the target table and m_shoUseDatabase
' picks one of five connections. It then runs the query in m_strSQL after calling OnlineSQL. A
' failed fill is retried twice, each time after a pause and a reconnect check, before a message
' box reports the error. Both selector fields are reset on exit, so each caller must set them
' again before the next call.
Imports System.Data.OleDb

Partial Public Class FrmFind
    Inherits Form

    Private Sub ReadOnline()

        ' The comparison ignores case, so "u" selects the same table as "U". Any other value,
        ' including an empty string, falls to m_recSelect. Clearing first leaves the table holding
        ' only this query's rows.
        If UCase(m_strWhichRead) = UCase("1") Then
            m_recSelect1.Clear()
        ElseIf UCase(m_strWhichRead) = UCase("U") Then
            m_recSelectU.Clear()
        Else
            m_recSelect.Clear()
        End If
        ' Zero means no database was chosen, so the default p_shoDataBase is used; with
        ' p_shoDataBase = 3, the third connection serves this read.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' OnlineSQL runs before the adapter is built because the adapter takes m_strSQL as it
        ' stands when constructed.
        OnlineSQL()

        ' Only a Closed or Broken connection is reopened; one in any other state is used as it is.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

        End Select

        ' There are three fill attempts in total, and a success at any level skips the remaining
        ' ones.
        Try
            If UCase(m_strWhichRead) = UCase("1") Then
                m_daDataAdapterOnline.Fill(m_recSelect1)
            ElseIf UCase(m_strWhichRead) = UCase("U") Then
                m_daDataAdapterOnline.Fill(m_recSelectU)
            Else
                m_daDataAdapterOnline.Fill(m_recSelect)
            End If
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so p_shoTimer = 500 pauses the calling thread for
            ' one second before the connection is checked again.
            Threading.Thread.Sleep(p_shoTimer * 2)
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
            Try
                If UCase(m_strWhichRead) = UCase("1") Then
                    ' Fill adds rows to what the table already holds, so the table is cleared
                    ' again to drop any rows a failed attempt left behind.
                    m_recSelect1.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                ElseIf UCase(m_strWhichRead) = UCase("U") Then
                    m_recSelectU.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Else
                    m_recSelect.Clear()
                    m_daDataAdapterOnline.Fill(m_recSelect)
                End If
            Catch excp As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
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
                Try
                    If UCase(m_strWhichRead) = UCase("1") Then
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    ElseIf UCase(m_strWhichRead) = UCase("U") Then
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                    End If
                Catch excep As Exception
                    ' This is reached only after the third failure. The exception is not rethrown,
                    ' so the routine still ends normally with the table as the last attempt left
                    ' it.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excep.Message & "    " & excep.StackTrace & "    " & excep.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
                End Try
            End Try
        End Try
        ' The reset runs whether or not the fill succeeded, so a stale selector never carries into
        ' the next read.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The cancel is recorded in m_shoCancel before Close, so the flag is already set when the
        ' form's closing runs.
        m_shoCancel = 1
        Close()
    End Sub
End Class
