' Handles the login form's closing and its Cancel and OK buttons. When the form closes with
' p_shoHasInternet4 at zero, the program ends at once. Otherwise, unless m_shoSkipShutDown is set,
' it saves the DisableLocal checkbox to the Path table. Then it either shows FrmShutDown (when
' m_shoWhereToGo is 1) or clears SyncIDTable, and ends the program.
Imports System.Data.OleDb

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    Private Sub FrmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If p_shoHasInternet4 = 0 Then
            End
        End If
        If m_shoSkipShutDown = 0 Then
            Dim strSQL As String
            ' With m_shoWhereToGo at 0, which Cancel sets, the user is marked logged out in each
            ' of the five database slots.
            If m_shoWhereToGo = 0 Then
                Dim n As Long = 0
                For n = 1 To 5
                    ' p_shoDataBase follows n so the lookups below read the same slot as the
                    ' check.
                    p_shoDataBase = n
                    m_shoUseDatabase = n
                    If p_strOnlineID(n) > "" And p_strUserID(n) > "" Then
                        strSQL = "UPDATE Users SET LoggedIn = 'No'"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        ' Single quotes are doubled so names containing apostrophes stay inside
                        ' the SQL literals.
                        strSQL = strSQL & " WHERE UserName = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        m_shoUseDatabase = n
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteOnline()
                    End If
                    m_shoUseDatabase = 0
                Next
            End If

            ' The Boolean is concatenated as the text True or False.
            strSQL = "UPDATE Path SET DisableLocal = " & ChkDisableLocal.Checked & ";"
            If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then
                GetConnection3()
            End If
            m_command3.CommandText = strSQL
            m_command3.ExecuteNonQuery()
            CloseConnections()
            If m_shoWhereToGo = 1 Then
                CloseConnections()
                FrmShutDown.Show()
                Return
            End If

            strSQL = "UPDATE SyncIDTable SET SyncID = '', ReLog = False;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteDataW()
        End If

        End
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

        m_shoWhereToGo = 0
        Me.Close()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        m_shoRedo = 0

        CmdOKClicked()
        ' CmdOKClicked repeats at most once, and only when its first run set m_shoRedo to 1.
        If m_shoRedo = 1 Then
            CmdOKClicked()
        End If
    End Sub
End Class
