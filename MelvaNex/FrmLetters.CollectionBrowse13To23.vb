' Eleven click handlers let the user attach a Word or OpenDocument mail-merge file to collection
' letter slots 13 through 23 on the letters form. Each one opens the shared OpenFileDialog1 at
' p_strInitialDirectoryLetters and splits the chosen path into folder and file name. It stores the
' folder back as the next starting folder and writes the full path into that slot's
' txtCMailMergePath text box. It then shows a reminder naming the query to merge against, launches
' the document, records the clicked button's name and the file name in m_strObjectName and
' m_strLetterName, and calls NeedEnvelope2C. The handlers differ only in the query label and the
' text box they fill, so a change to the flow normally has to be repeated in all eleven.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles slot 13. The dialog, the start-folder field and the fields set in the Try are shared
    ''' with every other browse handler, and the folder and text box are updated before the document
    ''' is launched.
    ''' </summary>
    Private Sub cmdCBrowse13_Click(sender As Object, e As EventArgs) Handles cmdCBrowse13.Click
        ' Used only to name the query in the reminder message. It is not what ends up in
        ' m_strLetterName, which receives the chosen file's name instead.
        Dim strLetterName As String = "Get Collection Mail Merge 13"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        ' Starting in the folder last chosen by any browse button means a pick made here changes
        ' where the next slot's dialog opens.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        ' Clearing the name first keeps an earlier pick from being pre-filled and returned again
        ' when the user just presses OK.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        ' The filter has one entry, so index 1 selects it and only .doc, .docx and .odt files are
        ' listed.
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        ' Any result other than Cancel takes the file name. Closing the dialog without a choice
        ' also yields Cancel and leaves strPath empty.
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            ' Every non-empty string compares greater than "", so this block runs only when a file
            ' was picked.
            Dim strName As String
            strName = strPath
            ' Each pass drops everything up to and including the first backslash. For
            ' "C:\Docs\Letter.docx" (length 19, first "\" at 3) the first pass keeps the right 16
            ' characters, "Docs\Letter.docx". The next pass (first "\" at 5) keeps the right 11,
            ' "Letter.docx", and the loop stops. A name with no backslash survives a pass
            ' unchanged, because InStr returns 0.
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            ' In the example, Left with length 19 - 11 = 8 gives "C:\Docs\", trailing backslash
            ' included, and that becomes the next dialog's start folder.
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath13.Text = strPath
            ' MsgBox is modal, so the document is not launched until the user dismisses the
            ' reminder.
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            ' The text box and start folder are already set at this point, so a failed launch
            ' still leaves the path stored in the slot.
            Try
                ' If this throws, the remaining lines of the Try are skipped, so both fields keep
                ' their previous values and NeedEnvelope2C is not called.
                Process.Start(strPath)
                ' sender is typed Object, so .name is resolved by late binding at run time and
                ' yields the clicked button's Name, here "cmdCBrowse13".
                m_strObjectName = sender.name
                ' This is the bare file name from the loop, e.g. "Letter.docx", not the query
                ' label held in strLetterName.
                m_strLetterName = strName
                ' Called last, after both fields have been assigned for this button and file.
                NeedEnvelope2C()
            Catch excpt As Exception
                ' The exception itself is discarded; the user sees only the path that failed.
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Cancelling clears this slot, dropping any path it held from an earlier pick.
            txtCMailMergePath13.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 14 counterpart of the slot 13 handler; only the query label and the text box differ, so
    ''' keep them in step when editing.
    ''' </summary>
    Private Sub cmdCBrowse14_Click(sender As Object, e As EventArgs) Handles cmdCBrowse14.Click
        Dim strLetterName As String = "Get Collection Mail Merge 14"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                ' The loop condition is checked only after a pass, so at least one strip always
                ' happens, and the Trim runs on every pass.
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath14.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                ' Records "cmdCBrowse14", which is what lets code reading m_strObjectName tell
                ' this slot from the others.
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' A cancel on this button empties only txtCMailMergePath14; other slots and the start
            ' folder stay as they were.
            txtCMailMergePath14.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 15 handler, identical in flow to the slot 13 one.
    ''' </summary>
    Private Sub cmdCBrowse15_Click(sender As Object, e As EventArgs) Handles cmdCBrowse15.Click
        Dim strLetterName As String = "Get Collection Mail Merge 15"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        ' Reset on each call because OpenFileDialog1 is one component reused by every browse
        ' button.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            ' Only a successful pick moves the start folder; a cancel leaves
            ' p_strInitialDirectoryLetters untouched.
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath15.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                ' Reached only when Process.Start did not throw.
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            txtCMailMergePath15.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 16 handler. Its name is capitalised differently from the control cmdCBrowse16, which VB
    ''' accepts because identifiers are not case-sensitive.
    ''' </summary>
    Private Sub CmdCBrowse16_Click(sender As Object, e As EventArgs) Handles cmdCBrowse16.Click
        Dim strLetterName As String = "Get Collection Mail Merge 16"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        ' ShowDialog blocks until the dialog closes, so the code below always sees the user's
        ' final choice.
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            ' For "D:\Merge\Slot16.odt" (length 19), strName is "Slot16.odt" (length 10), so Left
            ' keeps 9 characters and stores "D:\Merge\".
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath16.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                ' Shows the full path so the user can see which file failed to open.
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            txtCMailMergePath16.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 17 handler; same steps as slot 13, filling txtCMailMergePath17.
    ''' </summary>
    Private Sub CmdCBrowse17_Click(sender As Object, e As EventArgs) Handles cmdCBrowse17.Click
        Dim strLetterName As String = "Get Collection Mail Merge 17"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            ' Assigned only when the dialog was not cancelled; otherwise strPath stays "" and the
            ' Else branch runs.
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath17.Text = strPath
            ' The query label in strLetterName ends in 17 to match this slot.
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                ' m_strLetterName now holds the file name picked for slot 17.
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            txtCMailMergePath17.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 18 handler, sharing the dialog, start folder and recorded fields with the other browse
    ''' buttons.
    ''' </summary>
    Private Sub CmdCBrowse18_Click(sender As Object, e As EventArgs) Handles cmdCBrowse18.Click
        Dim strLetterName As String = "Get Collection Mail Merge 18"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                ' The same backslash-stripping loop as in the other handlers, so the file name and
                ' folder split the same way for every slot.
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath18.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            ' Everything that depends on a successful launch sits inside this Try.
            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Clears only this slot's text box on cancel.
            txtCMailMergePath18.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 19 handler with the common browse flow.
    ''' </summary>
    Private Sub cmdCBrowse19_Click(sender As Object, e As EventArgs) Handles cmdCBrowse19.Click
        Dim strLetterName As String = "Get Collection Mail Merge 19"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                ' For a file picked at a drive root such as "C:\Letter.doc", one pass leaves
                ' "Letter.doc" and the folder part becomes "C:\".
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath19.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                ' The late-bound lookup gives "cmdCBrowse19" for this button.
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            txtCMailMergePath19.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 20 handler; only txtCMailMergePath20 and the query label are specific to it.
    ''' </summary>
    Private Sub CmdCBrowse20_Click(sender As Object, e As EventArgs) Handles cmdCBrowse20.Click
        Dim strLetterName As String = "Get Collection Mail Merge 20"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            ' FileName holds the full path, drive and folders included, which is what the
            ' splitting below expects.
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath20.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                ' Launches the document only after the reminder has been dismissed.
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Leaves the start folder as it was and empties this slot.
            txtCMailMergePath20.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 21 handler, following the slot 13 flow step for step.
    ''' </summary>
    Private Sub CmdCBrowse21_Click(sender As Object, e As EventArgs) Handles cmdCBrowse21.Click
        Dim strLetterName As String = "Get Collection Mail Merge 21"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        ' The result is compared only against Cancel, so any other closing result counts as a
        ' pick.
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath21.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                ' A throw here skips the field updates below, so they always describe the last
                ' document that did launch.
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Cancelling discards whatever path slot 21 showed before.
            txtCMailMergePath21.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 22 handler with the same shared state and ordering as the others.
    ''' </summary>
    Private Sub CmdCBrowse22_Click(sender As Object, e As EventArgs) Handles cmdCBrowse22.Click
        Dim strLetterName As String = "Get Collection Mail Merge 22"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath22.Text = strPath
            ' The reminder differs from the other slots only by the label's number.
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                m_strLetterName = strName
                ' Runs after m_strObjectName and m_strLetterName hold this button and file.
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Slot 22 is emptied when the dialog is cancelled.
            txtCMailMergePath22.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot 23 handler, the last of the range, identical in flow to slot 13.
    ''' </summary>
    Private Sub CmdCBrowse23_Click(sender As Object, e As EventArgs) Handles cmdCBrowse23.Click
        Dim strLetterName As String = "Get Collection Mail Merge 23"
        Dim strPath As String
        Dim strPath1 As String
        'Open file
        strPath = ""
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        Dim theResult As DialogResult = OpenFileDialog1.ShowDialog()
        ' Any non-Cancel result keeps the selected path.
        If theResult <> DialogResult.Cancel Then
            strPath = OpenFileDialog1.FileName
        End If

        'Get just the file name
        If strPath > "" Then
            Dim strName As String
            strName = strPath
            Do
                strName = Trim(Microsoft.VisualBasic.Right(strName, Len(strName) - InStr(strName, "\")))
            Loop While InStr(strName, "\") <> 0

            'Get just the path
            strPath1 = Microsoft.VisualBasic.Left(strPath, Len(strPath) - Len(strName))
            p_strInitialDirectoryLetters = strPath1

            'Put the file path in the proper text box
            txtCMailMergePath23.Text = strPath
            MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - " &
               "Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Try
                Process.Start(strPath)
                m_strObjectName = sender.name
                ' The stripped file name, not the full path, is what is recorded here.
                m_strLetterName = strName
                NeedEnvelope2C()
            Catch excpt As Exception
                MsgBox("Unable to open mail merge document located at: " & strPath, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            End Try
        Else
            ' Cancelling leaves txtCMailMergePath23 empty, even if it held a path before.
            txtCMailMergePath23.Text = ""
        End If
    End Sub
End Class
