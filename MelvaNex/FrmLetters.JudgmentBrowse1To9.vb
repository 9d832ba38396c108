' Click handlers for eleven browse buttons: collection slots 24 and 25, and judgment slots 01 to
' 09. Each handler lets the user pick a Word or OpenDocument mail-merge file, shows the full path
' in that slot's text box, and starts the document. Every handler runs the same sequence. It
' points the shared OpenFileDialog1 at p_strInitialDirectoryLetters, cuts the chosen path down to
' its bare file name, and writes the folder back into p_strInitialDirectoryLetters so the next
' browse in any slot opens there. It then shows a reminder and starts the file. Only when the
' start succeeds are the clicked button's name and the file name stored in m_strObjectName and
' m_strLetterName, followed by NeedEnvelope2C for collection slots or NeedEnvelope2J for judgment
' slots.
Imports Microsoft.VisualBasic.Strings
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Browse handler for collection slot 24; the result lands in txtCMailMergePath24 and a
    ''' successful start ends in NeedEnvelope2C.
    ''' </summary>
    Private Sub CmdCBrowse24_Click(sender As System.Object, e As System.EventArgs) Handles cmdCBrowse24.Click

        ' l_strInput keeps the full path throughout, while l_strInputFile starts as a copy of it
        ' and is whittled down to the bare file name.
        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Collection Mail Merge 24"
        ' Starting empty means a cancelled dialog leaves nothing to test below and falls into the
        ' Else branch.
        l_strInput = ""

        ' This form-level folder is written by every handler in this class after a successful
        ' pick, so the dialog reopens wherever the user last chose a letter in any slot.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        ' Clearing FileName stops the dialog from pre-filling the previous selection.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        ' FilterIndex is 1-based; 1 selects the only entry, which matches .doc, .docx and .odt
        ' together.
        OpenFileDialog1.FilterIndex = 1

        ' Only Cancel is tested, so any other dialog result (normally OK) reads FileName.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        ' Comparing with > "" is true for any non-empty string, so this acts as a "was a file
        ' chosen" test.
        If l_strInput > "" Then
            l_strInputFile = l_strInput

            ' Each pass drops everything up to and including the first backslash until none
            ' remain. For "C:\Letters\J01.docx" (19 chars), InStr gives 3 and Right keeps 16
            ' chars, "Letters\J01.docx". Then InStr gives 8 and Right keeps 8 chars, "J01.docx".
            ' Trim also strips spaces at either end on every pass.
            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            ' The folder is the full path minus the file name's length: 19 − 8 = 11 characters
            ' gives "C:\Letters\", trailing backslash included.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            ' The text box gets the full path before the document is started, so it keeps the new
            ' path even if starting fails.
            txtCMailMergePath24.Text = l_strInput

            ' MsgBox is modal, so the document is only started after the user dismisses this
            ' reminder.
            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                ' Any exception here jumps to the Catch and skips the next three lines, so
                ' m_strObjectName and m_strLetterName keep their old values and NeedEnvelope2C is
                ' not reached.
                Process.Start(l_strInput)
                ' sender is typed Object, so .name is resolved late-bound at run time and yields
                ' the Name of the button that raised the click.
                m_strObjectName = sender.name
                ' Only the bare file name from the loop above is stored, not the folder.
                m_strLetterName = l_strInputFile
                NeedEnvelope2C()

            Catch ex As Exception
                ' By this point the text box and p_strInitialDirectoryLetters already hold the new
                ' path and folder; only the launch-dependent steps were skipped.
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            ' Cancelling blanks the slot, discarding any path it showed before.
            txtCMailMergePath24.Text = ""
        End If


    End Sub
    ''' <summary>
    ''' Browse handler for collection slot 25. It follows the slot-24 sequence but writes
    ''' txtCMailMergePath25 and finishes with a SetToolTip call.
    ''' </summary>
    Private Sub CmdCBrowse25_Click(sender As System.Object, e As System.EventArgs) Handles cmdCBrowse25.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        ' The description is used only inside the reminder text, where its number tells the user
        ' which query this slot merges against.
        l_strDescription = "Get Collection Mail Merge 25"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtCMailMergePath25.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                ' The late-bound Name read here records "cmdCBrowse25" or whatever Name that
                ' button carries, so later code can tell which slot launched the letter.
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                ' Both collection handlers call NeedEnvelope2C, while every judgment handler below
                ' calls NeedEnvelope2J.
                NeedEnvelope2C()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtCMailMergePath25.Text = ""
        End If

        ' SetToolTip sits after the If/Else, so it runs on every path: after a cancel, after a
        ' failed start and after a successful one.
        SetToolTip()

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 01. It writes txtJMailMergePath01 and ends a successful
    ''' start with NeedEnvelope2J.
    ''' </summary>
    Private Sub CmdJBrowse1_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse01.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        ' Judgment descriptions carry two-digit slot numbers, matching the control names
        ' cmdJBrowse01 to cmdJBrowse09 rather than the handler names CmdJBrowse1 to CmdJBrowse9.
        l_strDescription = "Get Judgment Mail Merge 01"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath01.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                ' NeedEnvelope2J is only reached after Process.Start returns without throwing and
                ' both fields have been assigned.
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            ' A cancel here clears slot 01 only; the other slots' text boxes are untouched.
            txtJMailMergePath01.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 02, writing txtJMailMergePath02.
    ''' </summary>
    Private Sub CmdJBrowse2_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse02.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 02"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            ' Because the saved folder is shared, picking a file for slot 02 also changes where
            ' the dialog opens for slot 03 or for a collection slot.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath02.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath02.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 03, writing txtJMailMergePath03.
    ''' </summary>
    Private Sub CmdJBrowse3_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse03.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 03"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                ' If the returned path held no backslash at all, InStr returns 0 and Right takes
                ' the whole length, so the single guaranteed pass leaves the name unchanged. The
                ' folder calculation below then gives Left(path, 0), an empty string.
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath03.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath03.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 04, writing txtJMailMergePath04.
    ''' </summary>
    Private Sub CmdJBrowse4_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse04.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 04"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath04.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                ' The value stored here is the clicked control's Name at run time, not this
                ' handler's method name, so renaming the button changes what m_strObjectName
                ' receives.
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath04.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 05, writing txtJMailMergePath05.
    ''' </summary>
    Private Sub CmdJBrowse5_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse05.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 05"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            ' The slot shows the new full path before the reminder appears, so the user can
            ' compare the two while the message is open.
            txtJMailMergePath05.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath05.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 06, writing txtJMailMergePath06.
    ''' </summary>
    Private Sub CmdJBrowse6_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse06.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 06"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        ' A selection exists only when the dialog returned something other than Cancel with a
        ' non-empty FileName.
        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath06.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath06.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 07, writing txtJMailMergePath07.
    ''' </summary>
    Private Sub CmdJBrowse7_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse07.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 07"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath07.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                ' m_strLetterName is overwritten by whichever browse in this class last started
                ' its document successfully, so it always reflects the most recent slot, not slot
                ' 07 in particular.
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath07.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 08, writing txtJMailMergePath08.
    ''' </summary>
    Private Sub CmdJBrowse8_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse08.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 08"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath08.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                NeedEnvelope2J()

            Catch ex As Exception
                ' A failed start reports the full path but leaves the slot's text box filled, so
                ' the user can see which file could not be opened.
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            txtJMailMergePath08.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Browse handler for judgment slot 09, writing txtJMailMergePath09.
    ''' </summary>
    Private Sub CmdJBrowse9_Click(sender As System.Object, e As System.EventArgs) Handles cmdJBrowse09.Click

        Dim l_strDescription, l_strInputFile, l_strInput As String
        l_strDescription = "Get Judgment Mail Merge 09"
        l_strInput = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            l_strInput = OpenFileDialog1.FileName
        End If

        If l_strInput > "" Then
            l_strInputFile = l_strInput

            Do
                l_strInputFile = Trim(Microsoft.VisualBasic.Strings.Right(l_strInputFile, Len(l_strInputFile) - InStr(l_strInputFile, "\")))
            Loop While InStr(l_strInputFile, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(l_strInput, Len(l_strInput) - Len(l_strInputFile))

            txtJMailMergePath09.Text = l_strInput

            MsgBox("Make sure to mail merge your word document to the '" & l_strDescription & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)

            Try
                Process.Start(l_strInput)
                m_strObjectName = sender.name
                m_strLetterName = l_strInputFile
                ' As in the other judgment slots, the envelope step follows only a successful
                ' start, after the button name and file name are recorded.
                NeedEnvelope2J()

            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & l_strInput, vbCritical)
            End Try

        Else
            ' Cancelling here empties slot 09's text box; unlike the slot-25 handler, nothing
            ' further runs after this branch.
            txtJMailMergePath09.Text = ""
        End If

    End Sub

End Class
