' Resizes the form's controls to the screen and loads query results into the form's shared result
' tables. SetResolution scales position, size and font by the global width and height factors. It
' covers the form's direct controls, the controls on each page of TabControl1 and the controls in
' Panel99. ReadData and ReadDataM read fields the caller must set first: m_strSQL holds the query,
' and m_strWhichRead names which of seven targets gets the rows. ReadData picks its connection
' from m_shoUseDatabase and m_shoUseLO, while ReadDataM always uses m_ConnectionM with its own
' adapter. Both try the fill up to three times and clear m_strWhichRead on exit, so every read
' must set it again.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Math
Imports System.Threading
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scales three groups of controls in turn. Location and size use the width factor for X and
    ''' width and the height factor for Y and height, and font size uses only the height factor. For
    ''' example, with factors 1.25 and 1.2, a control at (100, 40) sized 80x20 with an 8.25 pt font
    ''' ends at (125, 48), sized 100x24, with a 10 pt font.
    ''' </summary>
    Private Sub SetResolution()

        Dim dblFormWidthPer As Double
        Dim dblFormHeightPer As Double
        Dim shoFontSize As Short
        Dim dblListSize As Double
        ' Copied into locals so that a zero global can be replaced with 1 without changing the
        ' global itself.
        dblFormWidthPer = p_dblWidthPer
        dblFormHeightPer = p_dblHeightPer
        ' A factor of 0 counts as "no scaling", so an unset global leaves that axis unchanged
        ' instead of collapsing every control to zero size.
        If dblFormWidthPer = 0 Then
            dblFormWidthPer = 1
        End If
        If dblFormHeightPer = 0 Then
            dblFormHeightPer = 1
        End If
        ' With both factors at 1 nothing would change, so the three loops are skipped.
        If dblFormWidthPer = 1 And dblFormHeightPer = 1 Then
            Return
        End If
        Dim ctlcontrol As System.Windows.Forms.Control
        Dim objTab As TabPage

        ' Only direct children of the form are visited here. Controls nested inside other
        ' containers are not, apart from the tab pages and Panel99 handled below.
        For Each ctlcontrol In Me.Controls
            ' Panels and GroupBoxes skip the font change but still get their location and size
            ' scaled further down. The type test compares full type names without regard to case,
            ' so a class derived from ListBox or Panel does not match.
            If UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                ' The jump either enters just above the list-size step or skips it. Every
                ' non-container control therefore reaches the font step, and only a ListBox also
                ' records its new height first.
                If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    GoTo dovari1Resize
                Else
                    GoTo dovarResize
                End If
dovari1Resize:
                ' The ListBox height is worked out before the font is replaced, so it is based on
                ' the height the box had before this pass. One pixel is added: a 100-pixel box at
                ' factor 1.2 gets 121.
                dblListSize = ctlcontrol.Size.Height * dblFormHeightPer + 1
dovarResize:
                ' The scaled size is stored in a Short, so it is rounded to a whole point: 8.25 at
                ' factor 1.2 gives 9.9, which becomes 10. A factor small enough to round the size
                ' to 0 makes the Font constructor throw.
                shoFontSize = (ctlcontrol.Font.Size * dblFormHeightPer)
                ctlcontrol.Font = New Font(ctlcontrol.Font.FontFamily, shoFontSize, ctlcontrol.Font.Style)
            End If
            ' Point takes integers, so the scaled coordinates are rounded. Repeated calls compound
            ' the scaling because each call starts from the current position.
            ctlcontrol.Location = New Point(ctlcontrol.Location.X * dblFormWidthPer, ctlcontrol.Location.Y * dblFormHeightPer)
            ' A ListBox takes the height saved before its font changed. Every other control scales
            ' its current height directly.
            If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                ctlcontrol.Height = dblListSize
                ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
            Else
                ctlcontrol.Height = ctlcontrol.Size.Height * dblFormHeightPer
                ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
            End If
            ' Lets the form repaint and handle pending messages after each control, so a large
            ' form does not appear frozen while it is rescaled.
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Controls on the tab pages are children of the pages, not of the form, so the first loop
        ' never reaches them. The same per-control rules are applied here.
        For Each objTab In TabControl1.TabPages
            For Each ctlcontrol In objTab.Controls
                If UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        GoTo dovari2Resize
                    Else
                        GoTo doTabResize
                    End If
dovari2Resize:
                    dblListSize = ctlcontrol.Size.Height * dblFormHeightPer + 1
doTabResize:
                    shoFontSize = (ctlcontrol.Font.Size * dblFormHeightPer)
                    ctlcontrol.Font = New Font(ctlcontrol.Font.FontFamily, shoFontSize, ctlcontrol.Font.Style)
                End If
                ctlcontrol.Location = New Point(ctlcontrol.Location.X * dblFormWidthPer, ctlcontrol.Location.Y * dblFormHeightPer)
                If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctlcontrol.Height = dblListSize
                    ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
                Else
                    ctlcontrol.Height = ctlcontrol.Size.Height * dblFormHeightPer
                    ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
        Next
        ' Panel99's children are handled separately for the same reason. The panel itself has
        ' already been moved and resized by the first loop.
        For Each ctlcontrol In Me.Panel99.Controls
            If UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctlcontrol.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    GoTo dovari3Resize
                Else
                    GoTo dovar3Resize
                End If
dovari3Resize:
                dblListSize = ctlcontrol.Size.Height * dblFormHeightPer + 1
dovar3Resize:
                shoFontSize = (ctlcontrol.Font.Size * dblFormHeightPer)
                ctlcontrol.Font = New Font(ctlcontrol.Font.FontFamily, shoFontSize, ctlcontrol.Font.Style)
            End If
            ctlcontrol.Location = New Point(ctlcontrol.Location.X * dblFormWidthPer, ctlcontrol.Location.Y * dblFormHeightPer)
            If UCase(ctlcontrol.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                ctlcontrol.Height = dblListSize
                ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
            Else
                ctlcontrol.Height = ctlcontrol.Size.Height * dblFormHeightPer
                ctlcontrol.Width = ctlcontrol.Size.Width * dblFormWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Fills the target chosen by m_strWhichRead with the rows returned by m_strSQL. Before
    ''' calling, the caller sets m_strSQL, m_strWhichRead and, optionally, m_shoUseDatabase. No
    ''' exception leaves the method: after a third failed attempt a message box is shown and the
    ''' target keeps only what that last attempt loaded.
    ''' </summary>
    Private Sub ReadData()

        ' A value of 0 means the caller chose no database, so the database held in RecoveryModule
        ' is used. The reset at the end of the method makes this the default for the next call.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = RecoveryModule.p_shoDataBase
        End If

        ' Matching is case-insensitive, so "garn" selects m_recSelectGarn. Any value that is not
        ' listed, including an empty string, selects m_recSelect. Clearing first means the new
        ' rows replace the old ones instead of being appended.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case Else
                m_recSelect.Clear()
        End Select


        ' When m_shoUseLO is 1 for the chosen database, the single m_Connection is used. Otherwise
        ' one of five numbered connections is used.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            ' The adapter is rebuilt on each call from the current m_strSQL. A connection that is
            ' closed or broken is reopened through its Get routine first.
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' Runs before any adapter is built, so the adapter receives m_strSQL as it stands
            ' after this call.
            OnlineSQL()
            ' Only values 1 to 5 build a new adapter here. Any other value creates none.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' The first of up to three attempts. The same seven-way choice of target is repeated in
        ' every attempt, so a new target must be added to all of them.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapter.Fill(m_recSelect3)
                Case UCase("Garn")
                    m_daDataAdapter.Fill(m_recSelectGarn)
                Case UCase("M")
                    m_daDataAdapter.Fill(m_recSelectM)
                Case UCase("Z")
                    m_daDataAdapter.Fill(m_recSelectZ)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds before retrying: a timer of 500 gives a 1000 ms
            ' pause. The connection is then reopened only if it is closed or broken.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                End Select
            End If
            ' The retry reuses the adapter built above rather than building a new one.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clears the target again so that rows loaded by a failed attempt are not
                        ' duplicated.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapter.Fill(m_recSelect3)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapter.Fill(m_recSelectGarn)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapter.Fill(m_recSelectM)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapter.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' The same pause and reconnect come before the third and last attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapter.Fill(m_recSelect3)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapter.Fill(m_recSelectGarn)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapter.Fill(m_recSelectM)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapter.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' The message shows the form name, m_strErrorLine, the error number, message,
                    ' stack trace and source, and the SQL that failed.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " _
                        & m_strErrorLine & "     Run Time Error Number: " _
                        & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                        "       Please contact support at support@collectdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Resetting both selectors means the next call falls back to the default database and
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Works like ReadData but always reads through m_ConnectionM and m_daDataAdapterM, with no
    ''' database selection and no OnlineSQL call. Because the adapter is separate, this read does
    ''' not replace the adapter ReadData built. The same three attempts apply, and after the last
    ''' failure a message box is shown.
    ''' </summary>
    Private Sub ReadDataM()

        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Reconnects only when the connection is closed or broken, so an open connection is reused
        ' as it is.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            Call GetConnectionM()
        End If

        ' Rebuilt from the current m_strSQL on every call, so the caller must set m_strSQL just
        ' before calling.
        m_daDataAdapterM = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionM)

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterM.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterM.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapterM.Fill(m_recSelect3)
                Case UCase("Garn")
                    m_daDataAdapterM.Fill(m_recSelectGarn)
                Case UCase("M")
                    m_daDataAdapterM.Fill(m_recSelectM)
                Case UCase("Z")
                    m_daDataAdapterM.Fill(m_recSelectZ)
                Case Else
                    m_daDataAdapterM.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' The pause is twice p_shoTimer milliseconds, the same as in ReadData. Each retry
            ' clears the target before refilling it.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterM.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterM.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterM.Fill(m_recSelect3)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterM.Fill(m_recSelectGarn)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterM.Fill(m_recSelectM)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterM.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterM.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterM.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterM.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterM.Fill(m_recSelect3)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterM.Fill(m_recSelectGarn)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterM.Fill(m_recSelectM)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterM.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterM.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " _
                        & m_strErrorLine & "     Run Time Error Number: " _
                        & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                        "       Please contact support at support@collectdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Only the target selector is reset here. m_shoUseDatabase is left as it was because this
        ' method never reads it.
        m_strWhichRead = ""
    End Sub

End Class
