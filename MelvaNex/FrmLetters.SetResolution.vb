' Rescales the form's layout for a display whose size differs from the one the form was designed
' at. It multiplies positions, sizes and font sizes by the width and height ratios held in
' p_dblWidthPer and p_dblHeightPer. SetResolution first walks the form's own controls, then the
' children of each tab page in TabControl1, TabControl4 and TabControl5, then the children of a
' fixed list of named panels, and it applies the same per-control steps in every pass. Horizontal
' values follow the width ratio, while vertical values and font sizes follow the height ratio.
' List boxes get their scaled height applied again after their font changes. The ratios must be
' set before the call, and each call scales from the controls' current values, so running it a
' second time compounds the scaling.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scaling is applied in place to the live controls: each pass reads the current Location, Size
    ''' and Font and writes back the product, so the result depends on the values the controls hold
    ''' when the call is made. Only direct children of each visited collection are touched. A
    ''' container's contents are reached only when that container is named in one of the loops
    ''' below.
    ''' </summary>
    Private Sub SetResolution()
        ' The ratios are Doubles despite the prefix. They are copied into locals so the zero
        ' defaults below never write back to the shared fields.
        Dim iWidthPer As Double
        Dim iHeightPer As Double
        ' Declared as Short rather than Single, so each scaled font size is rounded to a whole
        ' point before the Font is built. For example, an 8.25-point font at a height ratio of
        ' 1.25 gives 10.3125 and becomes 10.
        Dim iFontSize As Short
        ' Carries a list box's target height from the font step to the sizing step of the same
        ' iteration. It is only assigned for controls whose type is exactly ListBox, and it is
        ' only read for those same controls.
        Dim iListHeight As Double
        ' Reused as the loop variable by every pass below, including the tab page passes and the
        ' panel passes.
        Dim oControl As Control

        ' Both fields are used as plain multipliers; for example, 1.25 makes that axis 25 percent
        ' larger and 0.75 makes it a quarter smaller.
        iWidthPer = p_dblWidthPer
        iHeightPer = p_dblHeightPer

        ' A ratio of 0, which is also the value of a Double field that was never assigned, is read
        ' as no change on that axis instead of collapsing every control to zero width or height.
        ' Each axis defaults on its own, so a width of 0 with a height of 1.5 still scales
        ' vertically.
        If iWidthPer = 0 Then iWidthPer = 1
        If iHeightPer = 0 Then iHeightPer = 1

        'Check to see if we are running at normal resolution...if so, don't bother changing it
        If iWidthPer = 1 And iHeightPer = 1 Then Exit Sub

        ' First pass, over the form's direct children. Panels, group boxes and tab controls found
        ' here are moved and resized, but the controls inside them are left to the later passes.
        For Each oControl In Controls

            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' The type test compares the uppercased full type name, so it matches only
                ' controls whose runtime type is exactly ListBox. A CheckedListBox or a class
                ' derived from ListBox falls through to the general sizing below.
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' Taken from the height before the font is replaced, plus one pixel; a
                    ' 96-pixel list at a height ratio of 1.25 gives 121. If this were computed
                    ' after the font swap, it would start from whatever height the list box took
                    ' for its new font.
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                ' CShort rounds half to even, so 9 points at 1.5 gives 13.5 and becomes 14, while
                ' 11 points gives 16.5 and becomes 16. Even at a height ratio of 1 with only the
                ' width changing, a fractional size such as 8.25 is rebuilt as 8. A product below
                ' 0.5 rounds to 0, which the Font constructor rejects, so the height ratio must
                ' keep every scaled font at 0.5 points or more.
                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                ' A new Font is built because Font objects cannot be changed in place. Family and
                ' style carry over. Panels and group boxes keep their original font, since the
                ' test above excludes them.
                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            ' Location is relative to the parent's client area, so scaling it here agrees with the
            ' parent being scaled in its own pass. CInt rounds half to even: an X of 10 at a width
            ' ratio of 1.25 is 12.5 and becomes 12, while an X of 14 gives 17.5 and becomes 18.
            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            ' This branch runs after the font change, so the stored iListHeight replaces any
            ' height the list box took when its font was replaced; this is the height handling the
            ' earlier comment refers to.
            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ' CInt rounds the stored Double, so a 95-pixel list at a height ratio of 1.5 gives
                ' 142.5 plus one, 143.5, and is set to 144.
                oControl.Height = CInt(iListHeight)
                ' Only the height of a list box is handled specially; its width scales like that
                ' of any other control.
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                ' Height and width are scaled from the control's own current size. A 23-pixel-tall
                ' control at a height ratio of 1.5 gives 34.5, which rounds to 34.
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            ' Pumps pending window messages after each control so the form can repaint and respond
            ' during the long pass. Any event handler that runs here sees the layout only partly
            ' scaled.
            Application.DoEvents()
        Next

        ' A TabPage's own bounds are managed by its TabControl, so only the controls placed on
        ' each page need scaling in the passes that follow.
        Dim oTab As TabPage

        ' Second pass, over every page in TabControl1.TabPages, whether selected or not, so pages
        ' the user has not opened yet are scaled as well.
        For Each oTab In TabControl1.TabPages
            ' Children are positioned relative to the page, so a button at (40, 30) with a width
            ' ratio of 1.25 and a height ratio of 1.5 lands at (50, 45) inside the page.
            For Each oControl In oTab.Controls

                'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

                If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        iListHeight = oControl.Size.Height * iHeightPer + 1
                    End If

                    ' Font sizes on tab pages follow the same height ratio as the form's own
                    ' controls, so text on every page keeps the same size relative to the text
                    ' scaled in the first pass.
                    iFontSize = CShort(oControl.Font.Size * iHeightPer)

                    oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
                End If

                oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    oControl.Height = CInt(iListHeight)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                Else
                    oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                End If
                Application.DoEvents()
            Next
        Next

        ' Third pass, over TabControl4's pages. A panel or group box placed on one of these pages
        ' is moved and resized here but keeps its font, and its own children stay untouched unless
        ' that container is one of those named later.
        For Each oTab In TabControl4.TabPages
            ' For example, a group box at (8, 200) sized 300 by 120, with ratios of 1.25 wide and
            ' 1.5 tall, ends at (10, 300) sized 375 by 180, with its font unchanged.
            For Each oControl In oTab.Controls

                'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

                If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        iListHeight = oControl.Size.Height * iHeightPer + 1
                    End If

                    iFontSize = CShort(oControl.Font.Size * iHeightPer)

                    oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
                End If

                oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    oControl.Height = CInt(iListHeight)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                Else
                    oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                End If
                Application.DoEvents()
            Next
        Next

        ' Fourth pass, over TabControl5's pages, with the same steps as the two before it. Nothing
        ' here finds tab controls by type, so only the three named tab controls have their pages
        ' scaled.
        For Each oTab In TabControl5.TabPages
            ' A combo box with an 8.25-point font on such a page, at a height ratio of 1.5, gets
            ' 12.375, which is stored as 12 points before its bounds are scaled.
            For Each oControl In oTab.Controls

                'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

                If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        iListHeight = oControl.Size.Height * iHeightPer + 1
                    End If

                    iFontSize = CShort(oControl.Font.Size * iHeightPer)

                    oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
                End If

                oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    oControl.Height = CInt(iListHeight)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                Else
                    oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                    oControl.Width = CInt(oControl.Size.Width * iWidthPer)
                End If
                Application.DoEvents()
            Next
        Next

        ' From here on, each pass covers the direct children of one named panel. The panel itself
        ' is placed and sized by whichever earlier pass visits its parent; this pass only fits the
        ' panel's contents inside those new bounds.
        For Each oControl In pnlClientWatchC1.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Same steps for pnlClientWatchC2's children. With a width ratio of 0.75, a control 200
        ' pixels wide becomes 150, and an X of 6 becomes 4.5, which rounds to 4.
        For Each oControl In pnlClientWatchC2.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In pnlClientWatchC3, a list box 100 pixels tall at a height ratio of 0.75 is set to 76,
        ' the scaled 75 plus the extra pixel, after its font shrinks.
        For Each oControl In pnlClientWatchC3.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Shrinking works the same way in pnlClientWatchJ1: a height ratio of 0.5 halves a
        ' 12-point font to 6 and turns a 23-pixel height into 11.5, which rounds to 12.
        For Each oControl In pnlClientWatchJ1.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' A panel nested inside pnlClientWatchJ2 is resized with the others here, but it keeps its
        ' font, and this loop does not visit its own children.
        For Each oControl In pnlClientWatchJ2.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' The loop variable for pnlClientWatchJ3 is a plain Control, so any control type is
        ' accepted here. Only the three type names tested inside, panel, group box and list box,
        ' change how a control is treated.
        For Each oControl In pnlClientWatchJ3.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel2, a width ratio of 1.125 moves an X of 20 to 22.5, which rounds to 22, and
        ' widens an 80-pixel control to exactly 90.
        For Each oControl In Panel2.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' For Panel3 with only the width changed, say 1.5 wide and 1 tall, Y values and ordinary
        ' heights come back unchanged, yet every font outside panels and group boxes is still
        ' rebuilt at a whole-point size.
        For Each oControl In Panel3.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' The extra pixel on list box heights is added on every call, so in Panel4 a 95-pixel list
        ' at a height ratio of 1 still becomes 96.
        For Each oControl In Panel4.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Panel5's children are handled in the order of its Controls collection, which is their
        ' z-order. The results do not depend on that order, because each control is computed only
        ' from its own values.
        For Each oControl In Panel5.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel6, a label at Y 7 under a height ratio of 1.5 lands at 10.5, which rounds to 10,
        ' while one at Y 9 lands at 13.5, which rounds to 14, so neighbouring controls can shift
        ' by a pixel relative to each other.
        For Each oControl In Panel6.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel7, a control 75 pixels wide at a width ratio of 0.5 gets 37.5, which rounds to
        ' 38, while one 73 pixels wide gets 36.5, which rounds to 36.
        For Each oControl In Panel7.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' If Panel8 has no children, its Controls collection is empty and the loop body is simply
        ' skipped.
        For Each oControl In Panel8.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel9, as everywhere, Location is set before the size, so each control briefly has
        ' its new position and its old size. The DoEvents call comes only after both are written,
        ' so handlers it runs see this control fully updated.
        For Each oControl In Panel9.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel10, a control 20 pixels tall at a height ratio of 1.125 gets 22.5, which rounds
        ' to 22.
        For Each oControl In Panel10.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Font size follows the height ratio only, so in Panel11, on a form scaled 1.5 wide and
        ' 1.25 tall, a 10-point label gets 12.5, which rounds to 12, not the 15 the width ratio
        ' would give.
        For Each oControl In Panel11.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' A ListBox subclass or CheckedListBox in Panel12 has its height scaled like any other
        ' control's, because the list box test below is an exact string match on the type name.
        For Each oControl In Panel12.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel13, a list box 50 pixels tall at a height ratio of 1.5 is set to 76, the scaled
        ' 75 plus one, whatever height its new font would have given it.
        For Each oControl In Panel13.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel14, a button at (120, 16) sized 75 by 23, with both ratios at 1.25, ends at
        ' (150, 20) sized 94 by 29, after 93.75 and 28.75 are rounded.
        For Each oControl In Panel14.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' A group box in Panel15 is moved and resized but, like a panel, keeps its font. The
        ' controls inside it are changed only if it is one of the containers listed in this
        ' method.
        For Each oControl In Panel15.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Font style carries over through the rebuild, so in Panel16 a bold 8-point label at a
        ' height ratio of 1.5 comes back bold at 12 points.
        For Each oControl In Panel16.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel17, a check box at X 3 with a width ratio of 1.5 moves to 4.5, which rounds to
        ' 4, so small indents can lose a pixel.
        For Each oControl In Panel17.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Ratios of exactly 1 on both axes, or 0 on both, which are read as 1, never reach
        ' Panel18's pass, because the early exit at the top ends the method before any pass runs.
        For Each oControl In Panel18.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel19, a 12-point font at a height ratio of 0.75 becomes exactly 9 points, with no
        ' rounding needed.
        For Each oControl In Panel19.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel20, as in every pass, iListHeight is assigned again for each list box before it
        ' is read, so a height computed for one list is never applied to another.
        For Each oControl In Panel20.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel21, a control 150 pixels wide at a width ratio of 0.75 becomes 112.5, which
        ' rounds to 112.
        For Each oControl In Panel21.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel22, a 9-point font at a height ratio of 1.125 gives 10.125, which is stored as
        ' 10 points.
        For Each oControl In Panel22.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' An X or Y of 0 stays 0 at any ratio, so controls flush with Panel23's left or top edge
        ' stay flush after scaling.
        For Each oControl In Panel23.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel24, a list box 120 pixels tall at a height ratio of 1.125 is set to 136, the
        ' scaled 135 plus one.
        For Each oControl In Panel24.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel25, a label 13 pixels tall at a height ratio of 0.5 gets 6.5, which rounds to 6,
        ' while a 15-pixel label gets 7.5, which rounds to 8.
        For Each oControl In Panel25.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel26, at a height ratio of 1.25, a control at Y 100 moves to 125, while one at Y
        ' 102 moves to 127.5, which rounds to 128, so the gap between them grows from 2 pixels to
        ' 3.
        For Each oControl In Panel26.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' The two ratios are applied separately, so in Panel27 a 40 by 40 control with ratios of
        ' 1.5 wide and 1.25 tall becomes 60 by 50 and is no longer square.
        For Each oControl In Panel27.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' The CShort conversion in Panel28 also rounds scaled sizes that land exactly on a half,
        ' so a 7-point font at a height ratio of 1.5 gives 10.5 and becomes 10.
        For Each oControl In Panel28.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel29, a control 64 pixels wide at a width ratio of 1.125 becomes exactly 72.
        For Each oControl In Panel29.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel30, a list box 40 pixels tall at a height ratio of 0.5 is set to 21, half of 40
        ' plus one.
        For Each oControl In Panel30.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel31, a control at (96, 48) with both ratios at 0.75 moves to (72, 36).
        For Each oControl In Panel31.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel32, a 14-point font at a height ratio of 1.25 gives 17.5, which rounds to 18.
        For Each oControl In Panel32.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel33, at a width ratio of 1.25, a control 30 pixels wide becomes 37.5, which
        ' rounds to 38, while one 26 pixels wide becomes 32.5, which rounds to 32.
        For Each oControl In Panel33.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' With a stored width ratio of 0 and a height ratio of 1.25, the zero is read as 1, so
        ' every X and width in Panel34 stays the same while Y values, heights and fonts grow by a
        ' quarter.
        For Each oControl In Panel34.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' A list box's width is scaled from its current Size just like any other control's, so in
        ' Panel35 a list 180 pixels wide at a width ratio of 1.25 becomes 225.
        For Each oControl In Panel35.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel36, a label at Y 250 at a height ratio of 1.125 moves to 281.25, which rounds to
        ' 281.
        For Each oControl In Panel36.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Panel45's children follow the same steps. Only the containers listed explicitly in this
        ' method have their contents scaled; the method leaves the contents of any other panel at
        ' their current size.
        For Each oControl In Panel45.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel47, a button 23 pixels tall at a height ratio of 0.75 becomes 17.25, which
        ' rounds to 17.
        For Each oControl In Panel47.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel48, an 8-point font at a height ratio of 1.125 gives exactly 9 points.
        For Each oControl In Panel48.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel49, a control at X 300 at a width ratio of 0.5 moves to 150, so it keeps its
        ' place relative to the panel's halved width.
        For Each oControl In Panel49.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel50, a list box 64 pixels tall at a height ratio of 1.25 is set to 81, the scaled
        ' 80 plus one.
        For Each oControl In Panel50.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel51, a 10-point font at a height ratio of 0.75 gives 7.5, which rounds to 8.
        For Each oControl In Panel51.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' In Panel52, a control 45 pixels wide at a width ratio of 1.5 becomes 67.5, which rounds
        ' to 68.
        For Each oControl In Panel52.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Last pass, over Panel67's children. The method makes no layout or repaint call of its
        ' own after this loop, so the DoEvents below is the last message pump it performs.
        For Each oControl In Panel67.Controls
            'We have to treat list boxes differently then the other controls...need to keep the height the same or they get messed up

            If UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(oControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    iListHeight = oControl.Size.Height * iHeightPer + 1
                End If

                iFontSize = CShort(oControl.Font.Size * iHeightPer)

                oControl.Font = New Font(oControl.Font.FontFamily, iFontSize, oControl.Font.Style)
            End If

            oControl.Location = New Point(CInt(oControl.Location.X * iWidthPer), CInt(oControl.Location.Y * iHeightPer))

            If UCase(oControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                oControl.Height = CInt(iListHeight)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            Else
                oControl.Height = CInt(oControl.Size.Height * iHeightPer)
                oControl.Width = CInt(oControl.Size.Width * iWidthPer)
            End If
            Application.DoEvents()
        Next

    End Sub
End Class
