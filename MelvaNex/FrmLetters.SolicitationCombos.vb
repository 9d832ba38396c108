' Handles selection changes in the solicitation combo boxes, one per letter slot, each tied to its
' own path box, scheduled checkbox and option controls. A normal pick copies a stored path from
' m_strSolicitationPath into the slot's path box. Picking the first entry instead opens a file
' dialog for a Word-type document, locks the slot's option controls, remembers the chosen folder,
' opens the document with its associated program and calls NeedEnvelope1S. The handlers share
' OpenFileDialog1, p_strInitialDirectoryLetters, m_strObjectName and m_strLetterName, so the last
' slot browsed decides their values, and each run that gets past the m_shoFirstThrough guard
' finishes through SetToolTip.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

#Region "Event Sub Procedures"
    ''' <summary>
    ''' Reads sender's Text, SelectedIndex and Name through late binding on Object, which needs
    ''' Option Strict Off; the handlers below repeat this body with only the slot's control names
    ''' and query number changed.
    ''' </summary>
    Private Sub CboS4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS4.SelectedIndexChanged
        ' While m_shoFirstThrough is zero the handler does nothing at all, not even SetToolTip, so
        ' selections made then leave the slot untouched.
        If m_shoFirstThrough = 0 Then Exit Sub
        ' An empty selection clears the path and refreshes tooltips without touching the option
        ' controls or the scheduled box.
        If sender.Text = "" Then
            Me.txtPathS4.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        ' Re-enables the options a previous custom pick may have locked and unchecks scheduled;
        ' only a completed browse below checks it again.
        Me.chkOtherS4.Enabled = True
        Me.chkPerfS4.Enabled = True
        Me.rdoRegS4.Enabled = True
        Me.chkScheduledS4.Checked = False
        ' The path array is offset by one from the list, so list index 2 reads
        ' m_strSolicitationPath(3); for index 0 this puts element 1 in the box, which the browse
        ' branch then replaces or clears.
        Me.txtPathS4.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            ' Only a Cancel result leaves strFileName empty; any other dialog result takes the
            ' dialog's FileName.
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            ' A string compares greater than "" whenever it is non-empty, so this is the test for
            ' a chosen file.
            If strFileName > "" Then
                ' A custom document forces Other on and locks the three option controls until a
                ' later selection re-enables them at the top of this handler.
                Me.chkOtherS4.Checked = True
                Me.chkOtherS4.Enabled = False
                Me.chkPerfS4.Enabled = False
                Me.rdoRegS4.Enabled = False
                Dim X As String = strFileName
                ' Each pass drops everything up to and including the first backslash. For
                ' C:\Letters\Sol4.docx (length 20) the first pass keeps the right 17 characters,
                ' Letters\Sol4.docx, the second keeps the right 9, Sol4.docx, and the loop stops;
                ' a name with no backslash stays whole because InStr returns 0.
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                ' Continuing the example, 20 minus 9 leaves C:\Letters\, trailing backslash
                ' included, as the starting folder for the next browse in any slot.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS4.Checked = True
                Me.txtPathS4.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 04' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                ' The shared fields and NeedEnvelope1S are reached only if Process.Start does not
                ' throw; on failure just the error message shows, while the path box and
                ' checkboxes still hold the chosen file.
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    ' The combo's control name and the bare file name are both stored before
                    ' NeedEnvelope1S runs.
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                ' Cancelling blanks the combo text and the path box, so the slot shows no letter.
                sender.Text = ""
                Me.txtPathS4.Text = ""
            End If
        End If
        ' Runs after both the stored-path and the browse branch, so tooltips match the final path.
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler, bound to the slot 5 controls and the 'Get Solicitation
    ''' Letter 05' query name in its reminder.
    ''' </summary>
    Private Sub cboS5_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS5.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS5.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS5.Enabled = True
        Me.chkPerfS5.Enabled = True
        Me.rdoRegS5.Enabled = True
        Me.chkScheduledS5.Checked = False
        ' Index n reads element n+1, so the browse entry at index 0 reads element 1 before the
        ' dialog opens.
        Me.txtPathS5.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            If strFileName > "" Then
                Me.chkOtherS5.Checked = True
                Me.chkOtherS5.Enabled = False
                Me.chkPerfS5.Enabled = False
                Me.rdoRegS5.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                ' The folder is the full path minus the trailing file name, stored for the next
                ' browse in every slot.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS5.Checked = True
                Me.txtPathS5.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 05' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS5.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler for the slot 6 controls and query 06.
    ''' </summary>
    Private Sub CboS6_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS6.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS6.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS6.Enabled = True
        Me.chkPerfS6.Enabled = True
        Me.rdoRegS6.Enabled = True
        Me.chkScheduledS6.Checked = False
        Me.txtPathS6.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            ' A Cancel here leaves the name empty and sends control to the Else branch that blanks
            ' the slot.
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            If strFileName > "" Then
                Me.chkOtherS6.Checked = True
                Me.chkOtherS6.Enabled = False
                Me.chkPerfS6.Enabled = False
                Me.rdoRegS6.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS6.Checked = True
                Me.txtPathS6.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 06' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    ' Not reached if the document fails to open, so the shared fields keep
                    ' whatever an earlier slot set.
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS6.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler for the slot 7 controls and query 07.
    ''' </summary>
    Private Sub cboS7_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS7.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS7.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS7.Enabled = True
        Me.chkPerfS7.Enabled = True
        Me.rdoRegS7.Enabled = True
        Me.chkScheduledS7.Checked = False
        Me.txtPathS7.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        ' Only the first list entry opens the dialog; other entries keep the stored path, leave
        ' the options enabled and scheduled unchecked.
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            If strFileName > "" Then
                Me.chkOtherS7.Checked = True
                Me.chkOtherS7.Enabled = False
                Me.chkPerfS7.Enabled = False
                Me.rdoRegS7.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS7.Checked = True
                Me.txtPathS7.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 07' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    ' Set together with m_strLetterName just before NeedEnvelope1S, which runs
                    ' after both are assigned.
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS7.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler for the slot 8 controls and query 08.
    ''' </summary>
    Private Sub CboS8_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS8.SelectedIndexChanged
        ' Zero here skips the whole handler, tooltip refresh included.
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS8.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS8.Enabled = True
        Me.chkPerfS8.Enabled = True
        Me.rdoRegS8.Enabled = True
        Me.chkScheduledS8.Checked = False
        Me.txtPathS8.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            If strFileName > "" Then
                Me.chkOtherS8.Checked = True
                Me.chkOtherS8.Enabled = False
                Me.chkPerfS8.Enabled = False
                Me.rdoRegS8.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                ' Left keeps the characters before the bare file name, so the stored folder ends
                ' with a backslash.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS8.Checked = True
                Me.txtPathS8.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 08' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS8.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler for the slot 9 controls and query 09.
    ''' </summary>
    Private Sub cboS9_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS9.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS9.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS9.Enabled = True
        Me.chkPerfS9.Enabled = True
        Me.rdoRegS9.Enabled = True
        Me.chkScheduledS9.Checked = False
        Me.txtPathS9.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            ' Non-empty means a file was picked; the slot is then locked to Other and marked
            ' scheduled.
            If strFileName > "" Then
                Me.chkOtherS9.Checked = True
                Me.chkOtherS9.Enabled = False
                Me.chkPerfS9.Enabled = False
                Me.rdoRegS9.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS9.Checked = True
                Me.txtPathS9.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 09' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    ' Opens the picked document with the program associated with its extension; a
                    ' throw jumps to the error message and skips the field updates.
                    System.Diagnostics.Process.Start(strFileName)
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS9.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same flow as the slot 4 handler for the slot 10 controls and query 10.
    ''' </summary>
    Private Sub cboS10_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboS10.SelectedIndexChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        If sender.Text = "" Then
            Me.txtPathS10.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim strFileName As String = ""
        Me.chkOtherS10.Enabled = True
        Me.chkPerfS10.Enabled = True
        Me.rdoRegS10.Enabled = True
        Me.chkScheduledS10.Checked = False
        Me.txtPathS10.Text = m_strSolicitationPath(sender.SelectedIndex + 1)
        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            If Not OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If
            ' Reached only after a non-cancelled dialog; locks the slot's options and records the
            ' file and its folder.
            If strFileName > "" Then
                Me.chkOtherS10.Checked = True
                Me.chkOtherS10.Enabled = False
                Me.chkPerfS10.Enabled = False
                Me.rdoRegS10.Enabled = False
                Dim X As String = strFileName
                Do
                    X = Trim(Microsoft.VisualBasic.Right(X, Len(X) - InStr(X, "\")))
                Loop While InStr(X, "\") <> 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(X))
                Me.chkScheduledS10.Checked = True
                Me.txtPathS10.Text = strFileName
                MsgBox("Make sure to mail merge your word document to the 'Get Solicitation Letter 10' query in the QueryDB.mdb database located at: C:\DraraFen\", vbInformation)
                Try
                    System.Diagnostics.Process.Start(strFileName)
                    m_strObjectName = CStr(sender.name)
                    m_strLetterName = X
                    NeedEnvelope1S()
                Catch exp As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathS10.Text = ""
            End If
        End If
        ' Refreshes tooltips after either branch so they reflect the slot's final path.
        SetToolTip()
    End Sub
#End Region
End Class
