' Eleven Click handlers, one for each collection mail-merge slot from 02 to 12, let the user pick
' a Word or OpenDocument letter, show its full path in that slot's text box and open it. Each
' handler runs the same steps on the form's shared OpenFileDialog1: start in
' p_strInitialDirectoryLetters, take the chosen path, split it into folder and bare file name, and
' store the folder back. It then reminds the user which query to merge against and opens the file.
' After a successful open it records the button's Name and the file name in m_strObjectName and
' m_strLetterName, then calls NeedEnvelope2C.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot 02. The other handlers differ from this one only in the query number used in the
    ''' reminder and in the txtCMailMergePath box they write.
    ''' </summary>
    Private Sub cmdCBrowse2_Click(sender As Object, e As EventArgs) Handles cmdCBrowse02.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 02"

        Dim strMsg As String
        Dim rtnStr As String = ""

        ' The dialog starts in the folder of the last file picked from any slot, because every
        ' handler writes p_strInitialDirectoryLetters after a successful pick.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        ' FileName is blanked so that the previous slot's selection is not offered again.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' Any result other than Cancel is taken as a pick. On Cancel, rtnStr stays empty and
            ' the Else branch runs.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            ' strMsg starts as the full path, and the loop cuts it down to the bare file name.
            strMsg = rtnStr

            Do
                ' Each pass drops everything up to and including the first backslash. For
                ' C:\Letters\Late.docx (20 characters), the first pass keeps the 17 characters
                ' after position 3 (Letters\Late.docx), and the second keeps the 9 after position
                ' 8 (Late.docx). A path with no backslash passes through unchanged, because InStr
                ' returns 0 and Right keeps the full length.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' Subtracting the file name's length from the whole path leaves the folder with its
            ' trailing backslash: 20 - 9 = 11 characters, which is C:\Letters\ in the example
            ' above.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            ' The box keeps the full path, while m_strLetterName gets only the file name.
            txtCMailMergePath02.Text = rtnStr

            ' MsgBox is modal, so the document does not open until the user dismisses this
            ' reminder.
            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                ' If Process.Start throws, control jumps to Catch before the fields are set.
                ' m_strObjectName and m_strLetterName then keep their earlier values, and
                ' NeedEnvelope2C is not called.
                Process.Start(rtnStr)
                ' sender is typed As Object, so .name is resolved at run time and yields the Name
                ' of the button that raised the event.
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                ' Both fields are assigned before this call, so they describe this slot and this
                ' file when NeedEnvelope2C runs.
                NeedEnvelope2C()
            Catch ex As Exception
                ' An exception from the field assignments or from NeedEnvelope2C also lands here
                ' and shows this same message, even if the document has already opened.
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath02.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 03 follows the slot 02 steps. Only the query number in the reminder and the target box
    ''' txtCMailMergePath03 change.
    ''' </summary>
    Private Sub cmdCBrowse3_Click(sender As Object, e As EventArgs) Handles cmdCBrowse03.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 03"

        Dim strMsg As String
        Dim rtnStr As String = ""

        ' This reads the folder stored by the most recent successful browse, whichever slot made
        ' it.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' For D:\Merge\Col\Notice 12.doc (26 characters), three passes give
                ' Merge\Col\Notice 12.doc, then Col\Notice 12.doc, then Notice 12.doc (13
                ' characters).
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' 26 - 13 = 13, so the remembered folder becomes D:\Merge\Col\, backslash included.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath03.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                ' The button Name and the bare file name are stored together, so slot 03's values
                ' replace those of whichever slot ran before.
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath03.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 04 uses the same dialog, path split and open sequence, writing into
    ''' txtCMailMergePath04.
    ''' </summary>
    Private Sub cmdCBrowse4_Click(sender As Object, e As EventArgs) Handles cmdCBrowse04.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 04"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' The returned FileName is the full path, which the rest of the handler splits into
            ' two parts.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' The Do loop checks its condition only after the first pass, so at least one cut
                ' is always attempted.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' For a file in a drive root such as E:\a.odt (8 characters), the name is a.odt (5
            ' characters) and the folder is E:\ (8 - 5 = 3).
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath04.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                ' These assignments run only if Process.Start returned without throwing.
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath04.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 05 follows the same steps; its path goes to txtCMailMergePath05.
    ''' </summary>
    Private Sub cmdCBrowse5_Click(sender As Object, e As EventArgs) Handles cmdCBrowse05.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 05"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' Cancel leaves rtnStr as "", so the comparison below is False.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' The loop finishes when no backslash is left, which means strMsg holds only the
                ' last path segment.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            ' Only this slot's box changes; the other slots' boxes keep what they held.
            txtCMailMergePath05.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                ' NeedEnvelope2C is reached only after the document was handed to Process.Start.
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath05.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 06. This handler's name starts with a capital C, but it is wired by Handles
    ''' cmdCBrowse06.Click, so the name does not affect which button fires it.
    ''' </summary>
    Private Sub CmdCBrowse6_Click(sender As Object, e As EventArgs) Handles cmdCBrowse06.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 06"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' The same shared dialog serves every slot, so its settings are reset on each click
            ' above.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' This folder becomes the starting point for the next browse from any of slots 02 to
            ' 12.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath06.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                ' A failure to open goes straight to Catch, so NeedEnvelope2C runs only after a
                ' successful start.
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath06.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 07 follows the same sequence and fills txtCMailMergePath07.
    ''' </summary>
    Private Sub CmdCBrowse7_Click(sender As Object, e As EventArgs) Handles cmdCBrowse07.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 07"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' Each pass also trims spaces from both ends of what remains.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            ' The full path is shown so the user can see which file is linked to slot 07.
            txtCMailMergePath07.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                ' The message reuses the full path in rtnStr, not the shortened strMsg.
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath07.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 08 follows the same sequence and fills txtCMailMergePath08.
    ''' </summary>
    Private Sub CmdCBrowse8_Click(sender As Object, e As EventArgs) Handles cmdCBrowse08.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 08"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' The dialog filter limits the listing to .doc, .docx and .odt files.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' Each pass shortens the string by InStr characters, the position of its first
                ' backslash.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' Left keeps Len(rtnStr) - Len(strMsg) characters, which is exactly the part the loop
            ' removed.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath08.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                ' sender.name identifies cmdCBrowse08 here, giving the code that runs next a way
                ' to tell which slot started the open.
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath08.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 09 follows the same sequence and fills txtCMailMergePath09.
    ''' </summary>
    Private Sub cmdCBrowse9_Click(sender As Object, e As EventArgs) Handles cmdCBrowse09.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 09"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' Only a non-Cancel result copies FileName; otherwise rtnStr keeps its initial "".
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' The loop runs once for each backslash in the chosen path.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' Storing the folder here, before the open is attempted, keeps the folder even if
            ' Process.Start fails.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath09.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                ' NeedEnvelope2C takes no arguments, so the fields set just above are the only
                ' per-click values prepared for it here.
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath09.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 10 follows the same sequence and fills txtCMailMergePath10.
    ''' </summary>
    Private Sub cmdCBrowse10_Click(sender As Object, e As EventArgs) Handles cmdCBrowse10.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 10"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' The selected path is kept whole in rtnStr for the text box, the folder split and
            ' Process.Start.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' strMsg ends as the text after the last backslash.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' The folder keeps its trailing backslash, because that backslash was removed along
            ' with the rest of the prefix.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath10.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                ' The Catch handles every exception type the same way, so no exception from this
                ' block leaves the handler.
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath10.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 11, wired through Handles cmdCBrowse11.Click, follows the same sequence and fills
    ''' txtCMailMergePath11.
    ''' </summary>
    Private Sub CmdCBrowse11_Click(sender As Object, e As EventArgs) Handles cmdCBrowse11.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 11"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' A non-empty FileName is the only thing that sends the handler into the open branch.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' For X:\y\z.doc, the first pass gives y\z.doc and the second gives z.doc.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            ' With X:\y\z.doc, 10 - 5 = 5 characters remain, which is X:\y\.
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            txtCMailMergePath11.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                ' The Name read from sender and the file name are stored together, so they always
                ' describe the same click.
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath11.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Slot 12 is the last of the eleven and follows the same sequence, filling
    ''' txtCMailMergePath12.
    ''' </summary>
    Private Sub cmdCBrowse12_Click(sender As Object, e As EventArgs) Handles cmdCBrowse12.Click
        Dim strSelectedQuery As String = "Get Collection Mail Merge 12"

        Dim strMsg As String
        Dim rtnStr As String = ""

        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1

        ' Get a file from the user
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' FileName is read only after ShowDialog returns, because the dialog blocks until the
            ' user closes it.
            rtnStr = OpenFileDialog1.FileName
        End If

        ' Did the user select a file or press cancel?
        If rtnStr > "" Then
            strMsg = rtnStr

            Do
                ' The loop ends when InStr returns 0, which means no backslash remains.
                strMsg = Trim(Microsoft.VisualBasic.Right(strMsg, Len(strMsg) - InStr(strMsg, "\")))
            Loop While InStr(strMsg, "\") <> 0

            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(rtnStr, Len(rtnStr) - Len(strMsg))
            ' The box is written before the reminder appears, so the user sees the path while the
            ' message is open.
            txtCMailMergePath12.Text = rtnStr

            MsgBox("Make sure to mail merge your word document to the '" & strSelectedQuery & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(rtnStr)
                m_strObjectName = sender.name
                m_strLetterName = strMsg
                ' When this returns normally, slot 12's click is complete. Any exception it raises
                ' is reported by the message below.
                NeedEnvelope2C()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & rtnStr, MsgBoxStyle.Critical)
            End Try
        Else
            ' No file specified
            txtCMailMergePath12.Text = ""
        End If
    End Sub

End Class
