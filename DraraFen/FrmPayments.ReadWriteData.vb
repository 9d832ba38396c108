' Loads and saves this payments form's data through OLE DB, and rescales its controls to the
' current screen ratios. ReadData and WriteData both run the statement in m_strSQL against the
' database numbered by m_shoUseDatabase, which falls back to p_shoDataBase when it is 0. For that
' number, m_shoUseLO chooses between the shared m_Connection and one of the numbered connections 1
' to 5, which go through OnlineSQL first. Each statement gets up to three tries, with a pause and
' a reconnect of any closed or broken connection between tries; if the last try fails, a message
' box is shown instead of an exception. ReadData fills the target chosen by m_strWhichRead and
' sets m_shoUseDatabase back to 0 at the end, so a chosen database lasts for one read.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ReadData builds a new adapter here on every call, against whichever connection it selected;
    ''' its retries reuse this same instance rather than building a fresh one.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' ReadData uses this adapter in place of m_daDataAdapter whenever m_strWhichRead is "2",
    ''' filling m_recSelect2.
    ''' </summary>
    Private m_daDataAdapter2 As OleDbDataAdapter

    ''' <summary>
    ''' Holds the row count from the last ExecuteNonQuery that succeeded in WriteData; a failed
    ''' attempt leaves the earlier count in place.
    ''' </summary>
    Private m_lngReturn As Long

    ''' <summary>
    ''' Chooses ReadData's target: "1" means m_recSelect1, "2" means m_recSelect2, and any other
    ''' value, including an empty string, means m_recSelect. ReadData never resets it, so the choice
    ''' carries over to later reads.
    ''' </summary>
    Private m_strWhichRead As String

    ''' <summary>
    ''' Builds a name from a base, separator and index, then returns the first control on any page
    ''' of TabControl1 with that name, ignoring case, or Nothing if none matches. Because the
    ''' function is Shared it cannot use Me, so it searches the default FrmPayments instance through
    ''' My.Forms.
    ''' </summary>
    Private Shared Function getControlFromName(ByRef frm As Form, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Control
        ' For example, "txtAmount", "_" and index 3 give "txtAmount_3", since the Short index is
        ' turned into text by the concatenation.
        controlName = controlName + separator & index

        For Each p As TabPage In My.Forms.FrmPayments.TabControl1.TabPages

            ' Only the direct children of each page are checked, so a control placed inside a
            ' panel or group box on a page is never found.
            For Each cp As Control In p.Controls
                ' UCase on both sides makes "TXTAMOUNT_3" match "txtAmount_3".
                If UCase(cp.Name) = UCase(controlName) Then
                    Return cp
                End If
            Next cp
        Next p
        ' Reached when no page holds a matching control; callers must handle Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True only when every character is a digit, so "007" passes, while "-5", "1.5" and "
    ''' 12" fail. An empty string returns False, and so does Nothing, because VB treats Nothing as
    ''' equal to "". Length and range are not checked, so a 30-digit string still returns True.
    ''' </summary>
    Private Shared Function IsInteger(ByVal Value As String) As Boolean
        If Value = "" Then
            Return False
        Else
            ' Char.IsDigit accepts any Unicode decimal digit, not only 0 to 9.
            For Each Character As Char In Value
                If Char.IsDigit(Character) = False Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Scales the position, size and font of each top-level control and each control placed
    ''' directly on a tab page by the ratios p_dblWidthPer and p_dblHeightPer. Controls nested
    ''' inside panels or group boxes are not visited.
    ''' </summary>
    Private Sub SetResolution()

        Dim sngThisWidth As Double
        Dim sngThisHeight As Double
        sngThisWidth = p_dblWidthPer
        sngThisHeight = p_dblHeightPer

        ' A ratio of 0 is treated as 1, so an unset ratio never shrinks controls to nothing.
        If sngThisWidth = 0 Then sngThisWidth = 1
        If sngThisHeight = 0 Then sngThisHeight = 1

        ' When both ratios are exactly 1 the layout is left untouched and nothing is redrawn.
        If sngThisWidth <> 1 Or sngThisHeight <> 1 Then

            Dim intFontSize As Short

            Dim dblHeight As Double

            For Each cp As Control In Me.Controls
                ' Panels and group boxes keep their font but are still moved and resized by the
                ' steps below.
                If UCase(cp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(cp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(cp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' A list box's new height is its old height times the height ratio plus
                        ' one; for example, 96 at 1.25 gives 121.
                        dblHeight = cp.Size.Height * sngThisHeight + 1
                    End If
                    ' Fonts follow the height ratio only, and the result is stored in a Short, so
                    ' the size becomes a whole number. For example, 8.25 at 1.25 is 10.3125, which
                    ' becomes 10.
                    intFontSize = cp.Font.Size * sngThisHeight
                    cp.Font = New Font(cp.Font.FontFamily, intFontSize, cp.Font.Style)
                End If
                ' Both coordinates are scaled from the form's origin; for example, (100, 40) at
                ' 1.25 and 1.5 becomes (125, 60).
                cp.Location = New Point(cp.Location.X * sngThisWidth, cp.Location.Y * sngThisHeight)
                If UCase(cp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    cp.Height = dblHeight
                    cp.Width = cp.Size.Width * sngThisWidth
                Else
                    cp.Height = cp.Size.Height * sngThisHeight
                    cp.Width = cp.Size.Width * sngThisWidth
                End If

                ' Lets the form repaint after each control, so the layout visibly changes while
                ' the loop runs.
                Application.DoEvents()
            Next

            ' A second pass applies the same scaling to controls that sit directly on each tab
            ' page.
            For Each tb As TabPage In TabControl1.TabPages
                For Each cp As Control In tb.Controls
                    If UCase(cp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(cp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                        If UCase(cp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            dblHeight = cp.Size.Height * sngThisHeight + 1
                        End If
                        intFontSize = cp.Font.Size * sngThisHeight
                        cp.Font = New Font(cp.Font.FontFamily, intFontSize, cp.Font.Style)
                    End If
                    cp.Location = New Point(cp.Location.X * sngThisWidth, cp.Location.Y * sngThisHeight)
                    If UCase(cp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        cp.Height = dblHeight
                        cp.Width = cp.Size.Width * sngThisWidth
                    Else
                        cp.Height = cp.Size.Height * sngThisHeight
                        cp.Width = cp.Size.Width * sngThisWidth
                    End If

                    Application.DoEvents()
                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Shows the wait cursor while UpdatePayments runs, then restores the default cursor.
    ''' </summary>
    Private Sub CmdReCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdReCalc.Click
        Cursor.Current = Cursors.WaitCursor
        UpdatePayments()
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Fills the target chosen by m_strWhichRead from m_strSQL, using the connection chosen by
    ''' m_shoUseDatabase and m_shoUseLO. Callers set m_strSQL, m_strWhichRead and, if needed,
    ''' m_shoUseDatabase before calling. Errors never leave this method; the last failure is shown
    ''' to the user instead.
    ''' </summary>
    Private Sub ReadData()

        ' The target is emptied first because Fill adds to whatever rows are already there.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' 0 means no database was chosen for this call, so the program-wide default p_shoDataBase
        ' is used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by database number; a value of 1 sends the query through the
        ' shared m_Connection instead of the numbered connection.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' The connection is reopened only when it is closed or broken; an open connection is
            ' used as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else

            ' Runs only on the numbered-database path, before the adapter is built.
            OnlineSQL()

            ' For a number outside 1 to 5, no adapter is built here, so the Fill below uses
            ' whatever adapter remains from an earlier call.
            Select Case m_shoUseDatabase

                Case 1

                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                Case 3

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                Case 4

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                Case 5

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

            End Select

        End If

        ' First of up to three tries; any exception falls through to the pause-and-reconnect path
        ' below.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter2.Fill(m_recSelect2)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception

            ' Thread.Sleep takes milliseconds, so if p_shoTimer were 500 each pause would last one
            ' second, and two failures would add two seconds before the final attempt.
            Thread.Sleep(p_shoTimer * 2)

            ' The connection is checked again because the failure may have left it broken; the
            ' same adapter is then reused.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then

                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else

                Select Case m_shoUseDatabase

                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If

            ' Second try. The target is cleared again so that rows a failed Fill had already added
            ' are not duplicated.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter2.Fill(m_recSelect2)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch exMoCopy As Exception
                Thread.Sleep(p_shoTimer * 2)

                If m_shoUseLO(m_shoUseDatabase) = 1 Then

                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else

                    Select Case m_shoUseDatabase

                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If

                ' Third and last try, with the same clearing of the target as the second.
                Try

                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter2.Fill(m_recSelect2)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch exMoPas As Exception
                    ' After the third failure, the SQL text, the error and its stack trace are
                    ' shown in a critical message box. Execution then continues, so callers get
                    ' whatever rows the target holds at that point.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                    "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exMoPas.Message & "    " & exMoPas.StackTrace & "    " & exMoPas.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                    "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try

            End Try

        End Try

        ' Puts the database choice back to 0 so the next call returns to p_shoDataBase unless the
        ' caller chooses another database.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the connection chosen by m_shoUseDatabase and m_shoUseLO,
    ''' storing the affected row count in m_lngReturn. Each path tries three times, with a pause and
    ''' a reconnect between tries. Callers set m_strSQL and, if needed, m_shoUseDatabase before
    ''' calling.
    ''' </summary>
    Private Sub WriteData()

        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' A value of 1 in m_shoUseLO for this database number sends the statement through the
        ' shared m_Connection and m_command.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The command text is set once, before the first try, so every retry sends the same
            ' statement.
            m_command.CommandText = m_strSQL
            Try
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception

                ' Pauses for twice p_shoTimer milliseconds before reconnecting and trying again.
                Thread.Sleep(p_shoTimer * 2)

                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex2 As Exception

                    Thread.Sleep(p_shoTimer * 2)

                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If

                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex3 As Exception
                        ' After the third failure, the SQL text and error details are shown to the
                        ' user and no exception is raised to the caller.
                        MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                        "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                        "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Returns at once without running the rest of the method.
                        Exit Sub

                    End Try

                End Try

            End Try

        Else

            ' Runs only on the numbered-database path, before the statement is sent.
            OnlineSQL()

            ' For a number outside 1 to 5, no branch runs and no statement is executed.
            Select Case m_shoUseDatabase

                Case 1

                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    ' Database 1 follows the same pattern as the shared path: set the text, try,
                    ' pause and reconnect, try again, then report the error after a third failure.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If

                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex2 As Exception

                            Thread.Sleep(p_shoTimer * 2)

                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If

                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                                "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Same three-try pattern, using m_ConnectionDB2 and m_commandDB2.
                Case 2

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex2 As Exception

                            Thread.Sleep(p_shoTimer * 2)

                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If

                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                                "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Same three-try pattern, using m_ConnectionDB3 and m_commandDB3.
                Case 3

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If

                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex2 As Exception

                            Thread.Sleep(p_shoTimer * 2)

                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If

                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                                "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Same three-try pattern, using m_ConnectionDB4 and m_commandDB4.
                Case 4

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If

                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex2 As Exception

                            Thread.Sleep(p_shoTimer * 2)

                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If

                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                                "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

                ' Same three-try pattern, using m_ConnectionDB5 and m_commandDB5.
                Case 5

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception

                        Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex2 As Exception

                            Thread.Sleep(p_shoTimer * 2)

                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If

                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & _
                                "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       " & _
                                "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub

                            End Try

                        End Try

                    End Try

            End Select

        End If

        ' Puts the database choice back to 0 so later calls return to p_shoDataBase.
        m_shoUseDatabase = 0

    End Sub

End Class
