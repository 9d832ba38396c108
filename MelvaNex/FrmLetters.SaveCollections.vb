' Writes the collection-letter setup from this form's text boxes, check boxes and combo boxes into
' the database as SQL text. Every statement is limited to the current database's online ID, read
' from p_strOnlineID(p_shoDataBase). Before each WriteData or ReadData call, the statement is
' placed in the shared field m_strSQL and the current source line in m_strErrorLine. The save
' first normalizes the form, so the controls themselves are changed as a side effect. After the
' settings are stored, the row's RecordID is read back and used to rebuild the per-user DranoRenRI
' entries, one for each entry in p_strOnlineUsers.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves collection-letter settings to PreferencesCollections, then replaces the untagged
    ''' DranoRenRI rows for that record with one row per online user. The steps depend on their order:
    ''' blank merge entries are cleared, merge paths are copied and have their quotes doubled, both
    ''' UPDATEs run, and only then is RecordID looked up for the sync rows.
    ''' </summary>
    Private Sub SaveCollections()

        ' The wait cursor shows during the save and is set back to the default at the end of the
        ' method, after the last insert.
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String

        ' Declaring the array with bound 26 gives elements 0 through 26. Only 1 through 25 are
        ' filled and used, so each index matches the two-digit suffix of its merge controls.
        Dim asMergePath(26) As String

        ' A merge entry is kept only as a complete pair. If either the name or the path is blank
        ' or only spaces, both boxes are cleared. For example, a name with a path of "   " becomes
        ' two empty strings, which are then saved. The same rule repeats for entries 02 through
        ' 25.
        If Trim(txtCMailMergePath01.Text) = "" Or Trim(txtCMailMerge01.Text) = "" Then
            txtCMailMerge01.Text = ""
            txtCMailMergePath01.Text = ""
        End If
        If Trim(txtCMailMergePath02.Text) = "" Or Trim(txtCMailMerge02.Text) = "" Then
            txtCMailMerge02.Text = ""
            txtCMailMergePath02.Text = ""
        End If
        If Trim(txtCMailMergePath03.Text) = "" Or Trim(txtCMailMerge03.Text) = "" Then
            txtCMailMerge03.Text = ""
            txtCMailMergePath03.Text = ""
        End If
        If Trim(txtCMailMergePath04.Text) = "" Or Trim(txtCMailMerge04.Text) = "" Then
            txtCMailMerge04.Text = ""
            txtCMailMergePath04.Text = ""
        End If
        If Trim(txtCMailMergePath05.Text) = "" Or Trim(txtCMailMerge05.Text) = "" Then
            txtCMailMerge05.Text = ""
            txtCMailMergePath05.Text = ""
        End If
        If Trim(txtCMailMergePath06.Text) = "" Or Trim(txtCMailMerge06.Text) = "" Then
            txtCMailMerge06.Text = ""
            txtCMailMergePath06.Text = ""
        End If
        If Trim(txtCMailMergePath07.Text) = "" Or Trim(txtCMailMerge07.Text) = "" Then
            txtCMailMerge07.Text = ""
            txtCMailMergePath07.Text = ""
        End If
        If Trim(txtCMailMergePath08.Text) = "" Or Trim(txtCMailMerge08.Text) = "" Then
            txtCMailMerge08.Text = ""
            txtCMailMergePath08.Text = ""
        End If
        If Trim(txtCMailMergePath09.Text) = "" Or Trim(txtCMailMerge09.Text) = "" Then
            txtCMailMerge09.Text = ""
            txtCMailMergePath09.Text = ""
        End If
        If Trim(txtCMailMergePath10.Text) = "" Or Trim(txtCMailMerge10.Text) = "" Then
            txtCMailMerge10.Text = ""
            txtCMailMergePath10.Text = ""
        End If
        If Trim(txtCMailMergePath11.Text) = "" Or Trim(txtCMailMerge11.Text) = "" Then
            txtCMailMerge11.Text = ""
            txtCMailMergePath11.Text = ""
        End If
        If Trim(txtCMailMergePath12.Text) = "" Or Trim(txtCMailMerge12.Text) = "" Then
            txtCMailMerge12.Text = ""
            txtCMailMergePath12.Text = ""
        End If
        If Trim(txtCMailMergePath13.Text) = "" Or Trim(txtCMailMerge13.Text) = "" Then
            txtCMailMerge13.Text = ""
            txtCMailMergePath13.Text = ""
        End If
        If Trim(txtCMailMergePath14.Text) = "" Or Trim(txtCMailMerge14.Text) = "" Then
            txtCMailMerge14.Text = ""
            txtCMailMergePath14.Text = ""
        End If
        If Trim(txtCMailMergePath15.Text) = "" Or Trim(txtCMailMerge15.Text) = "" Then
            txtCMailMerge15.Text = ""
            txtCMailMergePath15.Text = ""
        End If
        If Trim(txtCMailMergePath16.Text) = "" Or Trim(txtCMailMerge16.Text) = "" Then
            txtCMailMerge16.Text = ""
            txtCMailMergePath16.Text = ""
        End If
        If Trim(txtCMailMergePath17.Text) = "" Or Trim(txtCMailMerge17.Text) = "" Then
            txtCMailMerge17.Text = ""
            txtCMailMergePath17.Text = ""
        End If
        If Trim(txtCMailMergePath18.Text) = "" Or Trim(txtCMailMerge18.Text) = "" Then
            txtCMailMerge18.Text = ""
            txtCMailMergePath18.Text = ""
        End If
        If Trim(txtCMailMergePath19.Text) = "" Or Trim(txtCMailMerge19.Text) = "" Then
            txtCMailMerge19.Text = ""
            txtCMailMergePath19.Text = ""
        End If
        If Trim(txtCMailMergePath20.Text) = "" Or Trim(txtCMailMerge20.Text) = "" Then
            txtCMailMerge20.Text = ""
            txtCMailMergePath20.Text = ""
        End If
        If Trim(txtCMailMergePath21.Text) = "" Or Trim(txtCMailMerge21.Text) = "" Then
            txtCMailMerge21.Text = ""
            txtCMailMergePath21.Text = ""
        End If
        If Trim(txtCMailMergePath22.Text) = "" Or Trim(txtCMailMerge22.Text) = "" Then
            txtCMailMerge22.Text = ""
            txtCMailMergePath22.Text = ""
        End If
        If Trim(txtCMailMergePath23.Text) = "" Or Trim(txtCMailMerge23.Text) = "" Then
            txtCMailMerge23.Text = ""
            txtCMailMergePath23.Text = ""
        End If
        If Trim(txtCMailMergePath24.Text) = "" Or Trim(txtCMailMerge24.Text) = "" Then
            txtCMailMerge24.Text = ""
            txtCMailMergePath24.Text = ""
        End If
        If Trim(txtCMailMergePath25.Text) = "" Or Trim(txtCMailMerge25.Text) = "" Then
            txtCMailMerge25.Text = ""
            txtCMailMergePath25.Text = ""
        End If

        ' The paths are copied into the array so the quote doubling below changes only the copies.
        ' The text boxes keep showing the paths as typed.
        asMergePath(1) = txtCMailMergePath01.Text
        asMergePath(2) = txtCMailMergePath02.Text
        asMergePath(3) = txtCMailMergePath03.Text
        asMergePath(4) = txtCMailMergePath04.Text
        asMergePath(5) = txtCMailMergePath05.Text
        asMergePath(6) = txtCMailMergePath06.Text
        asMergePath(7) = txtCMailMergePath07.Text
        asMergePath(8) = txtCMailMergePath08.Text
        asMergePath(9) = txtCMailMergePath09.Text
        asMergePath(10) = txtCMailMergePath10.Text

        asMergePath(11) = txtCMailMergePath11.Text
        asMergePath(12) = txtCMailMergePath12.Text
        asMergePath(13) = txtCMailMergePath13.Text
        asMergePath(14) = txtCMailMergePath14.Text
        asMergePath(15) = txtCMailMergePath15.Text
        asMergePath(16) = txtCMailMergePath16.Text
        asMergePath(17) = txtCMailMergePath17.Text
        asMergePath(18) = txtCMailMergePath18.Text
        asMergePath(19) = txtCMailMergePath19.Text
        asMergePath(20) = txtCMailMergePath20.Text

        asMergePath(21) = txtCMailMergePath21.Text
        asMergePath(22) = txtCMailMergePath22.Text
        asMergePath(23) = txtCMailMergePath23.Text
        asMergePath(24) = txtCMailMergePath24.Text
        asMergePath(25) = txtCMailMergePath25.Text

        Dim intChar01 As Long
        Dim intRecord01 As Long
        Dim strChar01 As String
        Dim strTempPath01 As String
        Dim intLen As Long
        ' This loop doubles each single quote in a copied path so it can sit inside a quoted SQL
        ' literal. For example, O'Neil.doc becomes O''Neil.doc. That is the same result Replace
        ' gives for the other columns. The second UPDATE relies on this step because it adds no
        ' escaping of its own.
        For intRecord01 = 1 To 25
            'added 3/30/2021
            Dim asString As String = asMergePath(intRecord01)
            ' InStr returns 0 when there is no quote, so paths without one are left as they are
            ' and are not rebuilt.
            If InStr(asString, "'") > 0 Then
                strTempPath01 = ""
                intLen = Len(asString)
                ' Mid is 1-based, so the loop runs from 1 to the length and visits every character
                ' exactly once.
                For intChar01 = 1 To intLen
                    strChar01 = Mid(asString, intChar01, 1)
                    If strChar01 = "'" Then
                        ' The extra quote is added before the original character, so each quote in
                        ' the input produces two quotes in the output.
                        strTempPath01 = strTempPath01 & "'"
                    End If
                    strTempPath01 = strTempPath01 & strChar01
                Next intChar01
                ' Only the array copy is replaced. The matching text box still holds the
                ' single-quoted text.
                asMergePath(intRecord01) = strTempPath01
            End If
        Next

        ' Blank day counts are replaced with "0" in the text boxes themselves, so the form shows
        ' the saved value. Only C2 through C12 have day fields.
        If Trim(txtDaysC2.Text) = "" Then txtDaysC2.Text = "0"
        If Trim(txtDaysC3.Text) = "" Then txtDaysC3.Text = "0"
        If Trim(txtDaysC4.Text) = "" Then txtDaysC4.Text = "0"
        If Trim(txtDaysC5.Text) = "" Then txtDaysC5.Text = "0"
        If Trim(txtDaysC6.Text) = "" Then txtDaysC6.Text = "0"
        If Trim(txtDaysC7.Text) = "" Then txtDaysC7.Text = "0"
        If Trim(txtDaysC8.Text) = "" Then txtDaysC8.Text = "0"
        If Trim(txtDaysC9.Text) = "" Then txtDaysC9.Text = "0"
        If Trim(txtDaysC10.Text) = "" Then txtDaysC10.Text = "0"
        If Trim(txtDaysC11.Text) = "" Then txtDaysC11.Text = "0"
        If Trim(txtDaysC12.Text) = "" Then txtDaysC12.Text = "0"

        ' In the first UPDATE, each Checked value is joined in with &, which turns it into the
        ' text True or False. The column is therefore assigned that bare word, with no quotes.
        strSQL = "UPDATE PreferencesCollections SET"
        strSQL &= " ActivateLetter2_C = " & chkActivateC2.Checked
        strSQL &= ", ActivateLetter3_C = " & chkActivateC3.Checked
        strSQL &= ", ActivateLetter4_C = " & chkActivateC4.Checked
        strSQL &= ", ActivateLetter5_C = " & chkActivateC5.Checked
        strSQL &= ", ActivateLetter6_C = " & chkActivateC6.Checked
        strSQL &= ", ActivateLetter7_C = " & chkActivateC7.Checked
        strSQL &= ", ActivateLetter8_C = " & chkActivateC8.Checked
        strSQL &= ", ActivateLetter9_C = " & chkActivateC9.Checked
        strSQL &= ", ActivateLetter10_C = " & chkActivateC10.Checked
        strSQL &= ", ActivateLetter11_C = " & chkActivateC11.Checked

        ' Letter names are trimmed and their quotes doubled before they are wrapped in quotes. For
        ' example, " Final's " is stored as 'Final''s'.
        strSQL &= ", Letter2_C = '" & Replace(Trim(txtNameC2.Text), "'", "''") & "'"
        strSQL &= ", Letter3_C = '" & Replace(Trim(txtNameC3.Text), "'", "''") & "'"
        strSQL &= ", Letter4_C = '" & Replace(Trim(txtNameC4.Text), "'", "''") & "'"
        strSQL &= ", Letter5_C = '" & Replace(Trim(txtNameC5.Text), "'", "''") & "'"
        strSQL &= ", Letter6_C = '" & Replace(Trim(txtNameC6.Text), "'", "''") & "'"
        strSQL &= ", Letter7_C = '" & Replace(Trim(txtNameC7.Text), "'", "''") & "'"
        strSQL &= ", Letter8_C = '" & Replace(Trim(txtNameC8.Text), "'", "''") & "'"
        strSQL &= ", Letter9_C = '" & Replace(Trim(txtNameC9.Text), "'", "''") & "'"
        strSQL &= ", Letter10_C = '" & Replace(Trim(txtNameC10.Text), "'", "''") & "'"
        strSQL &= ", Letter11_C = '" & Replace(Trim(txtNameC11.Text), "'", "''") & "'"

        ' The day counts go in as quoted strings, not numbers. The "0" default set above means
        ' none of them is an empty literal.
        strSQL &= ", Letter2C_Days = '" & Replace(Trim(txtDaysC2.Text), "'", "''") & "'"
        strSQL &= ", Letter3C_Days = '" & Replace(Trim(txtDaysC3.Text), "'", "''") & "'"
        strSQL &= ", Letter4C_Days = '" & Replace(Trim(txtDaysC4.Text), "'", "''") & "'"
        strSQL &= ", Letter5C_Days = '" & Replace(Trim(txtDaysC5.Text), "'", "''") & "'"
        strSQL &= ", Letter6C_Days = '" & Replace(Trim(txtDaysC6.Text), "'", "''") & "'"
        strSQL &= ", Letter7C_Days = '" & Replace(Trim(txtDaysC7.Text), "'", "''") & "'"
        strSQL &= ", Letter8C_Days = '" & Replace(Trim(txtDaysC8.Text), "'", "''") & "'"
        strSQL &= ", Letter9C_Days = '" & Replace(Trim(txtDaysC9.Text), "'", "''") & "'"
        strSQL &= ", Letter10C_Days = '" & Replace(Trim(txtDaysC10.Text), "'", "''") & "'"
        strSQL &= ", Letter11C_Days = '" & Replace(Trim(txtDaysC11.Text), "'", "''") & "'"
        strSQL &= ", Letter12C_Days = '" & Replace(Trim(txtDaysC12.Text), "'", "''") & "'"

        ' Combo box text is quote-doubled but not trimmed, unlike the names and day counts, so any
        ' leading or trailing spaces are stored.
        strSQL &= ", cboC1 = '" & Replace(cboC1.Text, "'", "''") & "'"
        strSQL &= ", cboC2 = '" & Replace(cboC2.Text, "'", "''") & "'"
        strSQL &= ", cboC3 = '" & Replace(cboC3.Text, "'", "''") & "'"
        strSQL &= ", cboC4 = '" & Replace(cboC4.Text, "'", "''") & "'"
        strSQL &= ", cboC5 = '" & Replace(cboC5.Text, "'", "''") & "'"
        strSQL &= ", cboC6 = '" & Replace(cboC6.Text, "'", "''") & "'"
        strSQL &= ", cboC7 = '" & Replace(cboC7.Text, "'", "''") & "'"
        strSQL &= ", cboC8 = '" & Replace(cboC8.Text, "'", "''") & "'"
        strSQL &= ", cboC9 = '" & Replace(cboC9.Text, "'", "''") & "'"
        strSQL &= ", cboC10 = '" & Replace(cboC10.Text, "'", "''") & "'"
        strSQL &= ", cboC11 = '" & Replace(cboC11.Text, "'", "''") & "'"
        strSQL &= ", cboC12 = '" & Replace(cboC12.Text, "'", "''") & "'"

        ' Paths 1 through 12 go to the Path columns of the same number.
        strSQL &= ", Path1_C = '" & Replace(txtPathC1.Text, "'", "''") & "'"
        strSQL &= ", Path2_C = '" & Replace(txtPathC2.Text, "'", "''") & "'"
        strSQL &= ", Path3_C = '" & Replace(txtPathC3.Text, "'", "''") & "'"
        strSQL &= ", Path4_C = '" & Replace(txtPathC4.Text, "'", "''") & "'"
        strSQL &= ", Path5_C = '" & Replace(txtPathC5.Text, "'", "''") & "'"
        strSQL &= ", Path6_C = '" & Replace(txtPathC6.Text, "'", "''") & "'"
        strSQL &= ", Path7_C = '" & Replace(txtPathC7.Text, "'", "''") & "'"
        strSQL &= ", Path8_C = '" & Replace(txtPathC8.Text, "'", "''") & "'"
        strSQL &= ", Path9_C = '" & Replace(txtPathC9.Text, "'", "''") & "'"
        strSQL &= ", Path10_C = '" & Replace(txtPathC10.Text, "'", "''") & "'"
        strSQL &= ", Path11_C = '" & Replace(txtPathC11.Text, "'", "''") & "'"
        strSQL &= ", Path12_C = '" & Replace(txtPathC12.Text, "'", "''") & "'"
        ' The thirteenth path box is saved to the PayrollPath column, not to a numbered Path
        ' column.
        strSQL &= ", PayrollPath = '" & Replace(txtPathC13.Text, "'", "''") & "'"

        strSQL &= ", PerforatedC_1 = " & chkPerfC1.Checked
        strSQL &= ", PerforatedC_2 = " & chkPerfC2.Checked
        strSQL &= ", PerforatedC_3 = " & chkPerfC3.Checked
        strSQL &= ", PerforatedC_4 = " & chkPerfC4.Checked
        strSQL &= ", PerforatedC_5 = " & chkPerfC5.Checked
        strSQL &= ", PerforatedC_6 = " & chkPerfC6.Checked
        strSQL &= ", PerforatedC_7 = " & chkPerfC7.Checked
        strSQL &= ", PerforatedC_8 = " & chkPerfC8.Checked
        strSQL &= ", PerforatedC_9 = " & chkPerfC9.Checked
        strSQL &= ", PerforatedC_10 = " & chkPerfC10.Checked
        strSQL &= ", PerforatedC_11 = " & chkPerfC11.Checked
        strSQL &= ", PerforatedC_12 = " & chkPerfC12.Checked

        strSQL &= ", OtherPaperC_1 = " & chkOtherC1.Checked
        strSQL &= ", OtherPaperC_2 = " & chkOtherC2.Checked
        strSQL &= ", OtherPaperC_3 = " & chkOtherC3.Checked
        strSQL &= ", OtherPaperC_4 = " & chkOtherC4.Checked
        strSQL &= ", OtherPaperC_5 = " & chkOtherC5.Checked
        strSQL &= ", OtherPaperC_6 = " & chkOtherC6.Checked
        strSQL &= ", OtherPaperC_7 = " & chkOtherC7.Checked
        strSQL &= ", OtherPaperC_8 = " & chkOtherC8.Checked
        strSQL &= ", OtherPaperC_9 = " & chkOtherC9.Checked
        strSQL &= ", OtherPaperC_10 = " & chkOtherC10.Checked
        strSQL &= ", OtherPaperC_11 = " & chkOtherC11.Checked
        strSQL &= ", OtherPaperC_12 = " & chkOtherC12.Checked

        ' Copy counts are stored as quoted text exactly as typed, with no trim and no default for
        ' blanks.
        strSQL &= ", CopiesC1 = '" & Replace(txtCopiesC1.Text, "'", "''") & "'"
        strSQL &= ", CopiesC2 = '" & Replace(txtCopiesC2.Text, "'", "''") & "'"
        strSQL &= ", CopiesC3 = '" & Replace(txtCopiesC3.Text, "'", "''") & "'"
        strSQL &= ", CopiesC4 = '" & Replace(txtCopiesC4.Text, "'", "''") & "'"
        strSQL &= ", CopiesC5 = '" & Replace(txtCopiesC5.Text, "'", "''") & "'"
        strSQL &= ", CopiesC6 = '" & Replace(txtCopiesC6.Text, "'", "''") & "'"
        strSQL &= ", CopiesC7 = '" & Replace(txtCopiesC7.Text, "'", "''") & "'"
        strSQL &= ", CopiesC8 = '" & Replace(txtCopiesC8.Text, "'", "''") & "'"
        strSQL &= ", CopiesC9 = '" & Replace(txtCopiesC9.Text, "'", "''") & "'"
        strSQL &= ", CopiesC10 = '" & Replace(txtCopiesC10.Text, "'", "''") & "'"
        strSQL &= ", CopiesC11 = '" & Replace(txtCopiesC11.Text, "'", "''") & "'"
        strSQL &= ", CopiesC12 = '" & Replace(txtCopiesC12.Text, "'", "''") & "'"

        ' The chkScheduledC boxes are written to the UnScheduledC columns with the same index as
        ' their control.
        strSQL &= ", UnScheduledC_1 = " & chkScheduledC1.Checked
        strSQL &= ", UnScheduledC_2 = " & chkScheduledC2.Checked
        strSQL &= ", UnScheduledC_3 = " & chkScheduledC3.Checked
        strSQL &= ", UnScheduledC_4 = " & chkScheduledC4.Checked
        strSQL &= ", UnScheduledC_5 = " & chkScheduledC5.Checked
        strSQL &= ", UnScheduledC_6 = " & chkScheduledC6.Checked
        strSQL &= ", UnScheduledC_7 = " & chkScheduledC7.Checked
        strSQL &= ", UnScheduledC_8 = " & chkScheduledC8.Checked
        strSQL &= ", UnScheduledC_9 = " & chkScheduledC9.Checked
        strSQL &= ", UnScheduledC_10 = " & chkScheduledC10.Checked
        strSQL &= ", UnScheduledC_11 = " & chkScheduledC11.Checked
        strSQL &= ", UnScheduledC_12 = " & chkScheduledC12.Checked

        ' The WHERE clause limits the update to the row for the current online ID. The next
        ' statement records the source line, using a StackFrame built with file information, and
        ' stores the finished SQL in m_strSQL just before WriteData.
        strSQL &= " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber : m_strSQL = strSQL
        WriteData()

        ' The second UPDATE targets the same OnlineID row as the first. It writes the merge paths
        ' from the array, which were escaped in the loop above, so it must not apply Replace
        ' again.
        strSQL = "UPDATE PreferencesCollections SET"
        strSQL &= " MailMergePath01 = '" & asMergePath(1) & "'"
        strSQL &= ", MailMergePath02 = '" & asMergePath(2) & "'"
        strSQL &= ", MailMergePath03 = '" & asMergePath(3) & "'"
        strSQL &= ", MailMergePath04 = '" & asMergePath(4) & "'"
        strSQL &= ", MailMergePath05 = '" & asMergePath(5) & "'"
        strSQL &= ", MailMergePath06 = '" & asMergePath(6) & "'"
        strSQL &= ", MailMergePath07 = '" & asMergePath(7) & "'"
        strSQL &= ", MailMergePath08 = '" & asMergePath(8) & "'"
        strSQL &= ", MailMergePath09 = '" & asMergePath(9) & "'"
        strSQL &= ", MailMergePath10 = '" & asMergePath(10) & "'"
        strSQL &= ", MailMergePath11 = '" & asMergePath(11) & "'"
        strSQL &= ", MailMergePath12 = '" & asMergePath(12) & "'"
        strSQL &= ", MailMergePath13 = '" & asMergePath(13) & "'"
        strSQL &= ", MailMergePath14 = '" & asMergePath(14) & "'"
        strSQL &= ", MailMergePath15 = '" & asMergePath(15) & "'"
        strSQL &= ", MailMergePath16 = '" & asMergePath(16) & "'"
        strSQL &= ", MailMergePath17 = '" & asMergePath(17) & "'"
        strSQL &= ", MailMergePath18 = '" & asMergePath(18) & "'"
        strSQL &= ", MailMergePath19 = '" & asMergePath(19) & "'"
        strSQL &= ", MailMergePath20 = '" & asMergePath(20) & "'"
        strSQL &= ", MailMergePath21 = '" & asMergePath(21) & "'"
        strSQL &= ", MailMergePath22 = '" & asMergePath(22) & "'"
        strSQL &= ", MailMergePath23 = '" & asMergePath(23) & "'"
        strSQL &= ", MailMergePath24 = '" & asMergePath(24) & "'"
        strSQL &= ", MailMergePath25 = '" & asMergePath(25) & "'"

        ' RecordStamp is the current UTC time, turned into text by string concatenation and quoted
        ' like the other values.
        strSQL &= ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL &= " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber : m_strSQL = strSQL
        WriteData()

        Dim strTable As String
        strTable = "PreferencesCollections"
        ' The row's RecordID is read only after both UPDATEs have run, so it belongs to the
        ' settings row just saved.
        strSQL = "SELECT RecordID FROM " & strTable
        strSQL &= " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" 'added online 2/18/2025
        m_strSQL = strSQL
        ' m_strWhichRead is set to "RI" before ReadData, and the result is then read from
        ' m_recSelectRI.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber : m_strWhichRead = "RI" : ReadData()
        Dim strRID As String
        strRID = ""
        ' With no matching row, strRID stays empty, and the DELETE and INSERTs below use an empty
        ' RecordID. With several rows, only the first row's RecordID is used.
        If m_recSelectRI.Rows.Count > 0 Then strRID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        ' Only untagged rows for this record, online ID and table are removed: those with Tagged
        ' empty or NULL. Tagged rows survive the rebuild.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL &= " WHERE RecordID = '" & strRID & "'"
        strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL &= " AND WhichTable = '" & strTable & "'"
        strSQL &= " AND (Tagged = '' OR Tagged IS NULL);" 'added 1/25/2018 online 2/18/2025
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber : m_strSQL = strSQL
        WriteData()

        Dim shoUser As Short
        ' One row is inserted for each online user, from position 1 up to the count for this
        ' database. A count of 0 skips the loop, so the record is left with no untagged rows.
        For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Tagged is not part of the insert, so these rows count as untagged and will be
            ' replaced by the DELETE above on the next save.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL &= ") VALUES ("
            strSQL &= "'" & strRID & "'"
            strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' p_strOnlineUsers is indexed by database and by user position, with the loop counter
            ' starting at 1.
            strSQL &= ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
            strSQL &= ", '" & strTable & "'"
            strSQL &= ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber : m_strSQL = strSQL
            WriteData()
        Next shoUser

        ' The cursor goes back to the default only after the last insert. Any earlier exit leaves
        ' the wait cursor showing.
        Cursor.Current = Cursors.Default

    End Sub

End Class
