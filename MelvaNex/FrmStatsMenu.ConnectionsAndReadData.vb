' Handles this statistics menu's buttons, keeps a local connection, a W connection and five
' numbered online OleDb connections open, scales the controls to the screen ratio, and loads query
' results into a table. A caller sets m_strSQL, and optionally m_shoUseDatabase and
' m_strWhichRead, then calls ReadData. ReadData picks the local or a numbered online connection,
' reopens it through the matching GetConnection routine, rewrites boolean literals for online use
' through OnlineSQL, and fills m_recSelect or m_recSelect1. The connection routines share
' p_shoCloseOut, which stops all further retries once the user declines to reconnect. They also
' share m_shoWhereToGo, which records where the program goes after the form closes.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.VisualBasic
Partial Public Class FrmStatsMenu
    Inherits System.Windows.Forms.Form

    Private Sub CmdGrossIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrossIncome.Click
        ' The choice is stored before Close so it is already set when the form closes; the exit
        ' button closes without changing m_shoWhereToGo.
        m_shoWhereToGo = 1
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shared hover-out handler for both buttons; Sender is typed Object, so setting BackColor is a
    ''' late-bound call that needs Option Strict Off.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave, cmdGrossIncome.MouseLeave
        Cursor.Current = Cursors.Default
        Dim clrTemp As System.Drawing.Color
        clrTemp = p_clrBackColorDefault
        Sender.BackColor = clrTemp
    End Sub
    ''' <summary>
    ''' Runs on every mouse move over a button, so the hand cursor and hover colour are reapplied
    ''' each time rather than set once on enter.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object _
                    , ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove, cmdGrossIncome.MouseMove
        Dim clrTemp As System.Drawing.Color
        Cursor.Current = Cursors.Hand
        clrTemp = p_clrBackColorMove
        Sender.backcolor = clrTemp
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the local connection, retrying in place with Resume, which re-executes the line that
    ''' failed. The 1st to 9th failures retry silently; the 10th prompts the user. Because shoTry
    ''' stays at 10 or more after answering Yes, every later failure prompts again. Answering No
    ''' sets p_shoCloseOut, so any later call exits on its first error without opening.
    ''' </summary>
    Private Sub GetConnection()
        Dim shoTry As Short

        On Error GoTo E_Handler
        ' A Broken connection must be closed first, because Open only succeeds from the Closed
        ' state.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        ' Clears any wait cursor left by a Yes answer; the numbered online routines do not reset
        ' the cursor on success.
        Cursor.Current = Cursors.Default
        Exit Sub
E_Handler:
        ' Once a close-out is under way, the routine leaves the connection unopened instead of
        ' prompting again.
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry-and-prompt pattern for online connection 1, except that declining sets
    ''' m_shoWhereToGo to 1, where the other routines set it to 0.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()

        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as connection 1 for online connection 2; declining sets m_shoWhereToGo to 0.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()

        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry-and-prompt pattern for online connection 3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()

        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry-and-prompt pattern for online connection 4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()

        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry-and-prompt pattern for online connection 5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()

        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as GetConnection, but for the W connection, with its own prompt text. ReadData
    ''' does not route to this connection; CloseConnections does close it.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoTry As Short

        On Error GoTo E_Handler
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
E_Handler:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry = shoTry + 1
        If shoTry < 10 Then Resume
        Cursor.Current = Cursors.Default
        If (MsgBox("Your local server is busy (W). Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No) Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Closes each of the seven connections only if it is Open or Broken; connections in any other
    ''' state are left as they are.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    ''' <summary>
    ''' Scales control positions, sizes and fonts by the stored screen ratios. A ratio of 0 is
    ''' treated as 1, and when both ratios are 1 nothing changes. Example with a height ratio of
    ''' 1.25: a font of 8 becomes CShort(10.0) = 10, and a Top of 100 becomes 125.
    ''' </summary>
    Private Sub SetResolution()
        Dim dblHeightPer As Double
        Dim dblWidthPer As Double
        Dim shoNewFontSize As Short
        Dim dblListBoxItemHeight As Double
        dblHeightPer = p_dblHeightPer
        dblWidthPer = p_dblWidthPer
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1
        If dblWidthPer = 1 And dblHeightPer = 1 Then Exit Sub

        ' First pass covers the form's direct controls. Panels and GroupBoxes are moved and
        ' resized but keep their font. Controls nested in containers other than Panel1 are not
        ' scaled.
        For Each ctlControl As Control In Controls
            If UCase(ctlControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' The ListBox target height is taken before the font is replaced, so it reflects
                ' the designed height rather than any height the new font produces. Example: a
                ' height of 95 at a ratio of 1.2 gives 95 × 1.2 + 1 = 115.
                If UCase(ctlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxItemHeight = ctlControl.Size.Height * dblHeightPer + 1
                ' CShort rounds to the nearest whole size, so 8.25 × 1.1 = 9.075 gives a font size
                ' of 9.
                shoNewFontSize = CShort(ctlControl.Font.Size * dblHeightPer)
                ctlControl.Font = New System.Drawing.Font(ctlControl.Font.FontFamily, shoNewFontSize, ctlControl.Font.Style)
            End If
            ctlControl.Location = New System.Drawing.Point(CInt(ctlControl.Location.X * dblWidthPer), CInt(ctlControl.Location.Y * dblHeightPer))
            If UCase(ctlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlControl.Height = CInt((dblListBoxItemHeight))
                ctlControl.Width = CInt(ctlControl.Size.Width * dblWidthPer)
            Else
                ctlControl.Height = CInt(ctlControl.Size.Height * dblHeightPer)
                ctlControl.Width = CInt(ctlControl.Size.Width * dblWidthPer)
            End If
            ' Yields to the message loop after each control so the form repaints while the layout
            ' changes.
            Application.DoEvents()
        Next
        ' Second pass covers Panel1's children. Their locations are relative to Panel1, so they
        ' scale within the already resized panel.
        For Each ctlControl As Control In Panel1.Controls
            If UCase(ctlControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxItemHeight = ctlControl.Size.Height * dblHeightPer + 1
                shoNewFontSize = CShort(ctlControl.Font.Size * dblHeightPer)
                ctlControl.Font = New System.Drawing.Font(ctlControl.Font.FontFamily, shoNewFontSize, ctlControl.Font.Style)
            End If
            ctlControl.Location = New System.Drawing.Point(CInt(ctlControl.Location.X * dblWidthPer), CInt(ctlControl.Location.Y * dblHeightPer))
            If UCase(ctlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlControl.Height = CInt((dblListBoxItemHeight))
                ctlControl.Width = CInt(ctlControl.Size.Width * dblWidthPer)
            Else
                ctlControl.Height = CInt(ctlControl.Size.Height * dblHeightPer)
                ctlControl.Width = CInt(ctlControl.Size.Width * dblWidthPer)
            End If
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' For online databases, wraps bare TRUE and FALSE literals that follow "= ", ", " or "&lt;&gt;
    ''' " and lie outside quotes in single quotes, turning them into text values. It is skipped when
    ''' p_shoUseLocalOnline is 1 for the current database; ReadData chooses the connection by
    ''' m_shoUseLO instead.
    ''' </summary>
    Private Sub OnlineSQL()
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Dim lngPlace As Long
Is_True:
        ' Each label loops until FindOutsideQuotes returns 0. The replacement no longer contains
        ' the search text, so each loop ends. Example: "A = TRUE" (length 8) matches at 3, giving
        ' Left 2 = "A ", then "= 'TRUE'", then Right(8 - 3 - 5 = 0) = "", which yields "A =
        ' 'TRUE'".
        lngPlace = FindOutsideQuotes(m_strSQL, "= TRUE")
        If lngPlace > 0 Then
            m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngPlace - 1) + "= 'TRUE'" + Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngPlace - 5)
            GoTo Is_True
        End If
Else_True:
        lngPlace = FindOutsideQuotes(m_strSQL, ", TRUE")
        If lngPlace > 0 Then
            m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngPlace - 1) + ", 'TRUE'" + Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngPlace - 5)
            GoTo Else_True
        End If
Is_False:
        lngPlace = FindOutsideQuotes(m_strSQL, "= FALSE")
        If lngPlace > 0 Then
            ' The 7-character match spans positions lngPlace to lngPlace + 6, so the text kept
            ' after it is Len - lngPlace - 6 characters long.
            m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngPlace - 1) + "= 'FALSE'" + Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngPlace - 6)
            GoTo Is_False
        End If
Else_False:
        lngPlace = FindOutsideQuotes(m_strSQL, ", FALSE")
        If lngPlace > 0 Then
            m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngPlace - 1) + ", 'FALSE'" + Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngPlace - 6)
            GoTo Else_False
        End If
NotIs_False:
        lngPlace = FindOutsideQuotes(m_strSQL, "<> FALSE")
        If lngPlace > 0 Then
            ' "<> FALSE" is 8 characters long, hence the subtraction of 7.
            m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngPlace - 1) + "<> 'FALSE'" + Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngPlace - 7)
            GoTo NotIs_False
        End If
    End Sub
    ''' <summary>
    ''' Takes the database number from the last character of the selected item's text. For example,
    ''' "Database 3" gives 3, and a non-digit gives Val = 0. Only single-digit numbers can be chosen
    ''' this way.
    ''' </summary>
    Private Sub LstDB_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
        If sender.SelectedIndex > -1 Then
            p_shoDataBase = CShort(Val(Microsoft.VisualBasic.Right(sender.Text, 1)))
            ' The panel is hidden and the form repainted before DoOnShow runs, so the list is gone
            ' while the next step works.
            Panel1.Visible = False
            Application.DoEvents()
            DoOnShow()
        End If
    End Sub

    ''' <summary>
    ''' Fills m_recSelect1 when m_strWhichRead is "1", and m_recSelect otherwise. The target is
    ''' cleared first, so it never mixes rows from an earlier query.
    ''' </summary>
    Private Sub ReadData()
        Select Case UCase(m_strWhichRead)
            Case "1"
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' A 0 database number means none was chosen for this call, so the current p_shoDataBase is
        ' used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only a Closed or Broken connection is reopened; a connection still open from an
            ' earlier call is reused.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' The SQL is rewritten before the adapter is built, because the adapter stores the
            ' command text when it is constructed.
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

        ' Up to three Fill attempts are made. Before each retry the code waits p_shoTimer × 2
        ' milliseconds (for example, 500 gives one second) and reopens the connection if it
        ' dropped. The retries reuse the same adapter, whose command still refers to that
        ' connection object.
        Try
            Select Case UCase(m_strWhichRead)
                Case "1"
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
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
            Try
                Select Case UCase(m_strWhichRead)
                    Case "1"
                        ' Clears the target again so rows that the failed Fill added before
                        ' throwing are not duplicated.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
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
                Try
                    Select Case UCase(m_strWhichRead)
                        Case "1"
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' The third failure is reported with the form name, m_strErrorLine, exception
                    ' details and the SQL text. Nothing is rethrown, so the caller continues with
                    ' an empty or partly filled table.
                    MsgBox("DraraFen - " + Me.Name + " - " + "Error Line Number: " + m_strErrorLine + "     " + "Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex3.Message + "    " + ex3.StackTrace + "    " + ex3.Source + "    " + vbNewLine + "    " + "m_strSQL = " + m_strSQL + "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' The database choice and target selector are reset after success or final failure.
        ' Callers must set them again before each read that needs something other than
        ' p_shoDataBase and m_recSelect.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub


End Class
