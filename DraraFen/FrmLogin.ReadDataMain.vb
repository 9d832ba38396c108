' Loads query results into form-level tables and toggles a list control. ReadDataW and
' ReadDataMain share one protocol. The caller sets m_strSQL to the query and m_strWhichRead to a
' key that names the target table. For example, "CO" selects m_recSelectCo, and anything unmatched
' selects m_recSelect. Each method clears that target, reconnects if needed, and fills the target
' through a new OleDbDataAdapter, making up to three attempts. ReadDataW uses m_ConnectionW and
' ReadDataMain uses m_Connection, and both blank m_strWhichRead when done, so the key must be set
' again before every call.
Option Strict Off
Option Explicit On
Imports System.Data
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows LstMain while ChkMaster is ticked and hides it when unticked; BringToFront runs in
    ''' both cases, so once visible the list sits above any overlapping controls.
    ''' </summary>
    Private Sub ChkMaster_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkMaster.CheckedChanged

        LstMain.BringToFront()
        If ChkMaster.Checked = True Then
            LstMain.Visible = True
        Else
            LstMain.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Runs m_strSQL against m_ConnectionW into the target named by m_strWhichRead. Keys match
    ''' regardless of case because both sides pass through UCase, so "co" and "CO" both pick
    ''' m_recSelectCo. An empty or unknown key falls to Case Else and fills m_recSelect, and so does
    ''' "6", which this method does not list.
    ''' </summary>
    Private Sub ReadDataW()

        ' The target is cleared first because Fill adds rows to whatever it already holds; without
        ' this, a second read with the same key would stack new rows under the old ones.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("N")
                m_recSelectN.Clear()
            Case UCase("4")
                m_recSelect4.Clear()
            Case UCase("5")
                m_recSelect5.Clear()
            Case UCase("CO")
                m_recSelectCo.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("WO")
                m_recSelectWO.Clear()
            Case UCase("SyncCount")
                m_recSelectSyncCount.Clear()
            Case Else
                m_recSelect.Clear()

        End Select

        ' Reconnect only when the connection is closed or broken; in any other state the
        ' connection is used as it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' A fresh adapter is built on each call from the current m_strSQL, so the query text must
        ' be in place before the call; both retries below reuse this same adapter.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)

        ' First attempt. If it throws, the catch waits, rechecks the connection and tries again,
        ' and the nesting gives three attempts in total before the user is told.
        Try
            ' This key list must stay in step with the clearing block above, or a key would clear
            ' one target and fill another.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("N")
                    m_daDataAdapterW.Fill(m_recSelectN)
                Case UCase("4")
                    m_daDataAdapterW.Fill(m_recSelect4)
                Case UCase("5")
                    m_daDataAdapterW.Fill(m_recSelect5)
                Case UCase("CO")
                    m_daDataAdapterW.Fill(m_recSelectCo)
                Case UCase("R")
                    m_daDataAdapterW.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case UCase("WO")
                    m_daDataAdapterW.Fill(m_recSelectWO)
                Case UCase("SyncCount")
                    m_daDataAdapterW.Fill(m_recSelectSyncCount)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 the calling thread pauses
            ' 1000 ms before retrying; if this runs on the form's UI thread, the form cannot
            ' respond during that pause.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            Try
                ' Second attempt. The target is cleared again because the failed Fill may have
                ' added some rows before it threw.
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("N")
                        m_recSelectN.Clear()
                        m_daDataAdapterW.Fill(m_recSelectN)
                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapterW.Fill(m_recSelect4)
                    Case UCase("5")
                        m_recSelect5.Clear()
                        m_daDataAdapterW.Fill(m_recSelect5)
                    Case UCase("CO")
                        m_recSelectCo.Clear()
                        m_daDataAdapterW.Fill(m_recSelectCo)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterW.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case UCase("WO")
                        m_recSelectWO.Clear()
                        m_daDataAdapterW.Fill(m_recSelectWO)
                    Case UCase("SyncCount")
                        m_recSelectSyncCount.Clear()
                        m_daDataAdapterW.Fill(m_recSelectSyncCount)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' Same pause and connection check before the third and last attempt. The pauses
                ' add up to twice p_shoTimer * 2, for example 2000 ms when p_shoTimer is 500, plus
                ' the time spent in the failed fills.
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("N")
                            m_recSelectN.Clear()
                            m_daDataAdapterW.Fill(m_recSelectN)
                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapterW.Fill(m_recSelect4)
                        Case UCase("5")
                            m_recSelect5.Clear()
                            m_daDataAdapterW.Fill(m_recSelect5)
                        Case UCase("CO")
                            m_recSelectCo.Clear()
                            m_daDataAdapterW.Fill(m_recSelectCo)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterW.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case UCase("WO")
                            m_recSelectWO.Clear()
                            m_daDataAdapterW.Fill(m_recSelectWO)
                        Case UCase("SyncCount")
                            m_recSelectSyncCount.Clear()
                            m_daDataAdapterW.Fill(m_recSelectSyncCount)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After the third failure the error is only reported, not rethrown. The box
                    ' shows the exception details, m_strErrorLine and the query text, then
                    ' execution continues with the target empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try

            End Try
        End Try

        ' The key is reset on every path, including after the error box. A later call that does
        ' not set m_strWhichRead therefore fills m_recSelect rather than the previous target.
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Same read-and-retry routine as ReadDataW, but it runs on m_Connection through
    ''' m_daDataAdapterMain and reconnects with GetConnection. It also accepts key "6" for
    ''' m_recSelect6, which ReadDataW would send to m_recSelect instead.
    ''' </summary>
    Private Sub ReadDataMain()

        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("N")
                m_recSelectN.Clear()
            Case UCase("4")
                m_recSelect4.Clear()
            Case UCase("5")
                m_recSelect5.Clear()
            ' Key "6" exists only in this method. All three Select blocks below list it too, and
            ' any new key has to be added to all four blocks here.
            Case UCase("6")
                m_recSelect6.Clear()
            Case UCase("CO")
                m_recSelectCo.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("WO")
                m_recSelectWO.Clear()
            Case UCase("SyncCount")
                m_recSelectSyncCount.Clear()
            Case Else
                m_recSelect.Clear()

        End Select

        ' Same closed-or-broken test as the W path, applied to the main connection.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        ' The adapter is bound to the m_Connection object as it is at this moment, and the retries
        ' below reuse this adapter rather than building a new one.
        m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_Connection)

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterMain.Fill(m_recSelect1)
                Case UCase("N")
                    m_daDataAdapterMain.Fill(m_recSelectN)
                Case UCase("4")
                    m_daDataAdapterMain.Fill(m_recSelect4)
                Case UCase("5")
                    m_daDataAdapterMain.Fill(m_recSelect5)
                Case UCase("6")
                    m_daDataAdapterMain.Fill(m_recSelect6)
                Case UCase("CO")
                    m_daDataAdapterMain.Fill(m_recSelectCo)
                Case UCase("R")
                    m_daDataAdapterMain.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapterMain.Fill(m_recSelectW)
                Case UCase("WO")
                    m_daDataAdapterMain.Fill(m_recSelectWO)
                Case UCase("SyncCount")
                    m_daDataAdapterMain.Fill(m_recSelectSyncCount)
                Case Else
                    m_daDataAdapterMain.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' First retry, after a pause of p_shoTimer * 2 milliseconds and a fresh check of
            ' m_Connection.
            Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' Each retry clears its target before filling, so rows left by a failed attempt are
            ' not mixed with the new result.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterMain.Fill(m_recSelect1)
                    Case UCase("N")
                        m_recSelectN.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectN)
                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapterMain.Fill(m_recSelect4)
                    Case UCase("5")
                        m_recSelect5.Clear()
                        m_daDataAdapterMain.Fill(m_recSelect5)
                    Case UCase("6")
                        m_recSelect6.Clear()
                        m_daDataAdapterMain.Fill(m_recSelect6)
                    Case UCase("CO")
                        m_recSelectCo.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectCo)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectW)
                    Case UCase("WO")
                        m_recSelectWO.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectWO)
                    Case UCase("SyncCount")
                        m_recSelectSyncCount.Clear()
                        m_daDataAdapterMain.Fill(m_recSelectSyncCount)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterMain.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' The third and final attempt follows the same pause and reconnect check.
                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterMain.Fill(m_recSelect1)
                        Case UCase("N")
                            m_recSelectN.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectN)
                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapterMain.Fill(m_recSelect4)
                        Case UCase("5")
                            m_recSelect5.Clear()
                            m_daDataAdapterMain.Fill(m_recSelect5)
                        Case UCase("6")
                            m_recSelect6.Clear()
                            m_daDataAdapterMain.Fill(m_recSelect6)
                        Case UCase("CO")
                            m_recSelectCo.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectCo)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectW)
                        Case UCase("WO")
                            m_recSelectWO.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectWO)
                        Case UCase("SyncCount")
                            m_recSelectSyncCount.Clear()
                            m_daDataAdapterMain.Fill(m_recSelectSyncCount)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterMain.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' The final failure is shown to the user and swallowed, so the caller gets no
                    ' exception. If it needs to know the read failed, it has to inspect the
                    ' target, for example its row count.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try

            End Try
        End Try

        ' As in ReadDataW, the key is blanked whether the read succeeded or not.
        m_strWhichRead = ""

    End Sub
End Class
