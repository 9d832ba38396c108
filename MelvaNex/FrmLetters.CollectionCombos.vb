' Handles selection changes in seven collection-letter combo boxes, numbered 3 through 9. Each
' combo has its own path text box, scheduled check box, and other, perf and reg option controls. A
' non-empty selection shows a stored path from m_strCollectionPath. The first list entry instead
' lets the user browse for a Word or OpenDocument file, locks the options to "other", opens the
' file and calls NeedEnvelope1C. All handlers share p_strInitialDirectoryLetters, m_strObjectName
' and m_strLetterName, and every run past the startup guard ends by calling SetToolTip.
Imports System.IO
Imports Microsoft.Win32

Partial Public Class FrmLetters
    Inherits Form

    ''' <summary>
    ''' Handler for combo 3. Sender is used late-bound as the combo, so Text, SelectedIndex and Name
    ''' are resolved at run time rather than checked at compile time.
    ''' </summary>
    Private Sub CboC3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC3.SelectedIndexChanged

        ' While m_shoFirstThrough is zero the handler does nothing at all, not even SetToolTip, so
        ' selections made in that state leave the path box and option controls untouched.
        If m_shoFirstThrough = 0 Then Return

        ' Clearing the combo also clears the path and stops here, before any controls are
        ' re-enabled or the scheduled box is touched.
        If sender.Text = "" Then
            txtPathC3.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        ' Re-enable the option controls that an earlier custom-file pick may have locked; they are
        ' locked again below only if a new file is chosen.
        chkOtherC3.Enabled = True
        chkPerfC3.Enabled = True
        rdoRegC3.Enabled = True

        ' Scheduled starts unchecked for every non-empty selection and is set again only when a
        ' file is actually picked from the dialog.
        chkScheduledC3.Checked = False

        ' The path array is offset by one from the list: list index 0 reads element 1, and index 2
        ' reads element 3. For index 0 the branch below then replaces this value with the chosen
        ' file or clears it.
        txtPathC3.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        ' The first list entry means "browse for a file" rather than a stored letter.
        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            ' Resetting FileName keeps a choice made earlier in another combo from being
            ' pre-filled and returned again.
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            ' Any result other than Cancel counts as a pick; on Cancel strMSWord stays empty.
            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            ' This string comparison is true for any non-empty path, so it just tests whether a
            ' file was chosen.
            If strMSWord > "" Then
                ' A custom file forces the "other" option on and locks it. It also disables perf
                ' and reg, so the user cannot switch away until a later selection re-enables them.
                chkOtherC3.Checked = True
                chkOtherC3.Enabled = False

                chkPerfC3.Enabled = False
                rdoRegC3.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                ' Strip everything up to and including the first backslash until none remain,
                ' leaving the bare file name. For "C:\Letters\Late.docx" the first pass cuts 3
                ' characters, giving "Letters\Late.docx". The second pass cuts 8, giving
                ' "Late.docx", and the loop stops when InStr returns 0. A path with no backslash
                ' passes through unchanged because Right keeps the whole length.
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                ' The folder is the full path minus the file name's length, keeping the trailing
                ' backslash: 20 - 9 = 11 characters, "C:\Letters\". This becomes the starting
                ' folder for the next browse in any combo.
                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC3.Checked = True

                txtPathC3.Text = strMSWord
                ' Tells the user which query the document must be merged to; the number in the
                ' message matches the combo.
                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 03' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    ' Process.Start opens the document with whatever the system associates with
                    ' it. If it throws, the field assignments and NeedEnvelope1C below are
                    ' skipped. The path, scheduled box and locked options set above still remain.
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    ' m_strObjectName and m_strLetterName are assigned first, so they hold this
                    ' combo's name and file name when NeedEnvelope1C runs. All seven handlers call
                    ' the same routine and differ only in these values.
                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                ' Cancelling the dialog clears both the combo text and the path box, so the browse
                ' entry does not stay shown with the path read from element 1.
                sender.Text = ""
                txtPathC3.Text = ""
            End If

        End If

        ' Refresh tooltips once the path box has its final value for this selection.
        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C4 controls and naming query 04 in its
    ''' message.
    ''' </summary>
    Private Sub CboC4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC4.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC4.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC4.Enabled = True
        chkPerfC4.Enabled = True
        rdoRegC4.Enabled = True

        chkScheduledC4.Checked = False

        ' Should SelectedIndex be -1 while text is still present, this reads element 0 of the path
        ' array.
        txtPathC4.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC4.Checked = True
                chkOtherC4.Enabled = False

                chkPerfC4.Enabled = False
                rdoRegC4.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                ' Because p_strInitialDirectoryLetters is shared, after this pick the dialogs of
                ' the other combos also open in this folder.
                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC4.Checked = True

                txtPathC4.Text = strMSWord

                ' Shown before the document is launched, so the user sees it even when
                ' Process.Start then fails.
                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 04' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                sender.Text = ""
                txtPathC4.Text = ""
            End If

        End If

        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C5 controls and naming query 05.
    ''' </summary>
    Private Sub CboC5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC5.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC5.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC5.Enabled = True
        chkPerfC5.Enabled = True
        rdoRegC5.Enabled = True

        chkScheduledC5.Checked = False

        txtPathC5.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        ' Only index 0 opens the dialog. Every other index keeps the stored path, leaves the
        ' options enabled and leaves scheduled unchecked.
        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC5.Checked = True
                chkOtherC5.Enabled = False

                chkPerfC5.Enabled = False
                rdoRegC5.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                ' Scheduled is set only on this branch, so it ends up checked exactly when a
                ' browsed file has been accepted.
                chkScheduledC5.Checked = True

                txtPathC5.Text = strMSWord

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 05' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                sender.Text = ""
                txtPathC5.Text = ""
            End If

        End If

        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C6 controls and naming query 06.
    ''' </summary>
    Private Sub CboC6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC6.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC6.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC6.Enabled = True
        chkPerfC6.Enabled = True
        rdoRegC6.Enabled = True

        chkScheduledC6.Checked = False

        txtPathC6.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC6.Checked = True
                chkOtherC6.Enabled = False

                chkPerfC6.Enabled = False
                rdoRegC6.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC6.Checked = True

                txtPathC6.Text = strMSWord

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 06' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                ' The path box is cleared separately because it was filled from the path array
                ' earlier in this handler.
                sender.Text = ""
                txtPathC6.Text = ""
            End If

        End If

        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C7 controls and naming query 07.
    ''' </summary>
    Private Sub CboC7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC7.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC7.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC7.Enabled = True
        chkPerfC7.Enabled = True
        rdoRegC7.Enabled = True

        chkScheduledC7.Checked = False

        txtPathC7.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC7.Checked = True
                chkOtherC7.Enabled = False

                chkPerfC7.Enabled = False
                rdoRegC7.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC7.Checked = True

                txtPathC7.Text = strMSWord

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 07' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    ' The message shows the full path, so the user can locate the file that could
                    ' not be opened.
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                sender.Text = ""
                txtPathC7.Text = ""
            End If

        End If

        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C8 controls and naming query 08.
    ''' </summary>
    Private Sub CboC8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC8.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC8.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC8.Enabled = True
        chkPerfC8.Enabled = True
        rdoRegC8.Enabled = True

        chkScheduledC8.Checked = False

        txtPathC8.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC8.Checked = True
                chkOtherC8.Enabled = False

                chkPerfC8.Enabled = False
                rdoRegC8.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC8.Checked = True

                txtPathC8.Text = strMSWord

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 08' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                sender.Text = ""
                txtPathC8.Text = ""
            End If

        End If

        SetToolTip()

    End Sub

    ''' <summary>
    ''' Same steps as the combo 3 handler, applied to the C9 controls and naming query 09.
    ''' </summary>
    Private Sub CboC9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboC9.SelectedIndexChanged

        If m_shoFirstThrough = 0 Then Return

        If sender.Text = "" Then
            txtPathC9.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strMSWord As String = ""

        chkOtherC9.Enabled = True
        chkPerfC9.Enabled = True
        rdoRegC9.Enabled = True

        chkScheduledC9.Checked = False

        txtPathC9.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then

            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strMSWord = OpenFileDialog1.FileName()
            End If

            If strMSWord > "" Then
                chkOtherC9.Checked = True
                chkOtherC9.Enabled = False

                chkPerfC9.Enabled = False
                rdoRegC9.Enabled = False

                Dim strLetter As String
                strLetter = strMSWord
                Do
                    strLetter = Trim(Strings.Right(strLetter, Strings.Len(strLetter) - InStr(strLetter, "\")))
                Loop While InStr(strLetter, "\")

                p_strInitialDirectoryLetters = Strings.Left(strMSWord, Len(strMSWord) - Len(strLetter))

                chkScheduledC9.Checked = True

                txtPathC9.Text = strMSWord

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 09' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strMSWord)
                    m_strObjectName = sender.name
                    m_strLetterName = strLetter

                    NeedEnvelope1C()

                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strMSWord, MsgBoxStyle.Critical)
                End Try

            Else
                sender.Text = ""
                txtPathC9.Text = ""
            End If

        End If

        ' Reached after a stored selection, an accepted file or a cancelled dialog alike, so
        ' tooltips always match the final path box.
        SetToolTip()

    End Sub
End Class
