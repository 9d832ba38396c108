' Manages the browse buttons and combo-box tooltips of the letters form, and handles the first
' C-series browse button. DisableBrowse and EnableBrowse switch all fifty browse buttons,
' twenty-five C and twenty-five J, off or on together. SetToolTip copies each path text box into a
' balloon tooltip on its paired combo box, but leaves the tip blank when the path ends in .rpt.
' The cmdCBrowse01 click handler lets the user pick a .doc, .docx or .odt file and shows its path.
' It stores the file's folder in p_strInitialDirectoryLetters for the next dialog, opens the file,
' and records the button and file name in m_strObjectName and m_strLetterName before calling
' NeedEnvelope2C.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    '''''''_____________________
    Private Sub DisableBrowse()

        ' Turns off the C-series browse buttons 01 through 25 one by one. A disabled button raises
        ' no Click event, so cmdCBrowse1_Click cannot run while these are off.
        cmdCBrowse01.Enabled = False
        cmdCBrowse02.Enabled = False
        cmdCBrowse03.Enabled = False
        cmdCBrowse04.Enabled = False
        cmdCBrowse05.Enabled = False
        cmdCBrowse06.Enabled = False
        cmdCBrowse07.Enabled = False
        cmdCBrowse08.Enabled = False
        cmdCBrowse09.Enabled = False
        cmdCBrowse10.Enabled = False
        cmdCBrowse11.Enabled = False
        cmdCBrowse12.Enabled = False
        cmdCBrowse13.Enabled = False
        cmdCBrowse14.Enabled = False
        cmdCBrowse15.Enabled = False
        cmdCBrowse16.Enabled = False
        cmdCBrowse17.Enabled = False
        cmdCBrowse18.Enabled = False
        cmdCBrowse19.Enabled = False
        cmdCBrowse20.Enabled = False
        cmdCBrowse21.Enabled = False
        cmdCBrowse22.Enabled = False
        cmdCBrowse23.Enabled = False
        cmdCBrowse24.Enabled = False
        cmdCBrowse25.Enabled = False

        ' The J series mirrors the C series one for one, 01 through 25. A button added to either
        ' series must also be added here and in EnableBrowse, or the two methods stop being exact
        ' opposites.
        cmdJBrowse01.Enabled = False
        cmdJBrowse02.Enabled = False
        cmdJBrowse03.Enabled = False
        cmdJBrowse04.Enabled = False
        cmdJBrowse05.Enabled = False
        cmdJBrowse06.Enabled = False
        cmdJBrowse07.Enabled = False
        cmdJBrowse08.Enabled = False
        cmdJBrowse09.Enabled = False
        cmdJBrowse10.Enabled = False
        cmdJBrowse11.Enabled = False
        cmdJBrowse12.Enabled = False
        cmdJBrowse13.Enabled = False
        cmdJBrowse14.Enabled = False
        cmdJBrowse15.Enabled = False
        cmdJBrowse16.Enabled = False
        cmdJBrowse17.Enabled = False
        cmdJBrowse18.Enabled = False
        cmdJBrowse19.Enabled = False
        cmdJBrowse20.Enabled = False
        cmdJBrowse21.Enabled = False
        cmdJBrowse22.Enabled = False
        cmdJBrowse23.Enabled = False
        cmdJBrowse24.Enabled = False
        cmdJBrowse25.Enabled = False

    End Sub
    '''''''_____________________
    Private Sub EnableBrowse()

        ' Exact mirror of DisableBrowse: re-enables the same fifty buttons, so a DisableBrowse
        ' then EnableBrowse pair leaves every browse button usable again.
        cmdCBrowse01.Enabled = True
        cmdCBrowse02.Enabled = True
        cmdCBrowse03.Enabled = True
        cmdCBrowse04.Enabled = True
        cmdCBrowse05.Enabled = True
        cmdCBrowse06.Enabled = True
        cmdCBrowse07.Enabled = True
        cmdCBrowse08.Enabled = True
        cmdCBrowse09.Enabled = True
        cmdCBrowse10.Enabled = True
        cmdCBrowse11.Enabled = True
        cmdCBrowse12.Enabled = True
        cmdCBrowse13.Enabled = True
        cmdCBrowse14.Enabled = True
        cmdCBrowse15.Enabled = True
        cmdCBrowse16.Enabled = True
        cmdCBrowse17.Enabled = True
        cmdCBrowse18.Enabled = True
        cmdCBrowse19.Enabled = True
        cmdCBrowse20.Enabled = True
        cmdCBrowse21.Enabled = True
        cmdCBrowse22.Enabled = True
        cmdCBrowse23.Enabled = True
        cmdCBrowse24.Enabled = True
        cmdCBrowse25.Enabled = True

        ' Same J-series list as in DisableBrowse; keep the two lists in step.
        cmdJBrowse01.Enabled = True
        cmdJBrowse02.Enabled = True
        cmdJBrowse03.Enabled = True
        cmdJBrowse04.Enabled = True
        cmdJBrowse05.Enabled = True
        cmdJBrowse06.Enabled = True
        cmdJBrowse07.Enabled = True
        cmdJBrowse08.Enabled = True
        cmdJBrowse09.Enabled = True
        cmdJBrowse10.Enabled = True
        cmdJBrowse11.Enabled = True
        cmdJBrowse12.Enabled = True
        cmdJBrowse13.Enabled = True
        cmdJBrowse14.Enabled = True
        cmdJBrowse15.Enabled = True
        cmdJBrowse16.Enabled = True
        cmdJBrowse17.Enabled = True
        cmdJBrowse18.Enabled = True
        cmdJBrowse19.Enabled = True
        cmdJBrowse20.Enabled = True
        cmdJBrowse21.Enabled = True
        cmdJBrowse22.Enabled = True
        cmdJBrowse23.Enabled = True
        cmdJBrowse24.Enabled = True
        cmdJBrowse25.Enabled = True

    End Sub
    ''' <summary>
    ''' Each pass pairs one txtPath box with one combo box and one ToolTip component of the same
    ''' suffix. The combo's tip shows the full path text unless that text ends in .rpt, in which
    ''' case the tip is set to an empty string. IsBalloon and ShowAlways are reapplied on every
    ''' call, so the tips keep the balloon style and appear even when the form is not the active
    ''' window.
    ''' </summary>
    Private Sub SetToolTip()
        'JUDICIAL
        Dim strOrigPath As String = ""
        ' Right takes the last four characters, and UCase on both sides makes the test
        ' case-insensitive. For "C:\Letters\Notice.docx" the tail is "docx", which differs from
        ' ".RPT", so the tip becomes the full path. For "X.RPT" or "x.rpt" the tail matches, and
        ' strOrigPath stays empty. Text shorter than four characters is returned whole by Right,
        ' so an empty box also yields an empty tip.
        If UCase(Microsoft.VisualBasic.Right(txtPathJ1.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ1.Text
        toolTipJ1.IsBalloon = True
        toolTipJ1.ShowAlways = True
        ' The tip is bound to the combo box, not to the text box that supplies the path, so
        ' hovering cboJ1 shows txtPathJ1's value.
        toolTipJ1.SetToolTip(cboJ1, strOrigPath)
        ' The reset is required before every pair. Without it, a path ending in .rpt would inherit
        ' the previous pair's path as its tooltip instead of a blank one.
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ2.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ2.Text
        toolTipJ2.IsBalloon = True
        toolTipJ2.ShowAlways = True
        toolTipJ2.SetToolTip(cboJ2, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ3.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ3.Text
        toolTipJ3.IsBalloon = True
        toolTipJ3.ShowAlways = True
        toolTipJ3.SetToolTip(cboJ3, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ4.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ4.Text
        toolTipJ4.IsBalloon = True
        toolTipJ4.ShowAlways = True
        toolTipJ4.SetToolTip(cboJ4, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ5.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ5.Text
        toolTipJ5.IsBalloon = True
        toolTipJ5.ShowAlways = True
        toolTipJ5.SetToolTip(cboJ5, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ6.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ6.Text
        toolTipJ6.IsBalloon = True
        toolTipJ6.ShowAlways = True
        toolTipJ6.SetToolTip(cboJ6, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ7.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ7.Text
        toolTipJ7.IsBalloon = True
        toolTipJ7.ShowAlways = True
        toolTipJ7.SetToolTip(cboJ7, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ8.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ8.Text
        toolTipJ8.IsBalloon = True
        toolTipJ8.ShowAlways = True
        toolTipJ8.SetToolTip(cboJ8, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ9.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ9.Text
        toolTipJ9.IsBalloon = True
        toolTipJ9.ShowAlways = True
        toolTipJ9.SetToolTip(cboJ9, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ10.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ10.Text
        toolTipJ10.IsBalloon = True
        toolTipJ10.ShowAlways = True
        toolTipJ10.SetToolTip(cboJ10, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ11.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ11.Text
        toolTipJ11.IsBalloon = True
        toolTipJ11.ShowAlways = True
        toolTipJ11.SetToolTip(cboJ11, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ12.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ12.Text
        toolTipJ12.IsBalloon = True
        toolTipJ12.ShowAlways = True
        toolTipJ12.SetToolTip(cboJ12, strOrigPath)

        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ1.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ1.Text
        toolTipJ1.IsBalloon = True
        toolTipJ1.ShowAlways = True
        toolTipJ1.SetToolTip(cboJ1, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ2.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ2.Text
        toolTipJ2.IsBalloon = True
        toolTipJ2.ShowAlways = True
        toolTipJ2.SetToolTip(cboJ2, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ3.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ3.Text
        toolTipJ3.IsBalloon = True
        toolTipJ3.ShowAlways = True
        toolTipJ3.SetToolTip(cboJ3, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ4.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ4.Text
        toolTipJ4.IsBalloon = True
        toolTipJ4.ShowAlways = True
        toolTipJ4.SetToolTip(cboJ4, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ5.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ5.Text
        toolTipJ5.IsBalloon = True
        toolTipJ5.ShowAlways = True
        toolTipJ5.SetToolTip(cboJ5, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ6.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ6.Text
        toolTipJ6.IsBalloon = True
        toolTipJ6.ShowAlways = True
        toolTipJ6.SetToolTip(cboJ6, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ7.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ7.Text
        toolTipJ7.IsBalloon = True
        toolTipJ7.ShowAlways = True
        toolTipJ7.SetToolTip(cboJ7, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ8.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ8.Text
        toolTipJ8.IsBalloon = True
        toolTipJ8.ShowAlways = True
        toolTipJ8.SetToolTip(cboJ8, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ9.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ9.Text
        toolTipJ9.IsBalloon = True
        toolTipJ9.ShowAlways = True
        toolTipJ9.SetToolTip(cboJ9, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ10.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ10.Text
        toolTipJ10.IsBalloon = True
        toolTipJ10.ShowAlways = True
        toolTipJ10.SetToolTip(cboJ10, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ11.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ11.Text
        toolTipJ11.IsBalloon = True
        toolTipJ11.ShowAlways = True
        toolTipJ11.SetToolTip(cboJ11, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathJ12.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathJ12.Text
        toolTipJ12.IsBalloon = True
        toolTipJ12.ShowAlways = True
        toolTipJ12.SetToolTip(cboJ12, strOrigPath)

        ' The C series runs C1 through C12, using the same .rpt test and the same blank-on-match
        ' rule as the J series.
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC1.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC1.Text
        toolTipC1.IsBalloon = True
        toolTipC1.ShowAlways = True
        toolTipC1.SetToolTip(cboC1, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC2.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC2.Text
        toolTipC2.IsBalloon = True
        toolTipC2.ShowAlways = True
        toolTipC2.SetToolTip(cboC2, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC3.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC3.Text
        toolTipC3.IsBalloon = True
        toolTipC3.ShowAlways = True
        toolTipC3.SetToolTip(cboC3, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC4.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC4.Text
        toolTipC4.IsBalloon = True
        toolTipC4.ShowAlways = True
        toolTipC4.SetToolTip(cboC4, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC5.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC5.Text
        toolTipC5.IsBalloon = True
        toolTipC5.ShowAlways = True
        toolTipC5.SetToolTip(cboC5, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC6.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC6.Text
        toolTipC6.IsBalloon = True
        toolTipC6.ShowAlways = True
        toolTipC6.SetToolTip(cboC6, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC7.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC7.Text
        toolTipC7.IsBalloon = True
        toolTipC7.ShowAlways = True
        toolTipC7.SetToolTip(cboC7, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC8.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC8.Text
        toolTipC8.IsBalloon = True
        toolTipC8.ShowAlways = True
        toolTipC8.SetToolTip(cboC8, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC9.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC9.Text
        toolTipC9.IsBalloon = True
        toolTipC9.ShowAlways = True
        toolTipC9.SetToolTip(cboC9, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC10.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC10.Text
        toolTipC10.IsBalloon = True
        toolTipC10.ShowAlways = True
        toolTipC10.SetToolTip(cboC10, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC11.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC11.Text
        toolTipC11.IsBalloon = True
        toolTipC11.ShowAlways = True
        toolTipC11.SetToolTip(cboC11, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathC12.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathC12.Text
        toolTipC12.IsBalloon = True
        toolTipC12.ShowAlways = True
        toolTipC12.SetToolTip(cboC12, strOrigPath)

        ' The S series starts at S2 and ends at S11. S1 and S12 are not touched here, so any
        ' tooltip on those combos keeps whatever it was last given elsewhere.
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS2.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS2.Text
        toolTipS2.IsBalloon = True
        toolTipS2.ShowAlways = True
        toolTipS2.SetToolTip(cboS2, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS3.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS3.Text
        toolTipS3.IsBalloon = True
        toolTipS3.ShowAlways = True
        toolTipS3.SetToolTip(cboS3, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS4.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS4.Text
        toolTipS4.IsBalloon = True
        toolTipS4.ShowAlways = True
        toolTipS4.SetToolTip(cboS4, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS5.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS5.Text
        toolTipS5.IsBalloon = True
        toolTipS5.ShowAlways = True
        toolTipS5.SetToolTip(cboS5, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS6.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS6.Text
        toolTipS6.IsBalloon = True
        toolTipS6.ShowAlways = True
        toolTipS6.SetToolTip(cboS6, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS7.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS7.Text
        toolTipS7.IsBalloon = True
        toolTipS7.ShowAlways = True
        toolTipS7.SetToolTip(cboS7, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS8.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS8.Text
        toolTipS8.IsBalloon = True
        toolTipS8.ShowAlways = True
        toolTipS8.SetToolTip(cboS8, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS9.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS9.Text
        toolTipS9.IsBalloon = True
        toolTipS9.ShowAlways = True
        toolTipS9.SetToolTip(cboS9, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS10.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS10.Text
        toolTipS10.IsBalloon = True
        toolTipS10.ShowAlways = True
        toolTipS10.SetToolTip(cboS10, strOrigPath)
        strOrigPath = ""
        If UCase(Microsoft.VisualBasic.Right(txtPathS11.Text, 4)) <> UCase(".rpt") Then strOrigPath = txtPathS11.Text
        toolTipS11.IsBalloon = True
        toolTipS11.ShowAlways = True
        toolTipS11.SetToolTip(cboS11, strOrigPath)

    End Sub
    ''' <summary>
    ''' Flow: configure and show the dialog, extract the bare file name, remember the folder, show
    ''' the path and a merge reminder, then try to open the file. Only if opening succeeds are the
    ''' object and letter names stored and NeedEnvelope2C called.
    ''' </summary>
    Private Sub cmdCBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCBrowse01.Click

        ' Used only inside the reminder message to name the query the document should be merged
        ' against.
        Dim strLetterName As String = "Get Collection Mail Merge 01"
        Dim strFileSpec As String = ""
        ' Opens the dialog in the folder remembered from the last successful pick. The variable is
        ' updated only after a file is chosen, so a cancelled dialog leaves it unchanged.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        ' Clearing FileName stops a name left over from an earlier use of the shared
        ' OpenFileDialog1 from being preselected.
        OpenFileDialog1.FileName = ""
        ' A single filter entry covering three extensions, so FilterIndex 1 is the only valid
        ' choice.
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Any result other than Cancel is treated as a pick. On Cancel strFileSpec stays empty,
        ' and the Else branch below clears the text box.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            strFileSpec = OpenFileDialog1.FileName
        End If

        ' String comparison: any non-empty string sorts after "", so this is true exactly when a
        ' file was chosen.
        If strFileSpec > "" Then
            Dim strHold As String = strFileSpec
            Do
                ' Each pass drops everything up to and including the first backslash, then trims.
                ' For "C:\Letters\Notice.docx" (22 chars): the first backslash is at 3, leaving
                ' the last 19, "Letters\Notice.docx". The next is at 8, leaving the last 11,
                ' "Notice.docx". The Do body always runs once, and a string with no backslash
                ' passes through unchanged.
                strHold = Trim(Microsoft.VisualBasic.Right(strHold, Len(strHold) - InStr(strHold, "\", CompareMethod.Binary)))

            Loop Until InStr(strHold, "\", CompareMethod.Binary) = 0
            ' Removes the file name's length from the end of the full path. In the example,
            ' Left(22 - 11) gives "C:\Letters\", with the trailing backslash kept.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileSpec, Len(strFileSpec) - Len(strHold))
            ' The path is shown before the open attempt, so it stays in the box even if the file
            ' cannot be opened.
            txtCMailMergePath01.Text = strFileSpec
            ' Shown on every successful pick and before the document opens, so the user reads it
            ' first.
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database " + "and not the normal QueryDB database!", MsgBoxStyle.Information)

            Try
                ' Process.Start opens the file with whatever program the system associates with
                ' its extension. An exception here skips the three assignments and the call below
                ' and jumps to the Catch.
                Process.Start(strFileSpec)
                ' sender is typed Object, so .name is resolved late-bound at run time. It stores
                ' the clicked button's name, here cmdCBrowse01.
                m_strObjectName = sender.name
                ' strHold holds the bare file name extracted above, not the full path.
                m_strLetterName = strHold
                ' Runs only after both fields are set and only when the document opened without an
                ' exception.
                NeedEnvelope2C()
            Catch ex As Exception
                ' The text box and p_strInitialDirectoryLetters were already updated above, so a
                ' failed open still leaves the chosen path in place.
                MsgBox("Unable to open mail merge document located at: " & strFileSpec, MsgBoxStyle.Critical)
            End Try
        Else
            ' Cancelling the dialog clears any previously chosen path for this slot.
            txtCMailMergePath01.Text = ""
        End If

    End Sub


End Class
