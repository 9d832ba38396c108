' Lets the user pick a judgment or solicitation letter for each numbered slot on the form. Each
' combo handler maps the chosen item to a report file path, which it shows in the paired text box.
' If the first item is chosen instead, the handler lets the user pick a Word document, opens it
' for mail merge, records the combo's name and the file name in shared fields and calls an
' envelope routine. PopSolicitationLetter_2_11 fills the solicitation combos and
' m_strSolicitationPath in step, so combo item i always matches table entry i + 1. Every handler
' does nothing while m_shoFirstThrough is zero and ends by refreshing tool tips through
' SetToolTip. p_strInitialDirectoryLetters carries the last chosen folder from one file dialog to
' the next.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

#Region " Judgment Letters "
    ''' <summary>
    ''' Maps the first judgment slot's selection straight to a path through its own Select Case,
    ''' rather than reading m_strJudgmentPath as the other two judgment handlers do.
    ''' </summary>
    Private Sub CboJ1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ1.SelectedIndexChanged
        ' While m_shoFirstThrough is zero, selection changes are ignored, so filling or resetting
        ' the combo has no side effects.
        If m_shoFirstThrough = 0 Then Exit Sub
        ' sender is typed as Object and read late-bound, so Text, SelectedIndex and name are
        ' resolved at run time against the combo that raised the event.
        Dim l_strPath As String = sender.Text
        ' Blank separator items and a cleared selection both arrive here with empty text: the path
        ' box is cleared and no controls change state.
        If l_strPath = "" Then
            txtPathJ1.Text = ""
            SetToolTip()
            Exit Sub
        End If
        ' Re-enables the options a previous mail merge choice may have locked. The scheduled flag
        ' is reset so it is set again only when a document is actually picked.
        chkOtherJ1.Enabled = True
        chkPerfJ1.Enabled = True
        rdoRegJ1.Enabled = True
        chkScheduledJ1.Checked = False
        ' SelectedIndex is zero-based, so adding 1 makes the first item Case 1.
        Select Case sender.SelectedIndex + 1
            Case 1 'Mail Merge
                OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
                OpenFileDialog1.Title = "Select a File"
                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
                OpenFileDialog1.FilterIndex = 1

                ' Cleared first so that cancelling the dialog leaves the path empty, which later
                ' clears the combo's text.
                l_strPath = ""
                ' The Cancel branch is empty on purpose: only a confirmed choice stores a file
                ' name.
                If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Else
                    l_strPath = OpenFileDialog1.FileName
                End If

                ' For strings, > "" is true for any non-empty value, so this just tests that a
                ' file was chosen.
                If l_strPath > "" Then
                    ' A mail merge letter forces the Other option and locks these three controls
                    ' until another item is selected.
                    chkOtherJ1.Checked = True
                    chkOtherJ1.Enabled = False
                    chkPerfJ1.Enabled = False
                    rdoRegJ1.Enabled = False

                    ' Strips everything up to the first backslash on each pass until none remain.
                    ' For "C:\Letters\Demand.docx" (22 chars), the first pass keeps the right 19
                    ' chars, "Letters\Demand.docx", and the second keeps "Demand.docx".
                    Dim l_strName As String = l_strPath
                    Do
                        l_strName = Trim(Microsoft.VisualBasic.Right(l_strName, Len(l_strName) - InStr(l_strName, "\")))
                    Loop While InStr(l_strName, "\")
                    ' Keeps the folder part, trailing backslash included, so the next dialog opens
                    ' there. In the example, Left(22 - 11 = 11) gives "C:\Letters\".
                    p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strPath, Len(l_strPath) - Len(l_strName))

                    chkScheduledJ1.Checked = True
                    ' MsgBox is modal, so the document is launched only after the user dismisses
                    ' this reminder.
                    MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 01' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                    Try
                        ' Process.Start with a document path opens it in the application
                        ' registered for that file type. It throws if the file cannot be opened.
                        Process.Start(l_strPath)
                        ' These fields are set only after the launch succeeds, so a failed launch
                        ' leaves their earlier values in place and skips the envelope step.
                        m_strObjectName = sender.name
                        m_strLetterName = l_strName
                        NeedEnvelope1J()
                    Catch excw As Exception
                        MsgBox("Unable to open mail merge document located at: " & l_strPath, vbCritical)
                    End Try
                End If

            ' Items whose path is empty are separators. The check at the end clears the combo's
            ' text for them, so they cannot stay selected.
            Case 2 : l_strPath = ""
            Case 3 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ1.rpt"
            Case 4 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ3.rpt"
            Case 5 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJP1.rpt"
            Case 6 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJP3.rpt"
            Case 7 : l_strPath = ""
            Case 8 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJH1.rpt"
            Case 9 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJH3.rpt"
            Case 10 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJPH1.rpt"
            Case 11 : l_strPath = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJPH3.rpt"
            Case 12 : l_strPath = ""
            Case 13 : l_strPath = ""
            Case 14 : l_strPath = ""
            Case 15 : l_strPath = "C:\DraraFen\Letters\California\SrptCADemandJ1.rpt"
            Case 16 : l_strPath = "C:\DraraFen\Letters\California\SrptCADemandJ2.rpt"
            Case 17 : l_strPath = "C:\DraraFen\Letters\California\SrptCADemandJH1.rpt"
            Case 18 : l_strPath = "C:\DraraFen\Letters\California\SrptCADemandJH2.rpt"
            Case 19 : l_strPath = ""
            Case 20 : l_strPath = ""
            Case 21 : l_strPath = ""
            Case 22 : l_strPath = "C:\DraraFen\Letters\Colorado\SrptCODemandJ1.rpt"
            Case 23 : l_strPath = "C:\DraraFen\Letters\Colorado\SrptCODemandJH1.rpt"
        End Select

        ' For Case 1 this is the chosen document's path, or empty after a cancel.
        txtPathJ1.Text = Trim(l_strPath)
        SetToolTip()
        ' Clears the visible selection whenever no path resulted, whether from a separator item or
        ' a cancelled dialog.
        If Trim(l_strPath) = "" Then cboJ1.Text = ""
    End Sub

    ''' <summary>
    ''' Same flow as the first slot, but report paths come from m_strJudgmentPath, indexed one-based
    ''' by SelectedIndex + 1.
    ''' </summary>
    Private Sub CboJ2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ2.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            txtPathJ2.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim l_strPath As String = ""
        chkOtherJ2.Enabled = True
        chkPerfJ2.Enabled = True
        rdoRegJ2.Enabled = True
        chkScheduledJ2.Checked = False
        ' Shown before the mail merge check. For item 0 it is replaced by the chosen file, or
        ' cleared if the dialog is cancelled.
        txtPathJ2.Text = m_strJudgmentPath(sender.SelectedIndex + 1)
        ' Item 0 is the mail merge entry; every other item only needs the path assigned above.
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                l_strPath = OpenFileDialog1.FileName
            End If

            ' Non-empty only when the dialog was confirmed.
            If l_strPath > "" Then
                chkOtherJ2.Checked = True
                chkOtherJ2.Enabled = False
                chkPerfJ2.Enabled = False
                rdoRegJ2.Enabled = False

                ' Extracts the bare file name the same way as the first slot, by repeatedly
                ' dropping text up to the first backslash.
                Dim l_strName As String = l_strPath
                Do
                    l_strName = Trim(Microsoft.VisualBasic.Right(l_strName, Len(l_strName) - InStr(l_strName, "\")))
                Loop While InStr(l_strName, "\")
                ' Saves the chosen folder so the next file dialog on any slot starts there.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strPath, Len(l_strPath) - Len(l_strName))

                chkScheduledJ2.Checked = True
                txtPathJ2.Text = l_strPath
                ' Each slot's reminder names its own query number, so the merge document must be
                ' bound to the query matching this slot.
                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 02' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    Process.Start(l_strPath)
                    m_strObjectName = sender.name
                    m_strLetterName = l_strName
                    ' The judgment slots all share NeedEnvelope1J. m_strObjectName tells it which
                    ' combo made the request.
                    NeedEnvelope1J()
                Catch excw As Exception
                    MsgBox("Unable to open mail merge document located at: " & l_strPath, vbCritical)
                End Try
            Else
                ' A cancelled dialog clears both the combo text and the path, so no mail merge
                ' item stays selected without a document.
                sender.Text = ""
                txtPathJ2.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Third judgment slot: identical to the second except for its controls and the query number in
    ''' the reminder.
    ''' </summary>
    Private Sub CboJ3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ3.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            txtPathJ3.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim l_strPath As String = ""
        chkOtherJ3.Enabled = True
        chkPerfJ3.Enabled = True
        rdoRegJ3.Enabled = True
        chkScheduledJ3.Checked = False
        ' Relies on m_strJudgmentPath having been filled in the same order as this combo's items.
        txtPathJ3.Text = m_strJudgmentPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                l_strPath = OpenFileDialog1.FileName
            End If

            If l_strPath > "" Then
                chkOtherJ3.Checked = True
                chkOtherJ3.Enabled = False
                chkPerfJ3.Enabled = False
                rdoRegJ3.Enabled = False

                Dim l_strName As String = l_strPath
                Do
                    l_strName = Trim(Microsoft.VisualBasic.Right(l_strName, Len(l_strName) - InStr(l_strName, "\")))
                Loop While InStr(l_strName, "\")
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strPath, Len(l_strPath) - Len(l_strName))

                chkScheduledJ3.Checked = True
                txtPathJ3.Text = l_strPath
                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 03' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    Process.Start(l_strPath)
                    m_strObjectName = sender.name
                    m_strLetterName = l_strName
                    NeedEnvelope1J()
                Catch excw As Exception
                    MsgBox("Unable to open mail merge document located at: " & l_strPath, vbCritical)
                End Try
            Else
                sender.Text = ""
                txtPathJ3.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

#End Region

#Region " Solicitation Letters "
    ''' <summary>
    ''' Handler for the last solicitation slot. It reads m_strSolicitationPath, which
    ''' PopSolicitationLetter_2_11 fills in step with this combo's items.
    ''' </summary>
    Private Sub cboS11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboS11.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            txtPathS11.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim l_strFileName As String = ""
        chkOtherS11.Enabled = True
        chkPerfS11.Enabled = True
        rdoRegS11.Enabled = True
        chkScheduledS11.Checked = False
        ' Example: "Solicitation - Judgment; Style 2" sits at SelectedIndex 5, so entry 6 gives
        ' SrptSolicitationJ2.rpt.
        txtPathS11.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                l_strFileName = OpenFileDialog1.FileName
            End If

            ' Non-empty only when the user confirmed a file.
            If l_strFileName > "" Then
                chkOtherS11.Checked = True
                chkOtherS11.Enabled = False
                chkPerfS11.Enabled = False
                rdoRegS11.Enabled = False

                Dim l_strName As String = l_strFileName
                Do
                    l_strName = Trim(Microsoft.VisualBasic.Right(l_strName, Len(l_strName) - InStr(l_strName, "\")))
                Loop While InStr(l_strName, "\")
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strFileName, Len(l_strFileName) - Len(l_strName))

                chkScheduledS11.Checked = True
                txtPathS11.Text = l_strFileName
                ' The reminder names the query that matches this slot's number.
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 11' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    Process.Start(l_strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = l_strName
                    ' Solicitation slots use NeedEnvelope1S instead of the judgment envelope
                    ' routine, with the same shared name fields.
                    NeedEnvelope1S()
                Catch excw As Exception
                    MsgBox("Unable to open mail merge document located at: " & l_strFileName, vbCritical)
                End Try
            Else
                ' Cancelling leaves this slot with no selection and no path.
                sender.Text = ""
                txtPathS11.Text = ""
            End If
        End If
        SetToolTip()
    End Sub


    ''' <summary>
    ''' Rebuilds the item lists of solicitation combos 2 through 11 and refills
    ''' m_strSolicitationPath so that entry n holds the path for item n - 1.
    ''' </summary>
    Private Sub PopSolicitationLetter_2_11()
        ' Cleared first so repeated calls do not duplicate items.
        cboS2.Items.Clear()
        cboS3.Items.Clear()
        cboS4.Items.Clear()
        cboS5.Items.Clear()
        cboS6.Items.Clear()
        cboS7.Items.Clear()
        cboS8.Items.Clear()
        cboS9.Items.Clear()
        cboS10.Items.Clear()
        cboS11.Items.Clear()

        ' Labels are kept one-based like the path table, so slot 0 stays unused and at most 100
        ' entries fit.
        Dim l_strSolicitation(100) As String
        dim l_lngCount As Long
        Dim l_lngLetterCount As Long
        ' The counter starts at 0 by default, so the first entry goes to index 1. Each block below
        ' raises it once and writes the label and path at the same index.
        l_lngLetterCount = l_lngLetterCount + 1
        ' The first entry is the mail merge choice with no path; the handlers detect it as
        ' SelectedIndex 0.
        l_strSolicitation(l_lngLetterCount) = "Mail Merge Document"
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        ' Empty label and empty path form a separator. Selecting it gives empty combo text, which
        ' the handlers treat as no selection.
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        ' Plain and Custom Header variants are paired per style, each followed by a separator.
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Style 1"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJ1.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Custom Header; Style 1"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJH1.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Style 2"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJ2.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Custom Header; Style 2"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJH2.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Style 3"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJ3.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Custom Header; Style 3"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJH3.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Style 4"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJ4.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Custom Header; Style 4"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJH4.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Style 5"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJ5.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Solicitation - Judgment; Custom Header; Style 5"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationJH5.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        ' Business solicitation letters follow the same plain and custom-header pairing for two
        ' styles, bringing the total to 22 entries.
        l_strSolicitation(l_lngLetterCount) = "Business Solicitation - Judgment; Style 1"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationBusinessJ1.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Business Solicitation - Judgment; Custom Header; Style 1"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationBusinessJH1.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = ""
        m_strSolicitationPath(l_lngLetterCount) = ""

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Business Solicitation - Judgment; Style 2"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationBusinessJ2.rpt"

        l_lngLetterCount = l_lngLetterCount + 1
        l_strSolicitation(l_lngLetterCount) = "Business Solicitation - Judgment; Custom Header; Style 2"
        m_strSolicitationPath(l_lngLetterCount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSolicitationBusinessJH2.rpt"

        ' Adds the same labels in the same order to all ten combos, so one path table serves every
        ' solicitation slot.
        For l_lngCount = 1 To l_lngLetterCount
            cboS2.Items.Add(l_strSolicitation(l_lngCount))
            cboS3.Items.Add(l_strSolicitation(l_lngCount))
            cboS4.Items.Add(l_strSolicitation(l_lngCount))
            cboS5.Items.Add(l_strSolicitation(l_lngCount))
            cboS6.Items.Add(l_strSolicitation(l_lngCount))
            cboS7.Items.Add(l_strSolicitation(l_lngCount))
            cboS8.Items.Add(l_strSolicitation(l_lngCount))
            cboS9.Items.Add(l_strSolicitation(l_lngCount))
            cboS10.Items.Add(l_strSolicitation(l_lngCount))
            cboS11.Items.Add(l_strSolicitation(l_lngCount))

        Next
    End Sub

#End Region

End Class
