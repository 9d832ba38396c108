' Reads query results into the form's record sets and fits the form's controls to the screen.
' ReadData works through shared fields. The caller puts the query in m_strSQL, names the target in
' m_strWhichRead and may pick a source in m_shoUseDatabase. ReadData then clears that target,
' opens the matching OleDb connection if it is closed or broken, and fills the target through
' m_daDataAdapter, with two more tries after a pause. It resets the source and target fields when
' it finishes, so they must be set before each query. SetResolution scales the controls by the
' global width and height factors, while ResizePullDowns and the two selection handlers keep the
' account status combo, the assignment list and their partner controls in step.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes the account status combo from its label: the combo takes the label's font and height,
    ''' and its width is the label's width plus lngTextLen, so a 120-pixel label gives a 140-pixel
    ''' combo.
    ''' </summary>
    Private Sub ResizePullDowns()
        Dim lngTextLen As Short
        Dim lngDropDownLen As Short

        lngTextLen = 20
        lngDropDownLen = 33
        cboAccountStatus.Font = lblAccountStatus.Font
        ' The width is read from the label each time, so calling this after SetResolution has
        ' scaled the label keeps the combo 20 pixels wider than the scaled label.
        cboAccountStatus.Width = lblAccountStatus.Width + lngTextLen
        cboAccountStatus.Height = lblAccountStatus.Height
    End Sub

    ''' <summary>
    ''' Scales every control on the form, and every control directly inside Panel1 to Panel7, by
    ''' p_dblWidthPer horizontally and p_dblHeightPer vertically. Fonts follow the height factor
    ''' only. Each Controls collection holds only direct children, so a control inside a panel is
    ''' scaled once, by the loop over that panel, and its position stays relative to the panel.
    ''' </summary>
    Private Sub SetResolution()
        'Used to Reset Forms Appropriately To Size of Screen
        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer
        Dim shoLastFontSize As Short
        Dim dblTallest As Double

        ' A factor of 0 is taken as unset and becomes 1, so an uninitialised global leaves that
        ' direction unscaled instead of collapsing every control to zero size.
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1

        ' When both factors are 1 nothing would change, so the whole pass is skipped; if only one
        ' factor differs, every control is still rewritten with the other factor at 1.
        If dblWidthPer <> 1 Or dblHeightPer <> 1 Then
            ' The first loop covers direct children of the form, including the panels themselves,
            ' which are moved and resized here but keep their font; their contents are handled by
            ' the loops that follow.
            For Each ctlTemp As Control In Me.Controls

                ' Panels and group boxes are matched by their upper-cased full type name. They are
                ' left out of font scaling but still fall through to the position and size steps
                ' below. Any other control, including a derived panel type whose name differs,
                ' gets its font scaled.
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' List boxes get a height computed here, before the font change, from the
                    ' height they had on entry plus one pixel. For example, a 100-pixel list with
                    ' a height factor of 1.5 becomes 151 pixels tall.
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    ' The scaled size is stored in a Short, so the fraction is lost: a font of
                    ' 8.25 points with a factor of 1.5 gives 12.375, which becomes 12. If a small
                    ' font at a factor below 1 comes to 0, the Font constructor rejects that size
                    ' and raises an error.
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ' Both coordinates are multiplied and converted back to integers. With a width
                ' factor of 1.25 and a height factor of 1.5, a control at (100, 40) moves to (125,
                ' 60).
                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                ' A list box takes the height worked out before its font changed, because changing
                ' a list box's font can alter its height on its own. Every other control scales
                ' the height it has now, so an 80 by 20 label with the factors above becomes 100
                ' by 30.
                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If

                ' Lets the window repaint and process pending messages between controls, so the
                ' form stays responsive while many controls are resized.
                Application.DoEvents()
            Next

            ' The same font, position and size steps as above, applied to the children of Panel1;
            ' the loops for Panel2 to Panel7 repeat them unchanged for each of those panels.
            For Each ctlTemp As Control In Panel1.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If
                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next

            For Each ctlTemp As Control In Panel2.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next

            For Each ctlTemp As Control In Panel3.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next

            For Each ctlTemp As Control In Panel4.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next

            For Each ctlTemp As Control In Panel5.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next
            For Each ctlTemp As Control In Panel6.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next
            For Each ctlTemp As Control In Panel7.Controls
                If UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTemp.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblTallest = (ctlTemp.Size.Height * dblHeightPer) + 1
                    shoLastFontSize = ctlTemp.Font.Size * dblHeightPer
                    ctlTemp.Font = New Font(ctlTemp.Font.FontFamily, shoLastFontSize, ctlTemp.Font.Style)
                End If

                ctlTemp.Location = New Point(ctlTemp.Location.X * dblWidthPer, ctlTemp.Location.Y * dblHeightPer)

                If UCase(ctlTemp.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlTemp.Height = dblTallest
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                Else
                    ctlTemp.Height = ctlTemp.Size.Height * dblHeightPer
                    ctlTemp.Width = ctlTemp.Size.Width * dblWidthPer
                End If
                Application.DoEvents()
            Next

        End If

    End Sub

    ''' <summary>
    ''' Echoes the chosen status into the label. Only the first 50 characters are taken, then
    ''' leading and trailing spaces are trimmed, so "  Active  " shows as "Active".
    ''' </summary>
    Private Sub CboAccountStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAccountStatus.SelectedIndexChanged
        lblAccountStatus.Text = Trim(Microsoft.VisualBasic.Left(cboAccountStatus.Text, 50))
    End Sub

    ''' <summary>
    ''' Choosing someone in the assignment list also selects rdoSelect, so the list choice takes
    ''' effect without a second click.
    ''' </summary>
    Private Sub LstWhoAssigned_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstWhoAssigned.SelectedIndexChanged
        ' The string comparison is true for any non-empty text, so only a selection that leaves
        ' the text empty skips the radio button. Nothing here clears rdoSelect.
        If lstWhoAssigned.Text > "" Then rdoSelect.Checked = True
    End Sub

    ''' <summary>
    ''' Runs m_strSQL and fills the record set named by m_strWhichRead from the source chosen by
    ''' m_shoUseDatabase. The caller must set these fields beforehand. There are three attempts in
    ''' all; if the last one fails, the error is shown in a message box and not raised, so the
    ''' caller carries on with an empty or partly filled record set.
    ''' </summary>
    Private Sub ReadData()
        'To be called for all Select Statements

        'Data Base Notes m_shoUseDatabase - 0 = DataBase1
        '                                         1 = DataBase2
        '                                         *2 = OnLine1
        '                                         *3 = OnLine2
        '                                         *4 = OnLine3
        '                                         *5 = OnLine4
        '                                         *Only if two data bases are used on same site.


        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        'Clear whichever record set is active
        Select Case UCase(m_strWhichRead)
            ' Selector values are upper-cased on both sides, so "a" and "A" pick the same record
            ' set. An empty or unknown selector falls to Case Else and uses m_recSelect.
            Case Is = UCase("1")
                m_recSelect1.Clear()
            Case Is = UCase("2")
                m_recSelect2.Clear()
            Case Is = UCase("A")
                m_recSelectA.Clear()
            Case Is = UCase("Accounts")
                m_recSelectAccounts.Clear()
            Case Is = UCase("U")
                m_recSelectU.Clear()
            Case Is = UCase("_Other")
                m_recSelect_Other.Clear()
            ' Clearing first means a query that returns no rows leaves the target empty, instead
            ' of holding the previous query's rows, because Fill only adds to what is already
            ' there.
            Case Else
                m_recSelect.Clear()
        End Select

        'Only if data will be pulled from standalone makes sure the connection is open
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' The standalone source uses the single m_Connection. It is reopened only when closed
            ' or broken, so an open connection is shared by successive reads.
            If m_Connection.State = ConnectionState.Closed Or _
            m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_daDataAdapter = New  _
                OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter is built, so the adapter uses m_strSQL as it
            ' stands after that call.
            OnlineSQL()
            ' Each online source number from 1 to 5 has its own connection field and its own Get
            ' routine. The pattern is the same for each: reopen it if closed or broken, then build
            ' the adapter on it.
            Select Case m_shoUseDatabase
                Case Is = 1
                    'Only if data will be pulled from online2 makes sure the connection is open
                    If m_ConnectionDB1.State = ConnectionState.Closed Or _
                    m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New  _
                        OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case Is = 2
                    'Only if data will be pulled from online2 makes sure the connection is open
                    If m_ConnectionDB2.State = ConnectionState.Closed Or _
                   m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New  _
                        OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case Is = 3
                    'Only if data will be pulled from online3 or 4 makes sure the connection is open
                    If m_ConnectionDB3.State = ConnectionState.Closed Or _
                   m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New  _
                        OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case Is = 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or _
                       m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New  _
                        OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case Is = 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or _
                       m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New  _
                        OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        ' The selector chooses the same record set here as it did for the clear above, so the
        ' target that was emptied is the one that gets filled.
        Try
            'Used to read a record set with recordset name passed from m_strWhichread
            Select Case UCase(m_strWhichRead)
                ' Filling through the shared m_daDataAdapter leaves the adapter in place after the
                ' call, built on the query and connection chosen above.
                Case Is = UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Is = UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case Is = UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case Is = UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case Is = UCase("Accounts")
                    m_daDataAdapter.Fill(m_recSelectAccounts)
                Case Is = UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch exError As Exception

            ' This Error handling Was added to stop random 261 error.  Waits before trying to 
            'reopen Connection and read again.
            Thread.Sleep(p_shoTimer * 2)
            ' After the pause, only the connection for the current source is checked and reopened.
            ' The adapter built earlier is reused as it is.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or _
            m_Connection.State = ConnectionState.Broken Then GetConnection()
            Else
                Select Case m_shoUseDatabase
                    Case Is = 1
                        'Only if data will be pulled from online2 makes sure the connection is open
                        If m_ConnectionDB1.State = ConnectionState.Closed Or _
                    m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case Is = 2
                        'Only if data will be pulled from online2 makes sure the connection is open
                        If m_ConnectionDB2.State = ConnectionState.Closed Or _
                   m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case Is = 3
                        'Only if data will be pulled from online3  makes sure the connection is open
                        If m_ConnectionDB3.State = ConnectionState.Closed Or _
                   m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case Is = 4
                        'Only if data will be pulled from online4  makes sure the connection is open
                        If m_ConnectionDB4.State = ConnectionState.Closed Or _
                   m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case Is = 5
                        'Only if data will be pulled from online5  makes sure the connection is open
                        If m_ConnectionDB5.State = ConnectionState.Closed Or _
                   m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select
            End If

            ' The second attempt clears the target again before filling, so rows that the failed
            ' Fill may already have added are not doubled.
            Try
                'Used to read a record set with recordset name passed from m_strWhichRead
                Select Case UCase(m_strWhichRead)
                    Case Is = UCase("1")
                        ' Each case pairs a Clear with a Fill on the same record set, which keeps
                        ' the retry from adding to rows left by the earlier attempt.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Is = UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case Is = UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Other)
                    Case Is = UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case Is = UCase("Accounts")
                        m_recSelectAccounts.Clear()
                        m_daDataAdapter.Fill(m_recSelectAccounts)
                    Case Is = UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch exError1 As Exception

                'Second attempt failed, wait again before reopening the Connection and reading once more.
                Thread.Sleep(p_shoTimer * 2)
                ' Same reconnect step as after the first failure. With p_shoTimer at 500, each
                ' pause lasts 1000 milliseconds, so two failed attempts add about two seconds
                ' before the last try.
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or _
                m_Connection.State = ConnectionState.Broken Then GetConnection()
                Else
                    Select Case m_shoUseDatabase
                        Case Is = 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or _
                        m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Case Is = 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or _
                       m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Case Is = 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or _
                       m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Case Is = 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or _
                       m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Case Is = 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or _
                       m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    End Select
                End If

                ' Third and final attempt. It mirrors the second one, and any exception here ends
                ' the retries.
                Try
                    'Used to read a record set with recordset name passed from m_strWhichRead
                    Select Case UCase(m_strWhichRead)
                        Case Is = UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Is = UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case Is = UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Other)
                        Case Is = UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case Is = UCase("Accounts")
                            m_recSelectAccounts.Clear()
                            m_daDataAdapter.Fill(m_recSelectAccounts)
                        Case Is = UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch exError2 As Exception

                    ' The message gathers the form name, m_strErrorLine, the VB error number, the
                    ' exception's message, stack trace and source, and the failing SQL text, so
                    ' the report shows which query and which step failed. The method then
                    ' continues to the reset below.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                           & "    " & exError2.Message & "    " & exError2.StackTrace & "    " & exError2.Source & "    " & vbNewLine & _
                           "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. " _
                           & "Send error message and what you were doing at the time of the error. You should now close " _
                           & "and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        'to handle when data read from database 1 or 2 not the standlone
        m_shoUseDatabase = 0
        ' Clearing the selector, with the source number set to 0 just above, means the next call
        ' fills m_recSelect from p_shoDataBase unless the caller sets both fields again.
        m_strWhichRead = ""
    End Sub
End Class
