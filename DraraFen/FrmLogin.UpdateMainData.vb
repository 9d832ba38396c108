' Keeps the login form's database schema and layout in step with the running program. WriteMain
' and WriteHistory run whatever statement is in m_strSQL against the main and history connections.
' Each reopens a closed or broken connection and makes up to three attempts before reporting the
' failure. SetResolution scales the form and its controls by stored width and height factors, then
' recentres the form on the primary monitor. UpdateMainData probes DBChanges1 for marker columns,
' runs the matching update routine when a marker is missing, and records completion by adding a
' column through WriteMain. Callers must set m_strSQL before each write.
Imports System.Data.OleDb

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Executes m_strSQL on the main connection, making at most three attempts. It pauses between
    ''' attempts and re-checks the connection before each one, so a dropped connection gets a chance
    ''' to recover.
    ''' </summary>
    Private Sub WriteMain()
        If m_Connection.State = ConnectionState.Closed Or
                            m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        m_command.CommandText = m_strSQL
        Try
            ' ExecuteNonQuery returns the number of affected rows. m_lngReturn is only assigned
            ' when an attempt succeeds, so after a final failure it still holds the value from an
            ' earlier call.
            m_lngReturn = m_command.ExecuteNonQuery()
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 this waits one second
            ' before the retry.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or
                            m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or
                            m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' A caller can set m_shoSkipError to 1 to silence exactly one final failure.
                    ' The flag is cleared here, so the next failure shows the message again.
                    If m_shoSkipError = 1 Then
                        m_shoSkipError = 0
                        Exit Sub
                    Else
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace &
                        "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                        MsgBoxStyle.Critical)
                    End If
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Same three-attempt pattern as WriteMain, but it uses the history connection and command. It
    ''' waits only p_shoTimer milliseconds between attempts and discards the affected-row count.
    ''' </summary>
    Private Sub WriteHistory()
        If m_ConnectionH.State = ConnectionState.Closed Or
                            m_ConnectionH.State = ConnectionState.Broken Then
            GetConnectionH()
        End If
        Try
            ' The command text is set again inside every attempt, so each retry runs the current
            ' m_strSQL.
            m_commandH.CommandText = m_strSQL

            m_commandH.ExecuteNonQuery()
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer)

            Try
                If m_ConnectionH.State = ConnectionState.Closed Or
                            m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
                m_commandH.CommandText = m_strSQL
                m_commandH.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)

                Try
                    If m_ConnectionH.State = ConnectionState.Closed Or
                            m_ConnectionH.State = ConnectionState.Broken Then
                        GetConnectionH()
                    End If
                    m_commandH.CommandText = m_strSQL
                    m_commandH.ExecuteNonQuery()
                Catch ex3 As Exception
                    If m_shoSkipError = 1 Then
                        m_shoSkipError = 0
                        Exit Sub
                    Else
                        MsgBox("DraraFen - Login Screen - Run Time Error Number: " & Trim(Str(Err.Number)) & "     " & ex3.Message _
                           & "   " & ex3.StackTrace & "     m_strSQL = " & m_strSQL & "     " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",
                        MsgBoxStyle.Critical)
                    End If
                End Try
            End Try
        End Try
    End Sub


    ''' <summary>
    ''' Resizes and repositions the form and its controls by p_dblWidthPer and p_dblHeightPer. Sizes
    ''' are taken from the primary monitor rather than the whole desktop.
    ''' </summary>
    Private Sub SetResolution()
        'NOTE:  THIS IS THE PRIMARY MONITOR'S RESOLUTION, NOT WHAT WINDOWS IS BECAUSE THIS DOES NOT ALWAYS WORK:    System.Windows.SystemParameters.PrimaryScreenHeight
        Dim intResolutionHeight As Integer
        Dim intResolutionWidth As Integer
        Dim sngWidthPer, sngHeightPer As Double

        Dim PrimaryScreenSize As System.Drawing.Size = SystemInformation.PrimaryMonitorSize
        intResolutionHeight = PrimaryScreenSize.Height

        intResolutionWidth = PrimaryScreenSize.Width

        sngWidthPer = p_dblWidthPer                                    'this is percent needed to change
        sngHeightPer = p_dblHeightPer                                     'this is percent needed to change
        ' A factor of zero, for example one that was never set, is treated as 1 so the form does
        ' not collapse to nothing.
        If sngWidthPer = 0 Then sngWidthPer = 1
        If sngHeightPer = 0 Then sngHeightPer = 1
        If (sngWidthPer <> 1) Or (sngHeightPer <> 1) Then          'only call this if the resolution is not at the original resolution of 1024 x 768
            Me.Height = Me.Height * sngHeightPer
            Me.Width = Me.Width * sngWidthPer
            Dim shoFontSize As Short
            ' Only the form's direct children and Panel3's children are scaled here. Controls
            ' inside any other container keep their size and position.
            For Each ctrCurrent As Control In Me.Controls
                ' The check compares exact type names, so panels and group boxes keep their font
                ' while still being moved and resized below.
                If UCase(ctrCurrent.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase(ctrCurrent.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' Assigning to a Short rounds the result, so an 8.25 pt font with a height
                    ' factor of 1.25 gives 10.3125, which becomes 10 pt.
                    shoFontSize = ctrCurrent.Font.Size * sngHeightPer
                    ctrCurrent.Font = New Font(ctrCurrent.Font.FontFamily, shoFontSize, ctrCurrent.Font.Style)
                End If
                ' Position, height and width are multiplied independently. A control at (100, 80)
                ' with factors 1.5 and 1.25 moves to (150, 100).
                ctrCurrent.Location = New Point(ctrCurrent.Location.X * sngWidthPer, ctrCurrent.Location.Y * sngHeightPer)
                ctrCurrent.Height = ctrCurrent.Height * sngHeightPer
                ctrCurrent.Width = ctrCurrent.Width * sngWidthPer
                Application.DoEvents()
            Next
            ' Panel3's contents are scaled in a second pass because the first loop only visits the
            ' form's top-level controls.
            For Each ctrCurrent As Control In Panel3.Controls
                If UCase(ctrCurrent.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase(ctrCurrent.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    shoFontSize = ctrCurrent.Font.Size * sngHeightPer
                    ctrCurrent.Font = New Font(ctrCurrent.Font.FontFamily, shoFontSize, ctrCurrent.Font.Style)
                End If
                ctrCurrent.Location = New Point(ctrCurrent.Location.X * sngWidthPer, ctrCurrent.Location.Y * sngHeightPer)
                ctrCurrent.Height = ctrCurrent.Height * sngHeightPer
                ctrCurrent.Width = ctrCurrent.Width * sngWidthPer
                Application.DoEvents()
            Next

            ' Centres the form on the primary monitor. For example, a 1080-pixel-high screen and a
            ' 600-pixel form give Top = 540 - 300 = 240.
            Me.Top = (intResolutionHeight / 2) - (Me.Height / 2)
            Me.Left = (intResolutionWidth / 2) - (Me.Width / 2)

        End If
    End Sub

    ''' <summary>
    ''' Applies pending schema changes in a fixed order. A select on a marker column only fails when
    ''' that column does not exist, which is taken to mean the related update has not run yet.
    ''' </summary>
    Private Sub UpdateMainData()
        ' When p_shoBrisanixSeeLine is 1, the label shows the current source line number, and
        ' DoEvents repaints it before the long-running work starts.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " &
                New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        Try
            ' If this column exists, the fill succeeds and the whole first update block is
            ' skipped.
            m_strSQL = "Select UpdateDone20150219A FROM DBChanges1;"
            If m_Connection.State = ConnectionState.Closed Or
            m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

            m_recSelectR.Clear()
            m_daDataAdapter.Fill(m_recSelectR)

        Catch ex As Exception
            Try
                ' UpdateMainData10 runs first. Any exception it raises is caught by the outer
                ' handler and reported through a message box.
                UpdateMainData10()
                Try
                    ' If the B marker already exists, the A marker is added next. If it does not
                    ' exist, B is added instead. Either way a column is added, so the next login
                    ' sees the update as done, or at least part-way done.
                    m_strSQL = "Select UpdateDone20150219B FROM DBChanges1;"
                    If m_Connection.State = ConnectionState.Closed Or
            m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

                    m_recSelectR.Clear()
                    m_daDataAdapter.Fill(m_recSelectR)

                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20150219A Char(1);"
                    WriteMain()

                Catch ex1 As Exception
                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20150219B Char(1);"
                    WriteMain()
                End Try
            Catch ex2 As Exception
                ' This message is shown only when the update routine itself throws. Failures of
                ' the ALTER statements are handled inside WriteMain.
                MsgBox("There was an Error In the UpdateMainData10 routine. Please notify support With this message!",
                       MsgBoxStyle.Critical)
            End Try
        End Try
        Try
            ' The second marker pair follows the same probe-update-record sequence, driving
            ' UpdateMainData11.
            m_strSQL = "Select UpdateDone20190214A FROM DBChanges1;"
            If m_Connection.State = ConnectionState.Closed Or
            m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

            m_recSelectR.Clear()
            m_daDataAdapter.Fill(m_recSelectR)

        Catch ex As Exception
            Try
                UpdateMainData11()
                Try
                    m_strSQL = "Select UpdateDone20190214B FROM DBChanges1;"
                    If m_Connection.State = ConnectionState.Closed Or
            m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)

                    m_recSelectR.Clear()
                    m_daDataAdapter.Fill(m_recSelectR)

                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20190214A Char(1);"
                    WriteMain()

                Catch ex1 As Exception
                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20190214B Char(1);"
                    WriteMain()
                End Try
            Catch ex2 As Exception
                MsgBox("There was an Error In the UpdateMainData11 routine. Please notify support With this message!",
                       MsgBoxStyle.Critical)
            End Try
        End Try
        ' UpdateMainData12 is called on every run without a marker probe here, so it must cope
        ' with being repeated.
        UpdateMainData12()

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a While. Please be patient ... " &
                New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
    End Sub


End Class
