' Scales a form's layout by two factors, one horizontal and one vertical, by multiplying each
' reached control's location, width and height in place and rebuilding its font at a size scaled
' by the vertical factor. The form's direct children are handled first, then the controls placed
' directly on every page of TabControl1 and TabControl3, then the direct children of a fixed list
' of named panels, each collection in its own loop with the same body. Panels and group boxes are
' moved and resized but keep their font. Nothing is returned; the only state used is the two
' factor fields, which are read and never written, and one list-height variable shared by all
' loops.
Partial Public Class FrmPreferences
    Inherits Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' One call scales every reached control once, because a control sits in just one Controls
    ''' collection and no collection is walked twice here; calling it again multiplies the already
    ''' scaled values, so the scaling compounds. Controls on a panel or group box that has no loop
    ''' of its own here, at any depth, keep their designed position, size and font. Every loop
    ''' repeats the same body, so a change to how one control is scaled has to be made in each loop
    ''' to keep them consistent.
    ''' </summary>
    Private Sub SetResolution()

        ' -------------------------------------
        ' resizes all screen objects to set res
        ' -------------------------------------
        Dim dblWidth As Double
        Dim dblHight As Double
        ' Held as a Short, so CShort rounds each scaled font size to a whole point, with halves
        ' going to the even neighbour: 8.25 at height factor 1.2 gives 9.9 and becomes 10, while
        ' 10 at 1.25 gives 12.5 and becomes 12.
        Dim sngNewFontSize As Short
        ' Shared by every loop. It is written only when the current control is a ListBox, which is
        ' never one of the exempt container types, and read only in that same iteration's ListBox
        ' branch, so a value left from an earlier control is never used.
        Dim dblListHight As Double

        ' Width factor from a form field; this method only reads both factors, so they must hold
        ' their values before it runs.
        dblWidth = p_dblWidthPer
        dblHight = p_dblHeightPer
        ' A factor of zero, which is also the default of an unassigned Double, is treated as 1 so
        ' that axis is left as designed instead of every position and size on it collapsing to
        ' zero; width 0 with height 1.5 becomes 1 and 1.5, so only vertical scaling happens.
        If dblWidth = 0 Then dblWidth = 1
        If dblHight = 0 Then dblHight = 1

        ' Both factors at 1 means nothing is touched, fonts included. If only one differs, every
        ' reached control is still processed, so a width-only change with height factor 1 rebuilds
        ' each font at its rounded size and an 8.25-point font becomes 8.
        If dblWidth <> 1 Or dblHight <> 1 Then

            ' change form objects first
            For Each objControl As Control In Controls
                ' The type is matched on its exact full name, upper-cased. Panels, group boxes and
                ' tab controls skip the font change, but they are still moved and resized below; a
                ' container font changed here would flow to children that don't set their own, and
                ' those are scaled again in their container's loop. A type derived from Panel or
                ' GroupBox carries its own name, so it gets the font change like any other control.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                  UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" And _
                  UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.TABCONTROL" Then

                    ' The ListBox target height is computed here, before the font is replaced,
                    ' from the height the control has at this moment, so whatever height it
                    ' reports after the font change does not feed into its final size.
                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' One pixel is added after scaling: a list 100 high at height factor 1.25
                        ' gives 125 + 1 = 126, and one 60 high at 0.5 gives 31.
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' The three-argument Font constructor keeps the family and style but measures
                    ' the size in points, so a control designed with another unit ends up in
                    ' points. Family, size and style are all read from the current font before the
                    ' property is replaced, and the size passed is the whole-number Short widened
                    ' to Single.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                ' The location just set is the old one times the factors, rounded by CInt with
                ' halves going to the even neighbour: X 10 at width factor 1.25 gives 12.5 and
                ' becomes 12, and Y 30 at height factor 1.2 gives 36. A control at the origin
                ' stays there. Below, a ListBox takes the height captured before its font change
                ' and every other control is scaled from its current height; width is scaled the
                ' same way on both paths.
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    ' Panels, group boxes and tab controls take this path with their fonts
                    ' unchanged. A tab control's pages are sized by the tab control itself, which
                    ' is why the loops that follow scale only the controls on each page and never
                    ' the pages.
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                ' DoEvents processes the pending message queue after each control, so the form can
                ' repaint during the walk, but queued clicks, timer ticks and other handlers can
                ' also run while some controls are already scaled and others are not.
                Application.DoEvents()
            Next


            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As TabPage In TabControl1.TabPages
                ' Only the controls placed directly on each page are scaled, in the page's own
                ' coordinates; the page itself is left alone. All pages are walked whichever one
                ' is selected, so hidden pages are scaled too.
                For Each objContainer As Control In objControl.Controls
                    ' Only Panel and GroupBox are exempt here, unlike the form-level loop, so a
                    ' TabControl placed on a page gets its font scaled in this loop.
                    If UCase(objContainer.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                      UCase(objContainer.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                        If UCase(objContainer.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' Same capture as at form level: a list 150 high at height factor 0.8
                            ' gives 120 + 1 = 121.
                            dblListHight = objContainer.Size.Height * dblHight + 1
                        End If


                        'change font size, if it is form object (not container)
                        sngNewFontSize = CShort(objContainer.Font.Size * dblHight)
                        ' The font read here may be inherited from the page rather than set on the
                        ' control; assigning a new Font makes it the control's own, so later
                        ' changes to the page's font no longer reach it.
                        objContainer.Font = New Font(objContainer.Font.FontFamily, sngNewFontSize, objContainer.Font.Style)

                    End If
                    'move everything
                    objContainer.Location = New Point(CInt(objContainer.Location.X * dblWidth), CInt(objContainer.Location.Y * dblHight))

                    ' Widths follow the width factor on both paths: a control 200 wide at 1.25
                    ' becomes 250, and one 333 wide at 0.9 gives 299.7, which becomes 300.
                    If UCase(objContainer.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        objContainer.Height = CInt(dblListHight)
                        objContainer.Width = CInt(objContainer.Size.Width * dblWidth)
                    Else
                        objContainer.Height = CInt(objContainer.Size.Height * dblHight)
                        objContainer.Width = CInt(objContainer.Size.Width * dblWidth)
                    End If

                    ' Messages processed here can include a queued tab switch; the walk over
                    ' TabPages does not depend on which page is shown, so it continues through
                    ' every page.
                    Application.DoEvents()

                Next
            Next


            ' The pages of TabControl3 are treated like those of TabControl1. TabControl3's own
            ' box is scaled wherever it sits: in the form-level loop if it is a direct child of
            ' the form, or in the loop of its parent page or panel if that parent is walked here.
            For Each objControl As TabPage In TabControl3.TabPages
                For Each objContainer As Control In objControl.Controls
                    ' A group box or panel on one of these pages is moved and resized here, but
                    ' its own children are reached only if it is one of the named panels walked
                    ' further down.
                    If UCase(objContainer.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                      UCase(objContainer.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                        If UCase(objContainer.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' The capture stays a Double until it is assigned: a list 97 high at
                            ' 1.5 gives 145.5 + 1 = 146.5, and CInt later turns that into 146, the
                            ' even neighbour.
                            dblListHight = objContainer.Size.Height * dblHight + 1
                        End If


                        'change font size, if it is form object (not container)
                        sngNewFontSize = CShort(objContainer.Font.Size * dblHight)
                        ' Font sizes shrink as well as grow: a 12-point font at height factor 0.75
                        ' becomes 9, and 8.25 at 0.9 gives 7.425, stored as 7.
                        objContainer.Font = New Font(objContainer.Font.FontFamily, sngNewFontSize, objContainer.Font.Style)

                    End If
                    'move everything
                    objContainer.Location = New Point(CInt(objContainer.Location.X * dblWidth), CInt(objContainer.Location.Y * dblHight))

                    ' The ListBox test is repeated after the font change with the same type name,
                    ' so exactly the controls that captured a height take this branch.
                    If UCase(objContainer.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        objContainer.Height = CInt(dblListHight)
                        objContainer.Width = CInt(objContainer.Size.Width * dblWidth)
                    Else
                        ' Other controls are scaled from the height they report after the font
                        ' change: one 23 high at factor 1.5 gives 34.5, which CInt turns into 34.
                        objContainer.Height = CInt(objContainer.Size.Height * dblHight)
                        objContainer.Width = CInt(objContainer.Size.Width * dblWidth)
                    End If

                    Application.DoEvents()

                Next
            Next


            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In panelcover.Controls
                ' From here on each loop scales only the direct children of one named panel. The
                ' panel itself is moved and resized in the loop of whatever holds it, and its
                ' children's positions are relative to it, so scaling both keeps each child at the
                ' same proportional place: a panel at X 100 with a child at X 40, at width factor
                ' 1.5, moves to 150 with the child at 60 inside it, 210 on the parent.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                  UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' Children whose font is not set explicitly read the panel's font, which this
                    ' method never sets on a panel, so their new size comes from that unchanged
                    ' value.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                ' The ListBox branch and the general branch differ only in where the height comes
                ' from; width is computed identically, so a list 180 wide at width factor 0.75
                ' becomes 135.
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                ' DoEvents runs per child, so a panel with many children yields to the message
                ' loop many times before the next panel is reached.
                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlClientWatch.Controls

                ' A panel or group box sitting directly on this panel is moved and resized here
                ' without a font change, and its own children are scaled only if it also has a
                ' loop of its own in this method.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' Family and style come from the font being replaced, so bold or italic text
                    ' stays bold or italic at the new size.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                ' A list 80 high at height factor 1.1 reaches this branch with a captured height
                ' of 89, since 88 + 1 = 89.
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlColors.Controls

                ' Because the test names Panel and GroupBox but not TabControl, a tab control
                ' placed on a panel gets its font scaled here, unlike one that is a direct child
                ' of the form.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If


                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' A font of 9 points at height factor 1.5 gives 13.5, which CShort rounds to
                    ' the even 14.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlDebtPools.Controls

                ' Each child's new bounds depend only on its own old bounds and the two factors,
                ' not on any sibling, so the order of the panel's Controls collection does not
                ' change the sizes computed here.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' A font of 8 points at height factor 0.8 gives 6.4, stored as 6; the width
                    ' factor never enters the font size.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next


            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlLetterHeads.Controls

                ' The axes are scaled independently, so factors of 1.25 across and 1.0 down
                ' stretch layouts sideways while vertical positions and heights stay as designed,
                ' apart from font rounding and ListBoxes, which still grow by their extra pixel.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next


            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlOther.Controls

                ' A ListBox gains its extra pixel even when the height factor is below 1: one 40
                ' high at 0.5 becomes 21.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlRemote.Controls

                ' X uses the width factor and Y the height factor: a child at (5, 250) with
                ' factors 1.5 and 0.75 moves to (7.5, 187.5), which CInt turns into (8, 188), both
                ' halves going to the even neighbour.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlUsers.Controls

                ' A non-list child's height is read after its font change: one 21 high at factor
                ' 1.2 gives 25.2, which becomes 25.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlUserPools.Controls

                ' With a width factor below 1 every child narrows and moves left in proportion: X
                ' 90 and width 120 at 0.5 become 45 and 60, so the right edge moves from 210 to
                ' 105.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlUserDefined.Controls

                ' Nothing in the loop checks whether a control is visible, so hidden panels and
                ' their children are scaled now and already have the new layout when they are
                ' later shown.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            ' Added above - now change autoscale form lines, font and widths of fields
            For Each objControl As Control In pnlStateInterest.Controls

                ' Rounding is done per control and per value, so small gaps can change by a pixel:
                ' children at X 3 and X 5 at width factor 1.5 land at 4 and 8 (4.5 and 7.5
                ' rounding to even), a gap of 4 where exact scaling gives 3.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next


            ' pnlStatus1 gets the same treatment; its own bounds are scaled in the loop of its
            ' parent, if that parent is walked here.
            For Each objControl As Control In pnlStatus1.Controls

                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next


            'Panel 1
            For Each objControl As Control In Panel1.Controls

                ' Zero sizes and positions stay zero at any factor, since 0 times a factor is 0,
                ' so a collapsed child stays collapsed.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next


            'Panel 6
            For Each objControl As Control In Panel6.Controls

                ' A control whose type is a subclass of ListBox fails the exact-name test and
                ' takes the general path: its font is scaled, but no height is captured and its
                ' height is read after the font change.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            'Panel 18
            For Each objControl As Control In Panel18.Controls

                ' Large factors give proportionally large results: a width of 400 at factor 2
                ' becomes 800, with no limit taken from the panel's or form's own size.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            'Panel 37
            For Each objControl As Control In Panel37.Controls

                ' A child's new X comes from its position relative to this panel, not to the form,
                ' so the result does not depend on where the panel itself ended up.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next

            'Panel38
            For Each objControl As Control In Panel38.Controls

                ' A child with a negative position, partly outside the panel, is pushed further
                ' out too: X -10 at width factor 1.5 becomes -15.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()

            Next


            'Panel39
            For Each objControl As Control In Panel39.Controls

                ' Text and boxes scale separately, text by the height factor alone and boxes on
                ' each axis, so at 1.5 across and 1.0 down a label gets 50% wider while its font
                ' size changes only by whole-point rounding.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel40
            For Each objControl As Control In Panel40.Controls

                ' Height and width are assigned separately, height first, so each control passes
                ' through a size with only its height changed before its width is set.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel41
            For Each objControl As Control In Panel41.Controls

                ' A small font at a small factor still rounds to a whole point: 6.5 at 0.5 gives
                ' 3.25 and becomes 3.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel 42
            For Each objControl As Control In Panel42.Controls

                ' A GroupBox among these children keeps its caption font, since GroupBox is exempt
                ' from the font change, but its box is moved and resized by the factors like any
                ' other child.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel 43
            For Each objControl As Control In Panel43.Controls

                ' List heights scale like other heights apart from the added pixel, so at factor 2
                ' a list 50 high becomes 101 while a text box 50 high becomes 100.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel 44
            For Each objControl As Control In Panel44.Controls

                ' Factors close to 1 can leave small values unchanged after rounding: at 1.05 a
                ' control at X 200 moves to 210, while one at X 9 gives 9.45 and stays at 9.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                Application.DoEvents()
            Next

            'Panel 46
            For Each objControl As Control In Panel46.Controls

                ' Panel46 is the last collection walked; its children follow the same rules as
                ' every panel loop above.
                If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And _
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then

                    If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListHight = objControl.Size.Height * dblHight + 1
                    End If

                    'change font size, if it is form object (not container)
                    sngNewFontSize = CShort(objControl.Font.Size * dblHight)
                    ' Every new font assigned by this method passes through CShort, so no reached
                    ' control that was re-fonted is left with a fractional size.
                    objControl.Font = New Font(objControl.Font.FontFamily, sngNewFontSize, objControl.Font.Style)

                End If
                'move everything
                objControl.Location = New Point(CInt(objControl.Location.X * dblWidth), CInt(objControl.Location.Y * dblHight))

                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    objControl.Height = CInt(dblListHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                Else
                    objControl.Height = CInt(objControl.Size.Height * dblHight)
                    objControl.Width = CInt(objControl.Size.Width * dblWidth)
                End If

                ' After the final DoEvents the method ends; the form's own size and font are never
                ' changed here, only the controls inside it.
                Application.DoEvents()
            Next
        End If
    End Sub

#End Region

End Class
