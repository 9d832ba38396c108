' Handles the main menu's debtor and creditor lists, and scales the menu's layout to the screen. A
' double-click sets shared globals: p_shoCameFromMain, p_strFromScreen, p_strFindIDNumber, and for
' creditors p_shoDataBase. It then calls CloseConnections, opens the debtor, creditor or account
' form, sets m_shoWhereToGo to 1 and closes this menu. The account ID comes from parsing the row
' text around "#" separators, so any change to how rows are worded must keep that layout.
' SetResolution multiplies positions, sizes and font sizes by p_dblWidthPer and p_dblHeightPer
' across the form, its tab pages and a fixed set of panels. The regional data button sets globals
' and calls PopMelvaNex without closing the form.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    Private Sub LstDebtorMainList_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstDebtorMainList.DoubleClick

        ' The busy cursor covers CloseConnections and the opening of the next form, and is
        ' restored near the end.
        Cursor.Current = Cursors.WaitCursor

        p_shoCameFromMain = 1

        ' CloseConnections runs before any branch is chosen. With nothing selected (SelectedIndex
        ' -1) neither branch runs, but connections are still closed and the menu still closes
        ' further down, without another screen opening.
        CloseConnections()

        ' Row 0 opens FrmDebtor rather than an account. Every later row is parsed for an ID.
        If lstDebtorMainList.SelectedIndex = 0 Then

            p_strFromScreen = "main"

            FrmDebtor.Show()

        End If

        If lstDebtorMainList.SelectedIndex > 0 Then

            Dim strIDNumber As String = lstDebtorMainList.Text

            ' Each pass drops everything up to and including the first "#" and trims, so the loop
            ' ends holding the trimmed text after the last "#". For "Smith # 1234" one pass gives
            ' "1234". Text with no "#" passes through unchanged, because InStr returns 0 and Right
            ' then keeps the whole length.
            Do
                strIDNumber = Trim(Microsoft.VisualBasic.Right(strIDNumber, Len(strIDNumber) - InStr(strIDNumber, "#")))
            Loop Until InStr(strIDNumber, "#") = 0

            ' FrmAccount reads the ID from p_strFindIDNumber, so it has to be set before the Show
            ' call below.
            p_strFindIDNumber = strIDNumber

            p_strFromScreen = "main"

            FrmAccount.Show()

        End If

        Cursor.Current = Cursors.Default

        ' Set immediately before Close, so the value is already in place when the form starts
        ' closing.
        m_shoWhereToGo = 1

        Close()

    End Sub
    Private Sub LstCreditorMainList_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCreditorMainList.DoubleClick

        p_shoCameFromMain = 1

        CloseConnections()

        ' Unlike the debtor handler, the busy cursor is set only inside the branches. A row
        ' rejected by the marker check therefore leaves the cursor as it was.
        If lstCreditorMainList.SelectedIndex = 0 Then

            Cursor.Current = Cursors.WaitCursor

            p_strFromScreen = "main"

            FrmCreditor.Show()
        End If

        If lstCreditorMainList.SelectedIndex > 0 Then

            ' Rows containing this fixed marker text cannot be opened. The handler returns here
            ' after CloseConnections has already run, leaving the form open and m_shoWhereToGo
            ' untouched.
            If InStr(lstCreditorMainList.Text, "#gomerisagoodboy") > 0 Then
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            ' The last character of the row is read as the database number. Val yields 0 when that
            ' character is not a digit, so p_shoDataBase becomes 0 in that case.
            p_shoDataBase = CShort(Val(Microsoft.VisualBasic.Right(lstCreditorMainList.Text, 1)))

            Dim strIDNumber As String

            ' Expected row layout: the ID part, then "####", then the online ID, then a
            ' 6-character tail whose last character is the database digit. Dropping the tail
            ' leaves text that ends with the online ID.
            Dim strOnlineID As String = Microsoft.VisualBasic.Left(lstCreditorMainList.Text, Len(lstCreditorMainList.Text) - 6)
            ' Right() keeps everything from the 1-based position of "####" onward. In the example
            ' that position is 11, giving "####ABC".
            strOnlineID = Microsoft.VisualBasic.Right(strOnlineID, Len(strOnlineID) - InStr(strOnlineID, "####") + 1)

            ' Strips through each "#" without trimming, leaving whatever follows the last "#". If
            ' "####" is absent, the step above keeps the whole string and this loop still reduces
            ' it to the text after its last "#".
            Do
                strOnlineID = Microsoft.VisualBasic.Right(strOnlineID, Len(strOnlineID) - InStr(strOnlineID, "#"))
            Loop Until InStr(strOnlineID, "#") = 0

            ' Removing the online ID length plus 10 (4 for "####" and 6 for the tail) leaves only
            ' the ID part. Example: a 26-character row "Jones # 12345####ABC" plus its tail gives
            ' online ID "ABC", then 26 − 3 − 10 = 13, so this yields "Jones # 12345".
            strIDNumber = Microsoft.VisualBasic.Left(lstCreditorMainList.Text, Len(lstCreditorMainList.Text) - Len(strOnlineID) - 10)

            Do
                ' Same trimming loop as the debtor handler: "Jones # 12345" becomes "12345".
                strIDNumber = Trim(Microsoft.VisualBasic.Right(strIDNumber, Len(strIDNumber) - InStr(strIDNumber, "#")))
            Loop Until InStr(strIDNumber, "#") = 0

            p_strFindIDNumber = strIDNumber

            p_strFromScreen = "main"

            FrmAccount.Show()

        End If

        Cursor.Current = Cursors.Default

        m_shoWhereToGo = 1

        Close()

    End Sub

    ''' <summary>
    ''' Works from the controls' current values, so each call multiplies what is already there, and
    ''' calling it twice applies the factors twice. Both loops and the fixed list fixes at the end
    ''' depend on running only once per form instance.
    ''' </summary>
    Private Sub SetResolution()

        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer

        ' A factor of 0 would collapse every size and font, so 0 is treated as 1, meaning no
        ' scaling on that axis.
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1

        Dim shoFontSize As Short
        Dim shoIsHeader As Short
        ' dblListHeight is shared by all the loops. For a ListBox it is always assigned in the
        ' same iteration before it is read, because ListBoxes always pass the Panel/GroupBox test.
        Dim dblListHeight As Double

        If Not (dblWidthPer = 1) Or Not (dblHeightPer = 1) Then

            ' First level: the form's direct children, including the panels and containers
            ' themselves. Panels and group boxes have their position and size scaled but keep
            ' their fonts.
            For Each ctlForm As Control In Me.Controls
                shoIsHeader = 0
                If UCase(ctlForm.Name.ToString()) = "LBLHEADER" Then shoIsHeader = 1
                ' Types are matched by exact full type name. Derived classes such as
                ' CheckedListBox or FlowLayoutPanel therefore match neither test and take the
                ' general branch.
                If UCase(ctlForm.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlForm.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' List boxes, and the control named LBLHEADER in any letter case, get old
                    ' height × factor + 1, e.g. 100 × 1.2 + 1 = 121. The header name is checked
                    ' only in this first loop.
                    If UCase(ctlForm.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Or shoIsHeader = 1 Then dblListHeight = ctlForm.Size.Height * dblHeightPer + 1
                    ' CShort rounds to whole points: 8.25 × 1.25 = 10.3125 becomes 10. A new Font
                    ' is built because a Font's size cannot be changed in place.
                    shoFontSize = CShort(ctlForm.Font.Size * dblHeightPer)
                    ctlForm.Font = New Font(ctlForm.Font.FontFamily, shoFontSize, ctlForm.Font.Style)
                End If
                ' Each axis is scaled separately, and CInt rounds to the nearest integer. With
                ' width factor 1.25 and height factor 0.8, (200, 50) becomes (250, 40).
                ctlForm.Location = New Point(CInt(ctlForm.Location.X * dblWidthPer), CInt(ctlForm.Location.Y * dblHeightPer))
                If UCase(ctlForm.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Or shoIsHeader = 1 Then
                    ctlForm.Height = CInt(dblListHeight)
                    ctlForm.Width = CInt(ctlForm.Size.Width * dblWidthPer)
                Else
                    ctlForm.Height = CInt(ctlForm.Size.Height * dblHeightPer)
                    ctlForm.Width = CInt(ctlForm.Size.Width * dblWidthPer)
                End If
            Next

            ' Second level: the children of each tab page. Only direct children of the listed
            ' containers are visited. Controls nested deeper, for example inside a group box that
            ' is not in this list, keep their original position, size and font.
            For Each tabPage As TabPage In TabControl1.TabPages
                For Each ctlTab As Control In tabPage.Controls
                    If UCase(ctlTab.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlTab.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                        If UCase(ctlTab.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlTab.Size.Height * dblHeightPer + 1
                        shoFontSize = CShort(ctlTab.Font.Size * dblHeightPer)
                        ctlTab.Font = New Font(ctlTab.Font.FontFamily, shoFontSize, ctlTab.Font.Style)
                    End If
                    ctlTab.Location = New Point(CInt(ctlTab.Location.X * dblWidthPer), CInt(ctlTab.Location.Y * dblHeightPer))
                    If UCase(ctlTab.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctlTab.Height = CInt(dblListHeight)
                        ctlTab.Width = CInt(ctlTab.Size.Width * dblWidthPer)
                    Else
                        ctlTab.Height = CInt(ctlTab.Size.Height * dblHeightPer)
                        ctlTab.Width = CInt(ctlTab.Size.Width * dblWidthPer)
                    End If
                Next
            Next

            ' The same per-control steps repeat for each named panel below. A panel that gets no
            ' loop here keeps its children unscaled.
            For Each ctlPanel1 As Control In Panel1.Controls
                If UCase(ctlPanel1.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel1.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel1.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel1.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel1.Font.Size * dblHeightPer)
                    ctlPanel1.Font = New Font(ctlPanel1.Font.FontFamily, shoFontSize, ctlPanel1.Font.Style)
                End If
                ctlPanel1.Location = New Point(CInt(ctlPanel1.Location.X * dblWidthPer), CInt(ctlPanel1.Location.Y * dblHeightPer))
                If UCase(ctlPanel1.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel1.Height = CInt(dblListHeight)
                    ctlPanel1.Width = CInt(ctlPanel1.Size.Width * dblWidthPer)
                Else
                    ctlPanel1.Height = CInt(ctlPanel1.Size.Height * dblHeightPer)
                    ctlPanel1.Width = CInt(ctlPanel1.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanel2 As Control In Panel2.Controls
                If UCase(ctlPanel2.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel2.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel2.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel2.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel2.Font.Size * dblHeightPer)
                    ctlPanel2.Font = New Font(ctlPanel2.Font.FontFamily, shoFontSize, ctlPanel2.Font.Style)
                End If
                ctlPanel2.Location = New Point(CInt(ctlPanel2.Location.X * dblWidthPer), CInt(ctlPanel2.Location.Y * dblHeightPer))
                If UCase(ctlPanel2.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel2.Height = CInt(dblListHeight)
                    ctlPanel2.Width = CInt(ctlPanel2.Size.Width * dblWidthPer)
                Else
                    ctlPanel2.Height = CInt(ctlPanel2.Size.Height * dblHeightPer)
                    ctlPanel2.Width = CInt(ctlPanel2.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanel3 As Control In Panel3.Controls
                If UCase(ctlPanel3.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel3.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel3.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel3.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel3.Font.Size * dblHeightPer)
                    ctlPanel3.Font = New Font(ctlPanel3.Font.FontFamily, shoFontSize, ctlPanel3.Font.Style)
                End If
                ctlPanel3.Location = New Point(CInt(ctlPanel3.Location.X * dblWidthPer), CInt(ctlPanel3.Location.Y * dblHeightPer))
                If UCase(ctlPanel3.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel3.Height = CInt(dblListHeight)
                    ctlPanel3.Width = CInt(ctlPanel3.Size.Width * dblWidthPer)
                Else
                    ctlPanel3.Height = CInt(ctlPanel3.Size.Height * dblHeightPer)
                    ctlPanel3.Width = CInt(ctlPanel3.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanel5 As Control In Panel5.Controls
                If UCase(ctlPanel5.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel5.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel5.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel5.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel5.Font.Size * dblHeightPer)
                    ctlPanel5.Font = New Font(ctlPanel5.Font.FontFamily, shoFontSize, ctlPanel5.Font.Style)
                End If
                ctlPanel5.Location = New Point(CInt(ctlPanel5.Location.X * dblWidthPer), CInt(ctlPanel5.Location.Y * dblHeightPer))
                If UCase(ctlPanel5.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel5.Height = CInt(dblListHeight)
                    ctlPanel5.Width = CInt(ctlPanel5.Size.Width * dblWidthPer)
                Else
                    ctlPanel5.Height = CInt(ctlPanel5.Size.Height * dblHeightPer)
                    ctlPanel5.Width = CInt(ctlPanel5.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanel7 As Control In Panel7.Controls
                If UCase(ctlPanel7.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel7.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel7.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel7.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel7.Font.Size * dblHeightPer)
                    ctlPanel7.Font = New Font(ctlPanel7.Font.FontFamily, shoFontSize, ctlPanel7.Font.Style)
                End If
                ctlPanel7.Location = New Point(CInt(ctlPanel7.Location.X * dblWidthPer), CInt(ctlPanel7.Location.Y * dblHeightPer))
                If UCase(ctlPanel7.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel7.Height = CInt(dblListHeight)
                    ctlPanel7.Width = CInt(ctlPanel7.Size.Width * dblWidthPer)
                Else
                    ctlPanel7.Height = CInt(ctlPanel7.Size.Height * dblHeightPer)
                    ctlPanel7.Width = CInt(ctlPanel7.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanel15 As Control In Panel15.Controls
                If UCase(ctlPanel15.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanel15.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanel15.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanel15.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanel15.Font.Size * dblHeightPer)
                    ctlPanel15.Font = New Font(ctlPanel15.Font.FontFamily, shoFontSize, ctlPanel15.Font.Style)
                End If
                ctlPanel15.Location = New Point(CInt(ctlPanel15.Location.X * dblWidthPer), CInt(ctlPanel15.Location.Y * dblHeightPer))
                If UCase(ctlPanel15.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanel15.Height = CInt(dblListHeight)
                    ctlPanel15.Width = CInt(ctlPanel15.Size.Width * dblWidthPer)
                Else
                    ctlPanel15.Height = CInt(ctlPanel15.Size.Height * dblHeightPer)
                    ctlPanel15.Width = CInt(ctlPanel15.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlPanelNew As Control In PanelNew.Controls
                If UCase(ctlPanelNew.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlPanelNew.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlPanelNew.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlPanelNew.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlPanelNew.Font.Size * dblHeightPer)
                    ctlPanelNew.Font = New Font(ctlPanelNew.Font.FontFamily, shoFontSize, ctlPanelNew.Font.Style)
                End If
                ctlPanelNew.Location = New Point(CInt(ctlPanelNew.Location.X * dblWidthPer), CInt(ctlPanelNew.Location.Y * dblHeightPer))
                If UCase(ctlPanelNew.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlPanelNew.Height = CInt(dblListHeight)
                    ctlPanelNew.Width = CInt(ctlPanelNew.Size.Width * dblWidthPer)
                Else
                    ctlPanelNew.Height = CInt(ctlPanelNew.Size.Height * dblHeightPer)
                    ctlPanelNew.Width = CInt(ctlPanelNew.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlWhichOne As Control In PnlWhichOne.Controls
                If UCase(ctlWhichOne.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlWhichOne.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlWhichOne.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlWhichOne.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlWhichOne.Font.Size * dblHeightPer)
                    ctlWhichOne.Font = New Font(ctlWhichOne.Font.FontFamily, shoFontSize, ctlWhichOne.Font.Style)
                End If
                ctlWhichOne.Location = New Point(CInt(ctlWhichOne.Location.X * dblWidthPer), CInt(ctlWhichOne.Location.Y * dblHeightPer))
                If UCase(ctlWhichOne.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlWhichOne.Height = CInt(dblListHeight)
                    ctlWhichOne.Width = CInt(ctlWhichOne.Size.Width * dblWidthPer)
                Else
                    ctlWhichOne.Height = CInt(ctlWhichOne.Size.Height * dblHeightPer)
                    ctlWhichOne.Width = CInt(ctlWhichOne.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlMain1 As Control In PanelMain1.Controls
                If UCase(ctlMain1.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlMain1.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlMain1.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlMain1.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlMain1.Font.Size * dblHeightPer)
                    ctlMain1.Font = New Font(ctlMain1.Font.FontFamily, shoFontSize, ctlMain1.Font.Style)
                End If
                ctlMain1.Location = New Point(CInt(ctlMain1.Location.X * dblWidthPer), CInt(ctlMain1.Location.Y * dblHeightPer))
                If UCase(ctlMain1.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlMain1.Height = CInt(dblListHeight)
                    ctlMain1.Width = CInt(ctlMain1.Size.Width * dblWidthPer)
                Else
                    ctlMain1.Height = CInt(ctlMain1.Size.Height * dblHeightPer)
                    ctlMain1.Width = CInt(ctlMain1.Size.Width * dblWidthPer)
                End If
            Next

            For Each ctlAllOthers As Control In PanelAllOthers.Controls
                If UCase(ctlAllOthers.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlAllOthers.GetType().ToString()) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctlAllOthers.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListHeight = ctlAllOthers.Size.Height * dblHeightPer + 1
                    shoFontSize = CShort(ctlAllOthers.Font.Size * dblHeightPer)
                    ctlAllOthers.Font = New Font(ctlAllOthers.Font.FontFamily, shoFontSize, ctlAllOthers.Font.Style)
                End If
                ctlAllOthers.Location = New Point(CInt(ctlAllOthers.Location.X * dblWidthPer), CInt(ctlAllOthers.Location.Y * dblHeightPer))
                If UCase(ctlAllOthers.GetType().ToString()) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctlAllOthers.Height = CInt(dblListHeight)
                    ctlAllOthers.Width = CInt(ctlAllOthers.Size.Width * dblWidthPer)
                Else
                    ctlAllOthers.Height = CInt(ctlAllOthers.Size.Height * dblHeightPer)
                    ctlAllOthers.Width = CInt(ctlAllOthers.Size.Width * dblWidthPer)
                End If
            Next

            ' Runs after all the loops and overrides their result for these three lists. Each list
            ' exactly fills its panel's already scaled size and takes its font from the matching
            ' label. Moving this above the loops would let them rescale the lists again.
            lstMain1.Height = PanelMain1.Size.Height
            lstMain1.Width = PanelMain1.Size.Width
            lstMain1.Font = LabelMain1.Font
            LstMain.Height = PanelAllOthers.Size.Height
            LstMain.Width = PanelAllOthers.Size.Width
            LstMain.Font = LabelAllOthers.Font
            ' lstSearch takes the same size as LstMain, so both lists occupy the area of
            ' PanelAllOthers.
            lstSearch.Height = PanelAllOthers.Size.Height
            lstSearch.Width = PanelAllOthers.Size.Width
            lstSearch.Font = LabelAllOthers.Font

        End If

    End Sub

    ''' <summary>
    ''' Opens the regional data menu through PopMelvaNex. Unlike the list handlers, this one leaves
    ''' the form open and does not set m_shoWhereToGo.
    ''' </summary>
    Private Sub CmdMarylandData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMarylandData.Click

        Cursor.Current = Cursors.WaitCursor

        ' Clears an ID left behind by an earlier list double-click, so it does not carry over into
        ' the next screen.
        p_strFindIDNumber = ""

        p_shoCameFromMain = 1

        ' Set before PopMelvaNex is called, so the screen name is in place when that call runs.
        m_strWhichScreen = "MDMenu"

        ' The cursor is restored before PopMelvaNex runs, so the busy cursor covers only the
        ' assignments above.
        Cursor.Current = Cursors.Default

        PopMelvaNex()

    End Sub

End Class
