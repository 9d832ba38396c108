' Loads the saved locates for the current online ID into a list box and a pull-down, switches the
' active database when an entry in the database list is double-clicked, rescales the form's
' controls by the stored width and height ratios, and runs the shared query routine. Callers put
' the query in m_strSQL and a target selector in m_strWhichRead, then call ReadData. ReadData
' fills one of five DataTables on a connection chosen from m_shoUseDatabase or p_shoDataBase,
' retries twice after a pause, then clears both selectors. PopulatePOELocateList is one such
' caller and reads its rows back from m_recSelect1.
Imports System.Data.OleDb
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    'DataBase Variables
    'SQL Year Type Variables
    'Which Online/Offline Variables

    Private Sub PopulatePOELocateList()

        ' Both controls are emptied first so that calling this again rebuilds them rather than
        ' appending duplicate entries.
        lstPOELocateList.Items.Clear()
        cboPOELocatePullDown.Items.Clear()

        Dim strSQL As String = "SELECT POELocates.* " &
                           "FROM POELocates"
        ' Single quotes in the online ID are doubled so the value stays inside the SQL string
        ' literal; p_shoDataBase picks which database's online ID is used, so the filter follows
        ' the current database choice.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Rows flagged for deletion are left out, and a NULL flag counts as not flagged.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        ' ReadData takes its query from m_strSQL rather than from an argument, so it has to be set
        ' before the call.
        m_strSQL = strSQL

        'Set error message parameters
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' "1" sends the result into m_recSelect1, which the loop below reads; ReadData clears this
        ' selector when it finishes, so it has to be set again before every call.
        m_strWhichRead = "1"
        ReadData()

        ' When the query returns no rows, both controls stay empty after the clears above.
        If m_recSelect1.Rows.Count > 0 Then
            Dim tmpLocateName As String
            Dim tmpRecordID As String
            Dim A As Short
            For A = 0 To m_recSelect1.Rows.Count - 1
                tmpLocateName = Trim(m_recSelect1.Rows(A).Item("LocateName").ToString)
                tmpRecordID = Trim(m_recSelect1.Rows(A).Item("RecordID").ToString)
                ' Each entry is the trimmed name, 250 spaces, then "#" and the record ID, for
                ' example "Smith" plus 250 spaces plus "#42". The padding pushes the ID past the
                ' visible width of a normal-size control, but the ID is still part of the item
                ' text after the "#".
                lstPOELocateList.Items.Add(tmpLocateName & Space(250) & "#" & tmpRecordID)
                ' The pull-down gets exactly the same text, so the same index refers to the same
                ' locate in both controls.
                cboPOELocatePullDown.Items.Add(tmpLocateName & Space(250) & "#" & tmpRecordID)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking an entry in the database list makes it the active database and reloads the
    ''' form.
    ''' </summary>
    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick
        ' sender is typed Object, so SelectedIndex and Text are resolved at run time; -1 means
        ' nothing is selected.
        If sender.SelectedIndex > -1 Then
            ' Only the last character of the entry's text is used. An entry ending in "3" selects
            ' database 3, so only single-digit numbers can be chosen, and Val gives 0 when that
            ' character is not a digit.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(sender.Text, 1))
            ' Panel1 is hidden, and DoEvents lets the form repaint before DoOnShow runs with the
            ' new p_shoDataBase.
            Panel1.Visible = False
            Application.DoEvents()
            DoOnShow()
        End If
    End Sub
    ''' <summary>
    ''' Scales the position, size and font of controls by the stored screen ratios. Each call
    ''' multiplies the current values, so calling it twice would scale the form twice.
    ''' </summary>
    Private Sub SetResolution()
        Dim A As Short
        Dim lngListBoxHeight As Double
        Dim dblRatioW As Double
        Dim dblRatioH As Double

        'Check the screen resolution and adjust the size and location of all the objects on the form up or down based
        'what resolution the form was built with.
        dblRatioW = p_dblWidthPer
        dblRatioH = p_dblHeightPer

        ' A ratio of zero is treated as 1, so an unset ratio leaves that dimension unchanged
        ' instead of collapsing controls to zero size.
        If dblRatioW = 0 Then dblRatioW = 1
        If dblRatioH = 0 Then dblRatioH = 1

        ' When both ratios are 1, nothing is touched.
        If dblRatioW <> 1 Or dblRatioH <> 1 Then
            ' Me.Controls holds only the form's direct children. The children of the listed panels
            ' and the group box are handled by the later loops, and controls inside any other
            ' container are not scaled.
            For Each ctl As System.Windows.Forms.Control In Me.Controls
                ' Panels and group boxes keep their font and have only their location and size
                ' scaled.
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' A list box's new height is taken from its size before the font changes,
                        ' plus one pixel; for example, 100 at a ratio of 1.2 gives 121.
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    ' A is a Short, so the scaled font size is rounded to whole points; for
                    ' example, 8.25 pt at a ratio of 1.2 is 9.9 and becomes 10.
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ' Point takes integers, so the scaled coordinates are rounded; for example, X =
                ' 100 at a width ratio of 1.25 becomes 125.
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' A list box gets the height worked out before its font changed, not its
                    ' current height after the new font.
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                ' DoEvents after each control lets the form repaint while the rescaling runs.
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Panel1's children are positioned relative to the panel, which was itself moved and
            ' resized in the first loop, so the same ratios keep the layout in proportion.
            For Each ctl As System.Windows.Forms.Control In Panel1.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of Panel2.
            For Each ctl As System.Windows.Forms.Control In Panel2.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of Panel3.
            For Each ctl As System.Windows.Forms.Control In Panel3.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of Panel4.
            For Each ctl As System.Windows.Forms.Control In Panel4.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of Panel5.
            For Each ctl As System.Windows.Forms.Control In Panel5.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of Panel6.
            For Each ctl As System.Windows.Forms.Control In Panel6.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The same scaling steps for the direct children of GroupBox1, which is the last
            ' container handled.
            For Each ctl As System.Windows.Forms.Control In GroupBox1.Controls
                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        lngListBoxHeight = ((ctl.Size.Height * dblRatioH) + 1)
                    End If
                    A = ctl.Font.Size * dblRatioH
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, A, ctl.Font.Style)
                End If
                ctl.Location = New System.Drawing.Point(ctl.Location.X * dblRatioW, ctl.Location.Y * dblRatioH)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = (lngListBoxHeight)
                    ctl.Width = ctl.Size.Width * dblRatioW
                Else
                    ctl.Height = ctl.Size.Height * dblRatioH
                    ctl.Width = ctl.Size.Width * dblRatioW
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Runs m_strSQL and fills the DataTable picked by m_strWhichRead. It makes up to three
    ''' attempts, reopening the connection between them, and shows an error message only after the
    ''' third failure.
    ''' </summary>
    Private Sub ReadData()
        ' The target table is emptied first so that rows from an earlier query do not stay mixed
        ' in with the new result.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()

            Case UCase("2")
                m_recSelect2.Clear()

            Case UCase("3")
                m_recSelect3.Clear()

            Case UCase("4")
                m_recSelect4.Clear()

            ' Any value other than "1" to "4", including the cleared state this routine leaves
            ' behind, sends the result to m_recSelect.
            Case Else
                m_recSelect.Clear()

        End Select

        ' Zero means the caller set no database, so the one currently selected is used. A caller
        ' can set m_shoUseDatabase beforehand to read from another database; the reset at the end
        ' limits that choice to one call.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by database number. When it is 1, the single m_Connection is used;
        ' otherwise the database gets its own numbered connection.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The connection is opened again only when it is closed or broken, so an open
            ' connection is reused.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The adapter captures m_strSQL as it is now, and every retry below reuses this same
            ' adapter and query.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter is built, so the adapter uses whatever m_strSQL
            ' holds after it returns.
            OnlineSQL()
            ' Databases 1 to 5 each have their own connection. Any other number builds no new
            ' adapter, so m_daDataAdapter stays as the previous call left it.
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

        ' Up to three attempts are made. Each failure waits, reopens the connection if it is
        ' closed or broken, and tries the same adapter again.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)

                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)

                Case UCase("3")
                    m_daDataAdapter.Fill(m_recSelect3)

                Case UCase("4")
                    m_daDataAdapter.Fill(m_recSelect4)

                Case Else
                    m_daDataAdapter.Fill(m_recSelect)

            End Select

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds and blocks the form while it waits; for example,
            ' p_shoTimer = 500 pauses for one second.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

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

            ' The second attempt clears the target table again, because a failed Fill may already
            ' have added some rows.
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

                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapter.Fill(m_recSelect4)

                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)

                End Select

            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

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

                ' The third and last attempt, after a second pause and connection check.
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

                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapter.Fill(m_recSelect4)

                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)

                    End Select


                Catch ex3 As Exception
                    ' After the third failure the user only sees this message, which includes the
                    ' error line captured by the caller, the error number, the exception details
                    ' and the SQL. The target table may be empty or partly filled, and the caller
                    ' carries on with it.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors are cleared so the next call starts on the selected database and the
        ' default table, unless the caller sets them again first.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

End Class
