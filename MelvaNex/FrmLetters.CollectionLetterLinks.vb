' Handles the collection-letter controls on the letters form. Changing the twelfth pulldown writes
' a fixed report path into its path box, or, for the first entry, lets the user pick a mail-merge
' document, opens it and remembers its folder for the next dialog. Each link label reads the path
' box and pulldown of its own number. It then opens either a sample PDF named after the report
' file or, when the pulldown shows Mail Merge Document, the file at that path. What a link click
' opens therefore depends only on what was last put in that path box.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    Private Sub CboC12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboC12.SelectedIndexChanged
        ' While m_shoFirstThrough is zero the handler returns at once, so the path box, checkboxes
        ' and tooltip are left as they are.
        If m_shoFirstThrough = 0 Then Exit Sub

        Dim strReportName As String = sender.Text  'retrieves which letter was chosen for the pulldown list

        ' An empty selection clears the path and refreshes the tooltip before any checkbox is
        ' touched, so the enabled and checked states from the previous pick remain.
        If strReportName = "" Then
            txtPathC12.Text = ""
            SetToolTip()
            Exit Sub
        End If

        Dim strTempPath As String

        ' Undoes the lock a previous mail-merge pick put on these controls. Scheduled is cleared
        ' here and is set again only by a successful mail-merge pick, so the report entries always
        ' leave it unchecked.
        chkOtherC12.Enabled = True : chkPerfC12.Enabled = True : rdoRegC12.Enabled = True
        chkScheduledC12.Checked = False

        ' SelectedIndex is zero-based, so the first list entry is Case 1. A value that matches no
        ' case keeps strReportName as the combobox text, and that text then becomes the path.
        Select Case sender.SelectedIndex + 1

            Case 1


                OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
                OpenFileDialog1.Title = "Select a File"
                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
                OpenFileDialog1.FilterIndex = 1

                If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                    strReportName = OpenFileDialog1.FileName
                Else
                    strReportName = ""
                End If

                ' In a string comparison any non-empty string sorts after the empty string, so
                ' this only tests that a file was chosen.
                If strReportName > "" Then
                    chkOtherC12.Checked = True
                    chkOtherC12.Enabled = False : chkPerfC12.Enabled = False : rdoRegC12.Enabled = False


                    strTempPath = strReportName

                    ' Strips everything up to each backslash in turn, leaving the bare file name.
                    ' For example, C:\Docs\Letter.docx becomes Docs\Letter.docx and then
                    ' Letter.docx, and the loop stops. If the path has no backslash, InStr gives 0
                    ' and the string is kept whole.
                    Do
                        strTempPath = Trim(Strings.Right(strTempPath, Len(strTempPath) - InStr(strTempPath, "\")))
                    Loop Until InStr(strTempPath, "\") = 0
                    ' Whatever precedes the file name is kept as the next dialog's starting
                    ' folder. In the example, 19 minus 11 characters leaves C:\Docs\.
                    p_strInitialDirectoryLetters = Strings.Left(strReportName, Len(strReportName) - Len(strTempPath))

                    chkScheduledC12.Checked = True

                    MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 12' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)
                    ' Process.Start opens the document with its associated program. If it throws,
                    ' the object and letter names are not recorded and NeedEnvelope1C is not
                    ' called, although Scheduled stays checked.
                    Try
                        Process.Start(strReportName)
                        m_strObjectName = sender.name
                        m_strLetterName = strTempPath
                        NeedEnvelope1C()
                    Catch ex As Exception
                        MsgBox("Unable to open mail merge document located at: " + strReportName, MsgBoxStyle.Critical)
                    End Try

                End If


            Case 2
                strReportName = ""

            ' Cases 3 to 21 map to fixed report files. The link handlers later turn each of these
            ' into a sample name by dropping the folder and the four-character extension.
            Case 3
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementC1.rpt"

            Case 4
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementC2.rpt"

            Case 5
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementC3.rpt"

            Case 6
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementC4.rpt"

            Case 7
                strReportName = ""

            Case 8
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCH1.rpt"

            Case 9
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCH2.rpt"

            Case 10
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCH3.rpt"

            Case 11
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCH4.rpt"

            Case 12
                strReportName = ""

            Case 13
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCP1.rpt"

            Case 14
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCP2.rpt"

            Case 15
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCP3.rpt"

            Case 16
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCP4.rpt"

            Case 17
                strReportName = ""

            Case 18
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCPH1.rpt"

            Case 19
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCPH2.rpt"

            Case 20
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCPH3.rpt"

            Case 21
                strReportName = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementCPH4.rpt"

        End Select

        ' For Case 1 this is the full chosen document path, not just its file name. The link
        ' handlers rely on that when they open mail-merge documents directly.
        txtPathC12.Text = Trim(strReportName)

        If txtPathC12.Text = "" Then sender.text = ""

        ' The tooltip is refreshed on every path other than the early exit, so it reflects the
        ' final path box.
        SetToolTip()

    End Sub

    ''' <summary>
    ''' Reads txtPathC1 and cboC1 only. The path must already have been filled, or the user is told
    ''' to choose a letter first.
    ''' </summary>
    Private Sub LinkCboC1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC1.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC1.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            ' The wait cursor covers the launch, which can take a while for a browser or document
            ' program. It is restored after the Try, including when the launch fails.
            Cursor.Current = Cursors.WaitCursor

            ' The comparison ignores case. A mail-merge entry skips the rewrite, so its full path
            ' is opened as it stands.
            If UCase(cboC1.Text) <> UCase("Mail Merge Document") Then
                ' Drops every leading folder. For example, a path ending Scheduled
                ' Letters\SrptStatementC1.rpt is reduced to SrptStatementC1.rpt.
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                ' Removes the last four characters, a three-letter extension with its dot, so
                ' SrptStatementC1.rpt becomes SrptStatementC1. A file name shorter than four
                ' characters makes Strings.Left throw here, outside the Try.
                strName = Strings.Left(strName, Len(strName) - 4)
                ' The report's base name becomes the name of a PDF on the samples site, so each
                ' report file needs a PDF of the same name there.
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                ' Opens either the sample address or the mail-merge file with the shell's default
                ' handler. Any failure is reported as a missing sample, even for a document path.
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC2 and cboC2.
    ''' </summary>
    Private Sub LinkCboC2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC2.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC2.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor

            ' Only non-mail-merge entries are rewritten into a sample address. The mail-merge path
            ' is passed on unchanged.
            If UCase(cboC2.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                ' Drops the last four characters, so the text after the last backslash needs at
                ' least that many.
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC3 and cboC3.
    ''' </summary>
    Private Sub LinkCboC3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC3.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC3.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor

            If UCase(cboC3.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                ' Turns the bare report file name into the sample's base name.
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC4 and cboC4.
    ''' </summary>
    Private Sub LinkCboC4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC4.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC4.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC4.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            ' A failed launch only shows a message. The handler then falls through to restore the
            ' cursor.
            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC5 and cboC5.
    ''' </summary>
    Private Sub LinkCboC5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC5.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC5.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC5.Text) <> UCase("Mail Merge Document") Then
                ' Keeps only the text after the last backslash.
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC6 and cboC6.
    ''' </summary>
    Private Sub LinkCboC6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC6.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC6.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC6.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                ' The sample is looked up by the report's base name with a .pdf extension.
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC7 and cboC7.
    ''' </summary>
    Private Sub LinkCboC7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC7.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC7.Text

        ' An empty path box means nothing has been chosen in cboC7, so nothing is opened.
        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC7.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC8 and cboC8.
    ''' </summary>
    Private Sub LinkCboC8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC8.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC8.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Mail Merge Document is matched regardless of case.
            If UCase(cboC8.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC9 and cboC9.
    ''' </summary>
    Private Sub LinkCboC9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC9.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC9.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC9.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            ' The launch is the only step inside the Try, so only its failure produces the
            ' message.
            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as LinkCboC1, driven by txtPathC10 and cboC10.
    ''' </summary>
    Private Sub LinkCboC10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC10.LinkClicked

        Dim strTempName, strName As String

        strName = txtPathC10.Text

        If strName = "" Then
            MsgBox("You need to select a letter from the pulldown list!", MsgBoxStyle.Information)
        Else
            Cursor.Current = Cursors.WaitCursor
            If UCase(cboC10.Text) <> UCase("Mail Merge Document") Then
                Do Until InStr(strName, "\") = 0
                    strTempName = Strings.Right(strName, Len(strName) - InStr(strName, "\"))
                    strName = strTempName
                Loop
                ' Strips a three-letter extension with its dot to get the sample's base name.
                strName = Strings.Left(strName, Len(strName) - 4)
                strName = "http://www.letter-samples.example/SampleLetters/" + strName + ".pdf"
            End If

            Try
                Process.Start(strName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

            ' The default cursor is restored whether or not the launch succeeded.
            Cursor.Current = Cursors.Default
        End If

    End Sub


End Class
