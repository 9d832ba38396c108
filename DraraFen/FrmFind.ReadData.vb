' Opens, closes and uses the form's OleDb connections, scales the form's layout and reads query
' results into its tables. ReadData picks a connection from m_shoUseDatabase and m_shoUseLO,
' builds an adapter over m_strSQL and fills one of two tables chosen by m_strWhichRead. It retries
' the fill twice after a pause and reconnects a closed or broken connection before each retry.
' GetConnectionW retries quietly and then asks the user. LstDB_DoubleClick stores the chosen
' database number in p_shoDataBase before calling DoOnShow. ReadData falls back to that number and
' resets m_shoUseDatabase to 0 when it ends.
Imports System.Data.OleDb

Partial Public Class FrmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loops through the label until m_ConnectionW opens or the user gives up. Saying No sets
    ''' m_shoWhereToGo to 0 and closes the form, so callers must not assume the connection is open
    ''' afterwards.
    ''' </summary>
    Private Sub GetConnectionW()

        On Error GoTo Failed
        ' *******************************************************************************
        ' PROCEDURE:    GetConnectionW
        '
        ' DESCRIPTION:  Open DB
        '
        ' INPUT:        None
        '
        ' OUTPUT:       None
        '
        ' *******************************************************************************
        ' The counter is Static and is reset after each successful open. Only the first nine
        ' failures in a row retry silently. Once the count reaches 10, each later failure goes
        ' straight to the prompt.
        Static oResp As Short

lblTryAgain:

        ' A Broken connection is closed first so that the Closed check below reopens it, because
        ' Open cannot be called on a broken connection.
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If
        Cursor.Current = Cursors.Default
        ' Resetting here gives each later failure run a fresh set of quiet retries.
        oResp = 0
        Exit Sub

Failed:

        oResp += 1
        If oResp < 10 Then
            Resume lblTryAgain
        End If

        ' Clears any wait cursor set by an earlier Yes answer before the prompt is shown.
        Cursor.Current = Cursors.Default

        Dim oRslt As MsgBoxResult = MsgBox("Your local server is busy (W). Do you want to try to reconnect?" _
            , MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Server Busy - Retry?")
        If oRslt = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Exclamation)
            m_shoWhereToGo = 0
            Me.Close()
        Else
            ' The wait cursor stays on while the retry runs and is cleared on success or before
            ' the next prompt.
            Cursor.Current = Cursors.WaitCursor
            Resume lblTryAgain
        End If

    End Sub

    ''' <summary>
    ''' Closes each of the seven connections that is Open or Broken and leaves the others as they
    ''' are. The objects are not released, so ReadData and GetConnectionW can reopen them later.
    ''' </summary>
    Private Sub CloseConnections()
        ' *******************************************************************************
        ' PROCEDURE:    CloseConnections
        '
        ' DESCRIPTION:  Close DB
        '
        ' INPUT:        None
        '
        ' OUTPUT:       None
        '
        ' *******************************************************************************

        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    ''' <summary>
    ''' Multiplies location, size and font size by the width and height factors for controls placed
    ''' directly on the form and for the children of Panel1, Panel2 and Panel3. For example, with
    ''' both factors at 1.25, a control at (40, 80), 100 by 20 with an 8 point font becomes (50,
    ''' 100), 125 by 25 with a 10 point font. Controls nested in other containers are not visited.
    ''' </summary>
    Private Sub SetResolution()

        Dim oXRes As Double
        Dim oYRes As Double
        Dim oListBoxHeight As Double

        ' A factor of 0 is treated as 1, so an unset factor leaves the layout unchanged instead of
        ' shrinking every control to nothing.
        oXRes = p_dblWidthPer
        oYRes = p_dblHeightPer

        'Reset size and placement of controls if display resolution <> 96 dpi
        If oXRes = 0 Then
            oXRes = 1
        End If
        If oYRes = 0 Then
            oYRes = 1
        End If

        ' When both factors are 1 nothing is touched.
        If Not oXRes = 1 Or Not oYRes = 1 Then

            For Each oControl As Control In Controls
                ' Panels and group boxes are moved and resized but keep their font. Child controls
                ' with no font of their own take it from their container, so scaling the container
                ' would make them read an already scaled size and then be scaled a second time in
                ' their own loop. The match is on the exact upper-cased type name, so subclasses
                ' of these types are treated as ordinary controls.
                If Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" And Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' A list box height is scaled and then 1 is added. For example, 95 at 1.25
                    ' gives 119.75, which becomes 120 when it is stored as an integer height.
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        'To allow fmrMDI to display up to 5 rows in listbox take the control height +1 * Y resolution and set to control height
                        oListBoxHeight = (oControl.Size.Height * oYRes) + 1
                    End If
                    ' Conversion to Short rounds to whole points. For example, 9 at 1.25 gives
                    ' 11.25, which becomes 11.
                    Dim oFontSize As Short = oControl.Font.Size * oYRes
                    oControl.Font = New Font(oControl.Font.FontFamily, oFontSize, oControl.Font.Style)
                End If
                'Returns the x,y coordinates for the control
                oControl.Location = New Point(oControl.Location.X * oXRes, oControl.Location.Y * oYRes)
                ' The list box takes the height computed above. Every other control takes its own
                ' height scaled by the Y factor.
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'Resize control to proper display resolution
                    oControl.Height = oListBoxHeight
                    oControl.Width = oControl.Size.Width * oXRes
                Else
                    'Resize control to proper display resolution
                    oControl.Height = oControl.Size.Height * oYRes
                    oControl.Width = oControl.Size.Width * oXRes
                End If
                ' Lets the form repaint between controls so the window does not freeze while many
                ' controls are rescaled.
                Application.DoEvents()
            Next

            ' The same steps run for Panel1's children. Their coordinates are relative to the
            ' panel, and the panel itself was already moved and resized by the first loop.
            For Each oControl As Control In Panel1.Controls
                If Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" And Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        'To allow fmrMDI to display up to 5 rows in listbox take the control height +1 * Y resolution and set to control height
                        oListBoxHeight = (oControl.Size.Height * oYRes) + 1
                    End If
                    Dim oFontSize As Short = oControl.Font.Size * oYRes
                    oControl.Font = New Font(oControl.Font.FontFamily, oFontSize, oControl.Font.Style)
                End If
                'Returns the x,y coordinates for the control
                oControl.Location = New Point(oControl.Location.X * oXRes, oControl.Location.Y * oYRes)
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'Resize control to proper display resolution
                    oControl.Height = oListBoxHeight
                    oControl.Width = oControl.Size.Width * oXRes
                Else
                    'Resize control to proper display resolution
                    oControl.Height = oControl.Size.Height * oYRes
                    oControl.Width = oControl.Size.Width * oXRes
                End If
                Application.DoEvents()
            Next

            ' The same scaling is applied to Panel2's children.
            For Each oControl As Control In Panel2.Controls
                If Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" And Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        'To allow fmrMDI to display up to 5 rows in listbox take the control height +1 * Y resolution and set to control height
                        oListBoxHeight = (oControl.Size.Height * oYRes) + 1
                    End If
                    Dim oFontSize As Short = oControl.Font.Size * oYRes
                    oControl.Font = New Font(oControl.Font.FontFamily, oFontSize, oControl.Font.Style)
                End If
                'Returns the x,y coordinates for the control
                oControl.Location = New Point(oControl.Location.X * oXRes, oControl.Location.Y * oYRes)
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'Resize control to proper display resolution
                    oControl.Height = oListBoxHeight
                    oControl.Width = oControl.Size.Width * oXRes
                Else
                    'Resize control to proper display resolution
                    oControl.Height = oControl.Size.Height * oYRes
                    oControl.Width = oControl.Size.Width * oXRes
                End If
                Application.DoEvents()
            Next

            ' The same scaling is applied to Panel3's children.
            For Each oControl As Control In Panel3.Controls
                If Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" And Not UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        'To allow fmrMDI to display up to 5 rows in listbox take the control height +1 * Y resolution and set to control height
                        oListBoxHeight = (oControl.Size.Height * oYRes) + 1
                    End If
                    Dim oFontSize As Short = oControl.Font.Size * oYRes
                    oControl.Font = New Font(oControl.Font.FontFamily, oFontSize, oControl.Font.Style)
                End If
                'Returns the x,y coordinates for the control
                oControl.Location = New Point(oControl.Location.X * oXRes, oControl.Location.Y * oYRes)
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    'Resize control to proper display resolution
                    oControl.Height = oListBoxHeight
                    oControl.Width = oControl.Size.Width * oXRes
                Else
                    'Resize control to proper display resolution
                    oControl.Height = oControl.Size.Height * oYRes
                    oControl.Width = oControl.Size.Width * oXRes
                End If
                Application.DoEvents()
            Next

        End If

    End Sub

    ''' <summary>
    ''' sender is used late-bound for SelectedIndex and Text, so this handler expects a list-style
    ''' control. A double click with nothing selected (index -1) does nothing.
    ''' </summary>
    Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
        ' *******************************************************************************
        ' PROCEDURE:    LstDB_DoubleClick
        '
        ' DESCRIPTION:  Checks which DB user wants and launches program
        '
        ' INPUT:        None
        '
        ' OUTPUT:       None
        '
        ' *******************************************************************************
        If sender.SelectedIndex > -1 Then
            ' Takes only the last character of the selected text. Text ending in "3" gives 3, and
            ' a non-digit last character gives 0 from Val.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(sender.Text, 1))
            Panel3.BringToFront()
            Panel3.Visible = False
            ' Lets the hidden panel disappear from the screen before DoOnShow runs.
            Application.DoEvents()
            Call DoOnShow()
        End If
    End Sub

    ''' <summary>
    ''' m_strSQL, m_strWhichRead and optionally m_shoUseDatabase must be set before the call.
    ''' Results go into m_recSelect1 or m_recSelect, and no value is returned.
    ''' </summary>
    Private Sub ReadData()
        ' Clearing first stops rows from a previous query being mixed with the new ones. The value
        ' "1" picks m_recSelect1, and any other value, including empty, picks m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' A value of 0 means the caller chose no database, so the one picked from the list is
        ' used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by database number. A value of 1 sends the query to m_Connection,
        ' and any other value sends it to the numbered connection for 1 to 5. OnlineSQL runs
        ' before the adapter is built from m_strSQL.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            Call OnlineSQL()
            ' For a number outside 1 to 5 no adapter is built here, and the Fill below uses
            ' whatever m_daDataAdapter already held.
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

        ' The connection is normally open by this point, and Fill leaves an already open
        ' connection open.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            ' Waits p_shoTimer times 2 milliseconds on the calling thread before reconnecting. For
            ' example, 500 gives a one second pause, during which the form does not respond.
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' Only a Closed or Broken connection is reopened. The adapter still refers to the same
            ' connection object, so the retry uses the reopened connection.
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
                        ' The table is cleared again because a failed Fill may already have added
                        ' some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' A second failure waits again and repeats the reconnect check before the final
                ' attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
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
                ' This is the third and last attempt. A failure here is only reported, and the
                ' method then carries on.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' The message includes m_strErrorLine, the error number, the exception details
                    ' and the SQL text. After it is closed, the target table may be empty or
                    ' partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine _
                    & "     " & _
                    "Run Time Error Number: " & _
                      Trim(Str(Err.Number)) _
                      & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source _
                      & "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL _
                      & "       " & _
                      "Please contact support at support@supportdesk.example" & _
                      ". Send error message and what you were doing at the time of the error. " & _
                      "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Reset so that the next call made without an explicit choice falls back to p_shoDataBase
        ' again.
        m_shoUseDatabase = 0
    End Sub

    End Class
