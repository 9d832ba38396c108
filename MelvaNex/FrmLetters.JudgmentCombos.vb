' Handles selection changes in seven judgment-letter combo boxes, J4 through J10, running the same
' steps against each slot's own path box, check boxes and radio button. A normal pick shows the
' matching entry of m_strJudgmentPath. The first entry instead opens a file dialog for a custom
' document. A chosen file locks the slot to the Other option, marks it scheduled, opens the
' document and calls NeedEnvelope1J. All seven handlers share OpenFileDialog1, the last-used
' folder in p_strInitialDirectoryLetters, and the m_strObjectName and m_strLetterName fields, and
' each finishes by calling SetToolTip.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is typed as Object, so its Text, SelectedIndex and name members are reached by late
    ''' binding. That is why the lower-case selectedindex and name still resolve, and any control
    ''' wired to this handler must expose those members.
    ''' </summary>
    Private Sub cboJ4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ4.SelectedIndexChanged
        ' While m_shoFirstThrough is zero, every selection change is ignored, including the
        ' tooltip refresh at the end.
        If (m_shoFirstThrough = 0) Then Exit Sub

        ' An empty selection clears the path and refreshes the tooltip but leaves the check boxes
        ' and radio button exactly as they were.
        If sender.Text = "" Then
            txtPathJ4.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        ' Every non-empty pick unlocks the three options and clears the scheduled mark, undoing
        ' any locks a previous custom file set; only the custom-file branch below applies them
        ' again.
        chkOtherJ4.Enabled = True
        chkPerfJ4.Enabled = True
        rdoRegJ4.Enabled = True
        chkScheduledJ4.Checked = False

        ' The combo index is offset by one into m_strJudgmentPath: index 2 reads element 3, and
        ' index 0 reads element 1, which the custom-file branch then replaces or clears. A
        ' SelectedIndex of -1 would read element 0.
        txtPathJ4.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        ' Index 0 is the entry that asks for a custom document instead of showing a listed path.
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            ' Only Cancel counts as no choice and leaves strFileName empty; any other dialog
            ' result takes FileName.
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            ' Any non-empty string compares greater than the empty string, so this acts as a
            ' non-empty test.
            If strFileName > "" Then
                ' A custom file forces the Other option and freezes all three choices until a
                ' later selection in this combo enables them again.
                chkOtherJ4.Checked = True
                chkOtherJ4.Enabled = False
                chkPerfJ4.Enabled = False
                rdoRegJ4.Enabled = False

                strTemp = strFileName
                ' Each pass drops everything up to and including the first backslash, then trims,
                ' until no backslash is left. For C:\dir\f.doc (12 characters), the first pass
                ' keeps 9 characters, dir\f.doc, and the second keeps 5, f.doc. A name with no
                ' backslash passes through once, changed only by the trim.
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                ' Cutting the bare name's length off the full path keeps the folder with its
                ' trailing backslash: 12 - 5 = 7 characters, or C:\dir\. The next dialog opened by
                ' any of the seven handlers starts there.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                ' The scheduled mark and the full path are set before the document is opened, so
                ' both stay in place even if opening fails.
                chkScheduledJ4.Checked = True
                txtPathJ4.Text = strFileName

                ' The reminder names the query whose number matches this combo's slot.
                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 04' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    ' Process.Start opens the document with the application associated with its
                    ' extension. If it throws, the two fields below are not assigned and
                    ' NeedEnvelope1J is not called.
                    Process.Start(strFileName)
                    ' The combo's name and the bare file name are stored just before
                    ' NeedEnvelope1J runs, so at that call they describe this slot.
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                ' A cancelled dialog blanks the combo text and the path. The three options stay
                ' enabled and the scheduled mark stays cleared, as set above.
                sender.Text = ""
                txtPathJ4.Text = ""
            End If
        End If

        ' Runs after every non-empty pick, whichever branch was taken.
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps as the J4 handler, applied to the J5 controls. A change to one of these handlers
    ''' has to be repeated in the other six to keep them alike.
    ''' </summary>
    Private Sub CboJ5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ5.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ5.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ5.Enabled = True
        chkPerfJ5.Enabled = True
        rdoRegJ5.Enabled = True
        chkScheduledJ5.Checked = False

        ' Every handler reads the one shared m_strJudgmentPath array with the same offset, so item
        ' n of this combo shows element n + 1, whatever slot it belongs to.
        txtPathJ5.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                chkOtherJ5.Checked = True
                chkOtherJ5.Enabled = False
                chkPerfJ5.Enabled = False
                rdoRegJ5.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                ' Every handler writes p_strInitialDirectoryLetters here, so the folder remembered
                ' comes from whichever slot picked a file most recently.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ5.Checked = True
                txtPathJ5.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 05' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    ' For this slot m_strObjectName holds cboJ5's name, overwriting any value an
                    ' earlier slot left.
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                txtPathJ5.Text = ""
            End If
        End If

        SetToolTip()
    End Sub

    ''' <summary>
    ''' Mirrors the J4 handler for the J6 controls and the 'Get Judgment Letter 06' query.
    ''' </summary>
    Private Sub CboJ6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ6.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ6.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ6.Enabled = True
        chkPerfJ6.Enabled = True
        rdoRegJ6.Enabled = True
        chkScheduledJ6.Checked = False

        txtPathJ6.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            ' OpenFileDialog1 is a single dialog shared by all slots. Its directory, title, file
            ' name, filter and filter index are reset just above, so the only thing carried over
            ' from another handler is the folder in p_strInitialDirectoryLetters.
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                chkOtherJ6.Checked = True
                chkOtherJ6.Enabled = False
                chkPerfJ6.Enabled = False
                rdoRegJ6.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ6.Checked = True
                txtPathJ6.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 06' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                ' As in the other handlers, cancelling also discards the index-0 text, so the
                ' combo no longer shows the custom-file entry.
                sender.Text = ""
                txtPathJ6.Text = ""
            End If
        End If

        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps for the J7 controls; only the control names and the query number differ.
    ''' </summary>
    Private Sub CboJ7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ7.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ7.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ7.Enabled = True
        chkPerfJ7.Enabled = True
        rdoRegJ7.Enabled = True
        chkScheduledJ7.Checked = False

        txtPathJ7.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                chkOtherJ7.Checked = True
                chkOtherJ7.Enabled = False
                chkPerfJ7.Enabled = False
                rdoRegJ7.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                ' Shares the remembered folder with the J4 to J10 handlers alike.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ7.Checked = True
                txtPathJ7.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 07' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    ' NeedEnvelope1J is the same routine for every slot; only the two fields
                    ' assigned just before it tell the slots apart.
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                txtPathJ7.Text = ""
            End If
        End If

        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps for the J8 controls and query 08.
    ''' </summary>
    Private Sub cboJ8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ8.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ8.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ8.Enabled = True
        chkPerfJ8.Enabled = True
        rdoRegJ8.Enabled = True
        chkScheduledJ8.Checked = False

        ' With the guard and empty check passed, this path lookup runs for every pick, including
        ' index 0, before the dialog decides what the box finally shows.
        txtPathJ8.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                chkOtherJ8.Checked = True
                chkOtherJ8.Enabled = False
                chkPerfJ8.Enabled = False
                rdoRegJ8.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ8.Checked = True
                txtPathJ8.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 08' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                txtPathJ8.Text = ""
            End If
        End If

        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps for the J9 controls and query 09.
    ''' </summary>
    Private Sub cboJ9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ9.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ9.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ9.Enabled = True
        chkPerfJ9.Enabled = True
        rdoRegJ9.Enabled = True
        chkScheduledJ9.Checked = False

        txtPathJ9.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            ' Unlike the other branches, this one is reached only when the dialog returned a file,
            ' so the Other lock is never applied on a cancel.
            If strFileName > "" Then
                chkOtherJ9.Checked = True
                chkOtherJ9.Enabled = False
                chkPerfJ9.Enabled = False
                rdoRegJ9.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ9.Checked = True
                txtPathJ9.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 09' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                txtPathJ9.Text = ""
            End If
        End If

        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps for the J10 controls; its reminder names query 10.
    ''' </summary>
    Private Sub cboJ10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ10.SelectedIndexChanged
        If (m_shoFirstThrough = 0) Then Exit Sub

        If sender.Text = "" Then
            txtPathJ10.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = "", strTemp As String = ""

        chkOtherJ10.Enabled = True
        chkPerfJ10.Enabled = True
        rdoRegJ10.Enabled = True
        chkScheduledJ10.Checked = False

        txtPathJ10.Text = m_strJudgmentPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                chkOtherJ10.Checked = True
                chkOtherJ10.Enabled = False
                chkPerfJ10.Enabled = False
                rdoRegJ10.Enabled = False

                strTemp = strFileName
                Do
                    strTemp = Trim(Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "\")))
                Loop While InStr(strTemp, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(strTemp))

                chkScheduledJ10.Checked = True
                txtPathJ10.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 10' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                Try
                    ' If opening fails, only the error is shown. The Other lock, the scheduled
                    ' mark and the path set above all remain.
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = strTemp
                    NeedEnvelope1J()
                Catch exc As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                txtPathJ10.Text = ""
            End If
        End If

        ' SetToolTip closes this handler, as it does the other six.
        SetToolTip()
    End Sub

End Class
