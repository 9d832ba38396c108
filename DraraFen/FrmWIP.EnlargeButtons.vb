Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmWIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scales fonts, positions and sizes by p_dblWidthPer and p_dblHeightPer. It covers controls
    ''' directly on the form and controls directly inside the listed panels. Example with conX 1.25:
    ''' a control at X 80 and 200 wide moves to X 100 and becomes 250 wide.
    ''' </summary>
    Private Sub SetResolution()
        Dim conX As Double
        Dim conY As Double
        Dim i As Short
        Dim MyCount As Double
        Dim ctl As Control


        conX = p_dblWidthPer
        conY = p_dblHeightPer

        ' A factor of 0 is treated as no scaling on that axis, so an unset percentage leaves
        ' controls at their designer size along it.
        If conX = 0 Then conX = 1
        If conY = 0 Then conY = 1

        ' With both factors at 1 nothing at all is changed, including the search list sizes and
        ' fonts at the end.
        If conX <> 1 Or conY <> 1 Then

            '---
            For Each ctl In Me.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' The list box height is taken before its font is replaced, so the height
                        ' applied below comes from the designer height rather than any height the
                        ' new font leads to. Example: height 100 with conY 1.2 gives 121.
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    ' Assigning to the Short rounds the size to a whole point, so 8.25 x 1.2 = 9.9
                    ' becomes 10. A result of 0 makes the Font constructor throw, so conY must
                    ' never bring a font down to half a point or less.
                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ' This runs for every control, panels and group boxes included; only their fonts
                ' are left alone above. CInt rounds, so X 81 with conX 1.25 becomes 101.
                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' MyCount is only read for list boxes, and for those it was set earlier in
                    ' this same pass, so it never carries over from another control.
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                ' DoEvents lets the form repaint while it rescales, but it also processes pending
                ' user input, so other event handlers can run before the layout is finished.
                Application.DoEvents()
            Next


            '-PANEL 1
            For Each ctl In Panel1.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next


            '-panel 2
            For Each ctl In Panel2.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next

            '-panel 3
            For Each ctl In Panel3.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next

            '-panel 4
            For Each ctl In Panel4.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next


            ' As in the panel loops above, positions here are relative to pnlWhichOne and are
            ' scaled within it. A panel nested inside it is moved and resized, but its own
            ' children are not visited.
            For Each ctl In pnlWhichOne.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next

            For Each ctl In PanelM1.Controls
                'Only controls appearing directly on the form (like a frame) have their positions adjusted.
                'Controls within that control, like a listbox within a frame, rely on the container control rather than the form. Therefore, we will ignore these in this loop and only resize them.
                'Panel controls are acceptable as the only control that can be on a form directly and hold one of the resizable controls is a panel.

                If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        MyCount = (ctl.Size.Height * conY) + 1
                    End If

                    i = ctl.Font.Size * conY
                    ctl.Font = New Font(ctl.Font.FontFamily, CSng(i), ctl.Font.Style)
                End If

                ctl.Location = New System.Drawing.Point(CInt(ctl.Location.X * conX), CInt(ctl.Location.Y * conY))

                'Resize multi line listboxes to show the correct number of lines.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = MyCount
                    ctl.Width = ctl.Size.Width * conX
                Else
                    ctl.Height = ctl.Size.Height * conY
                    ctl.Width = ctl.Size.Width * conX
                End If

                Application.DoEvents()
            Next



            ' This runs after the PanelM1 loop, so these lists take PanelM1's already scaled size,
            ' and any scaling they got in the loops above is overwritten. All fifteen are given
            ' the same Font object as Label4, as it stands after the loops.
            lstSearch_01.Height = PanelM1.Size.Height
            lstSearch_01.Width = PanelM1.Size.Width
            lstSearch_01.Font = Label4.Font

            lstSearch_02.Height = PanelM1.Size.Height
            lstSearch_02.Width = PanelM1.Size.Width
            lstSearch_02.Font = Label4.Font

            lstSearch_03.Height = PanelM1.Size.Height
            lstSearch_03.Width = PanelM1.Size.Width
            lstSearch_03.Font = Label4.Font

            lstSearch_04.Height = PanelM1.Size.Height
            lstSearch_04.Width = PanelM1.Size.Width
            lstSearch_04.Font = Label4.Font

            lstSearch_05.Height = PanelM1.Size.Height
            lstSearch_05.Width = PanelM1.Size.Width
            lstSearch_05.Font = Label4.Font

            lstSearch_06.Height = PanelM1.Size.Height
            lstSearch_06.Width = PanelM1.Size.Width
            lstSearch_06.Font = Label4.Font

            lstSearch_07.Height = PanelM1.Size.Height
            lstSearch_07.Width = PanelM1.Size.Width
            lstSearch_07.Font = Label4.Font

            lstSearch_08.Height = PanelM1.Size.Height
            lstSearch_08.Width = PanelM1.Size.Width
            lstSearch_08.Font = Label4.Font

            lstSearch_09.Height = PanelM1.Size.Height
            lstSearch_09.Width = PanelM1.Size.Width
            lstSearch_09.Font = Label4.Font

            lstSearch_10.Height = PanelM1.Size.Height
            lstSearch_10.Width = PanelM1.Size.Width
            lstSearch_10.Font = Label4.Font

            lstSearch_11.Height = PanelM1.Size.Height
            lstSearch_11.Width = PanelM1.Size.Width
            lstSearch_11.Font = Label4.Font

            lstSearch_12.Height = PanelM1.Size.Height
            lstSearch_12.Width = PanelM1.Size.Width
            lstSearch_12.Font = Label4.Font

            lstSearch_13.Height = PanelM1.Size.Height
            lstSearch_13.Width = PanelM1.Size.Width
            lstSearch_13.Font = Label4.Font

            lstSearch_14.Height = PanelM1.Size.Height
            lstSearch_14.Width = PanelM1.Size.Width
            lstSearch_14.Font = Label4.Font

            lstSearch_15.Height = PanelM1.Size.Height
            lstSearch_15.Width = PanelM1.Size.Width
            lstSearch_15.Font = Label4.Font

        End If
    End Sub

    ''' <summary>
    ''' Fills lstDebtorMainList with a fixed "Debtor Screen" entry, then one line per non-deleted
    ''' account of p_strFindIDNumber in the current OnlineID. An account with no Judgment row gets
    ''' no line.
    ''' </summary>
    Private Sub PopDebtorAccounts()

        Dim shoCreditor As Short
        Dim strCreditorName As String
        Dim strFirstpartofLine As String
        Dim lngCount As Long
        Dim strAccountNumber As String
        Dim strSubStatus As String
        Dim strMakeSearch As String
        Dim strWhoAssigned As String

        Cursor.Current = Cursors.WaitCursor

        lstDebtorMainList.Items.Clear()
        lstDebtorMainList.Items.Add("Debtor Screen")

        strMakeSearch = "SELECT AccountNumber FROM debtorindex WHERE idnumber = '"
        ' Single quotes are doubled so that an ID containing one stays inside the string literal;
        ' the same is done for every value placed in these queries.
        strMakeSearch = strMakeSearch & Replace(p_strFindIDNumber, "'", "''") & "'"
        strMakeSearch = strMakeSearch & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strMakeSearch = strMakeSearch & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strMakeSearch

        ' Without debug symbols GetFileLineNumber returns 0, so m_strErrorLine then holds "0".
        m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "3"
        ReadData()
        If m_recSelect3.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect3.Rows.Count - 1
                strAccountNumber = Trim(m_recSelect3.Rows(lngCount).Item("AccountNumber").ToString)
                strMakeSearch = "SELECT creditorid, AccountSubStatus,"
                strMakeSearch = strMakeSearch & " WhoAssigned FROM Judgment WHERE"
                strMakeSearch = strMakeSearch & " AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strMakeSearch = strMakeSearch & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                m_strSQL = strMakeSearch
                ' Slot "1" is read here and slot "2" below, so each nested result comes back in
                ' its own table apart from m_recSelect3, which the loop is still walking.
                m_strWhichRead = "1"
                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                ReadData()
                ' Only the first Judgment row is used; any further rows for the same account are
                ' ignored.
                If m_recSelect1.Rows.Count > 0 Then
                    strCreditorName = ""
                    strSubStatus = ""
                    shoCreditor = 1
                    ' shoCreditor is set to 1 just above, so this block always runs when a
                    ' Judgment row exists.
                    If shoCreditor = 1 Then
                        strCreditorName = Trim(m_recSelect1.Rows(0).Item("creditorid").ToString)
                        If strCreditorName > "" Then
                            strMakeSearch = "SELECT c_creditorsidname FROM Creditors WHERE"
                            strMakeSearch = strMakeSearch & " idnumber = '" & Replace(strCreditorName, "'", "''") & "'"
                            strMakeSearch = strMakeSearch & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                            strMakeSearch = strMakeSearch & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

                            m_strSQL = strMakeSearch
                            m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                            m_strWhichRead = "2"
                            ReadData()
                            ' The name is cleared before the result is checked, so a creditor ID
                            ' with no matching Creditors row shows as a blank name rather than the
                            ' raw ID.
                            strCreditorName = ""
                            If m_recSelect2.Rows.Count > 0 Then
                                strCreditorName = Trim(m_recSelect2.Rows(0).Item("c_creditorsidname").ToString)
                            End If
                            ' m_recSelect2 is disposed after each lookup; the next account's
                            ' lookup reads it afresh.
                            m_recSelect2.Dispose()
                        End If

                        strFirstpartofLine = ""
                        If strCreditorName > "" Then
                            ' Padding and then cutting fixes the creditor part at exactly 20
                            ' characters. A 12-character name gets 8 spaces, and a 30-character
                            ' name is cut to 20. With no name, the line starts directly with " :".
                            strFirstpartofLine = strCreditorName & Space(25)
                            strFirstpartofLine = Microsoft.VisualBasic.Left(strFirstpartofLine, 20)
                        End If

                        strSubStatus = Trim(m_recSelect1.Rows(0).Item("AccountSubStatus").ToString)
                        strSubStatus = " :" & strSubStatus
                        strWhoAssigned = Trim(m_recSelect1.Rows(0).Item("WhoAssigned").ToString)
                        strFirstpartofLine = strFirstpartofLine & strSubStatus & Space(40)
                        ' The creditor and sub-status part is fixed at 35 characters, for example
                        ' 20 + " :OPEN" (6) + 9 spaces. The assignee, a space, "#" and the account
                        ' number follow, and the double-click handler reads the number back from
                        ' after the "#".
                        strFirstpartofLine = Microsoft.VisualBasic.Left(strFirstpartofLine, 35) & Space(1) & strWhoAssigned & Space(1)
                        strFirstpartofLine = strFirstpartofLine & "#" & strAccountNumber
                        lstDebtorMainList.Items.Add(strFirstpartofLine)
                    End If
                End If
            Next
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LstDebtorMainList_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstDebtorMainList.DoubleClick
        Dim stritem As String

        Cursor.Current = Cursors.WaitCursor

        ' Connections are closed on every double-click, before the selection is even checked.
        CloseConnections()

        ' Index 0 is the "Debtor Screen" entry that PopDebtorAccounts adds first, so that entry
        ' has to stay at the top. With nothing selected (index -1) neither branch runs and
        ' m_shoWhereToGo keeps whatever value it already held, yet the form still closes.
        If lstDebtorMainList.SelectedIndex = 0 Then
            m_shoWhereToGo = 2
        End If

        If lstDebtorMainList.SelectedIndex > 0 Then
            stritem = lstDebtorMainList.Text
            Do
                ' Each pass drops everything up to and including the first "#", so the loop ends
                ' with only the text after the last "#". A "#" in the creditor name, sub-status or
                ' assignee is harmless, but an account number containing "#" would be cut to its
                ' final piece.
                stritem = Trim(Microsoft.VisualBasic.Right(stritem, Len(stritem) - InStr(stritem, "#")))
            Loop While InStr(stritem, "#") <> 0
            p_strAccountNumber = stritem
            m_shoWhereToGo = 3
        End If

        Cursor.Current = Cursors.Default
        Me.Close()
    End Sub

    Private Sub CmdNotEnlarged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNotEnlarged.Click
        ' This only hides Panel3. lstEnlarge keeps its items until the next enlarge clears them.
        Panel3.Visible = False
    End Sub


    ''' <summary>
    ''' Copies the items of lstSearch_01 into lstEnlarge and shows them on Panel3. The handlers for
    ''' buttons 2 to 15 do the same for lstSearch_02 to lstSearch_15.
    ''' </summary>
    Private Sub CmdEnlarge1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge1.Click
        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        ' An empty source list still clears lstEnlarge but leaves Panel3's visibility as it was.
        ' If Panel3 is already showing, it stays up, now empty; the same holds in every enlarge
        ' handler.
        If lstSearch_01.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_01.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_01.Items.Item(lngCount))
            Next
            ' Panel3 is brought to the front of its sibling controls before it is shown, so it is
            ' not drawn behind them.
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge2.Click
        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_02.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_02.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_02.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge3.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_03.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_03.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_03.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge4.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_04.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_04.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_04.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge5.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_05.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_05.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_05.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge6.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_06.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_06.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_06.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge7.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_07.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_07.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_07.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge8.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_08.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_08.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_08.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge9.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_09.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_09.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_09.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge10.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_10.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_10.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_10.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge11.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_11.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_11.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_11.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge12.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_12.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_12.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_12.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge13.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_13.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_13.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_13.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge14.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_14.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_14.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_14.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub CmdEnlarge15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnlarge15.Click

        Dim lngCount As Long
        lstEnlarge.Items.Clear()
        If lstSearch_15.Items.Count > 0 Then
            For lngCount = 0 To lstSearch_15.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_15.Items.Item(lngCount))
            Next
            Panel3.BringToFront()
            Panel3.Visible = True

        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        pnlWhichOne.Visible = False
    End Sub

End Class
