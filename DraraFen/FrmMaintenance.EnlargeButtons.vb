' Scales the maintenance form's layout by the width and height factors held in RecoveryModule, and
' lets the user view any of sixteen search lists in one larger list. SetResolution multiplies the
' position, size and font of the form's direct controls and of the controls inside Panel1 to
' Panel4 and PanelM1. It then gives the sixteen lstSearch lists PanelM1's final size and Label4's
' final font. Each cmdEnlarge handler copies its matching lstSearch list into lstEnlarge, raises
' Panel3 when there is something to show, and stores the list's number in the form field
' m_shoEnlarge.
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on the designer layout, so each call multiplies the current sizes again;
    ''' calling it twice with a factor of 1.25 leaves controls about 1.56 times their designed size.
    ''' </summary>
    Private Sub SetResolution()
        Dim p_dblWidthPer As Double, p_dblHeightPer As Double
        Dim wValue As Short, LSearch As Double

        ' The factors are copied into locals of the same names, so the rest of the method reads
        ' these locals and never writes back to RecoveryModule.
        p_dblWidthPer = RecoveryModule.p_dblWidthPer
        p_dblHeightPer = RecoveryModule.p_dblHeightPer
        ' A zero factor is treated as "no scaling" rather than collapsing every control to
        ' nothing.
        If p_dblWidthPer = 0 Then p_dblWidthPer = 1
        If p_dblHeightPer = 0 Then p_dblHeightPer = 1

        ' With both factors at 1 every multiplication below would leave the layout unchanged, so
        ' the whole pass is skipped.
        If p_dblWidthPer = 1 And p_dblHeightPer = 1 Then Exit Sub

        ' Covers only the form's direct children. Panels and group boxes are moved and resized
        ' here, but their children are reached only through the named panel loops below. Controls
        ' inside any other container keep their designed size and position.
        For Each ctl As Control In Me.Controls
            ' The check compares exact full type names in upper case. A panel or group box keeps
            ' its own font, while a control of a class derived from either type does not match and
            ' has its font scaled like any other control.
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' The list box height is taken before the font is replaced, so it comes from the
                ' height the list had before this pass and not from any height the new font leaves
                ' behind. For example, a height of 95 at a factor of 1.2 gives 114 + 1 = 115.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                ' Fonts follow the height factor only, and the result is held in a Short, so
                ' fractional point sizes are rounded away. For example, 9 points at 1.5 gives
                ' 13.5, which Visual Basic's conversion rounds to even, 14.
                wValue = ctl.Font.Size * p_dblHeightPer
                ' A new Font is built because a Font's size cannot be changed in place. Family and
                ' style are carried over unchanged.
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ' Each coordinate is scaled by its own axis and rounded to an Integer for the Point.
            ' For example, (100, 30) with width 1.25 and height 1.2 becomes (125, 36).
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            ' Only list boxes use the stored LSearch value. Every other control scales its current
            ' height directly.
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            ' Lets the form process pending messages and repaint after each control, so the resize
            ' is visible while it runs.
            Application.DoEvents()
        Next

        ' Repeats the same per-control steps for the children of Panel1. Panel1's own size and
        ' position were handled above only if it is a direct child of the form.
        For Each ctl As Control In Panel1.Controls
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                wValue = ctl.Font.Size * p_dblHeightPer
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            Application.DoEvents()
        Next

        ' Same per-control scaling for the children of Panel2.
        For Each ctl As Control In Panel2.Controls
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                wValue = ctl.Font.Size * p_dblHeightPer
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            Application.DoEvents()
        Next

        ' Same per-control scaling for the children of Panel3, the panel that the cmdEnlarge
        ' handlers bring forward.
        For Each ctl As Control In Panel3.Controls
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                wValue = ctl.Font.Size * p_dblHeightPer
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            Application.DoEvents()
        Next

        ' Same per-control scaling for the children of Panel4.
        For Each ctl As Control In Panel4.Controls
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                wValue = ctl.Font.Size * p_dblHeightPer
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            Application.DoEvents()
        Next

        ' Same per-control scaling for the children of PanelM1. The loops that may change
        ' PanelM1's size run before the sizing block below, so that block reads PanelM1's scaled
        ' size.
        For Each ctl As Control In PanelM1.Controls
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then LSearch = (ctl.Size.Height * p_dblHeightPer) + 1
                wValue = ctl.Font.Size * p_dblHeightPer
                ctl.Font = New Font(ctl.Font.FontFamily, wValue, ctl.Font.Style)
            End If
            ctl.Location = New Point(ctl.Location.X * p_dblWidthPer, ctl.Location.Y * p_dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctl.Height = LSearch
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * p_dblHeightPer
                ctl.Width = ctl.Size.Width * p_dblWidthPer
            End If
            Application.DoEvents()
        Next
        ' Runs after every loop, so each lstSearch list ends with PanelM1's current size and
        ' Label4's current font, whatever the loops gave it. Later changes to the sizing rules for
        ' these lists must therefore go here, not in the loops.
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
        lstSearch_16.Height = PanelM1.Size.Height
        lstSearch_16.Width = PanelM1.Size.Width
        lstSearch_16.Font = Label4.Font

    End Sub

    ''' <summary>
    ''' Shows the first search list in the enlarged view. The fifteen handlers below follow the same
    ''' steps, each with its own lstSearch list and number.
    ''' </summary>
    Private Sub CmdEnlarge1_Click(sender As Object, e As EventArgs) Handles cmdEnlarge1.Click
        Dim lngRecs As Long
        ' lstEnlarge is cleared first so items from a previously enlarged list never mix with this
        ' one, even when the source list turns out to be empty.
        lstEnlarge.Items.Clear()
        ' When the source list is empty, Panel3 is not raised or shown, and lstEnlarge is left
        ' empty.
        If lstSearch_01.Items.Count > 0 Then
            ' The loop copies items in index order, so lstEnlarge keeps the same order as
            ' lstSearch_01.
            For lngRecs = 0 To lstSearch_01.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_01.Items(lngRecs))
            Next lngRecs
            ' BringToFront puts Panel3 above sibling controls that overlap it, and Visible then
            ' shows it.
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        ' The list number is stored whether or not any items were copied, so m_shoEnlarge always
        ' names the last button pressed, even when nothing was shown.
        m_shoEnlarge = 1
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_02 and records 2 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge2_Click(sender As Object, e As EventArgs) Handles cmdEnlarge2.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_02.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_02.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_02.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 2
    End Sub

    ''' <summary>
    ''' Enlarges lstSearch_03 and records 3 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge3_Click(sender As Object, e As EventArgs) Handles cmdEnlarge3.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_03.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_03.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_03.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 3
    End Sub

    ''' <summary>
    ''' Enlarges lstSearch_04 and records 4 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge4_Click(sender As Object, e As EventArgs) Handles cmdEnlarge4.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_04.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_04.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_04.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 4
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_05 and records 5 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge5_Click(sender As Object, e As EventArgs) Handles cmdEnlarge5.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_05.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_05.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_05.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 5
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_06 and records 6 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge6_Click(sender As Object, e As EventArgs) Handles cmdEnlarge6.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_06.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_06.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_06.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 6
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_07 and records 7 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge7_Click(sender As Object, e As EventArgs) Handles cmdEnlarge7.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_07.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_07.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_07.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 7
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_08 and records 8 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge8_Click(sender As Object, e As EventArgs) Handles cmdEnlarge8.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_08.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_08.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_08.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 8
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_09 and records 9 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge9_Click(sender As Object, e As EventArgs) Handles cmdEnlarge9.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_09.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_09.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_09.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 9
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_10 and records 10 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge10_Click(sender As Object, e As EventArgs) Handles cmdEnlarge10.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_10.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_10.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_10.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 10
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_11 and records 11 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge11_Click(sender As Object, e As EventArgs) Handles cmdEnlarge11.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_11.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_11.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_11.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 11
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_12 and records 12 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge12_Click(sender As Object, e As EventArgs) Handles cmdEnlarge12.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_12.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_12.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_12.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 12
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_13 and records 13 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge13_Click(sender As Object, e As EventArgs) Handles cmdEnlarge13.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_13.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_13.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_13.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 13
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_14 and records 14 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge14_Click(sender As Object, e As EventArgs) Handles cmdEnlarge14.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_14.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_14.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_14.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 14
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_15 and records 15 in m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge15_Click(sender As Object, e As EventArgs) Handles cmdEnlarge15.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_15.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_15.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_15.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 15
    End Sub
    ''' <summary>
    ''' Enlarges lstSearch_16, the last of the lists sized in SetResolution, and records 16 in
    ''' m_shoEnlarge.
    ''' </summary>
    Private Sub CmdEnlarge16_Click(sender As Object, e As EventArgs) Handles cmdEnlarge16.Click
        Dim lngRecs As Long
        lstEnlarge.Items.Clear()
        If lstSearch_16.Items.Count > 0 Then
            For lngRecs = 0 To lstSearch_16.Items.Count - 1
                lstEnlarge.Items.Add(lstSearch_16.Items(lngRecs))
            Next lngRecs
            Panel3.BringToFront()
            Panel3.Visible = True
        End If
        m_shoEnlarge = 16
    End Sub


End Class
