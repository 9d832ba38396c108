' Lets the user choose a source for judgment letter 12 from a combo box, and copy a mail-merge
' document from lstMrpt into lstNameList while recording it in the database. Choosing the first
' combo entry opens a Word file picker and launches the chosen document; the other entries map to
' fixed report paths, and the chosen path goes into txtPathJ12. Clicking lstMrpt enables cmdAdd.
' cmdAdd_Click splits the selected item at its last '#', rejects a name already in lstNameList,
' gets an ID from NewIDNumber, and builds each statement in m_strSQL before calling WriteData.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwritten for every statement, each assembled just before its WriteData call, so one
    ''' statement's text never carries over into the next.
    ''' </summary>
    Private m_strSQL As String
    ''' <summary>
    ''' Set to the current source line number before each WriteData call; this is 0 when no debug
    ''' symbols are available.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' Filled by NewIDNumber and read straight after that call, so the same ID goes into the list
    ''' entry and every SQL row.
    ''' </summary>
    Private m_strNewIDNumber As String

    Private Sub cboJ12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJ12.SelectedIndexChanged
        Dim strRptName As String
        Dim strRptPath As String

        ' Nothing happens while m_shoFirstThrough is zero.
        If m_shoFirstThrough = 0 Then Exit Sub

        strRptPath = sender.Text

        ' An empty selection clears the path and refreshes the tooltips without touching the
        ' option controls.
        If strRptPath = "" Then
            txtPathJ12.Text = ""
            SetToolTip()
            Exit Sub
        End If

        ' Each new choice starts with the three option controls enabled and chkScheduledJ12
        ' cleared; picking a Word document below locks them again.
        chkOtherJ12.Enabled = True
        chkPerfJ12.Enabled = True
        rdoRegJ12.Enabled = True
        chkScheduledJ12.Checked = False
        ' SelectedIndex is zero-based, so the first entry is case 1; entries 2, 7, 12 and 17 give
        ' an empty path, which also blanks the combo text further down.
        Select Case sender.SelectedIndex + 1
            Case 1
                OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
                OpenFileDialog1.Title = "Select a File"
                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
                OpenFileDialog1.FilterIndex = 1

                ' Cancelling the dialog leaves an empty path, so the block below is skipped.
                If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    strRptPath = OpenFileDialog1.FileName
                Else
                    strRptPath = ""
                End If

                If strRptPath > "" Then
                    chkOtherJ12.Checked = True
                    chkOtherJ12.Enabled = False
                    chkPerfJ12.Enabled = False
                    rdoRegJ12.Enabled = False
                    strRptName = strRptPath
                    ' Each pass drops everything up to the first backslash, leaving the file name,
                    ' e.g. "C:\Docs\L.docx" becomes "Docs\L.docx" and then "L.docx".
                    Do
                        strRptName = Trim(Microsoft.VisualBasic.Right(strRptName, Len(strRptName) - InStr(strRptName, "\")))
                    Loop While InStr(strRptName, "\") <> 0

                    ' Keeps the folder with its trailing backslash, here "C:\Docs\", so the next
                    ' dialog opens there.
                    p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strRptPath, Len(strRptPath) - Len(strRptName))

                    chkScheduledJ12.Checked = True
                    MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 12' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)

                    ' If the document cannot be started, the object name and letter name are not
                    ' stored and NeedEnvelope1J is not called.
                    Try
                        Process.Start(strRptPath)
                        m_strObjectName = sender.name
                        m_strLetterName = strRptName
                        NeedEnvelope1J()
                    Catch ex As Exception
                        MsgBox("Unable to open mail merge document located at: " & strRptPath, MsgBoxStyle.Critical)
                    End Try
                End If

            Case 2
                strRptPath = ""

            Case 3
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ1.rpt"
            Case 4
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ2.rpt"
            Case 5
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ3.rpt"
            Case 6
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ4.rpt"
            Case 7
                strRptPath = ""
            Case 8
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJH1.rpt"
            Case 9
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJH2.rpt"
            Case 10
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJH3.rpt"
            Case 11
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJH4.rpt"
            Case 12
                strRptPath = ""
            Case 13
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJP1.rpt"
            Case 14
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJP2.rpt"
            Case 15
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJP3.rpt"
            Case 16
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJP4.rpt"
            Case 17
                strRptPath = ""
            Case 18
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJPH1.rpt"
            Case 19
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJPH2.rpt"
            Case 20
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJPH3.rpt"
            Case 21
                strRptPath = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJPH4.rpt"
        End Select

        ' An empty result blanks the combo text as well, so the combo and txtPathJ12 stay in step.
        txtPathJ12.Text = Trim(strRptPath)
        If txtPathJ12.Text = "" Then sender.text = ""
        SetToolTip()
    End Sub

    Private Sub lstMrpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMrpt.Click

        ' cmdAdd stays disabled until an item is actually selected.
        If lstMrpt.SelectedIndex > -1 Then cmdAdd.Enabled = True

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim strLetterPath As String
        Dim strLetterName As String
        Dim strNewIDNumber As String
        Dim strTable As String
        Dim shoCtr As Short
        Dim lngCounter As Long

        If lstMrpt.SelectedIndex = -1 Then Exit Sub

        strLetterPath = lstMrpt.Text

        If strLetterPath = "" Then
            cmdAdd.Enabled = False
            Exit Sub
        End If

        strLetterName = lstMrpt.Text

        ' Items without a '#' give an empty name, so nothing is added and cmdAdd stays enabled.
        If InStr(strLetterName, "#") = 0 Then strLetterName = ""

        If strLetterName > "" Then
            ' Keeps only the text after the last '#', e.g. "C:\L\A.doc   #A.doc" yields "A.doc".
            Do
                strLetterName = Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - InStr(strLetterName, "#"))
            Loop While InStr(strLetterName, "#") <> 0

            ' Removes the name and the '#' before it, then trims the padding, giving "C:\L\A.doc".
            strLetterPath = Trim(Microsoft.VisualBasic.Left(strLetterPath, Len(strLetterPath) - Len(strLetterName) - 1))
            Dim strOrigLetterPath As String = strLetterPath
            ' The entry is rebuilt as path, 100 spaces, '#' and name; '##' and the new ID are
            ' appended later.
            strLetterPath = strLetterPath & Space(100) & "#" & strLetterName

            ' Duplicates are matched case-insensitively as a substring, so a name found anywhere
            ' inside an existing entry also counts.
            If lstNameList.Items.Count > 0 Then
                For lngCounter = 0 To lstNameList.Items.Count - 1
                    If InStr(UCase(lstNameList.Items(lngCounter)), UCase(strLetterName)) > 0 Then
                        MsgBox("You already have this document in your list!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If

            NewIDNumber()
            strNewIDNumber = m_strNewIDNumber
            strLetterPath = strLetterPath & "##" & strNewIDNumber
            lstNameList.Items.Add(strLetterPath)

            ' Single quotes in the two text values are doubled; the four flags set only None to
            ' true, and RecordStamp is UTC time turned into text by the current culture.
            m_strSQL = "INSERT INTO NonScheduledLetters ("
            m_strSQL = m_strSQL & "LetterName, LetterPath, CourtSheriff, OtherAddress,"
            m_strSQL = m_strSQL & " Account, None, OnlineID, RecordID, RecordStamp)"
            m_strSQL = m_strSQL & " VALUES ("
            m_strSQL = m_strSQL & "'" & Replace(Trim(strOrigLetterPath), "'", "''") & "',"
            m_strSQL = m_strSQL & " '" & Replace(Trim(strLetterName), "'", "''") & "'"
            m_strSQL = m_strSQL & ", False"
            m_strSQL = m_strSQL & ", False"
            m_strSQL = m_strSQL & ", True"
            m_strSQL = m_strSQL & ", False"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & ", '" & strNewIDNumber & "'"
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()

            strTable = "NonScheduledLetters"
            ' Clears untagged DranoRenRI rows for this ID, database and table before new ones are
            ' inserted.
            m_strSQL = "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & strNewIDNumber & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND WhichTable = '" & strTable & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()

            ' Adds one DranoRenRI row per online user of the current database; with a user count
            ' of zero no rows are written.
            For shoCtr = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strNewIDNumber & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCtr) & "'"
                m_strSQL = m_strSQL & ", '" & strTable & "'"
                m_strSQL = m_strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteData()
            Next shoCtr

            ' Disabled again until another lstMrpt item is clicked.
            cmdAdd.Enabled = False
        End If
    End Sub
End Class
