' Rescales the to-do form's layout by the width and height factors in p_dblWidthPer and
' p_dblHeightPer, and does nothing when both are 1. SetResolution first walks the form's own
' controls, then the children of GroupBox3, Panel1 to Panel7, Panel15, PanelMotionsList,
' PanelHistory and PanelAllOthers. In each pass it scales every control's position and size, and
' for non-container controls it also scales the font by the height factor. List boxes, and a fixed
' set of named controls on the form itself, get their height from a separate formula. Finally a
' group of list boxes is stretched to fill the already-scaled PanelMotionsList, PanelHistory or
' PanelAllOthers and given a matching label's font, so that block depends on the loops having run
' first.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every scaled coordinate, size and font size is a Double product converted back to an integer
    ''' type, which rounds to the nearest whole number, with ties going to the even value. Calling
    ''' the method again multiplies the already-scaled values once more, so repeated calls compound:
    ''' a width factor of 1.5 applied twice turns X = 100 into 150 and then 225.
    ''' </summary>
    Private Sub SetResolution()
        Dim sngWidth, sngHeight As Double
        ' The factors are read once into locals so every loop below applies the same pair. The
        ' width factor drives X and Width; the height factor drives Y, Height and font size.
        sngWidth = p_dblWidthPer
        sngHeight = p_dblHeightPer
        ' A zero factor means no scaling on that axis rather than collapsing controls to zero
        ' size. If both factors end up as 1, the whole body is skipped.
        If sngWidth = 0 Then sngWidth = 1
        If sngHeight = 0 Then sngHeight = 1

        Dim lnglistflag As Int16
        ' The rounded font size is an Int16. A size that rounds to 0 makes the Font constructor
        ' throw an ArgumentException; for example, 8.25 points at a factor of 0.05 gives 0.4125,
        ' which rounds to 0.
        Dim lngfontsize As Int16
        ' Shared by every loop. For a ListBox it is written in the font step and read back in the
        ' sizing step of the same pass.
        Dim lngListHeight As Double

        'If user changed width or height resolution
        If sngWidth <> 1 Or sngHeight <> 1 Then
            ' Only the form's direct children are visited here. Children of the containers are
            ' handled by the per-container loops further down, and their locations are relative to
            ' a container that, if it is a direct child of the form, this loop has already moved
            ' and resized.
            For Each ctl As Control In Me.Controls
                ' Cleared for each control so a flag set for an earlier matching name never
                ' carries over to the next control.
                lnglistflag = 0
                ' Names are compared upper-cased, so the match ignores case. Controls with any of
                ' these fourteen names get the list-box height rule instead of plain proportional
                ' height.
                If UCase(ctl.Name.ToString) = UCase("lblMarkedCreditorHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblMarkedAccountHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblGarnishmentHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblLatePaymentsHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblAllPaymentsHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblVerifyAddressesHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblPossGarnishmentsHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblMarkedDebtorHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblContractsOutHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblExpiringAgreementsHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblExpiringSOLHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblReviewHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblWIPHead") Then
                    lnglistflag = 1
                End If
                If UCase(ctl.Name.ToString) = UCase("lblMotionsHead") Then
                    lnglistflag = 1
                End If

                ' Containers are skipped for the font change because children that take their font
                ' from a Panel or GroupBox would otherwise inherit a scaled font and then be
                ' scaled a second time by their own loop. The test compares the full runtime type
                ' name, so it matches those exact classes and not types derived from them.
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Or lnglistflag = 1 Then
                        ' List heights are scaled and then get one pixel added before rounding;
                        ' for example, a 200-pixel list at a height factor of 1.2 becomes 200 *
                        ' 1.2 + 1 = 241.
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    ' Font size follows the height factor only, even when the two factors differ.
                    ' A factor of 1.25 turns 8.25 points into 10.3125, stored as 10. Because the
                    ' size is rounded to a whole number, a run where only the width changed still
                    ' turns 8.25 into 8.
                    lngfontsize = ctl.Font.Size * sngHeight
                    ' A new Font is built because a Font's size can't be changed in place. Family
                    ' and style are kept, and the new size is measured in points, the
                    ' constructor's default unit.
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                ' Location is scaled before size, both from the control's current values; X = 100,
                ' Y = 40 at factors 1.5 and 1.2 gives (150, 48). For list-type controls the height
                ' computed earlier replaces proportional height, while width stays proportional.
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Or lnglistflag = 1 Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ' Every other control, containers included, gets plain proportional height and
                    ' width; a 300 by 120 panel at factors 1.5 and 1.2 becomes 450 by 144, and its
                    ' children are scaled separately below.
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                ' DoEvents lets queued window messages such as repaints run between controls. It
                ' also means other event handlers on this form can run while the layout is only
                ' partly scaled.
                System.Windows.Forms.Application.DoEvents()

            Next


            ' *** PANEL 1***
            For Each ctl As Control In GroupBox3.Controls
                ' Same steps as the form-level loop, except that only the ListBox type, not the
                ' name list, selects the list height rule. A nested Panel or GroupBox here is
                ' moved and resized, but this loop does not descend into its children.
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                ' The height used here is the value just computed for this same ListBox in the
                ' font step above.
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 2***
            For Each ctl As Control In Panel1.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    ' The child's current font, for a child with no font of its own, is still the
                    ' unscaled container font, since containers were skipped in the font step; it
                    ' is scaled exactly once here.
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 3***
            For Each ctl As Control In Panel2.Controls
                ' Any ListBox among these children gets the height-plus-one rule; every other type
                ' is sized proportionally on both axes.
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 4***
            For Each ctl As Control In Panel3.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ' Height is set before width; a 75 by 23 control at factors 1.5 and 1.2 gets
                    ' 23 * 1.2 = 27.6, rounded to 28, and 75 * 1.5 = 112.5, which rounds to the
                    ' even value 112.
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 5***
            For Each ctl As Control In Panel4.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 6***
            For Each ctl As Control In Panel5.Controls
                ' The same rules apply here: X and Width use the width factor, while Y, Height and
                ' font use the height factor.
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 7***
            For Each ctl As Control In Panel6.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 8***
            For Each ctl As Control In Panel7.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' *** PANEL 15***
            For Each ctl As Control In Panel15.Controls
                ' Panel15 follows the same rules and is the last of the numbered containers before
                ' the three panels whose lists are refitted at the end.
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next

            ' PanelMotionsList, PanelHistory and PanelAllOthers are scaled here, before the final
            ' block reads their sizes, so the lists below are fitted to the scaled panels.
            For Each ctl As Control In PanelMotionsList.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            For Each ctl As Control In PanelHistory.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next
            ' A ListBox scaled here by the height-plus-one rule is overwritten below if it is one
            ' of the lists fitted to this panel's size.
            For Each ctl As Control In PanelAllOthers.Controls
                If UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.Panel") And UCase(ctl.GetType.ToString) <> UCase("System.Windows.Forms.GroupBox") Then
                    If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                        lngListHeight = (ctl.Size.Height * sngHeight + 1)
                    End If
                    lngfontsize = ctl.Font.Size * sngHeight
                    ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, lngfontsize, ctl.Font.Style)
                End If

                'Reset the scale of the controls

                ctl.Location = New System.Drawing.Point(ctl.Location.X * sngWidth, ctl.Location.Y * sngHeight)
                If UCase(ctl.GetType.ToString) = UCase("System.Windows.Forms.ListBox") Then
                    ctl.Height = lngListHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                Else
                    ctl.Height = ctl.Size.Height * sngHeight
                    ctl.Width = ctl.Size.Width * sngWidth
                End If

                System.Windows.Forms.Application.DoEvents()
            Next

            ' Each list takes its container's full scaled size, discarding whatever size the loops
            ' gave it; if PanelMotionsList was scaled to 450 by 144, lstMotionsList becomes
            ' exactly 450 by 144.
            lstMotionsList.Height = PanelMotionsList.Size.Height
            lstMotionsList.Width = PanelMotionsList.Size.Width
            ' The label's Font object is assigned by reference. It is read after the loops, so it
            ' carries the rescaled size if that label sat in one of the processed containers.
            lstMotionsList.Font = LabelMotionsList.Font

            ' lstHistory is fitted the same way against PanelHistory and LabelHistory.
            lstHistory.Height = PanelHistory.Size.Height
            lstHistory.Width = PanelHistory.Size.Width
            lstHistory.Font = LabelHistory.Font

            ' Eleven lists, from lstContractsOut to lstVerifyAddresses, all take PanelAllOthers'
            ' size and LabelAllOthers' font, so they end up with the same size and font.
            lstContractsOut.Height = PanelAllOthers.Size.Height
            lstContractsOut.Width = PanelAllOthers.Size.Width
            lstContractsOut.Font = LabelAllOthers.Font

            lstLatePayments.Height = PanelAllOthers.Size.Height
            lstLatePayments.Width = PanelAllOthers.Size.Width
            lstLatePayments.Font = LabelAllOthers.Font

            lstAllPayments.Height = PanelAllOthers.Size.Height
            lstAllPayments.Width = PanelAllOthers.Size.Width
            lstAllPayments.Font = LabelAllOthers.Font

            lstWIP.Height = PanelAllOthers.Size.Height
            lstWIP.Width = PanelAllOthers.Size.Width
            lstWIP.Font = LabelAllOthers.Font

            lstExpiringAgreements.Height = PanelAllOthers.Size.Height
            lstExpiringAgreements.Width = PanelAllOthers.Size.Width
            lstExpiringAgreements.Font = LabelAllOthers.Font

            lstExpiringSOL.Height = PanelAllOthers.Size.Height
            lstExpiringSOL.Width = PanelAllOthers.Size.Width
            lstExpiringSOL.Font = LabelAllOthers.Font

            lstPossGarnishments.Height = PanelAllOthers.Size.Height
            lstPossGarnishments.Width = PanelAllOthers.Size.Width
            lstPossGarnishments.Font = LabelAllOthers.Font

            lstReview.Height = PanelAllOthers.Size.Height
            lstReview.Width = PanelAllOthers.Size.Width
            lstReview.Font = LabelAllOthers.Font

            ' lstMotions is a different list from lstMotionsList above and is fitted to
            ' PanelAllOthers, not PanelMotionsList.
            lstMotions.Height = PanelAllOthers.Size.Height
            lstMotions.Width = PanelAllOthers.Size.Width
            lstMotions.Font = LabelAllOthers.Font

            lstGarnishment.Height = PanelAllOthers.Size.Height
            lstGarnishment.Width = PanelAllOthers.Size.Width
            lstGarnishment.Font = LabelAllOthers.Font

            ' Height is set before Width for each list here. A ListBox with IntegralHeight on may
            ' settle slightly shorter than the panel, because it snaps to whole rows.
            lstVerifyAddresses.Height = PanelAllOthers.Size.Height
            lstVerifyAddresses.Width = PanelAllOthers.Size.Width
            lstVerifyAddresses.Font = LabelAllOthers.Font


        End If
    End Sub
End Class
