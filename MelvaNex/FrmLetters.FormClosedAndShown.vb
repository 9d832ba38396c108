' Handles the letters form's close and its first display. On close, a zero close-out flag returns
' the user to the preferences form after closing connections. Any other value writes shutdown
' state into the ToApps and FromApps tables through the shared write command and then closes the
' startup form. Each table write is tried up to three times, reopening the write connection when
' it is closed or broken and pausing between attempts, with a message only after the third
' failure. On first display the form is maximized before its show-time work runs.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Math
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdAdd As Button
    Public WithEvents lstMrpt As System.Windows.Forms.ListBox
    Friend WithEvents chkNone As CheckBox
    Friend WithEvents chkAccount As CheckBox
    Friend WithEvents chkOtherAddress As CheckBox
    Friend WithEvents chkCourtSheriff As CheckBox
    Public WithEvents txtLetterPath As TextBox
    Public WithEvents lblLetterPath As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents cmdNamePath As Button
    Public WithEvents txtLetterName As TextBox
    Public WithEvents cmdDelete As Button
    Public WithEvents cmdNew As Button
    Public WithEvents lstNameList As ListBox
    Public WithEvents cmdLetterSave As Button
    Friend WithEvents Label247 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Panel67 As Panel
    Friend WithEvents chkDebtor As CheckBox
    Friend WithEvents chkCreditor As CheckBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents LinkLabel4 As LinkLabel
    Public WithEvents lblPreferencesMainHeader As Label
    Friend WithEvents cmdCancel As Button
    Public WithEvents cmdSave As Button
    Public WithEvents Label2 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label1 As Label
    Public WithEvents Label3 As Label
    Public WithEvents Label7 As Label
    Public WithEvents Label6 As Label
    Public WithEvents Label5 As Label
    Public WithEvents Label9 As Label
    Public WithEvents Label10 As Label
    Public WithEvents Label11 As Label
    Public WithEvents txtLetterRI As TextBox

    ''' <summary>
    ''' p_strFromScreen is set before branching, so the FromApps update below records "letters" as
    ''' the screen being left.
    ''' </summary>
    Private Sub FrmLetters_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Dim strSQL As String
        p_strFromScreen = "letters"
        'Variables to store in FromApps: pw_strFromScreen, pw_shoNeedAccountCount, pw_strLastList
        If p_shoCloseOut = 0 Then
            CloseConnections()
            p_shoPreferencesReturn = 1
            FrmPreferences.Show()
        Else
            ' update ToApps
            If p_shoCloseOut <> 0 Then
                ' There is no WHERE clause, so WhichScreen is cleared in every ToApps row.
                strSQL = "UPDATE ToApps SET WhichScreen = '';"
                ' The shared write command runs on m_ConnectionW, so GetConnectionW is called
                ' before each attempt whenever that connection is closed or broken.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_commandW.CommandText = strSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 each retry waits
                    ' 1000 ms, and the two retries add at most 2 seconds before the message.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_commandW.CommandText = strSQL
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_commandW.CommandText = strSQL
                        Try
                            m_commandW.ExecuteNonQuery()
                        Catch ex11 As Exception
                            ' After the third failure only a message is shown, and execution still
                            ' goes on to the FromApps update.
                            MsgBox("MelvaNex failed to close correctly")
                        End Try
                    End Try
                End Try


                ' update FromApps
                strSQL = "UPDATE FromApps SET"
                ' This builds one UPDATE with no WHERE clause, so every FromApps row receives
                ' these values.
                strSQL = strSQL & " pw_strFromScreen = '" & p_strFromScreen & "'"
                ' Trim$ removes any padding from the converted number, so 3 is stored as the
                ' quoted string '3'.
                strSQL = strSQL & ", pw_shoNeedAccountCount = '" & Trim$(CStr(p_shoNeedAccountCount)) & "'"
                ' Single quotes in the last list are doubled, so a value such as ab'c becomes
                ' ab''c and stays inside its SQL literal.
                strSQL = strSQL & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
                strSQL = strSQL & ", SendHome = '1'"
                strSQL = strSQL & ", InStats = False"
                strSQL = strSQL & ", NeedPermissions = '0'"
                strSQL = strSQL & ";"
                ' The FromApps write uses the same three-attempt pattern as the ToApps write and
                ' reuses strSQL.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_commandW.CommandText = strSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_commandW.CommandText = strSQL
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_commandW.CommandText = strSQL
                        Try
                            m_commandW.ExecuteNonQuery()
                        Catch ex11 As Exception
                            MsgBox("MelvaNex failed to close correctly")
                        End Try
                    End Try
                End Try
            End If
            ' This form is hidden before FrmStartUp.Close runs, and that close happens whether or
            ' not the writes succeeded.
            Me.Hide()
            FrmStartUp.Close()
        End If
    End Sub


    Private Sub FrmLetters_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The form is maximized first, and Application.DoEvents handles pending window messages
        ' such as the resize, before DoOnShow runs.
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        DoOnShow()
    End Sub

End Class
