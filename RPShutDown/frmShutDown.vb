' When shown, the form hands off through Timer1 to DoOnShow. DoOnShow opens frmCompactDB, reads
' the previous shutdown duration from the Path table and runs ShutDownCounter. ShutDownCounter
' pumps messages while timerShutDown counts seconds and raises p_shoStartCompact after 13 ticks.
' It stops once p_shoCompactDone is 1 and writes the elapsed seconds back to MyTimerCounter. Error
' flags are shown as labels, and the form closes three seconds later.
Imports System.Data.OleDb

Public Class frmShutDown
    ''' <summary>
    ''' Built when the form is constructed; the read, the update and GetConnection3 share it, and
    ''' FormClosed closes it.
    ''' </summary>
    Dim m_Connection3 As New OleDbConnection(p_strConnectionString & p_strPathPath)
    Dim m_command3 As New OleDbCommand("", m_Connection3)
    Dim m_daDataAdapter As OleDbDataAdapter
    Dim m_recSelect1 As New DataTable
    Dim m_shoCounter As Short



    ''' <summary>
    ''' Enabling Timer1 lets the Shown handler return first; Timer1 disables itself on its first
    ''' tick, so DoOnShow runs once.
    ''' </summary>
    Private Sub frmShutDown_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer1.Enabled = True
    End Sub

    Private Sub DoOnShow()

        frmCompactDB.Show()

        Dim strSelect1 As String
        Dim strCounterTime As String

        strSelect1 = "SELECT MyTimerCounter FROM Path;"

        ' Reconnects only from Closed or Broken; if GetConnection3 gives up, the State check
        ' leaves without reading.
        If m_Connection3.State = ConnectionState.Closed Or _
            m_Connection3.State = ConnectionState.Broken Then
            GetConnection3()
        End If
        If m_Connection3.State <> ConnectionState.Open Then Exit Sub

        m_daDataAdapter = New OleDbDataAdapter(strSelect1, m_Connection3)
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        ' Val turns text like " 12 " into 12 and non-numeric text into 0; values above 32767 make
        ' CShort throw. With no rows, the old value is kept.
        If m_recSelect1.Rows.Count > 0 Then
            strCounterTime = Trim(m_recSelect1.Rows(0).Item("MyTimerCounter").ToString)
            p_shoMyTimerCounter = CShort(Val(strCounterTime))
        End If

        ' ShutDownCounter returns only after p_shoCompactDone is 1, so this loop body runs once on
        ' that path.
        ShutDownCounter()
        If m_Connection3.State <> ConnectionState.Open Then Exit Sub

        Do
            If p_shoError1 = 1 Then
                Label1.Visible = True
            End If
            If p_shoError2 = 1 Then
                Label2.Visible = True
            End If
            If p_shoError3 = 1 Then
                Label3.Visible = True
            End If
            If p_shoError4 = 1 Then
                Label4.Visible = True
            End If
            If p_shoError5 = 1 Then
                Label5.Visible = True
            End If
            If p_shoError6 = 1 Then
                Label6.Visible = True
            End If
            If p_shoCompactDone = 1 Then
                Label7.Visible = True
            End If
        Loop While p_shoCompactDone <> 1

        If p_shoError1 = 1 Then
            Label1.Visible = True
        End If
        If p_shoError2 = 1 Then
            Label2.Visible = True
        End If
        If p_shoError3 = 1 Then
            Label3.Visible = True
        End If
        If p_shoError4 = 1 Then
            Label4.Visible = True
        End If
        If p_shoError5 = 1 Then
            Label5.Visible = True
        End If
        If p_shoError6 = 1 Then
            Label6.Visible = True
        End If
        If p_shoCompactDone = 1 Then
            Label7.Visible = True
        End If

        ' Refresh forces a repaint because no messages are pumped here; Sleep keeps the result on
        ' screen for three seconds.
        Me.Refresh()
        System.Threading.Thread.Sleep(3000)
        Me.Close()

    End Sub
    Private Sub ShutDownCounter()

        Dim strUpdate As String

        Panel8.BringToFront()
        ProgressBar3.Value = 0
        ' The last recorded duration becomes the bar's full length.
        ProgressBar3.Maximum = p_shoMyTimerCounter
        Panel8.Visible = True
        m_shoCounter = 0
        timerShutDown.Enabled = True

        Do
            ' Setting Value above Maximum throws. For example, with a maximum of 20 and a run
            ' lasting 25 seconds, the bar stays at 20 while the label keeps counting.
            If m_shoCounter <= p_shoMyTimerCounter Then
                ProgressBar3.Value = m_shoCounter
            End If
            lbl604.Text = "DraraFen Shutting Down: Time: " & m_shoCounter & " Seconds"
            ' timerShutDown ticks run on this thread, so without DoEvents m_shoCounter never
            ' changes.
            Application.DoEvents()
        Loop While p_shoCompactDone <> 1

        timerShutDown.Enabled = False
        ' This run's elapsed seconds become the next run's progress maximum.
        p_shoMyTimerCounter = m_shoCounter

        strUpdate = "UPDATE Path SET MyTimerCounter = ?;"

        If m_Connection3.State = ConnectionState.Closed Or _
            m_Connection3.State = ConnectionState.Broken Then
            GetConnection3()
        End If
        If m_Connection3.State <> ConnectionState.Open Then Exit Sub

        m_command3.CommandText = strUpdate
        m_command3.Parameters.Clear()
        ' Stored as text; with no WHERE clause, every row in Path gets the value.
        m_command3.Parameters.AddWithValue("@MyTimerCounter", CStr(p_shoMyTimerCounter))
        m_command3.ExecuteNonQuery()

    End Sub

    Private Sub timerShutDown_Tick(sender As Object, e As EventArgs) Handles timerShutDown.Tick
        ' Each tick adds one to the count that the label shows as seconds.
        m_shoCounter = m_shoCounter + 1
        ' The flag is set from the 14th tick onward.
        If m_shoCounter > 13 Then
            p_shoStartCompact = 1
        End If
        If p_shoError1 = 1 Then
            Label1.Visible = True
        End If
        If p_shoError2 = 1 Then
            Label2.Visible = True
        End If
        If p_shoError3 = 1 Then
            Label3.Visible = True
        End If
        If p_shoError4 = 1 Then
            Label4.Visible = True
        End If
        If p_shoError5 = 1 Then
            Label5.Visible = True
        End If
        If p_shoError6 = 1 Then
            Label6.Visible = True
        End If
        If p_shoCompactDone = 1 Then
            Label7.Visible = True
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        DoOnShow()
    End Sub
    Private Sub GetConnection3()
        'makes sure we actually have a connection

        'repeat connections
        Dim Answer As MsgBoxResult
        Dim strMessage As String
        Dim strMessageTitle As String
        Dim m_shoConnCount3 As Short

        ' Resume reruns the failing statement. The local counter starts at 0, so nine failures
        ' retry silently and the tenth prompts. After a Yes the counter is past 10, so each later
        ' failure prompts again.
        On Error GoTo GetConnection3_Error

        ' A Broken connection has to be closed before it can be opened again.
        If m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If

        If m_Connection3.State = ConnectionState.Closed Then
            m_Connection3.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

GetConnection3_Error:
        m_shoConnCount3 = m_shoConnCount3 + 1
        If m_shoConnCount3 < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default

        strMessage = _
            "Your local server is busy. Do you want to try to reconnect?"
        strMessageTitle = "Server Busy - Retry?"

        Answer = _
            MsgBox(strMessage, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strMessageTitle)
        If Answer = MsgBoxResult.No Then
            strMessage = _
                "You have failed to connect to your local database (local 3)." & _
                " DraraFen will now close."
            MsgBox(strMessage, MsgBoxStyle.Critical)
            ' The connection stays unopened, so callers' State checks exit without querying.
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If


    End Sub

    Private Sub frmShutDown_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub frmShutDown_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the connection used by the read and the update.
        m_Connection3.Close()
    End Sub
End Class
