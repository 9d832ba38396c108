' Drives the stats menu form's load, show and close events, using shared global state. Load copies
' per-database flags, fills lstDB with the databases whose stats flag is set, and closes the form
' when there are none. Shown either reuses the current database, asks the user to pick one on
' Panel1, or takes the only entry, before it calls DoOnShow. On close, m_shoWhereToGo and
' p_shoCloseOut decide between opening FrmStats and the exit path, which writes status rows to
' ToApps and FromApps.
Imports System.Data.OleDb
Partial Public Class FrmStatsMenu
    Inherits System.Windows.Forms.Form

    Public WithEvents lblCurPendingJudgments As System.Windows.Forms.Label
    Public WithEvents lblCurSolicitations As System.Windows.Forms.Label
    Public WithEvents lblCurJudgments As System.Windows.Forms.Label
    Public WithEvents lblCurClosed As System.Windows.Forms.Label
    Public WithEvents lblCurPendingBK As System.Windows.Forms.Label
    Public WithEvents lblCurCollections As System.Windows.Forms.Label
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdGrossIncome As System.Windows.Forms.Button
    Public WithEvents lblJudgmentAvg1 As System.Windows.Forms.Label
    Public WithEvents lblJudgmentNo1 As System.Windows.Forms.Label
    Public WithEvents lblAvgContractsOut As System.Windows.Forms.Label
    Public WithEvents lblAvgSatisfied As System.Windows.Forms.Label
    Public WithEvents lblTotalContractsOut As System.Windows.Forms.Label
    Public WithEvents lblTotalSatisfied As System.Windows.Forms.Label
    Public WithEvents lblCurContractsOut As System.Windows.Forms.Label
    Public WithEvents lblCurSatisfied As System.Windows.Forms.Label

    Private Sub FrmStatsMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetResolution()

        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        ' Only slots 1 to 5 of the global p_shoUseLO array are copied into the form's own array;
        ' slot 0 is left as it is.
        For intCount As Short = 1 To 5
            m_shoUseLO(intCount) = p_shoUseLO(intCount)
        Next intCount

        lstDB.Items.Clear()
        For I As Short = 1 To 5
            ' A database is listed only when it has a non-blank online ID and its stats flag is
            ' exactly 1.
            If p_strOnlineID(I) > "" And p_shoStatsGen(I) = 1 Then
                ' The 200 spaces push the slot number out of view in the list, while Shown can
                ' still read it back from the last character.
                lstDB.Items.Add(p_strOnlineName(I) & Space(200) & Trim(CStr(I)))
            End If
        Next

        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            ' Setting this to 0 makes FormClosed take the exit path rather than opening FrmStats.
            m_shoWhereToGo = 0
            Me.Close()
        End If
    End Sub

    Private Sub FrmStatsMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim strSQLW As String

        p_strFromScreen = "statsmenu"
        ' Only a move to FrmStats with no close-out pending keeps the app running on that form;
        ' any other case falls through to the exit path below.
        If m_shoWhereToGo = 1 And p_shoCloseOut = 0 Then
            CloseConnections()

            FrmStats.Show()
        Else
            Me.Hide()
            Me.WindowState = Not Me.ShowInTaskbar

            If p_shoCloseOut = 0 Then
                ' Each UPDATE below is tried up to three times, sleeping p_shoTimer * 2
                ' milliseconds before each retry and reconnecting if the connection is closed or
                ' broken; after the third failure a message is shown and the form is hidden again.
                strSQLW = "UPDATE ToApps SET WhichScreen = '';"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_commandW.CommandText = strSQLW
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep((p_shoTimer * 2))
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_commandW.CommandText = strSQLW
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_commandW.CommandText = strSQLW
                        Try
                            m_commandW.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("MelvaNex failed to close correctly.")
                            Me.Hide()
                        End Try
                    End Try
                End Try

                strSQLW = "UPDATE FromApps SET"
                ' Doubling apostrophes keeps a quote inside the value from ending the SQL string
                ' literal early.
                strSQLW = strSQLW & " pw_strFromScreen = '" & Replace(p_strFromScreen, "'", "''") & "'"
                strSQLW = strSQLW & ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'"
                strSQLW = strSQLW & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
                strSQLW = strSQLW & ", SendHome = '1'"
                strSQLW = strSQLW & ", InStats = False"
                strSQLW = strSQLW & ", NeedPermissions = '0'"
                strSQLW = strSQLW & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_commandW.CommandText = strSQLW
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep((p_shoTimer * 2))
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_commandW.CommandText = strSQLW
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep((p_shoTimer * 2))
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                        m_commandW.CommandText = strSQLW
                        Try
                            m_commandW.ExecuteNonQuery()
                        Catch ex3 As Exception
                            MsgBox("MelvaNex failed to close correctly.")
                            Me.Hide()
                        End Try
                    End Try
                End Try
            End If
            CloseConnections()
            FrmStartUp.Close()
        End If
    End Sub

    Private Sub FrmStatsMenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        System.Windows.Forms.Application.DoEvents()
        ' A return from the stats screen keeps the current p_shoDataBase; clearing the flag makes
        ' the next plain show ask for a database again.
        If p_shoStatsReturn = 1 Then
            p_shoStatsReturn = 0
        Else
            ' With more than one database, DoOnShow is put off while Panel1 lets the user pick
            ' one.
            If lstDB.Items.Count > 1 Then
                Panel1.BringToFront()
                Panel1.Visible = True
                Exit Sub
            End If

            ' Reads the slot number from the last character of the single entry, for example
            ' "Main" + 200 spaces + "3" gives Right = "3" and Val = 3. One character is enough
            ' because the slots only run from 1 to 5.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(CStr(lstDB.Items(0)), 1))
        End If
        DoOnShow()
    End Sub
End Class
