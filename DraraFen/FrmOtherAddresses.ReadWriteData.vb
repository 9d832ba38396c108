' Reads and writes records for this form through OLE DB, and also scales the form's controls and
' builds time-based record IDs. ReadData and WriteData both take their SQL from m_strSQL and their
' target database from m_shoUseDatabase. When that field is 0 they use p_shoDataBase instead.
' ReadData always resets the field to 0 afterwards, and WriteData does so unless all its attempts
' fail, so a one-off override must be set right before each call. Each method makes up to three
' attempts, pausing and reopening a closed or broken connection between them, and shows the error
' in a message box only after the third failure. A double-click on the database list changes
' p_shoDataBase and reruns DoOnShow.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Forces the state entry to upper case when focus leaves the box, so whatever was typed is
    ''' shown and later read in capitals.
    ''' </summary>
    Private Sub TxtState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState.Leave
        txtState.Text = UCase(txtState.Text)
    End Sub

    ''' <summary>
    ''' Builds a record ID from the current UTC time as yyyyMMddHHmmss, with p_strComputerNumber
    ''' appended. Two calls in the same second on one computer give the
    ''' same ID.
    ''' </summary>
    Private Sub NewIDNumber()

        Dim objLoop As Long
        ' ToUniversalTime gives UTC, so IDs do not depend on the machine's time zone or on
        ' daylight-saving shifts.
        Dim timeUtc As DateTime = Now.ToUniversalTime()
        Dim strDate As String
        Dim strDateLong As String
        Dim strCharacter As String

        ' The invariant culture keeps digits and calendar fixed whatever the user's regional
        ' settings are. The result is always 14 digits with the year first, so IDs that share a
        ' computer number sort in time order as plain strings.
        strDateLong = timeUtc.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        strDate = ""
        ' Copies every character except spaces, colons and slashes. The numeric format above
        ' yields only digits, so all 14 characters pass through unchanged.
        For objLoop = 1 To Len(strDateLong)
            strCharacter = Mid(strDateLong, objLoop, 1)
            If strCharacter <> " " And strCharacter <> ":" And strCharacter <> "/" Then strDate = strDate & strCharacter
        Next objLoop
        ' The ID is stored in the field rather than returned, so callers read m_strNewIDNumber
        ' after calling this. Two computers with different numbers get different IDs even within
        ' the same second.
        m_strNewIDNumber = strDate & p_strComputerNumber
    End Sub

    ''' <summary>
    ''' Scales every control on the form and inside Panel3 by the factors in p_dblWidthPer and
    ''' p_dblHeightPer. Positions and sizes scale along their own axis, and fonts follow the height
    ''' factor.
    ''' </summary>
    Private Sub SetResolution()

        ' intLoop holds the scaled font size, and dblListBoxHeight carries a list box's new height
        ' from the font step to the sizing step.
        Dim intLoop As Short
        Dim dblWidthPer As Double
        Dim dblHeightPer As Double
        Dim dblListBoxHeight As Double

        dblWidthPer = p_dblWidthPer
        dblHeightPer = p_dblHeightPer
        ' A factor of 0 means unset and is treated as 1, so an uninitialised global leaves that
        ' axis alone.
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1

        ' With both factors at 1 nothing would change, so the pass over the controls is skipped
        ' entirely.
        If dblWidthPer = 1 And dblHeightPer = 1 Then Exit Sub

        ' Set fonts for form controls
        For Each objcontrol As Control In Me.Controls
            ' Type names are compared as full upper-case strings, so only exact types match and a
            ' class derived from ListBox takes the ordinary path. Panels and group boxes keep
            ' their font but are still moved and resized below.
            If UCase(objcontrol.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objcontrol.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' The list box height is scaled and increased by 1, so a 100-pixel box at factor
                ' 1.5 becomes 151. It is taken before the font is replaced and applied afterwards,
                ' so it comes from the size the box had on entry.
                If UCase(objcontrol.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = (objcontrol.Size.Height * dblHeightPer) + 1

                ' intLoop is a Short, so the scaled size is rounded to a whole point. For example,
                ' 8.25 at factor 1.25 gives 10.3125, which becomes 10.
                intLoop = objcontrol.Font.Size * dblHeightPer
                ' A new Font is built because Font objects cannot be changed in place; family and
                ' style are carried over.
                objcontrol.Font = New Font(objcontrol.Font.FontFamily, intLoop, objcontrol.Font.Style)
            End If

            ' X scales by the width factor and Y by the height factor; the Double results are
            ' converted to whole pixels for the Point.
            objcontrol.Location = New System.Drawing.Point(objcontrol.Location.X * dblWidthPer, objcontrol.Location.Y * dblHeightPer)

            ' List boxes take the height computed before the font change instead of their current
            ' height scaled.
            If UCase(objcontrol.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                objcontrol.Height = dblListBoxHeight
                objcontrol.Width = objcontrol.Size.Width * dblWidthPer
            Else
                ' Size.Height is read before Height is written, so each control is scaled once
                ' from its current size.
                objcontrol.Height = objcontrol.Size.Height * dblHeightPer
                objcontrol.Width = objcontrol.Size.Width * dblWidthPer
            End If

            'this is the kiss of death as it redraws everthing in the form many time making the forms resizing very very slow.
            '  better to redraw when everything is done.
            Application.DoEvents()
        Next

        ' Me.Controls lists only the form's direct children, so the controls inside Panel3 get a
        ' second pass with the same rules. Their locations are relative to the panel.
        For Each objcontrol As Control In Panel3.Controls
            If UCase(objcontrol.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(objcontrol.GetType().ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(objcontrol.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = (objcontrol.Size.Height * dblHeightPer) + 1

                intLoop = objcontrol.Font.Size * dblHeightPer
                objcontrol.Font = New Font(objcontrol.Font.FontFamily, intLoop, objcontrol.Font.Style)
            End If

            objcontrol.Location = New System.Drawing.Point(objcontrol.Location.X * dblWidthPer, objcontrol.Location.Y * dblHeightPer)

            If UCase(objcontrol.GetType().ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                objcontrol.Height = dblListBoxHeight
                objcontrol.Width = objcontrol.Size.Width * dblWidthPer
            Else
                objcontrol.Height = objcontrol.Size.Height * dblHeightPer
                objcontrol.Width = objcontrol.Size.Width * dblWidthPer
            End If

            'this is the kiss of death as it redraws everthing in the form many time making the forms resizing very very slow.
            '  better to redraw when everything is done.
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Picks a database from the list by reading the last character of the selected item as its
    ''' number, so an item ending in "3" selects database 3. A non-digit ending gives 0 through Val.
    ''' sender is late-bound, so this depends on it being the list box itself.
    ''' </summary>
    Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick

        ' SelectedIndex of -1 means no item is selected, and then nothing changes.
        If sender.SelectedIndex > -1 Then
            ' p_shoDataBase is the default that ReadData and WriteData use whenever
            ' m_shoUseDatabase is 0.
            p_shoDataBase = Val(VB.Right(sender.Text, 1))
            Panel3.Visible = False
            ' DoEvents lets the hidden panel be painted away before DoOnShow starts its work.
            Application.DoEvents()
            DoOnShow()
        End If

    End Sub

    ''' <summary>
    ''' Fills one of three result tables with the rows returned by m_strSQL. The caller sets
    ''' m_strSQL, m_strWhichRead and, if needed, m_shoUseDatabase before calling.
    ''' </summary>
    Private Sub ReadData()

        ' m_strWhichRead is compared in upper case, so "o" and "O" both select m_recSelectO, "1"
        ' selects m_recSelect1, and any other value selects m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                ' Fill adds rows to a table rather than replacing them, so the target table is
                ' emptied first. Each retry below empties it again before its Fill.
                m_recSelect1.Clear()
            Case UCase("O")
                m_recSelectO.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' 0 means no override, so the form-wide default is used. The field is reset at the end,
        ' which makes any override last for this one call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by database number. A value of 1 sends the query to the single
        ' m_Connection, and any other value sends it to that database's numbered connection.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is reopened only when Closed or Broken. A connection in any other
            ' state is used as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs only on this path, and before m_strSQL is handed to the adapter.
            OnlineSQL()
            ' Only numbers 1 to 5 have a connection here.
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

        ' First of up to three attempts. After a failure the code waits, reopens a dropped
        ' connection and tries again.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("O")
                    m_daDataAdapter.Fill(m_recSelectO)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch RDException As Exception
            ' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 gives a one-second pause
            ' before the retry.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            ' The same connection chosen above is checked again, and the adapter built before the
            ' first attempt is reused for each retry.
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
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("O")
                        m_recSelectO.Clear()
                        m_daDataAdapter.Fill(m_recSelectO)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch RDException2 As Exception
                ' After the second failure comes the same pause and reconnect check before the
                ' last attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)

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
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("O")
                            m_recSelectO.Clear()
                            m_daDataAdapter.Fill(m_recSelectO)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch RDException3 As Exception
                    ' After the third failure the message, stack trace, source and failing SQL are
                    ' shown to the user. Nothing is rethrown, so the caller carries on with
                    ' whatever the target table now holds.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & RDException3.Message & VB.Space(4) & RDException3.StackTrace & VB.Space(4) & RDException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try

        ' Reset after every read, failed or not, so the next call returns to p_shoDataBase unless
        ' the caller sets the field again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Runs the statement in m_strSQL against the chosen database and stores the affected-row count
    ''' from ExecuteNonQuery in m_lngReturn.
    ''' </summary>
    Private Sub WriteData()

        ' Same selection rule as ReadData: 0 means use p_shoDataBase.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' Only the command's text is replaced here; its connection is whatever the command was
            ' set up with.
            m_command.CommandText = m_strSQL

            Try
                ' ExecuteNonQuery returns the number of rows affected, for example 1 for an update
                ' that matches one record.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch WRException As Exception
                ' Same retry pattern as ReadData: a pause of twice p_shoTimer milliseconds, a
                ' reopen if the connection is closed or broken, then another run, with three
                ' attempts in all.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch WRException2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch WRException3 As Exception
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Exit Sub leaves m_lngReturn at whatever it held before this call. It
                        ' also skips the reset at the end, so an override in m_shoUseDatabase
                        ' stays in force for the next read or write.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' On this path OnlineSQL runs before the text is copied into the numbered command.
            OnlineSQL()
            ' Each numbered database has its own connection and command pair. A number outside 1
            ' to 5 runs nothing and leaves m_lngReturn unchanged.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_commandDB1.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch WRException As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch WRException2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch WRException3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2 follows the same three-attempt pattern with its own connection and
                ' command.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_commandDB2.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch WRException As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch WRException2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch WRException3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_commandDB3.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch WRException As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch WRException2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch WRException3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_commandDB4.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch WRException As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch WRException2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch WRException3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5 is the last numbered target and uses the same pattern.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_commandDB5.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch WRException As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch WRException2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch WRException3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & VB.Space(5) & "Run Time Error Number: " & Trim(Str(Err.Number)) & VB.Space(4) & WRException3.Message & VB.Space(4) & WRException3.StackTrace & VB.Space(4) & WRException3.Source & VB.Space(4) & vbNewLine & "    m_strSQL = " & m_strSQL & VB.Space(7) & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If

        ' Reached only after a successful write, and returns the form to its default database for
        ' the next call.
        m_shoUseDatabase = 0

    End Sub
End Class
