' Copies five p_shoUseLO values into the form's own array on load, and on close decides where the
' application goes next. The exit button sets m_shoWhereToGo to 1 before closing, so when
' p_shoCloseOut is 0 the close handler returns to FrmStatsMenu without touching the database.
' Otherwise, if p_shoCloseOut is 0, it clears WhichScreen in ToApps and writes the return state
' into FromApps, trying each statement up to three times over m_ConnectionW. Every path except the
' menu return ends by hiding this form and closing FrmStartUp.
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in this class attach to these labels with Handles.
    ''' </summary>
    Public WithEvents lblMonthCL63 As Label
    Public WithEvents lblMonthCL84 As Label
    Public WithEvents lblMonthCL83 As Label
    Public WithEvents lblMonthCL74 As Label
    Public WithEvents lblMonthCL82 As Label
    Public WithEvents lblMonthCL64 As Label
    Public WithEvents lblMonthCL81 As Label
    Public WithEvents lblLastYear8C As Label
    Public WithEvents lblMonthCL75 As Label
    Public WithEvents lblMonthCL65 As Label
    Public WithEvents lblMonthCL76 As Label
    Public WithEvents lblMonthCL66 As Label
    Public WithEvents lblMonthCL77 As Label
    Public WithEvents lblMonthCL67 As Label
    Public WithEvents lblMonthCL78 As Label
    Public WithEvents lblMonthCL68 As Label
    Public WithEvents lblMonthCL79 As Label
    Public WithEvents lblMonthCL69 As Label
    Public WithEvents lblMonthCL710 As Label
    Public WithEvents lblMonthCL610 As Label
    Public WithEvents lblMonthCL611 As Label
    Public WithEvents lblMonthCL612 As Label
    Public WithEvents lblMonthCL711 As Label
    Public WithEvents lblMonthCL712 As Label
    Public WithEvents lblLastYear6C As Label
    Public WithEvents lblMonthCL512 As Label
    Public WithEvents lblMonthCL511 As Label
    Public WithEvents lblMonthCL510 As Label
    Public WithEvents lblMonthCL59 As Label
    Public WithEvents lblMonthCL58 As Label
    Public WithEvents lblMonthCL57 As Label
    Public WithEvents lblMonthCL56 As Label
    Public WithEvents lblMonthCL55 As Label
    Public WithEvents lblMonthCL54 As Label
    Public WithEvents lblMonthCL53 As Label
    Public WithEvents lblMonthCL52 As Label
    Public WithEvents lblMonthCL51 As Label
    Public WithEvents lblLastYear5C As Label
    Public WithEvents lblMonthCL412 As Label
    Public WithEvents lblMonthCL411 As Label
    Public WithEvents lblMonthCL410 As Label
    Public WithEvents lblMonthCL49 As Label
    Public WithEvents lblMonthCL48 As Label
    Public WithEvents lblMonthCL47 As Label
    Public WithEvents lblMonthCL46 As Label
    Public WithEvents lblMonthCL45 As Label
    Public WithEvents lblMonthCL44 As Label
    Public WithEvents lblMonthCL43 As Label
    Public WithEvents lblMonthCL42 As Label
    Public WithEvents lblMonthCL41 As Label
    Public WithEvents lblLastYear4C As Label
    Public WithEvents lblMonthCL312 As Label
    Public WithEvents lblMonthCL311 As Label
    Public WithEvents lblMonthCL310 As Label
    Public WithEvents lblMonthCL39 As Label
    Public WithEvents lblMonthCL38 As Label
    Public WithEvents lblMonthCL37 As Label
    Public WithEvents lblMonthCL36 As Label
    Public WithEvents lblMonthCL35 As Label
    Public WithEvents lblMonthCL34 As Label
    Public WithEvents lblMonthCL33 As Label
    Public WithEvents lblMonthCL32 As Label
    Public WithEvents lblMonthCL31 As Label
    Public WithEvents lblLastYear3C As Label

    Private Sub FrmStats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution()
        ' DoEvents lets queued window messages, such as repaints after SetResolution, run before
        ' the rest of Load continues.
        System.Windows.Forms.Application.DoEvents()
        Dim i As Short
        ' Only indices 1 to 5 are copied, so both arrays must reach index 5 or this throws; any
        ' element 0 of m_shoUseLO is left unchanged.
        For i = 1 To 5
            m_shoUseLO(i) = p_shoUseLO(i)
        Next i

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
    End Sub

    Private Sub FrmStats_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Connections are closed first; the write steps below reopen m_ConnectionW through
        ' GetConnectionW only when its state reads Closed or Broken.
        CloseConnections()

        ' Set before either branch, so the menu return and the FromApps write both see the value
        ' stats.
        p_strFromScreen = "stats"
        ' Return path after cmdExit when no close-out is pending: the menu is shown and
        ' p_shoStatsReturn flags the return, no UPDATE runs and FrmStartUp stays open.
        If m_shoWhereToGo = 1 And p_shoCloseOut = 0 Then
            CloseConnections()
            p_shoStatsReturn = 1
            FrmStatsMenu.Show()
            Exit Sub
        End If

        If p_shoCloseOut = 0 Then
            Dim strCmd As String

            ' No WHERE clause, so every row of ToApps gets an empty WhichScreen.
            strCmd = "UPDATE ToApps SET WhichScreen = '';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_commandW.CommandText = strCmd
            ' Up to three attempts: each failure waits p_shoTimer * 2 milliseconds (p_shoTimer 250
            ' gives 500 ms), reopens the connection if needed and reruns the same text; only the
            ' third failure shows a message, and the method then goes on to the FromApps update.
            Try
                m_commandW.ExecuteNonQuery()
            Catch exW As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strCmd
                Try
                    m_commandW.ExecuteNonQuery()
                Catch exW1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strCmd
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch exW2 As Exception
                        MsgBox("MelvaNex failed to close correctly")
                    End Try
                End Try
            End Try

            strCmd = "UPDATE FromApps SET"
            ' Single quotes are doubled so the value stays inside its SQL literal, e.g. O'Neil
            ' becomes O''Neil.
            strCmd = strCmd & " pw_strFromScreen = '" & Replace(p_strFromScreen, "'", "''") & "'"
            strCmd = strCmd & ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'"
            strCmd = strCmd & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
            strCmd = strCmd & ", SendHome = '1'"
            ' This statement also has no WHERE clause, so it updates all FromApps rows.
            strCmd = strCmd & ", InStats = False"
            strCmd = strCmd & ", NeedPermissions = '0'"
            strCmd = strCmd & ";"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_commandW.CommandText = strCmd
            ' Same three-try pattern as the ToApps update; a final failure only shows a message,
            ' so the form still hides and FrmStartUp still closes.
            Try
                m_commandW.ExecuteNonQuery()
            Catch exW As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strCmd
                Try
                    m_commandW.ExecuteNonQuery()
                Catch exW1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strCmd
                    Try
                        m_commandW.ExecuteNonQuery()
                    Catch exW2 As Exception
                        MsgBox("MelvaNex failed to close correctly")
                    End Try
                End Try
            End Try
        End If
        Me.Hide()
        ' Reached when p_shoCloseOut is nonzero, which skips both UPDATEs, or after the writes
        ' finish.
        FrmStartUp.Close()
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' The flag makes FormClosed take the menu return branch, provided p_shoCloseOut is 0 at
        ' that moment.
        m_shoWhereToGo = 1
        Close()
    End Sub

End Class
