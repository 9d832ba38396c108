' Saves motions and handles the motion and checks-issued panels of the account form. Any edit to a
' motion field sets m_shoMotionChanged and enables Save. SaveMotion escapes the text fields and
' inserts a Motions row when m_strMotionRecordID is empty, or updates that row otherwise. It then
' rewrites the record's DranoRenRI rows, one per online user, and clears the flag, which
' CmdMotionNew_Click uses to tell whether a save went through. Date boxes are checked against a
' window around today when focus leaves them, and each date picker copies its chosen date into its
' box and then raises its minimum to today plus m_shoMin. The checks panel lists ChecksIssued rows
' and keeps each record ID at the end of the list text.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    Private Sub SaveMotion()
        ' save a motion
        Dim m_shoCommitAttempt1 As Short
        Dim m_shoCommitSucceeded1 As Short
        Dim m_strError1 As String
        Dim m_strSQL1 As String
        Dim m_shoReturn As Short
        Dim m_strWhoFor As String
        Dim m_shoWhoForNum As Short
        Dim m_shoUsers As Short
        Dim m_strWhichTable As String
        Dim m_shoReadCount As Short
        Dim m_shoCharPos As Short
        Dim m_strChar As String
        Dim m_strFixString As String
        Dim m_strTemp As String
        Dim m_strJDName As String
        Dim m_strMotionName As String
        Dim m_strMotionShortName As String
        Dim m_strMotionNotes As String
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' fix cboMotionType.Text
        If lblMotionName.Text = "" And cboMotionType.Items.Count = 1 Then lblMotionName.Text = cboMotionType.Items(0)
        If lblMotionJDName.Text = "" And cboMotionJDNames.Items.Count = 1 Then lblMotionJDName.Text = cboMotionJDNames.Items(0)
        ' cannot save if missing motion type or juris dictl name
        If lblMotionName.Text = "" Then Exit Sub
        If lblMotionJDName.Text = "" Then Exit Sub
        ' juris dictl name
        m_strJDName = Trim(lblMotionJDName.Text)
        ' Doubles each apostrophe so the value can sit inside a quoted SQL literal, e.g. A'B
        ' becomes A''B. The same loop is repeated below for the motion name, short name and notes.
        If InStr(m_strJDName, "'") > 0 Then
            ' fix it
            m_strFixString = ""
            m_shoCharPos = Len(m_strJDName)
            For m_shoReadCount = 1 To m_shoCharPos
                m_strChar = Mid(m_strJDName, m_shoReadCount, 1)
                If m_strChar = "'" Then m_strFixString = m_strFixString & "'"
                m_strFixString = m_strFixString & m_strChar
            Next m_shoReadCount
            m_strJDName = m_strFixString
        End If
        ' motion name
        m_strMotionName = Trim(lblMotionName.Text)
        If InStr(m_strMotionName, "'") > 0 Then
            ' fix it
            m_strFixString = ""
            m_shoCharPos = Len(m_strMotionName)
            For m_shoReadCount = 1 To m_shoCharPos
                m_strChar = Mid(m_strMotionName, m_shoReadCount, 1)
                If m_strChar = "'" Then m_strFixString = m_strFixString & "'"
                m_strFixString = m_strFixString & m_strChar
            Next m_shoReadCount
            m_strMotionName = m_strFixString
        End If
        ' motion short name
        m_strMotionShortName = Trim(txtMotionShortName.Text)
        If InStr(m_strMotionShortName, "'") > 0 Then
            ' fix it
            m_strFixString = ""
            m_shoCharPos = Len(m_strMotionShortName)
            For m_shoReadCount = 1 To m_shoCharPos
                m_strChar = Mid(m_strMotionShortName, m_shoReadCount, 1)
                If m_strChar = "'" Then m_strFixString = m_strFixString & "'"
                m_strFixString = m_strFixString & m_strChar
            Next m_shoReadCount
            m_strMotionShortName = m_strFixString
        End If
        ' motion notes
        m_strMotionNotes = Trim(txtMotionNotes.Text)
        If InStr(m_strMotionNotes, "'") > 0 Then
            ' fix it
            m_strFixString = ""
            m_shoCharPos = Len(m_strMotionNotes)
            For m_shoReadCount = 1 To m_shoCharPos
                m_strChar = Mid(m_strMotionNotes, m_shoReadCount, 1)
                If m_strChar = "'" Then m_strFixString = m_strFixString & "'"
                m_strFixString = m_strFixString & m_strChar
            Next m_shoReadCount
            m_strMotionNotes = m_strFixString
        End If
        ' start date must be a date
        If txtMotionStartDate.Text = "" Then txtMotionStartDate.Text = Today
        ' The doubling is undone, the name is cut to 35 characters and the doubling is redone, so
        ' the limit counts real characters. For example, a 35-character name with one apostrophe
        ' is 36 long once escaped; it enters this step but keeps all 35 characters.
        If Len(m_strJDName) > 35 Then m_strJDName = Replace(Strings.Left(Replace(m_strJDName, "''", "'"), 35), "'", "''")
        ' make a new record
        NewIDNumber()
        ' new
        If m_strMotionRecordID = "" Then
            ' The values below must follow this column list in order; empty date boxes add Null in
            ' their place.
            m_strSQL = "INSERT INTO Motions (AccountNumber, OnlineID, RecordID, RecordStamp, MotionName, MotionShortName,"
            m_strSQL = m_strSQL & " JDName, MotionDate1, MotionDate2, MotionDate3, MotionDate4,"
            m_strSQL = m_strSQL & " MotionDate5, LastWorkedDate, MotionStartDate, MotionNotes, MotionActive, MotionTypeRI"
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL & "'" & m_strAccountNumber & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & ", '" & m_strNewIDNumber & "'"
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ", '" & m_strMotionName & "'"
            m_strSQL = m_strSQL & ", '" & m_strMotionShortName & "'"
            m_strSQL = m_strSQL & ", '" & m_strJDName & "'"
            ' motion date 1
            If txtMotionDate1.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionDate1.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' motion date 2
            If txtMotionDate2.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionDate2.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' motion date 3
            If txtMotionDate3.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionDate3.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' motion date 4
            If txtMotionDate4.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionDate4.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' motion date 5
            If txtMotionDate5.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionDate5.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' Last Worked Date
            If lblLastWorkedDate.Text > "" Then
                m_strTemp = Trim(lblLastWorkedDate.Text)
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' Motion Start Date
            If txtMotionStartDate.Text > "" Then
                m_strTemp = Replace(Trim(txtMotionStartDate.Text), "'", "''")
                m_strSQL = m_strSQL & ", '" & m_strTemp & "'"
            Else
                m_strSQL = m_strSQL & ", Null"
            End If
            ' motion notes
            m_strSQL = m_strSQL & ", '" & m_strMotionNotes & "'"
            ' motion active
            m_strSQL = m_strSQL & ", " & chkMotionActive.Checked
            m_strSQL = m_strSQL & ", '" & Replace(txtMotionTypeRI.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & ");"
            ' execute sql
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' WriteData runs the statement left in m_strSQL.
            WriteData()
            ' record id is new id number
            m_strMotionRecordID = m_strNewIDNumber
        Else
            ' update
            m_strSQL = "UPDATE Motions SET RecordStamp = '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ", MotionName = '" & m_strMotionName & "'"
            m_strSQL = m_strSQL & ", MotionShortName = '" & m_strMotionShortName & "'"
            m_strSQL = m_strSQL & ", JDName = '" & m_strJDName & "'"
            ' motion date 1
            If txtMotionDate1.Text > "" Then
                m_strSQL = m_strSQL & ", MotionDate1 = '" & Replace(txtMotionDate1.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionDate1 = Null"
            End If
            ' motion date 2
            If txtMotionDate2.Text > "" Then
                m_strSQL = m_strSQL & ", MotionDate2 = '" & Replace(txtMotionDate2.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionDate2 = Null"
            End If
            ' motion date 3
            If txtMotionDate3.Text > "" Then
                m_strSQL = m_strSQL & ", MotionDate3 = '" & Replace(txtMotionDate3.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionDate3 = Null"
            End If
            ' motion date 4
            If txtMotionDate4.Text > "" Then
                m_strSQL = m_strSQL & ", MotionDate4 = '" & Replace(txtMotionDate4.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionDate4 = Null"
            End If
            ' motion date 5
            If txtMotionDate5.Text > "" Then
                m_strSQL = m_strSQL & ", MotionDate5 = '" & Replace(txtMotionDate5.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionDate5 = Null"
            End If
            ' Last Worked Date
            If lblLastWorkedDate.Text > "" Then
                m_strSQL = m_strSQL & ", LastWorkedDate = '" & lblLastWorkedDate.Text & "'"
            Else
                m_strSQL = m_strSQL & ", LastWorkedDate = Null"
            End If
            ' Motion Start Date
            If txtMotionStartDate.Text > "" Then
                m_strSQL = m_strSQL & ", MotionStartDate = '" & Replace(txtMotionStartDate.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", MotionStartDate = Null"
            End If
            ' motion notes
            m_strSQL = m_strSQL & ", MotionNotes = '" & m_strMotionNotes & "'"
            ' motion active
            m_strSQL = m_strSQL & ", MotionActive = " & chkMotionActive.Checked
            m_strSQL = m_strSQL & ", MotionTypeRI = '" & Replace(txtMotionTypeRI.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & m_strMotionRecordID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' execute sql
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
        End If
        ' DranoRenRI is rebuilt as in SaveGarnishments: untagged rows for this record are deleted,
        ' then one row is added per online user. After an insert, m_strMotionRecordID already
        ' holds the new ID, so both paths work on the same record.
        m_strWhichTable = "Motions"
        ' delete DranoRenRI
        m_strSQL = "DELETE FROM DranoRenRI"
        m_strSQL = m_strSQL & " WHERE RecordID = '" & m_strMotionRecordID & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        m_strSQL = m_strSQL & " AND WhichTable = '" & m_strWhichTable & "'"
        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        WriteData()
        ' insert rpsyncri
        For m_shoUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' write to rpsyncri
            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            ' Runs once for each user index from 1 to p_shoOnlineUsers, so zero users means no
            ' rows.
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL & "'" & m_strMotionRecordID & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, m_shoUsers) & "'"
            m_strSQL = m_strSQL & ", '" & m_strWhichTable & "'"
            m_strSQL = m_strSQL & ");"
            ' execute sql
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteData()
        Next m_shoUsers
        PopulateMotionList()
        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' Cleared only at the end of a completed save; an early exit leaves it at 1, and
        ' CmdMotionNew_Click relies on that.
        m_shoMotionChanged = 0
    End Sub
    ''' <summary>
    ''' Runs when focus leaves any motion date box; an empty box is skipped.
    ''' </summary>
    Private Sub TxtMotionFieldsDates_Leave(sender As Object, e As EventArgs) Handles txtMotionStartDate.Leave, txtMotionDate5.Leave, txtMotionDate4.Leave, txtMotionDate3.Leave, txtMotionDate2.Leave, txtMotionDate1.Leave
        ' Changed dates in text boxes
        Dim m_datDayGreater As Date
        Dim m_datDayLess As Date
        Dim m_datOneYearFromFiling As Date
        Dim m_strString As String
        Dim m_datTemp As Date
        ' if box is empty, get out of here
        If sender.Text = "" Then Exit Sub
        ' Soft range of 90 days ahead to 900 days back. A date outside it only gets a warning and
        ' stays; for example, a date 120 days ahead shows the "greater than" message.
        m_datDayGreater = DateAdd(DateInterval.Day, 90, Today)
        m_datDayLess = DateAdd(DateInterval.Day, -900, Today)
        ' Hard floor: an earlier date is cleared, focus goes back to the box, and m_shoGotError is
        ' set to 1.
        m_datOneYearFromFiling = "1/1/1900"
        If IsDate(sender.Text) Then
            ' Rewrites the box with the parsed date in the current culture's format, so different
            ' ways of typing the same date end up alike; this also raises TextChanged.
            sender.text = CDate(sender.text)
            If CDate(sender.text) < m_datOneYearFromFiling Then
                MsgBox("You entered the date " & sender.text & " which is way to old!", MsgBoxStyle.Critical)
                m_shoGotError = 1
                sender.text = ""
                sender.Focus()
            Else
                If CDate(sender.text) < m_datDayLess Then
                    MsgBox("You entered a date (" & sender.text & ") older than " & m_datDayLess & "!", MsgBoxStyle.Critical)
                End If
                If CDate(sender.text) > m_datDayGreater Then
                    MsgBox("You entered a date (" & sender.text & ") greater than " & m_datDayGreater & "!", MsgBoxStyle.Critical)
                End If
            End If
        Else
            ' Text that is not a date is cleared and focus goes back to the box; m_shoGotError is
            ' not set here.
            MsgBox(sender.Text & " is not a valid date.")
            sender.text = ""
            sender.Focus()
        End If
    End Sub
    Private Sub TxtMotionDate1_TextChanged(sender As Object, e As EventArgs) Handles chkMotionActive.CheckedChanged, txtMotionNotes.TextChanged, txtMotionStartDate.TextChanged, txtMotionDate5.TextChanged, txtMotionDate4.TextChanged, txtMotionDate3.TextChanged, txtMotionDate2.TextChanged, txtMotionDate1.TextChanged, txtMotionRI.TextChanged, lblMotionName.TextChanged, txtMotionTypeRI.TextChanged, lblMotionJDName.TextChanged, txtMotionShortName.TextChanged, lblLastWorkedDate.TextChanged
        ' Every listed control marks the motion as changed and enables Save, including text set by
        ' code.
        m_shoMotionChanged = 1
        cmdMotionSave.Enabled = True
    End Sub
    Private Sub CmdMotionNew_Click(sender As Object, e As EventArgs) Handles cmdMotionNew.Click
        ' User wants to start a new motion
        Dim m_strMsg As String
        Dim m_stlStyle As MsgBoxStyle
        Dim m_strTitle As String
        Dim m_msgResponse As MsgBoxResult
        ' Asks only when there are unsaved edits; answering No discards them.
        If m_shoMotionChanged = 1 Then
            ' ask if user wants to save
            m_strMsg = "Do you want to save your changes?"
            m_stlStyle = MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            m_strTitle = "Save Motion?"
            m_msgResponse = MsgBox(m_strMsg, m_stlStyle, m_strTitle)
            If m_msgResponse = MsgBoxResult.Yes Then
                ' save the motion first
                SaveMotion()
                ' A flag still at 1 means SaveMotion exited early, so the current motion stays on
                ' screen.
                If m_shoMotionChanged = 1 Then
                    MsgBox("The motion was not saved. You need to have a Motion / Action Type and a Debtor Name selected.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If
        m_strOldMotionName = ""
        ClearMotionFields()
        ' Clearing the record ID makes the next SaveMotion insert a new row.
        m_strMotionRecordID = ""
        EnableMotionFields()
        txtMotionStartDate.Focus()
    End Sub
    Private Sub PickerMotion01_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion01.ValueChanged
        ' no picking old dates
        If txtMotionStartDate.Enabled = False Then Exit Sub
        ' The earliest date the picker allows is today shifted by m_shoMin days.
        Dim datToday As Date = Today.AddDays(m_shoMin)
        ' Read before MinDate and Value are reset, so it holds the date the user picked.
        Dim datDate As Date = sender.Value.ToString()
        ' While m_shoOnShow is nonzero the change is ignored, so the text box and the picker's
        ' limits stay as they are.
        If m_shoOnShow = 0 Then
            sender.MinDate = datToday
            sender.Value = datToday
            ' Assigned last, because resetting Value can raise ValueChanged again and write today
            ' plus m_shoMin into the box; this line overwrites that with the picked date.
            Me.txtMotionStartDate.Text = datDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as PickerMotion01, feeding txtMotionDate1.
    ''' </summary>
    Private Sub PickerMotion02_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion02.ValueChanged
        ' no picking old dates
        If txtMotionDate1.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then
            Me.PickerMotion02.MinDate = datToday
            Me.PickerMotion02.Value = datToday
            Me.txtMotionDate1.Text = datDate
        End If
    End Sub
    ''' <summary>
    ''' Feeds txtMotionDate2.
    ''' </summary>
    Private Sub PickerMotion03_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion03.ValueChanged
        ' no picking old dates
        If txtMotionDate2.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then
            Me.PickerMotion03.MinDate = datToday
            Me.PickerMotion03.Value = datToday
            Me.txtMotionDate2.Text = datDate
        End If
    End Sub
    ''' <summary>
    ''' Feeds txtMotionDate3.
    ''' </summary>
    Private Sub PickerMotion04_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion04.ValueChanged
        ' no picking old dates
        If txtMotionDate3.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then
            Me.PickerMotion04.MinDate = datToday
            Me.PickerMotion04.Value = datToday
            Me.txtMotionDate3.Text = datDate
        End If
    End Sub
    ''' <summary>
    ''' Feeds txtMotionDate4.
    ''' </summary>
    Private Sub PickerMotion05_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion05.ValueChanged
        ' no picking old dates
        If txtMotionDate4.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then
            Me.PickerMotion05.MinDate = datToday
            Me.PickerMotion05.Value = datToday
            Me.txtMotionDate4.Text = datDate
        End If
    End Sub
    ''' <summary>
    ''' Feeds txtMotionDate5.
    ''' </summary>
    Private Sub PickerMotion06_ValueChanged(sender As Object, e As EventArgs) Handles PickerMotion06.ValueChanged
        ' no picking old dates
        If txtMotionDate5.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then
            Me.PickerMotion06.MinDate = datToday
            Me.PickerMotion06.Value = datToday
            Me.txtMotionDate5.Text = datDate
        End If
    End Sub
    Private Sub CboMotionJDNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMotionJDNames.SelectedIndexChanged
        ' new juris dictl name is selected
        If cboMotionJDNames.SelectedIndex > -1 Then
            lblMotionJDName.Text = cboMotionJDNames.Text
        End If
    End Sub
    Private Sub CmdChecksIssued_Click(sender As Object, e As EventArgs) Handles cmdChecksIssued.Click
        ' display checks issued
        DatePickerCheckDate.Value = Today
        txtCheckDate.Text = ""
        txtCheckMemo.Text = ""
        cmdSaveCheck.Enabled = True
        PopulateChecksIssued()
        ' Brought to the front before it is shown, so the panel covers the controls beneath it.
        Panel5.BringToFront()
        Panel5.Visible = True
    End Sub
    ''' <summary>
    ''' Rebuilds lstChecks from this account's ChecksIssued rows.
    ''' </summary>
    Private Sub PopulateChecksIssued()
        Dim m_shoRows As Short
        Dim m_shoRow As Short
        Dim m_strRecordID As String
        Dim m_strCheckDate As String
        Dim m_strCheckMemo As String
        Dim m_strData As String
        ' read and populate the list box
        ' clear list box
        lstChecks.Items.Clear()
        ' list all checks issued
        m_strSQL = "SELECT ChecksIssued.* FROM ChecksIssued"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        ' Rows flagged NeedDelete are left out; a NULL flag counts as not flagged.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        m_strSQL = m_strSQL & " ORDER BY CheckDate;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' set which read
        m_strWhichRead = "A"
        ' dump db read into a table
        ReadData()
        ' see how many records we got
        If m_recSelectA.Rows.Count > 0 Then
            ' Each row becomes one list entry; with no rows the list simply stays empty.
            For m_shoRow = 0 To m_recSelectA.Rows.Count - 1
                m_strRecordID = Trim(m_recSelectA.Rows(m_shoRow).Item("RecordID").ToString)
                m_strCheckMemo = Trim(m_recSelectA.Rows(m_shoRow).Item("CheckMemo").ToString)
                ' Passed through CDate so the date shows in the current short date format.
                m_strCheckDate = CDate(Trim(m_recSelectA.Rows(m_shoRow).Item("CheckDate").ToString))
                m_strData = m_strCheckDate & Space(15)
                ' The date is padded and cut to exactly 14 characters, so memos start in column
                ' 15. For example, a 10-character date gets 4 spaces; a date longer than 14
                ' characters would be cut off. The record ID follows 200 spaces and a "#".
                m_strData = Strings.Left(m_strData, 14) & m_strCheckMemo & Space(200) & "#" & m_strRecordID
                lstChecks.Items.Add(m_strData)
            Next m_shoRow
        End If
    End Sub
    Private Sub LinklabelCheckClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linklabelCheckClose.LinkClicked
        ' Hides the panel only; its list and fields keep their contents.
        Panel5.Visible = False
    End Sub
    ''' <summary>
    ''' Same pattern as the motion pickers, but with no m_shoOnShow check, so it also runs when
    ''' CmdChecksIssued_Click sets the value.
    ''' </summary>
    Private Sub DatePickerCheckDate_ValueChanged(sender As Object, e As EventArgs) Handles DatePickerCheckDate.ValueChanged
        ' no picking old dates
        If txtCheckDate.Enabled = False Then Exit Sub
        Dim datToday As Date = Today.AddDays(m_shoMin)
        Dim datDate As Date = sender.Value.ToString()
        Me.DatePickerCheckDate.MinDate = datToday
        Me.DatePickerCheckDate.Value = datToday
        Me.txtCheckDate.Text = datDate
    End Sub
End Class
