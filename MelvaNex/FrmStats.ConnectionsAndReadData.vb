' Opens, repairs and closes the form's database connections, fills its record tables from the SQL
' text in m_strSQL, scales the form's controls to the shared screen ratios, and highlights the
' exit button on hover. ReadData is the entry point for queries. It picks the local connection or
' one of five online ones from m_shoUseDatabase, calls OnlineSQL to quote boolean literals for
' online targets, and makes sure the connection is open through the matching GetConnection routine
' before filling m_recSelect or m_recSelect1. Each GetConnection routine keeps its own retry
' counter, and all of them stop at once when p_shoCloseOut is 1, the shared shutdown flag they set
' when the user declines to reconnect. Callers set m_strSQL, m_shoUseDatabase and m_strWhichRead
' before each ReadData call, because ReadData resets the last two when it ends.
Imports System.Data.OleDb
Imports System.Threading


Partial Public Class FrmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the default cursor and back color when the pointer leaves the exit button; Sender
    ''' is typed Object, so BackColor is reached by late binding.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles cmdExit.MouseLeave

        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    ''' <summary>
    ''' Shows a hand cursor and the hover color while the pointer moves over the exit button; the
    ''' MouseLeave handler above undoes both.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles cmdExit.MouseMove

        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove

    End Sub

    ''' <summary>
    ''' Rewrites bare TRUE and FALSE literals in m_strSQL as quoted strings, one occurrence per
    ''' pass, for the patterns "= TRUE", ", TRUE", "= FALSE", ", FALSE" and "&lt;&gt; FALSE" as
    ''' found by FindOutsideQuotes.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngCloseSQL As Long

        ' When the p_shoUseLocalOnline entry for the chosen database is 1, the SQL is left exactly
        ' as it is.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Do
            ' Worked example: for "X = TRUE" (8 characters) the match is at 3, so Left keeps "X ",
            ' the middle adds "= 'TRUE'", and Right takes 8 - 3 - 5 = 0 trailing characters,
            ' giving "X = 'TRUE'"; the 5 is the pattern length of 6 minus one.
            lngCloseSQL = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngCloseSQL > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCloseSQL - 1) & "= " & "'" & "TRUE" & "'" _
                    & Strings.Right(m_strSQL, Len(m_strSQL) - lngCloseSQL - 5)
            End If
        Loop Until lngCloseSQL = 0
        ' The quote inserted after the space means the rebuilt text no longer holds the searched
        ' pattern at that spot, so each pass removes one match and the loop ends once
        ' FindOutsideQuotes returns 0.
        Do
            lngCloseSQL = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngCloseSQL > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCloseSQL - 1) & ", " & "'" & "TRUE" & "'" _
                    & Strings.Right(m_strSQL, Len(m_strSQL) - lngCloseSQL - 5)
            End If
        Loop Until lngCloseSQL = 0
        Do
            ' FALSE is one letter longer than TRUE, so the tail length subtracts 6 instead of 5
            ' for the seven-character pattern.
            lngCloseSQL = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngCloseSQL > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCloseSQL - 1) & "= " & "'" & "FALSE" & "'" _
                    & Strings.Right(m_strSQL, Len(m_strSQL) - lngCloseSQL - 6)
            End If
        Loop Until lngCloseSQL = 0
        Do
            lngCloseSQL = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngCloseSQL > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCloseSQL - 1) & ", " & "'" & "FALSE" & "'" _
                    & Strings.Right(m_strSQL, Len(m_strSQL) - lngCloseSQL - 6)
            End If
        Loop Until lngCloseSQL = 0

        Do
            ' "<> FALSE" is eight characters, so the tail subtracts 7; a match at 10 in a
            ' 20-character string keeps 9 leading and 3 trailing characters.
            lngCloseSQL = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngCloseSQL > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngCloseSQL - 1) & "<> " & "'" & "FALSE" & "'" _
                    & Strings.Right(m_strSQL, Len(m_strSQL) - lngCloseSQL - 7)
            End If
        Loop Until lngCloseSQL = 0

    End Sub

    ''' <summary>
    ''' Makes sure m_Connection, the local connection, is open, retrying on failure and asking the
    ''' user before giving up.
    ''' </summary>
    Private Sub GetConnection()
        Dim intAnswer As Short
        ' Static, and reset after each successful open, so each run of failures gets nine silent
        ' retries before the prompt.
        Static shoCounter As Short

        ' Any error, including a failed Open, jumps to ErrorLine, where Resume re-runs the
        ' statement that failed.
        On Error GoTo ErrorLine

        ' A broken connection is closed first, since Open only works on a closed connection; the
        ' second test then opens it.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        ' Success resets the count, so the next run of failures starts from zero.
        shoCounter = 0
        Exit Sub

ErrorLine:
        ' Once any routine has set the shared shutdown flag, errors return at once without
        ' retrying or prompting, leaving the connection unopened.
        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        ' Failures 1 to 9 retry at once with no wait in between; the tenth reaches the prompt.
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        ' The count is not reset when the user picks Yes, so from then on each further failure
        ' prompts again straight away until an open succeeds.
        intAnswer = MsgBox("Your local server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", _
                MsgBoxStyle.Critical)

            ' Declining sets m_shoWhereToGo to 0 and raises the shared p_shoCloseOut flag, which
            ' makes every connection routine here return silently, before the form is closed.
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-with-retry cycle as GetConnection, for the first online connection; it does not
    ''' restore the default cursor on success, and unlike its siblings it leaves m_shoWhereToGo as
    ''' is when the user declines.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim intAnswer As Short
        ' Each routine has its own static counter, so failures on one connection do not count
        ' toward another's prompt.
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        shoCounter = 0
        Exit Sub

ErrorLine:

        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Open-with-retry cycle for the second online connection, matching GetConnectionDB1 except
    ''' that declining also sets m_shoWhereToGo to 0.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim intAnswer As Short
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        shoCounter = 0
        Exit Sub

ErrorLine:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Open-with-retry cycle for the third online connection, with the same nine silent retries,
    ''' prompt and shutdown path as GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim intAnswer As Short
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        shoCounter = 0
        Exit Sub

ErrorLine:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Open-with-retry cycle for the fourth online connection, identical in flow to
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim intAnswer As Short
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If
        shoCounter = 0
        Exit Sub

ErrorLine:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Open-with-retry cycle for the fifth online connection, identical in flow to
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim intAnswer As Short
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If
        shoCounter = 0
        Exit Sub

ErrorLine:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Online server is busy. Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", _
                MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Open-with-retry cycle for m_ConnectionW, following GetConnection including the cursor reset
    ''' on success; ReadData does not use this connection.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim intAnswer As Short
        Static shoCounter As Short

        On Error GoTo ErrorLine
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If
        Cursor.Current = Cursors.Default
        shoCounter = 0
        Exit Sub

ErrorLine:

        If p_shoCloseOut = 1 Then Exit Sub
        shoCounter += 1
        If shoCounter < 10 Then
            Resume
        End If
        Cursor.Current = Cursors.Default
        intAnswer = MsgBox("Your local server is busy (W). Do you want to try to reconnect?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?")
        If intAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", _
                MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoCloseOut = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Closes each of the seven connections that is open or broken; a connection in any other
    ''' state, such as Closed or Connecting, is left as it is.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open _
             Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionDB1.State = ConnectionState.Open _
             Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open _
             Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open _
             Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open _
             Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open _
             Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open _
             Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    ''' <summary>
    ''' Scales positions, sizes and fonts by the shared ratios p_dblWidthPer and p_dblHeightPer
    ''' across three sets of controls: those placed directly on the form, those on each page of
    ''' TabControl1, and those on Panel2.
    ''' </summary>
    Private Sub SetResolution()
        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer
        Dim dblHeight As Double
        Dim shoFontSize As Short

        ' Comparing a Double with Nothing tests for 0, so an unset ratio counts as 1; when both
        ' ratios are 1 the method returns without touching any control.
        If dblWidthPer = Nothing Then dblWidthPer = 1
        If dblHeightPer = Nothing Then dblHeightPer = 1
        If dblWidthPer = 1 And dblHeightPer = 1 Then Exit Sub

        For Each MyControl As Control In Me.Controls
            ' Type names are compared in full, so only exact Panel and GroupBox controls skip font
            ' scaling; they are still moved and resized below, and controls inside panels or group
            ' boxes other than Panel2 are not visited.
            If UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" _
                And UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" _
            Then
                If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' A list box's new height is worked out before its font changes and applied
                    ' afterwards rather than read back from Size; with a ratio of 1.5 a 100-pixel
                    ' list box ends at 151.
                    dblHeight = (MyControl.Size.Height * dblHeightPer) + 1
                End If
                ' Assigning to a Short rounds the size to a whole number: an 8.25 point font at
                ' ratio 1.5 gives 12.375, stored as 12.
                shoFontSize = MyControl.Font.Size * dblHeightPer
                MyControl.Font = New Font(MyControl.Font.FontFamily, shoFontSize, MyControl.Font.Style)
            End If

            ' Position and size are scaled for every control, Panel and GroupBox included; the
            ' Double products round to whole pixels, so X = 101 at ratio 1.5 gives 151.5, stored
            ' as 152.
            MyControl.Location = New Point(MyControl.Location.X * dblWidthPer, _
                MyControl.Location.Y * dblHeightPer)

            If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                MyControl.Height = dblHeight
                MyControl.Width = MyControl.Size.Width * dblWidthPer
            Else
                MyControl.Height = MyControl.Size.Height * dblHeightPer
                MyControl.Width = MyControl.Size.Width * dblWidthPer
            End If
            ' DoEvents after each control lets the form handle pending messages, such as repaints,
            ' while the loop runs.
            Application.DoEvents()
        Next


        ' Controls on tab pages are not in Me.Controls, so each page of TabControl1 is walked
        ' here; the pages themselves are not moved or resized by this loop.
        For Each MyTabPage As TabPage In TabControl1.TabPages
            For Each MyControl As Control In MyTabPage.Controls
                If UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" _
                    And UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" _
                Then
                    If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' dblHeight is read only for list boxes, and each list box sets it in this
                        ' branch first, so a value left from an earlier control is never used.
                        dblHeight = (MyControl.Size.Height * dblHeightPer) + 1
                    End If
                    ' A font inherited from the tab control is already scaled, so only a font set
                    ' on the control itself is scaled here.
                    If Not MyControl.Font.Equals(MyTabPage.Font) Then
                        shoFontSize = MyControl.Font.Size * dblHeightPer
                        MyControl.Font = New Font(MyControl.Font.FontFamily, shoFontSize, MyControl.Font.Style)
                    End If
                End If

                MyControl.Location = New Point(MyControl.Location.X * dblWidthPer, _
                    MyControl.Location.Y * dblHeightPer)

                If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    MyControl.Height = dblHeight
                    MyControl.Width = MyControl.Size.Width * dblWidthPer
                Else
                    MyControl.Height = MyControl.Size.Height * dblHeightPer
                    MyControl.Width = MyControl.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next
        Next

        ' Panel2's children get the same treatment as the form's own controls, including font
        ' scaling without the tab page font check.
        For Each MyControl As Control In Panel2.Controls
            If UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" _
                And UCase(MyControl.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" _
            Then
                If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dblHeight = (MyControl.Size.Height * dblHeightPer) + 1
                End If
                shoFontSize = MyControl.Font.Size * dblHeightPer
                MyControl.Font = New Font(MyControl.Font.FontFamily, shoFontSize, MyControl.Font.Style)
            End If

            MyControl.Location = New Point(MyControl.Location.X * dblWidthPer, _
                MyControl.Location.Y * dblHeightPer)

            If UCase(MyControl.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                MyControl.Height = dblHeight
                MyControl.Width = MyControl.Size.Width * dblWidthPer
            Else
                MyControl.Height = MyControl.Size.Height * dblHeightPer
                MyControl.Width = MyControl.Size.Width * dblWidthPer
            End If
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Runs m_strSQL against the database chosen by m_shoUseDatabase and fills m_recSelect1 when
    ''' m_strWhichRead is "1", otherwise m_recSelect, trying the fill up to three times.
    ''' </summary>
    Private Sub ReadData()

        ' The target is cleared first because Fill adds rows to what is already there; any value
        ' other than "1", including an empty string, selects m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' 0 means no database was chosen for this call, so the shared default p_shoDataBase is
        ' used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' m_shoUseLO picks between the single local connection and the online ones; only the
        ' online path has its TRUE and FALSE literals quoted by OnlineSQL.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed _
                Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The connection is opened beforehand, so Fill leaves it open afterwards;
            ' CloseConnections is what closes it.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            OnlineSQL()
            ' Each value 1 to 5 pairs with its own connection and its own GetConnection routine.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed _
                    Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed _
                    Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed _
                    Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed _
                    Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed _
                    Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

            End Select
        End If
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' On failure the method waits p_shoTimer * 2 milliseconds, for example 1000 ms when
            ' p_shoTimer is 500, reopens the connection if it is closed or broken, and fills again
            ' with the same adapter and SQL.
            Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed _
                    Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed _
                        Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If

                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed _
                        Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed _
                        Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If

                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed _
                        Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If

                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed _
                        Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clearing again drops any rows the failed fill added before it stopped,
                        ' so the retry does not leave duplicates.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second failure: the same wait and reconnect, followed by a third and last fill
                ' attempt.
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed _
                        Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed _
                            Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If

                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed _
                            Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If

                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed _
                            Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If

                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed _
                            Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If

                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed _
                            Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After the third failure the user sees the exception details, m_strErrorLine
                    ' and the SQL text; the method then carries on with whatever rows the table
                    ' holds.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & _
                        "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & _
                        "    " & ex3.StackTrace & "    " & ex3.Source & _
                        "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & _
                        "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now " _
                        & "close and restart DraraFen.", _
                        MsgBoxStyle.Critical)
                End Try

            End Try
        End Try

        ' Both selectors are reset at the end, so each call must set them again; a caller that
        ' does not gets the default database and m_recSelect.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

End Class
