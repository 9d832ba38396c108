' Rescales the account form's layout at run time by two factors taken from p_dblWidthPer and
' p_dblHeightPer, which the code reads but never writes. Control moves from the form's own
' children to the pages of a fixed set of tab controls, then to the direct children of fixed group
' boxes and panels, and one recipe is applied to each control everywhere: a new font size from the
' vertical factor, then location, then height and width. Containers are sized in their parent's
' pass and their contents in their own pass, so proportions hold without any recursion. Two locals
' carry state between steps: the rounded font size, and a list box's height taken before its font
' changes. A closing step, which must run after all passes, sets the listed lists to their panels'
' new sizes and their labels' fonts.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmAccount
    Inherits Form

    ''' <summary>
    ''' Scales the form by p_dblWidthPer across and p_dblHeightPer down. It moves and resizes the
    ''' form's own controls, the controls on the pages of every listed tab control, and the direct
    ''' children of every listed group box and panel. It then stretches each list to its panel. Each
    ''' pass multiplies the values the controls hold now, so a second call on the same form scales
    ''' again: 1.25 applied twice gives 1.5625.
    ''' </summary>
    Private Sub SetResolution()
        ' Working copies of the two factors. The zero checks below change only these locals, so
        ' the shared p_ fields keep whatever value the caller set, zero included.
        Dim dblXRes As Double
        ' Drives Y positions, heights and the held list heights. At a vertical factor of 1.1, a 30
        ' pixel height becomes 33, and a 30 pixel list in a container loop becomes 34, from 33
        ' plus 1.
        Dim dblYRes As Double
        ' Font sizes are held as whole points. Assigning the Double product rounds to the nearest
        ' whole number, with halves going to the even one. So 8.25 at 1.25 gives 10.3125 and
        ' becomes 10, and 10.5 would become 10 as well.
        Dim iPercent As Short

        ' Carries a list box's scaled height from before its font change to the point where its
        ' height is set. It is written inside the font branch and read after that branch.
        Dim WhatThisIs As Double

        ' Only 0 is replaced below. Any other value is used as it stands, so a negative vertical
        ' factor gives a negative font size and the first new Font call throws before the layout
        ' is finished.
        dblXRes = p_dblWidthPer
        ' The vertical factor also drives every font size below, so it matters even for controls
        ' whose height stays fixed.
        dblYRes = p_dblHeightPer

        ' A factor of 0 is treated as 1, since multiplying by zero would put every control at the
        ' origin with no size. With a width factor of 0 and a height factor of 1.2, only vertical
        ' positions, heights and font sizes change.
        If dblXRes = 0 Then dblXRes = 1
        ' The checks are exact, so a very small factor passes through. At 0.01 an 8.25 point font
        ' gives 0.0825, which rounds to 0, and the first Font call throws.
        If dblYRes = 0 Then dblYRes = 1

        ' One axis differing from 1 is enough to run every pass. When both are 1 nothing is
        ' touched, including the list fitting at the end, so the lists keep their design sizes.
        If (dblXRes <> 1) Or (dblYRes <> 1) Then
            ' Only the form's direct children are reached here. What sits inside a container is
            ' left to that container's own loop below.
            For Each ctl As Control In Me.Controls
                ' The comparison is on the exact full type name. Derived types such as a
                ' FlowLayoutPanel, a TableLayoutPanel or a CheckedListBox do not match and are
                ' handled as ordinary controls. Panels, group boxes and tab controls keep their font
                ' because a container font changed here would flow to children that don't set their own.
                ' Those children would then be scaled a second time in the container's own loop.
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") And (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.TABCONTROL") Then
                    ' This test and the one after the location step must agree, because the held
                    ' height is written only here and read only there. A list type added to one
                    ' test but not the other would take a stale height or none.
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' The list box height is captured before the font changes. With
                        ' IntegralHeight on, a list box can snap its height to whole items once
                        ' its font changes. Taking the value here means the scaled design height
                        ' is used, not whatever height the list settled on with the new font. At
                        ' this level two pixels are added, so 100 at 1.2 gives 122; the container
                        ' loops below add one instead.
                        WhatThisIs = ctl.Size.Height * dblYRes + 2
                    End If
                    ' Fonts follow the vertical factor only, whatever the width factor is. A
                    ' product that rounds to 0 makes the Font constructor throw, since it needs a
                    ' size above zero.
                    iPercent = ctl.Font.Size * dblYRes
                    ' Family and style are kept and only the size changes. The new font is always
                    ' measured in points, whatever unit the old one used.
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ' This runs for every control, panels and group boxes included. Child locations
                ' are relative to their parent, so scaling the container here and its children in
                ' their own loop keeps the proportions. A panel at X 200 holding a child at X 20
                ' ends, at 1.5, at 300 and 30, and 330 is 220 times 1.5. The Double products are
                ' rounded to whole pixels, so 75 at 1.25 becomes 94.
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' A list box is never a Panel or GroupBox, so it always passes the font
                    ' branch. The saved height therefore always belongs to this control and never
                    ' to an earlier one.
                    ctl.Height = WhatThisIs
                    ' List width is scaled like any other control's; only the height uses the
                    ' saved value.
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ' Height is read after the new font is in place. A control that changed its
                    ' own height for the font has that height scaled, not its design height.
                    ctl.Height = ctl.Size.Height * dblYRes
                    ' A 120 wide button becomes 150 at 1.25 and 156 at 1.3. The product is rounded
                    ' to whole pixels as it is assigned.
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            'sets the tabcontrol on the face
            ' pTABCONTROL set the tab control on the FACE to the current reso
            For Each tpg As TabPage In TbcMain.TabPages
                ' Tab page children follow the same rules as the form's own controls, except that
                ' list boxes gain one extra pixel instead of two, so 100 at 1.2 gives 121, and
                ' nested tab controls keep their font like panels. Every page is scaled, shown or
                ' not. The tab pages themselves are sized by their tab control and are not scaled
                ' here.
                For Each ctl As Control In tpg.Controls
                    ' Each comparison builds the type name again and uppercases it. A Label gives
                    ' SYSTEM.WINDOWS.FORMS.LABEL, which matches none of the three names, so it
                    ' enters the font branch. A Panel fails the first comparison and keeps its
                    ' font.
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.TABCONTROL") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' The held value is rounded only when it is assigned below. So 99 at
                            ' 1.25 gives 123.75, plus 1 is 124.75, and the list is asked for 125.
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' A 9 point font at 1.5 gives 13.5, which becomes the even 14. At 1.6 it
                        ' gives 14.4, which also becomes 14, so nearby factors can give the same
                        ' font size.
                        iPercent = ctl.Font.Size * dblYRes
                        ' Once set here, the font is the control's own rather than inherited, so a
                        ' later change to the page's or the form's font no longer reaches this
                        ' control.
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ' Locations on a tab page are measured from the page's client area. A control
                    ' at 10,10 near the page's corner moves to 12,12 at 1.2 and stays near that
                    ' corner.
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ' A 180 wide list becomes 216 at 1.2. Only the height takes the held
                        ' value, and the width is scaled from the list's current width.
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ' Position and size are rounded separately, so a bottom edge can land a
                        ' pixel off. Y 3 with height 3 at 0.5 gives 2 and 2, a bottom at 4, while
                        ' the old bottom of 6 times 0.5 is 3.
                        ctl.Height = ctl.Size.Height * dblYRes
                        ' Width follows the horizontal factor alone. At 1.25 across and 1 down, a
                        ' 200 by 20 text box becomes 250 by 20.
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            ' pTABCONTROL set the tab control on the FACE to the current reso
            For Each tpg As TabPage In tbcControl1.TabPages
                ' A tab control's own position and size come from the loop over its parent. This
                ' loop only reaches what lies on its pages.
                For Each ctl As Control In tpg.Controls
                    ' This test names only panel and group box, so a tab control placed on a
                    ' tbcControl1 page gets its font scaled here, unlike one on a TbcMain page or
                    ' on the form itself.
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' One pixel is added here instead of the two used for the form's own
                            ' list boxes. So 80 at 1.5 gives 121 here, where a list box sitting on
                            ' the form would get 122.
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' The whole-point step applies even at a vertical factor of 1, which is
                        ' reached when only the width differs. An 8.25 point font is then rebuilt
                        ' at 8, so fonts shrink slightly on a width-only rescale.
                        iPercent = ctl.Font.Size * dblYRes
                        ' Only family, size and style are passed on. The character set and
                        ' vertical-text flag of the old font fall back to this constructor's
                        ' defaults.
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ' A control at 0,0 stays at 0,0 whatever the factors, so anything placed
                    ' against a page's top left corner keeps that corner.
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ' There is no lower bound here. A 1 pixel high divider at 0.4 gives 0.4,
                        ' which rounds to 0, and the control is given no height.
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            ' pTABCONTROL set the tab control on the FACE to the current reso
            For Each tpg As TabPage In tbcControl2.TabPages
                ' The tbcControl2, tbcControl3 and tbcControl4 loops repeat the tbcControl1 steps
                ' line for line. A change to the recipe has to be copied into every loop, or
                ' controls in different containers will scale by different rules.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' At a vertical factor of 0.75, a 60 pixel list is held as 46, from 45
                            ' plus 1.
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' The rounded size must fit in a Short, which holds at most 32767. A 9
                        ' point font overflows it only with a factor of about 3641 or more, and
                        ' the assignment then throws.
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ' When the factors differ, layouts change shape. With 1.5 across and 0.5 down,
                    ' a control at 40,80 moves to 60,40.
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ' A height of 21 at 1.1 gives 23.1 and becomes 23. At 1.15 it gives 24.15
                        ' and becomes 24.
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            ' pTABCONTROL set the tab control on the FACE to the current reso
            For Each tpg As TabPage In tbcControl3.TabPages
                ' On a tbcControl3 page, a text box at 16,50 sized 150 by 20 becomes 19,55 sized
                ' 180 by 22 at 1.2 across and 1.1 down, since 19.2 rounds to 19.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' Fonts round to whole points while heights round to pixels, so text and
                        ' box can grow by slightly different ratios. Going from 8.25 to 10 points
                        ' is about 1.21, while a 13 pixel label at 1.25 becomes 16, about 1.23.
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            ' pTABCONTROL set the tab control on the FACE to the current reso
            For Each tpg As TabPage In tbcControl4.TabPages
                ' Each value is read from the control as it is now. A control moved or resized at
                ' run time before this call is scaled from its present place, not its design
                ' place.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' At a factor of 2, a 95 pixel list is held as 191.
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' A 12 point font at 0.7 gives 8.4 and becomes 8. At 0.66 it gives 7.92
                        ' and also becomes 8.
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ' Negative coordinates scale too. A control at X -10, partly off its page,
                    ' goes to -15 at 1.5 and sits further out.
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            ' Each container's loop touches only its direct children. A control inside a container
            ' that has no loop here keeps its design position, size and font. A container listed
            ' twice would have its children scaled twice.
            For Each tpg As TabPage In TabControl1.TabPages
                ' A tab control found on one of these pages is moved, sized and given a scaled
                ' font here. Its own pages are scaled only if it is one of the tab controls looped
                ' by name in this method.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            ' At 1.3, a 150 pixel list is held as 196, from 195 plus 1.
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        ' At 1.2, sizes of 8.25, 9.75 and 11.25 points give 9.9, 11.7 and 13.5,
                        ' which become 10, 12 and 14.
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            For Each tpg As TabPage In TabControl2.TabPages
                ' Nothing here checks Visible or Enabled, so hidden and disabled controls are
                ' moved, sized and given new fonts along with the rest.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ' Point's constructor takes whole numbers, so each product is rounded as it is
                    ' passed, with halves going to even. So 33 at 1.5 gives 49.5 and becomes 50,
                    ' while 35 gives 52.5 and becomes 52.
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            For Each tpg As TabPage In TabControl3.TabPages
                ' A user control on a page counts as one control. It is moved, sized and given a
                ' new font, but this loop does not move or size the controls inside it.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ' A multi-line text box 60 high becomes 84 at 1.4. A control whose height
                        ' is set by its font may keep that height instead of the assigned one.
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next
            For Each tpg As TabPage In TabControl5.TabPages
                ' For a docked control the parent's layout sets the location and size, so the
                ' values assigned here can be replaced by the docking.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next

            For Each tpg As TabPage In TabControl6.TabPages
                ' With factors of 1 across and 1.1 down, a 100 wide control at 5,30 stays 100 wide
                ' and moves to 5,33.
                For Each ctl As Control In tpg.Controls
                    If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                        If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                            WhatThisIs = ctl.Size.Height * dblYRes + 1
                        End If
                        iPercent = ctl.Font.Size * dblYRes
                        ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                    End If
                    ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ctl.Height = WhatThisIs
                        ctl.Width = ctl.Size.Width * dblXRes
                    Else
                        ctl.Height = ctl.Size.Height * dblYRes
                        ctl.Width = ctl.Size.Width * dblXRes
                    End If
                Next
            Next

            ' The group box itself was moved and sized in its parent's pass. Here its children are
            ' moved within it, with locations relative to the box.
            For Each ctl As Control In GroupBox1.Controls
                ' No loop in this method changes a group box's font, so its caption keeps its
                ' design size while the children beneath it move. A child at Y 20 goes to 24 at
                ' 1.2.
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' At 1.25, a 120 pixel list inside the box is held as 151.
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A child of GroupBox2 at 8,16 sized 90 by 17 becomes 9,19 sized 99 by 20 at 1.1
            ' across and 1.2 down.
            For Each ctl As Control In GroupBox2.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' Only the controls in GroupBox3 at the moment of the call are visited. One added to
            ' it later in the run is not scaled by this call.
            For Each ctl As Control In GroupBox3.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' The order of these panel loops does not matter. Each reads and writes only its own
            ' children, and a nested panel's own size and its contents are scaled independently of
            ' each other.
            For Each ctl As Control In Panel1.Controls
                ' If a panel has been scrolled, each child's Location already includes the scroll
                ' offset, so the child is scaled from its scrolled position.
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' At 0.8 across, a 250 wide control at X 125 becomes 200 wide at X 100. Its right edge
            ' moves from 375 to 300, which is 375 times 0.8.
            For Each ctl As Control In Panel2.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A label with AutoSize on takes its size from its text and font. The height and width
            ' set here may not hold for it, and it follows the new font instead.
            For Each ctl As Control In Panel3.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' Take two controls side by side, at X 10 and X 115 and each 100 wide. At 1.3 they
            ' move to X 13 and X 150 (149.5, rounded to even), each 130 wide, so the gap grows
            ' from 5 to 7.
            For Each ctl As Control In Panel5.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' No value computed here looks at the panel's new size, so a child is never clipped or
            ' shrunk to fit inside its panel.
            For Each ctl As Control In Panel6.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' At 1.75 down, a 10 point font gives 17.5 and becomes 18, and a 12 point font gives
            ' 21 exactly.
            For Each ctl As Control In Panel7.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A picture box or another control with no visible text still has a Font, so it passes
            ' through the font step like a text control.
            For Each ctl As Control In Panel8.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' At 0.9 down, a 9 point font gives 8.1 and becomes 8, and a 25 pixel height gives
            ' 22.5 and becomes the even 22.
            For Each ctl As Control In Panel9.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' Controls are visited in the order of the panel's Controls collection. Each one is
            ' scaled from its own values only, so that order does not change the result.
            For Each ctl As Control In Panel10.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' Nothing here catches an exception. A Font call that throws, such as one for a size
            ' rounding to 0, leaves this container and every one after it unscaled, while those
            ' before it keep their new layout.
            For Each ctl As Control In Panel11.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next


            ' At 1.5, a control at 0,200 with height 300 ends at 0,300 with height 450. Its bottom
            ' edge moves to 750, which is 500 times 1.5.
            For Each ctl As Control In Panel12.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A ListView or a grid here is sized like any ordinary control. Only the exact ListBox
            ' type takes the held height.
            For Each ctl As Control In Panel13.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next



            ' At 1 across and 1.3 down, X and widths stay put while every font here grows by 1.3,
            ' so text can need more width than the unchanged controls offer.
            For Each ctl As Control In Panel14.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A 9.75 point font at 1.1 gives 10.725 and becomes 11. A control 64 wide becomes 70
            ' at 1.1, from 70.4.
            For Each ctl As Control In Panel15.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' Panel17 through Panel22 continue the same recipe. With both factors at 1.25, a 75 by
            ' 23 button becomes 94 by 29, from 93.75 and 28.75.
            For Each ctl As Control In Panel17.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            For Each ctl As Control In Panel18.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A factor such as 1.0000001 counts as a change in the test above. Every font with a
            ' fractional size is then rounded to a whole point, while positions and sizes of
            ' ordinary magnitude round back to their old values.
            For Each ctl As Control In Panel19.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A 0.5 vertical factor halves heights with rounding to even. So 15 gives 7.5 and
            ' becomes 8, and 17 gives 8.5 and also becomes 8.
            For Each ctl As Control In Panel20.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            For Each ctl As Control In Panel21.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A 200 by 96 list box here at 1.1 across and 1.25 down becomes 220 wide and 121 high,
            ' from 120 plus 1.
            For Each ctl As Control In Panel22.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next


            ' Panel99 and the PanelLetter panels use the same recipe as the numbered panels.
            ' Containers are matched by name, so the order of these loops follows the source, not
            ' the form's nesting.
            For Each ctl As Control In Panel99.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' A combo box here gets a new font and a scaled height. A combo box whose height is
            ' set by its font may ignore the assigned height, while its width still scales.
            For Each ctl As Control In PanelLetter1.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            For Each ctl As Control In PanelLetter2.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            For Each ctl As Control In PanelDebtorList.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            For Each ctl As Control In PanelOtherCreditors.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' Lists reached in this and the following list panels get a height and width here. The
            ' fitting step at the end replaces both for lstHistory and the other fitted lists.
            For Each ctl As Control In Panelhistory.Controls
                ' If Labelhistory is among these children, it is the label whose font the fitting
                ' step later copies to lstHistory, so its rounded size decides the list's size.
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            ' At 1.2, a 150 pixel list here is held at 181 before any later step changes it.
            For Each ctl As Control In Panelchecks.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next

            For Each ctl As Control In Panelletters.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' PanelSearches1 and PanelSearches2 are scaled in separate loops and their lists are
            ' fitted separately at the end. Nothing ties the two panels to the same size beyond
            ' their own design sizes.
            For Each ctl As Control In PanelSearches1.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            For Each ctl As Control In PanelSearches2.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' A text box here with a design width of 87 becomes 109 at 1.25, from 108.75. One 86
            ' wide becomes 108, from 107.5.
            For Each ctl As Control In PanelCreditorsPaid.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            For Each ctl As Control In PanelOwedCreditors.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                    (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' At 0.75 across and 0.8 down, a button at 100,40 sized 80 by 25 goes to 75,32 sized
            ' 60 by 20.
            For Each ctl As Control In PanelDocList1.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' Check boxes and radio buttons here get the scaled font. If they size themselves to
            ' their text, their assigned size may be replaced by the size the new text needs.
            For Each ctl As Control In PanelMotions.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next
            ' As the last container pass, this loop is the place for any new container loop that
            ' must run before the fitting that follows.
            For Each ctl As Control In PanelGarnishmentList.Controls
                If (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL") And
                   (UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX") Then
                    If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        WhatThisIs = ctl.Size.Height * dblYRes + 1
                    End If
                    iPercent = ctl.Font.Size * dblYRes
                    ctl.Font = New Font(ctl.Font.FontFamily, iPercent, ctl.Font.Style)
                End If
                ctl.Location = New Point(ctl.Location.X * dblXRes, ctl.Location.Y * dblYRes)
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctl.Height = WhatThisIs
                    ctl.Width = ctl.Size.Width * dblXRes
                Else
                    ctl.Height = ctl.Size.Height * dblYRes
                    ctl.Width = ctl.Size.Width * dblXRes
                End If
            Next


            ' The fitting must come after every loop. It reads the panels' sizes and the labels'
            ' fonts as the loops left them. It also overwrites the height and width each list was
            ' given above, while keeping the location the loops computed. The panel size used is
            ' its outer size.
            lstHistory.Height = Panelhistory.Size.Height
            ' A panel scaled to 360 wide gives the list a width of 360, whatever width its loop
            ' computed for it.
            lstHistory.Width = Panelhistory.Size.Width
            ' The list takes the label's font object itself, so the two always show the same size.
            ' The size the list's own font got in the loop above is discarded.
            lstHistory.Font = Labelhistory.Font
            ' Each list below is paired with a panel and a label of matching name, and these lines
            ' alone set the pairing. A renamed or added list needs its own three lines here.
            lstChecks.Height = Panelchecks.Size.Height
            lstChecks.Width = Panelchecks.Size.Width
            ' The list gets the label's font object, not a copy of its settings. If the label's
            ' font is later replaced, the list keeps the old object, so the two are not linked
            ' beyond this assignment.
            lstChecks.Font = Labelchecks.Font

            ' If Panelletters was scaled from 300 by 200 to 360 by 300, lstLetters becomes 360 by
            ' 300 here.
            lstLetters.Height = Panelletters.Size.Height
            lstLetters.Width = Panelletters.Size.Width
            ' If Labelletters lies in a container that no loop visits, its font is still the
            ' design font. lstLetters then takes that unscaled font while its size follows the
            ' panel.
            lstLetters.Font = Labelletters.Font

            ' The width set here replaces the scaled width from the PanelDebtorList loop. A list
            ' designed 280 wide in a 300 wide panel ends as wide as the panel, 360 at 1.2, not
            ' 336.
            lstDebtorList.Height = PanelDebtorList.Size.Height
            lstDebtorList.Width = PanelDebtorList.Size.Width
            lstDebtorList.Font = LabelDebtorList.Font

            ' This step does no multiplication, so rounding in the panel's own size passes
            ' straight to the list. A panel 301 high at 0.5 becomes 150, from 150.5, and so does
            ' the list.
            lstOtherCreditors.Height = PanelOtherCreditors.Size.Height
            lstOtherCreditors.Width = PanelOtherCreditors.Size.Width
            lstOtherCreditors.Font = LabelOtherCreditors.Font

            ' lstSearches1 takes its size only from PanelSearches1. If that panel's own size was
            ' not scaled by any loop, the list is set to the panel's design size.
            lstSearches1.Height = PanelSearches1.Size.Height
            lstSearches1.Width = PanelSearches1.Size.Width
            lstSearches1.Font = LabelSearches1.Font

            lstSearches2.Height = PanelSearches2.Size.Height
            lstSearches2.Width = PanelSearches2.Size.Width
            lstSearches2.Font = LabelSearches2.Font

            lstCreditorsPaid.Height = PanelCreditorsPaid.Size.Height
            lstCreditorsPaid.Width = PanelCreditorsPaid.Size.Width
            lstCreditorsPaid.Font = LabelCreditorsPaid.Font

            ' If LabelOwedCreditors is bold, the list becomes bold too, since the whole font
            ' object is taken and not just its size.
            lstOwedCreditors.Height = PanelOwedCreditors.Size.Height
            lstOwedCreditors.Width = PanelOwedCreditors.Size.Width
            lstOwedCreditors.Font = LabelOwedCreditors.Font

            lstDocList1.Height = PanelDocList1.Size.Height
            lstDocList1.Width = PanelDocList1.Size.Width
            lstDocList1.Font = LabelDocList1.Font

            lstMotions.Height = PanelMotions.Size.Height
            lstMotions.Width = PanelMotions.Size.Width
            lstMotions.Font = LabelMotions.Font

            ' A list box not named in this block keeps the held height and scaled width its loop
            ' gave it.
            lstGarnishmentList.Height = PanelGarnishmentList.Size.Height
            lstGarnishmentList.Width = PanelGarnishmentList.Size.Width
            ' Nothing after this point scales the lists again. On a later call, the loops scale
            ' each fitted list from its fitted size, and this block then refits it to its panel.
            lstGarnishmentList.Font = LabelGarnishmentList.Font



        End If

    End Sub

End Class
