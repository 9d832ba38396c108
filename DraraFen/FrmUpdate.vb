''' <summary>
''' A form shows the stored software version and offers a button that warns the user, then opens an
''' update web page in the default browser. On load it rescales its controls by the p_dblWidthPer
''' and p_dblHeightPer factors. When shown, it maximizes and gives both buttons the p_ default
''' colors, which the hover handlers also switch between. However the form closes, FrmMenu is shown
''' again.
''' </summary>
Public Class FrmUpdate
    Private Sub CmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        ' Closing raises FormClosed, which is where the menu form is brought back.
        Me.Close()
    End Sub

    Private Sub FrmUpdate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FrmMenu.Show()

    End Sub

    Private Sub CmdRPS_Click(sender As Object, e As EventArgs) Handles cmdRPS.Click
        MsgBox("Your last update 'version' was " & p_strVersion & ". You will be directed to the DraraFen update website. If the date next to the update link is newer than your last update, then an update is available to be downloaded. Before updating DraraFen, make sure that ALL users are logged out and that DraraFen is not being run by anyone; otherwise an error will occur during the download!", vbInformation)
        Try
            ' If no handler can open the link, Process.Start throws, and the exception becomes a
            ' message box instead of ending the program.
            System.Diagnostics.Process.Start("http://www.software-updates.example/updates.html")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", vbCritical)
        End Try

    End Sub

    Private Sub FrmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution()
        Application.DoEvents()
        lblVersion.Text = "Your software version is:  " & p_strVersion
    End Sub

    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) Handles cmdClose.MouseLeave, cmdRPS.MouseLeave
        Cursor.Current = Cursors.Default
        ' Sender is typed Object, so BackColor is resolved by late binding at run time.
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As MouseEventArgs) Handles cmdClose.MouseMove, cmdRPS.MouseMove
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    Private Sub FrmUpdate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        cmdRPS.BackColor = p_clrBackColorDefault
        cmdClose.BackColor = p_clrBackColorDefault
        cmdRPS.ForeColor = p_clrFontColorDefault
        cmdClose.ForeColor = p_clrFontColorDefault

    End Sub


    Private Sub SetResolution()
        Dim dblWidthPercent As Double
        Dim dblHeightPercent As Double
        Dim dblCaptionHeight As Double
        Dim sngFontsize As Short
        Dim ctrlControl As Control

        dblWidthPercent = p_dblWidthPer
        dblHeightPercent = p_dblHeightPer
        ' A factor of 0 is read as 1, so an unset factor never shrinks controls to nothing; if
        ' both factors are 1, scaling is skipped.
        If dblWidthPercent = 0 Then dblWidthPercent = 1
        If dblHeightPercent = 0 Then dblHeightPercent = 1 'default if not defined in Module
        If dblWidthPercent <> 1 Or dblHeightPercent <> 1 Then
            For Each ctrlControl In Me.Controls
                ' Panels and group boxes keep their font but are still moved and resized; only the
                ' form's top-level controls are visited.
                If UCase(ctrlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.PANEL" Or UCase(ctrlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                Else
                    ' A list box's height becomes its scaled height plus 1; for example, 100 at
                    ' factor 1.5 gives 151.
                    If UCase(ctrlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblCaptionHeight = ctrlControl.Size.Height * dblHeightPercent + 1
                    ' Storing into a Short rounds the size; for example, 8.25 * 1.5 = 12.375
                    ' becomes 12.
                    sngFontsize = ctrlControl.Font.Size * dblHeightPercent
                    ctrlControl.Font = New Font(ctrlControl.Font.FontFamily, sngFontsize, ctrlControl.Font.Style)
                End If
                ctrlControl.Location = New Point(ctrlControl.Location.X * dblWidthPercent, ctrlControl.Location.Y * dblHeightPercent)
                If UCase(ctrlControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then ctrlControl.Height = dblCaptionHeight Else ctrlControl.Height = ctrlControl.Size.Height * dblHeightPercent
                ctrlControl.Width = ctrlControl.Size.Width * dblWidthPercent
                Application.DoEvents()
            Next
        End If
    End Sub

End Class
