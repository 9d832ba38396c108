' Lets the user open the letter chosen for each solicitation slot, S2 through S11, and pick a
' custom mail-merge document for slots S2 and S3. Each LinkCboSn handler reads the path held in
' txtPathSn. For a mail-merge entry it launches that local path as it is; for any other entry it
' cuts the path down to a bare file name and opens a matching sample PDF on the web. The
' CboSn_SelectedIndexChanged handlers fill txtPathSn, either from the m_strSolicitationPath array
' or, for the first list entry, from a file dialog whose folder is remembered in the shared
' MelvaNexModule.p_strInitialDirectoryLetters. After a custom file is chosen they open it, set
' m_strObjectName and m_strLetterName, and call NeedEnvelope1S, and they call SetToolTip after
' each selection change they handle.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

#Region "variable and constant declarations"

#End Region

#Region "functions and subs"

#Region "links"

    ''' <summary>
    ''' Opens the letter chosen for slot S2. An empty txtPathS2 means nothing has been picked, so
    ''' the user is told and the handler leaves before the wait cursor is set.
    ''' </summary>
    Private Sub LinkCboS2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS2.LinkClicked
        Dim lstrString As String = txtPathS2.Text

        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Shown while the target is launched. It is reset at the end even when launching fails,
        ' because the Try below catches the exception instead of letting it leave the handler.
        Cursor.Current = Cursors.WaitCursor

        ' The comparison ignores case, so any casing of "Mail Merge Document" launches the stored
        ' local path unchanged and skips the name conversion.
        If UCase(cboS2.Text) <> UCase("Mail Merge Document") Then
            ' Drops everything up to and including each backslash until none remains, leaving only
            ' the file name. For example, "D:\Letters\Thanks.doc" becomes "Letters\Thanks.doc" and
            ' then "Thanks.doc". InStr returns 0 once no backslash is left, which ends the loop,
            ' and a path with no backslash passes through untouched.
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            ' With the example above, the last four characters ".doc" are removed first, so the
            ' address built here ends in "Thanks.pdf".
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        ' Any exception raised while launching is shown as a missing sample and not passed on, so
        ' the cursor reset below still runs.
        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S3 version of the S2 link handler. It uses the same steps with txtPathS3 and cboS3.
    ''' </summary>
    Private Sub LinkCboS3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS3.LinkClicked
        Dim lstrString As String = txtPathS3.Text

        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Only the text of cboS3 decides between launching the local file and building the sample
        ' address.
        If UCase(cboS3.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            ' The four characters removed here are counted from the end of the bare file name that
            ' the loop above produced.
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S4 version of the S2 link handler. It reads txtPathS4 and checks cboS4 for the
    ''' mail-merge entry.
    ''' </summary>
    Private Sub LinkCboS4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS4.LinkClicked
        Dim lstrString As String = txtPathS4.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        If UCase(cboS4.Text) <> UCase("Mail Merge Document") Then
            ' Leaves only the text after the last backslash, as in the S2 handler.
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S5 version of the S2 link handler. It reads txtPathS5 and cboS5.
    ''' </summary>
    Private Sub LinkCboS5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS5.LinkClicked
        Dim lstrString As String = txtPathS5.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' A mail-merge selection skips the conversion, so Process.Start receives the full local
        ' path.
        If UCase(cboS5.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S6 version of the S2 link handler. It reads txtPathS6 and cboS6.
    ''' </summary>
    Private Sub LinkCboS6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS6.LinkClicked
        Dim lstrString As String = txtPathS6.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        If UCase(cboS6.Text) <> UCase("Mail Merge Document") Then
            ' Isolates the file name by repeatedly dropping the text through the first backslash.
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S7 version of the S2 link handler. It reads txtPathS7 and cboS7.
    ''' </summary>
    Private Sub LinkCboS7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS7.LinkClicked
        Dim lstrString As String = txtPathS7.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The mail-merge test ignores case, as in the other slots.
        If UCase(cboS7.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S8 version of the S2 link handler. It reads txtPathS8 and cboS8.
    ''' </summary>
    Private Sub LinkCboS8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS8.LinkClicked
        Dim lstrString As String = txtPathS8.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Any entry other than the mail-merge one is opened as a web sample and not from the local
        ' path.
        If UCase(cboS8.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S9 version of the S2 link handler. It reads txtPathS9 and cboS9.
    ''' </summary>
    Private Sub LinkCboS9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS9.LinkClicked
        Dim lstrString As String = txtPathS9.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Decides between the local file and the web sample, as in the other slots.
        If UCase(cboS9.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S10 version of the S2 link handler. It reads txtPathS10 and cboS10.
    ''' </summary>
    Private Sub LinkCboS10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS10.LinkClicked
        Dim lstrString As String = txtPathS10.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Only the combo text, not the path, selects the branch.
        If UCase(cboS10.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Slot S11 version of the S2 link handler. It reads txtPathS11 and cboS11.
    ''' </summary>
    Private Sub LinkCboS11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboS11.LinkClicked
        Dim lstrString As String = txtPathS11.Text
        If lstrString = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' A mail-merge entry keeps its local path, and any other entry becomes a web sample name.
        If UCase(cboS11.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(lstrString, "\") > 0 Then
                    lstrString = Microsoft.VisualBasic.Right(lstrString, Len(lstrString) - InStr(lstrString, "\"))
                End If
            Loop While InStr(lstrString, "\")
            lstrString = Microsoft.VisualBasic.Left(lstrString, Len(lstrString) - 4) 'strip the file extension, then build a path to the web download of the letter
            lstrString = "http://www.sampleletters.example/SampleLetters/" & lstrString & ".pdf"
        End If

        Try
            Process.Start(lstrString)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

#End Region

    ''' <summary>
    ''' Handles a new choice in cboS2. The first list entry lets the user pick their own document
    ''' through a file dialog. Any other entry takes its path from m_strSolicitationPath, whose
    ''' element index is the list index plus one; for example, list index 3 reads element 4.
    ''' </summary>
    Private Sub CboS2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboS2.SelectedIndexChanged
        ' While m_shoFirstThrough is zero the handler does nothing, so the path, option controls
        ' and tool tips stay as they are.
        If m_shoFirstThrough = 0 Then Exit Sub

        ' Clearing the combo also clears the path that LinkCboS2 reads, so that link then asks the
        ' user to pick a letter.
        If sender.Text = "" Then
            txtPathS2.Text = ""
            SetToolTip()
        Else
            Dim lstrAns As String = ""

            ' Re-enables the options that a previous custom-document choice locked, and clears the
            ' scheduled flag until a file is actually chosen.
            chkOtherS2.Enabled = True
            chkPerfS2.Enabled = True
            rdoRegS2.Enabled = True
            chkScheduledS2.Checked = False

            ' For list index 0 this reads element 1, which is replaced below by the chosen file or
            ' blanked if the dialog is cancelled.
            txtPathS2.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
            If sender.selectedindex = 0 Then
                OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
                OpenFileDialog1.Title = "Select a File"
                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
                OpenFileDialog1.FilterIndex = 1

                ' Cancel leaves lstrAns empty, and the test below treats that as no selection.
                If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    lstrAns = OpenFileDialog1.FileName
                End If

                ' This is a string comparison, so any non-empty path counts as greater than the
                ' empty string.
                If lstrAns > "" Then
                    ' A custom document forces the other-letter option on and locks all three
                    ' options. They stay locked until the next selection change re-enables them at
                    ' the top of this handler.
                    chkOtherS2.Checked = True
                    chkOtherS2.Enabled = False
                    chkPerfS2.Enabled = False
                    rdoRegS2.Enabled = False

                    Dim lstrFileName = lstrAns

                    ' Cuts the path through each backslash to get the file name, so
                    ' "D:\Letters\Thanks.doc" gives "Thanks.doc". The loop body runs at least
                    ' once; if there is no backslash, InStr returns 0 and nothing is removed.
                    Do
                        lstrFileName = Trim(Microsoft.VisualBasic.Right(lstrFileName, Len(lstrFileName) - InStr(lstrFileName, "\")))
                    Loop Until InStr(lstrFileName, "\") = 0

                    ' Keeps the folder part with its trailing backslash, "D:\Letters\" in the
                    ' example, so the next dialog that reads this module field starts there.
                    MelvaNexModule.p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(lstrAns, Len(lstrAns) - Len(lstrFileName))

                    chkScheduledS2.Checked = True
                    txtPathS2.Text = lstrAns

                    ' The query named here carries this slot's number, 02, which matches cboS2.
                    MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 02' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                    ' The document is opened first. The object and letter names are recorded, and
                    ' NeedEnvelope1S is called, only if that launch does not throw.
                    Try
                        Process.Start(lstrAns)

                        m_strObjectName = sender.name
                        m_strLetterName = lstrFileName

                        NeedEnvelope1S()
                    Catch ex As Exception
                        MsgBox("Unable to open mail merge document located at: " & lstrAns, MsgBoxStyle.Critical)
                    End Try
                Else
                    ' A cancelled dialog clears both the combo text and the path, leaving slot S2
                    ' unselected.
                    sender.Text = ""
                    txtPathS2.Text = ""
                End If
            End If
            ' Runs for every non-empty choice, stored or custom, once txtPathS2 holds its final
            ' value.
            SetToolTip()
        End If
    End Sub

    ''' <summary>
    ''' Slot S3 version of the cboS2 handler. It uses the same steps with the S3 controls and the
    ''' same shared folder field.
    ''' </summary>
    Private Sub CboS3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboS3.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub

        If sender.Text = "" Then
            txtPathS3.Text = ""
            SetToolTip()
        Else
            Dim lstrAns As String = ""

            chkOtherS3.Enabled = True
            chkPerfS3.Enabled = True
            rdoRegS3.Enabled = True
            chkScheduledS3.Checked = False

            ' The list index plus one selects the stored path, so list index 2 reads element 3.
            txtPathS3.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
            If sender.selectedindex = 0 Then
                OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
                OpenFileDialog1.Title = "Select a File"
                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
                OpenFileDialog1.FilterIndex = 1

                If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    lstrAns = OpenFileDialog1.FileName
                End If

                ' Any non-empty file name compares greater than the empty string, so only a
                ' cancelled dialog fails this test.
                If lstrAns > "" Then
                    chkOtherS3.Checked = True
                    chkOtherS3.Enabled = False
                    chkPerfS3.Enabled = False
                    rdoRegS3.Enabled = False

                    Dim lstrFileName = lstrAns

                    ' Leaves the text after the last backslash as the letter name that is recorded
                    ' below.
                    Do
                        lstrFileName = Trim(Microsoft.VisualBasic.Right(lstrFileName, Len(lstrFileName) - InStr(lstrFileName, "\")))
                    Loop Until InStr(lstrFileName, "\") = 0

                    ' Updates the folder shared with the S2 handler, so a file picked here also
                    ' sets where the S2 dialog opens.
                    MelvaNexModule.p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(lstrAns, Len(lstrAns) - Len(lstrFileName))

                    chkScheduledS3.Checked = True
                    txtPathS3.Text = lstrAns

                    ' The query named here carries this slot's number, 03.
                    MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 03' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                    ' The names are recorded and NeedEnvelope1S is called only after the document
                    ' opens without an exception.
                    Try
                        Process.Start(lstrAns)
                        m_strObjectName = sender.name
                        m_strLetterName = lstrFileName

                        NeedEnvelope1S()
                    Catch ex As Exception
                        MsgBox("Unable to open mail merge document located at: " & lstrAns, MsgBoxStyle.Critical)
                    End Try
                Else
                    ' Cancelling leaves slot S3 empty, so LinkCboS3 then asks the user to pick a
                    ' letter.
                    sender.Text = ""
                    txtPathS3.Text = ""
                End If
            End If
            SetToolTip()
        End If
    End Sub

#End Region

End Class
