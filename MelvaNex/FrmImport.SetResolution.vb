' Scales the import form's layout at run time by a width factor and a height factor held in
' p_dblWidthPer and p_dblHeightPer. SetResolution makes several flat passes: first the form's own
' controls, then the controls on each page of TabControl1, then the direct children of Panel1 to
' Panel9, pnlWizard1, pnlWizard3 and GroupBox1. Every pass applies the same rule. Location and
' size are multiplied by the factors, and for non-container controls the font size is multiplied
' by the height factor. A control is scaled only if its parent is one of these visited containers.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scaling starts from each control's current position, size and font, not from stored
    ''' originals, so every call multiplies again. Two calls with a height factor of 1.2 leave a
    ''' control about 1.44 times its designed height.
    ''' </summary>
    Private Sub SetResolution()


        ' The factors are read once, when the method starts. A factor above 1 enlarges along that
        ' axis and a factor below 1 shrinks.
        Dim dblWidth As Double = p_dblWidthPer
        Dim dblHeight As Double = p_dblHeightPer

        ' fntsize is a Short, so the scaled point size is rounded to a whole number: 8.25 × 1.2 =
        ' 9.9 becomes 10, and 8.25 × 1.5 = 12.375 becomes 12. Inside this method the local Size
        ' hides the form's own Size property, so Size here always means this variable.
        Dim fntsize As Short
        Dim Size As Double
        ' A zero factor, such as one never assigned, is treated as 1. That axis then keeps its
        ' designed measurements instead of collapsing every control to zero.
        If dblWidth = 0 Then dblWidth = 1
        If dblHeight = 0 Then dblHeight = 1
        ' Scaling runs if either factor differs from 1. A width-only change still rewrites every
        ' font at a factor of 1, which rounds fractional sizes, for example 8.25 to 8.
        If dblWidth <> 1 Or dblHeight <> 1 Then
            ' First pass covers only the form's direct children. Controls inside containers are
            ' not reached by recursion; they are handled by the explicit passes further down.
            For Each C As Windows.Forms.Control In Me.Controls
                ' Panels, group boxes and tab controls keep their font but are still moved and
                ' resized below; a container font changed here would flow to children that don't
                ' set their own, and those are scaled again in their container's loop.
                ' The test compares the full runtime type name, so a class derived from Panel,
                ' GroupBox or ListBox does not match and takes the general path.
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.TABCONTROL" Then
                    ' A ListBox's target height is computed before its font is replaced. It is
                    ' therefore based on the height the list had before the new font, whatever
                    ' height the list takes on after the font change. Example: 95 × 1.2 + 1 = 115.
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    ' Text size follows the height factor only; the width factor never affects
                    ' fonts. A factor small enough to round the size to 0 makes the Font
                    ' constructor below throw, since it requires a positive size.
                    fntsize = C.Font.Size * dblHeight
                    ' The new Font keeps the old family and style and takes the rounded size.
                    ' After this assignment the control holds its own explicit font, even if it
                    ' was inheriting its parent's font before.
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                ' Positions are scaled in the parent's coordinates and rounded to whole pixels
                ' when the Point is built. X = 10 with a width factor of 1.25 gives 12.5, which
                ' rounds to the even value 12; Y = 30 with 1.2 gives 36.
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                ' Only a control whose type name is exactly ListBox takes the height computed
                ' before the font change. Every other control, including the containers that
                ' skipped font scaling, scales the height it has now.
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' Size was set for this same control by the matching test above. Its value
                    ' never carries over from an earlier control.
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    ' Width is set after Height and reads the current width, so 200 with a factor
                    ' of 1.25 becomes 250.
                    C.Width = C.Size.Width * dblWidth
                End If
                ' DoEvents processes queued window messages after each control, so the form
                ' repaints as controls move. Any event handler those messages trigger runs before
                ' the loop goes on to the next control.
                Application.DoEvents()
            Next

            ' Second pass. The tab pages themselves are not resized by this code; only the
            ' controls placed directly on each page are scaled.
            For Each TabPage As TabPage In TabControl1.TabPages
                ' TabPage.Controls holds only direct children. A control inside a panel or group
                ' box on the page is reached only through that container's own loop below.
                For Each C As Windows.Forms.Control In TabPage.Controls
                    ' Inside containers the exclusion list leaves out TabControl. A TabControl
                    ' placed on a tab page or panel therefore has its font scaled, unlike one
                    ' placed directly on the form.
                    If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                        If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                        fntsize = C.Font.Size * dblHeight
                        C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                    End If
                    C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        C.Height = Size
                        C.Width = C.Size.Width * dblWidth

                    Else
                        C.Height = C.Size.Height * dblHeight
                        C.Width = C.Size.Width * dblWidth
                    End If
                    Application.DoEvents()
                Next
            Next

            ' A panel that sits on the form or a tab page was already moved and resized as a
            ' control in an earlier pass. Here only its children are scaled. A child that is
            ' itself a panel keeps its font, and its own children are scaled only if it has a loop
            ' of its own.
            For Each C As Windows.Forms.Control In Panel1.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel2.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            ' Every loop in this method repeats the same block. A change to the scaling rule has
            ' to be made in each copy, or controls will scale differently depending on which
            ' container holds them.
            For Each C As Windows.Forms.Control In Panel3.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel4.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel5.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            ' Order between the panel passes does not matter for the result. Each control is
            ' touched once, and all are scaled from their own values by the same factors.
            For Each C As Windows.Forms.Control In Panel6.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel7.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel8.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In Panel9.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            ' The set of visited containers is fixed by name. A container added to the form needs
            ' its own loop here, or its children keep their designed positions, sizes and fonts
            ' while everything around them scales.
            For Each C As Windows.Forms.Control In pnlWizard1.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            For Each C As Windows.Forms.Control In pnlWizard3.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                Application.DoEvents()
            Next

            ' Last pass, over GroupBox1's children. GroupBox1 itself keeps its font in whichever
            ' pass reaches it, because group boxes are excluded from font scaling, while the fonts
            ' of its children are scaled here.
            For Each C As Windows.Forms.Control In GroupBox1.Controls
                If UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(C.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then Size = C.Size.Height * dblHeight + 1.0
                    fntsize = C.Font.Size * dblHeight
                    C.Font = New System.Drawing.Font(C.Font.FontFamily, CType(fntsize, Single), C.Font.Style)
                End If
                C.Location = New System.Drawing.Point(C.Location.X * dblWidth, C.Location.Y * dblHeight)
                If UCase(C.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    C.Height = Size
                    C.Width = C.Size.Width * dblWidth

                Else
                    C.Height = C.Size.Height * dblHeight
                    C.Width = C.Size.Width * dblWidth
                End If
                ' Each control is scaled by the time this loop ends; nothing restores the original
                ' layout if the factors change later.
                Application.DoEvents()
            Next
        End If
    End Sub

End Class
