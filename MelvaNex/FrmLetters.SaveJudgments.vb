' Saves the judgment-letter settings from the form into the PreferencesJudgments row for the
' current online database, then rebuilds the DranoRenRI rows that point at that record. The method
' runs two UPDATE statements, one SELECT and a DELETE followed by one INSERT per online user. Each
' statement is placed in the shared m_strSQL and m_strErrorLine fields just before WriteData or
' ReadData is called. The SELECT result is read back from m_recSelectRI after ReadData, with
' m_strWhichRead set to "RI" beforehand. Text values are quote-doubled before being placed inside
' single-quoted SQL literals.
Imports System.Data.SqlClient
Partial Public Class FrmLetters
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Reads every judgment control on the form, normalises blank mail-merge slots and day counts in
  ''' the controls themselves, and writes the values back with the row keyed by
  ''' p_strOnlineID(p_shoDataBase).
  ''' </summary>
  Private Sub SaveJudgments()
    Dim strSQL As String
    Dim i As Long
    ' Holds the quote-doubled mail-merge paths, indexed 1 to 25 to match the txtJMailMergePathNN
    ' boxes.
    Dim strT() As String
    Dim strS As String
    Dim strChar As String
    Dim ShoLetter As Short

    ' The wait cursor is shown while the SQL statements run and is set back to the default only at
    ' the end of the method.
    Cursor.Current = Cursors.WaitCursor
    ' ReDim strT(26) gives indices 0 to 26; only 1 to 25 are filled and used, so index 0 and 26
    ' stay Nothing.
    ReDim strT(26)

    ' A mail-merge slot counts as set only when both its name and its path are non-blank after
    ' trimming. If either one is blank, the name, path and amount boxes are all cleared, so
    ' half-filled slots are saved as empty.
    If Trim(txtJMailMergePath01.Text) = "" Or Trim(txtJMailMerge01.Text) = "" Then
      txtJMailMerge01.Text = ""
      txtJMailMergePath01.Text = ""
      txtJMailMergeAmount01.Text = ""
    End If

    If Trim(txtJMailMergePath02.Text) = "" Or Trim(txtJMailMerge02.Text) = "" Then
      txtJMailMerge02.Text = ""
      txtJMailMergePath02.Text = ""
      txtJMailMergeAmount02.Text = ""
    End If

    If Trim(txtJMailMergePath03.Text) = "" Or Trim(txtJMailMerge03.Text) = "" Then
      txtJMailMerge03.Text = ""
      txtJMailMergePath03.Text = ""
      txtJMailMergeAmount03.Text = ""
    End If

    If Trim(txtJMailMergePath04.Text) = "" Or Trim(txtJMailMerge04.Text) = "" Then
      txtJMailMerge04.Text = ""
      txtJMailMergePath04.Text = ""
      txtJMailMergeAmount04.Text = ""
    End If

    If Trim(txtJMailMergePath05.Text) = "" Or Trim(txtJMailMerge05.Text) = "" Then
      txtJMailMerge05.Text = ""
      txtJMailMergePath05.Text = ""
      txtJMailMergeAmount05.Text = ""
    End If

    If Trim(txtJMailMergePath06.Text) = "" Or Trim(txtJMailMerge06.Text) = "" Then
      txtJMailMerge06.Text = ""
      txtJMailMergePath06.Text = ""
      txtJMailMergeAmount06.Text = ""
    End If

    If Trim(txtJMailMergePath07.Text) = "" Or Trim(txtJMailMerge07.Text) = "" Then
      txtJMailMerge07.Text = ""
      txtJMailMergePath07.Text = ""
      txtJMailMergeAmount07.Text = ""
    End If

    If Trim(txtJMailMergePath08.Text) = "" Or Trim(txtJMailMerge08.Text) = "" Then
      txtJMailMerge08.Text = ""
      txtJMailMergePath08.Text = ""
      txtJMailMergeAmount08.Text = ""
    End If

    If Trim(txtJMailMergePath09.Text) = "" Or Trim(txtJMailMerge09.Text) = "" Then
      txtJMailMerge09.Text = ""
      txtJMailMergePath09.Text = ""
      txtJMailMergeAmount09.Text = ""
    End If

    If Trim(txtJMailMergePath10.Text) = "" Or Trim(txtJMailMerge10.Text) = "" Then
      txtJMailMerge10.Text = ""
      txtJMailMergePath10.Text = ""
      txtJMailMergeAmount10.Text = ""
    End If

    If Trim(txtJMailMergePath11.Text) = "" Or Trim(txtJMailMerge11.Text) = "" Then
      txtJMailMerge11.Text = ""
      txtJMailMergePath11.Text = ""
      txtJMailMergeAmount11.Text = ""
    End If

    If Trim(txtJMailMergePath12.Text) = "" Or Trim(txtJMailMerge12.Text) = "" Then
      txtJMailMerge12.Text = ""
      txtJMailMergePath12.Text = ""
      txtJMailMergeAmount12.Text = ""
    End If

    If Trim(txtJMailMergePath13.Text) = "" Or Trim(txtJMailMerge13.Text) = "" Then
      txtJMailMerge13.Text = ""
      txtJMailMergePath13.Text = ""
      txtJMailMergeAmount13.Text = ""
    End If

    If Trim(txtJMailMergePath14.Text) = "" Or Trim(txtJMailMerge14.Text) = "" Then
      txtJMailMerge14.Text = ""
      txtJMailMergePath14.Text = ""
      txtJMailMergeAmount14.Text = ""
    End If

    If Trim(txtJMailMergePath15.Text) = "" Or Trim(txtJMailMerge15.Text) = "" Then
      txtJMailMerge15.Text = ""
      txtJMailMergePath15.Text = ""
      txtJMailMergeAmount15.Text = ""
    End If

    If Trim(txtJMailMergePath16.Text) = "" Or Trim(txtJMailMerge16.Text) = "" Then
      txtJMailMerge16.Text = ""
      txtJMailMergePath16.Text = ""
      txtJMailMergeAmount16.Text = ""
    End If

    If Trim(txtJMailMergePath17.Text) = "" Or Trim(txtJMailMerge17.Text) = "" Then
      txtJMailMerge17.Text = ""
      txtJMailMergePath17.Text = ""
      txtJMailMergeAmount17.Text = ""
    End If

    ' For slots 18 to 25 only the name and path boxes are blanked when either one is empty; no
    ' amount box is touched for these slots.
    If Trim(txtJMailMergePath18.Text) = "" Or Trim(txtJMailMerge18.Text) = "" Then
      txtJMailMerge18.Text = ""
      txtJMailMergePath18.Text = ""
    End If

    If Trim(txtJMailMergePath19.Text) = "" Or Trim(txtJMailMerge19.Text) = "" Then
      txtJMailMerge19.Text = ""
      txtJMailMergePath19.Text = ""
    End If

    If Trim(txtJMailMergePath20.Text) = "" Or Trim(txtJMailMerge20.Text) = "" Then
      txtJMailMerge20.Text = ""
      txtJMailMergePath20.Text = ""
    End If

    If Trim(txtJMailMergePath21.Text) = "" Or Trim(txtJMailMerge21.Text) = "" Then
      txtJMailMerge21.Text = ""
      txtJMailMergePath21.Text = ""
    End If

    If Trim(txtJMailMergePath22.Text) = "" Or Trim(txtJMailMerge22.Text) = "" Then
      txtJMailMerge22.Text = ""
      txtJMailMergePath22.Text = ""
    End If

    If Trim(txtJMailMergePath23.Text) = "" Or Trim(txtJMailMerge23.Text) = "" Then
      txtJMailMerge23.Text = ""
      txtJMailMergePath23.Text = ""
    End If

    If Trim(txtJMailMergePath24.Text) = "" Or Trim(txtJMailMerge24.Text) = "" Then
      txtJMailMerge24.Text = ""
      txtJMailMergePath24.Text = ""
    End If

    If Trim(txtJMailMergePath25.Text) = "" Or Trim(txtJMailMerge25.Text) = "" Then
      txtJMailMerge25.Text = ""
      txtJMailMergePath25.Text = ""
    End If

    ' Paths are copied untrimmed, but any slot that trimmed to blank was already cleared above, so
    ' a whitespace-only path reaches the database as an empty string.
    strT(1) = txtJMailMergePath01.Text
    strT(2) = txtJMailMergePath02.Text
    strT(3) = txtJMailMergePath03.Text
    strT(4) = txtJMailMergePath04.Text
    strT(5) = txtJMailMergePath05.Text
    strT(6) = txtJMailMergePath06.Text
    strT(7) = txtJMailMergePath07.Text
    strT(8) = txtJMailMergePath08.Text
    strT(9) = txtJMailMergePath09.Text
    strT(10) = txtJMailMergePath10.Text
    strT(11) = txtJMailMergePath11.Text
    strT(12) = txtJMailMergePath12.Text
    strT(13) = txtJMailMergePath13.Text
    strT(14) = txtJMailMergePath14.Text
    strT(15) = txtJMailMergePath15.Text
    strT(16) = txtJMailMergePath16.Text
    strT(17) = txtJMailMergePath17.Text
    strT(18) = txtJMailMergePath18.Text
    strT(19) = txtJMailMergePath19.Text
    strT(20) = txtJMailMergePath20.Text
    strT(21) = txtJMailMergePath21.Text
    strT(22) = txtJMailMergePath22.Text
    strT(23) = txtJMailMergePath23.Text
    strT(24) = txtJMailMergePath24.Text
    strT(25) = txtJMailMergePath25.Text

    ' Doubles every single quote in each path so it can sit inside a single-quoted SQL literal.
    ' Paths without a quote are left exactly as copied.
    For ShoLetter = 1 To 25

      strS = strT(ShoLetter)

      ' The slot is rebuilt only when it contains a quote. It is first reset to empty and then
      ' reassembled one character at a time.
      If InStr(strS, "'") > 0 Then
        strT(ShoLetter) = ""

        For i = 1 To Len(strS)
          strChar = Mid(strS, i, 1)
          ' Each quote gets an extra quote written before it. For example, a path of O'Neil.doc
          ' has its quote at position 2, so it becomes O''Neil.doc, which is the same result
          ' Replace(strS, "'", "''") would give.
          If strChar = "'" Then strT(ShoLetter) = strT(ShoLetter) & "'"
          strT(ShoLetter) = strT(ShoLetter) & strChar
        Next i

      End If

    Next ShoLetter

    ' Blank day boxes are written back as "0" on the form, so the Letter2J_Days to Letter12J_Days
    ' columns receive '0' rather than an empty string.
    If Trim(txtDaysJ2.Text) = "" Then txtDaysJ2.Text = "0"
    If Trim(txtDaysJ3.Text) = "" Then txtDaysJ3.Text = "0"
    If Trim(txtDaysJ4.Text) = "" Then txtDaysJ4.Text = "0"
    If Trim(txtDaysJ5.Text) = "" Then txtDaysJ5.Text = "0"
    If Trim(txtDaysJ6.Text) = "" Then txtDaysJ6.Text = "0"
    If Trim(txtDaysJ7.Text) = "" Then txtDaysJ7.Text = "0"
    If Trim(txtDaysJ8.Text) = "" Then txtDaysJ8.Text = "0"
    If Trim(txtDaysJ9.Text) = "" Then txtDaysJ9.Text = "0"
    If Trim(txtDaysJ10.Text) = "" Then txtDaysJ10.Text = "0"
    If Trim(txtDaysJ11.Text) = "" Then txtDaysJ11.Text = "0"
    If Trim(txtDaysJ12.Text) = "" Then txtDaysJ12.Text = "0"

    ' The first UPDATE covers activation flags, letter names, day counts, combo text, template
    ' paths, paper options, copies and scheduling flags. The mail-merge paths, amounts and record
    ' stamp go in the second UPDATE below.
    strSQL = "UPDATE PreferencesJudgments SET"
    ' Concatenating a Boolean converts it to the text True or False, and that text is placed into
    ' the SQL unquoted.
    strSQL = strSQL & " ActivateLetter2_J = " & chkActivateJ2.Checked
    strSQL = strSQL & ", ActivateLetter3_J = " & chkActivateJ3.Checked
    strSQL = strSQL & ", ActivateLetter4_J = " & chkActivateJ4.Checked
    strSQL = strSQL & ", ActivateLetter5_J = " & chkActivateJ5.Checked
    strSQL = strSQL & ", ActivateLetter6_J = " & chkActivateJ6.Checked
    strSQL = strSQL & ", ActivateLetter7_J = " & chkActivateJ7.Checked
    strSQL = strSQL & ", ActivateLetter8_J = " & chkActivateJ8.Checked
    strSQL = strSQL & ", ActivateLetter9_J = " & chkActivateJ9.Checked
    strSQL = strSQL & ", ActivateLetter10_J = " & chkActivateJ10.Checked
    strSQL = strSQL & ", ActivateLetter11_J = " & chkActivateJ11.Checked

    ' Letter names are trimmed and then have their quotes doubled before being quoted. For
    ' example, a name of Final 'A' becomes 'Final ''A'''.
    strSQL = strSQL & ", Letter2_J = '" & Replace(Trim(txtNameJ2.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter3_J = '" & Replace(Trim(txtNameJ3.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter4_J = '" & Replace(Trim(txtNameJ4.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter5_J = '" & Replace(Trim(txtNameJ5.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter6_J = '" & Replace(Trim(txtNameJ6.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter7_J = '" & Replace(Trim(txtNameJ7.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter8_J = '" & Replace(Trim(txtNameJ8.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter9_J = '" & Replace(Trim(txtNameJ9.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter10_J = '" & Replace(Trim(txtNameJ10.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter11_J = '" & Replace(Trim(txtNameJ11.Text), "'", "''") & "'"

    ' Day counts are sent as quoted text even though they hold numbers. Each box is either "0"
    ' from the step above or whatever the user typed.
    strSQL = strSQL & ", Letter2J_Days = '" & Replace(Trim(txtDaysJ2.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter3J_Days = '" & Replace(Trim(txtDaysJ3.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter4J_Days = '" & Replace(Trim(txtDaysJ4.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter5J_Days = '" & Replace(Trim(txtDaysJ5.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter6J_Days = '" & Replace(Trim(txtDaysJ6.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter7J_Days = '" & Replace(Trim(txtDaysJ7.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter8J_Days = '" & Replace(Trim(txtDaysJ8.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter9J_Days = '" & Replace(Trim(txtDaysJ9.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter10J_Days = '" & Replace(Trim(txtDaysJ10.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter11J_Days = '" & Replace(Trim(txtDaysJ11.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter12J_Days = '" & Replace(Trim(txtDaysJ12.Text), "'", "''") & "'"

    ' Combo box text is quote-doubled but not trimmed, so leading or trailing spaces are stored as
    ' typed.
    strSQL = strSQL & ", cboJ1 = '" & Replace(cboJ1.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ2 = '" & Replace(cboJ2.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ3 = '" & Replace(cboJ3.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ4 = '" & Replace(cboJ4.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ5 = '" & Replace(cboJ5.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ6 = '" & Replace(cboJ6.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ7 = '" & Replace(cboJ7.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ8 = '" & Replace(cboJ8.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ9 = '" & Replace(cboJ9.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ10 = '" & Replace(cboJ10.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ11 = '" & Replace(cboJ11.Text, "'", "''") & "'"
    strSQL = strSQL & ", cboJ12 = '" & Replace(cboJ12.Text, "'", "''") & "'"

    ' Template paths 1 to 12 map to Path1_J through Path12_J. The thirteenth box, txtPathJ13, is
    ' stored in the PayrollPath column instead.
    strSQL = strSQL & ", Path1_J = '" & Replace(txtPathJ1.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path2_J = '" & Replace(txtPathJ2.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path3_J = '" & Replace(txtPathJ3.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path4_J = '" & Replace(txtPathJ4.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path5_J = '" & Replace(txtPathJ5.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path6_J = '" & Replace(txtPathJ6.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path7_J = '" & Replace(txtPathJ7.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path8_J = '" & Replace(txtPathJ8.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path9_J = '" & Replace(txtPathJ9.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path10_J = '" & Replace(txtPathJ10.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path11_J = '" & Replace(txtPathJ11.Text, "'", "''") & "'"
    strSQL = strSQL & ", Path12_J = '" & Replace(txtPathJ12.Text, "'", "''") & "'"
    strSQL = strSQL & ", PayrollPath = '" & Replace(txtPathJ13.Text, "'", "''") & "'"

    ' The perforated, other-paper and scheduling options are all written as unquoted True or
    ' False, in the same way as the activation flags.
    strSQL = strSQL & ", PerforatedJ_1 = " & chkPerfJ1.Checked
    strSQL = strSQL & ", PerforatedJ_2 = " & chkPerfJ2.Checked
    strSQL = strSQL & ", PerforatedJ_3 = " & chkPerfJ3.Checked
    strSQL = strSQL & ", PerforatedJ_4 = " & chkPerfJ4.Checked
    strSQL = strSQL & ", PerforatedJ_5 = " & chkPerfJ5.Checked
    strSQL = strSQL & ", PerforatedJ_6 = " & chkPerfJ6.Checked
    strSQL = strSQL & ", PerforatedJ_7 = " & chkPerfJ7.Checked
    strSQL = strSQL & ", PerforatedJ_8 = " & chkPerfJ8.Checked
    strSQL = strSQL & ", PerforatedJ_9 = " & chkPerfJ9.Checked
    strSQL = strSQL & ", PerforatedJ_10 = " & chkPerfJ10.Checked
    strSQL = strSQL & ", PerforatedJ_11 = " & chkPerfJ11.Checked
    strSQL = strSQL & ", PerforatedJ_12 = " & chkPerfJ12.Checked

    strSQL = strSQL & ", OtherPaperJ_1 = " & chkOtherJ1.Checked
    strSQL = strSQL & ", OtherPaperJ_2 = " & chkOtherJ2.Checked
    strSQL = strSQL & ", OtherPaperJ_3 = " & chkOtherJ3.Checked
    strSQL = strSQL & ", OtherPaperJ_4 = " & chkOtherJ4.Checked
    strSQL = strSQL & ", OtherPaperJ_5 = " & chkOtherJ5.Checked
    strSQL = strSQL & ", OtherPaperJ_6 = " & chkOtherJ6.Checked
    strSQL = strSQL & ", OtherPaperJ_7 = " & chkOtherJ7.Checked
    strSQL = strSQL & ", OtherPaperJ_8 = " & chkOtherJ8.Checked
    strSQL = strSQL & ", OtherPaperJ_9 = " & chkOtherJ9.Checked
    strSQL = strSQL & ", OtherPaperJ_10 = " & chkOtherJ10.Checked
    strSQL = strSQL & ", OtherPaperJ_11 = " & chkOtherJ11.Checked
    strSQL = strSQL & ", OtherPaperJ_12 = " & chkOtherJ12.Checked

    ' Copy counts are stored as quoted text, with quotes doubled and no trimming.
    strSQL = strSQL & ", CopiesJ1 = '" & Replace(txtCopiesJ1.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ2 = '" & Replace(txtCopiesJ2.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ3 = '" & Replace(txtCopiesJ3.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ4 = '" & Replace(txtCopiesJ4.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ5 = '" & Replace(txtCopiesJ5.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ6 = '" & Replace(txtCopiesJ6.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ7 = '" & Replace(txtCopiesJ7.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ8 = '" & Replace(txtCopiesJ8.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ9 = '" & Replace(txtCopiesJ9.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ10 = '" & Replace(txtCopiesJ10.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ11 = '" & Replace(txtCopiesJ11.Text, "'", "''") & "'"
    strSQL = strSQL & ", CopiesJ12 = '" & Replace(txtCopiesJ12.Text, "'", "''") & "'"

    ' Each chkScheduledJN box is written to the UnScheduledJ_N column, so the checked value is
    ' stored under the UnScheduled name as it stands.
    strSQL = strSQL & ", UnScheduledJ_1 = " & chkScheduledJ1.Checked
    strSQL = strSQL & ", UnScheduledJ_2 = " & chkScheduledJ2.Checked
    strSQL = strSQL & ", UnScheduledJ_3 = " & chkScheduledJ3.Checked
    strSQL = strSQL & ", UnScheduledJ_4 = " & chkScheduledJ4.Checked
    strSQL = strSQL & ", UnScheduledJ_5 = " & chkScheduledJ5.Checked
    strSQL = strSQL & ", UnScheduledJ_6 = " & chkScheduledJ6.Checked
    strSQL = strSQL & ", UnScheduledJ_7 = " & chkScheduledJ7.Checked
    strSQL = strSQL & ", UnScheduledJ_8 = " & chkScheduledJ8.Checked
    strSQL = strSQL & ", UnScheduledJ_9 = " & chkScheduledJ9.Checked
    strSQL = strSQL & ", UnScheduledJ_10 = " & chkScheduledJ10.Checked
    strSQL = strSQL & ", UnScheduledJ_11 = " & chkScheduledJ11.Checked
    strSQL = strSQL & ", UnScheduledJ_12 = " & chkScheduledJ12.Checked

    ' Both UPDATEs are limited to the row whose OnlineID matches the current database's online ID,
    ' which is read from p_strOnlineID at index p_shoDataBase.
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
    ' Records the source line number of this frame before the write. New StackFrame(True) asks for
    ' file information, and GetFileLineNumber returns 0 when no debug symbols are available.
    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
    m_strSQL = strSQL
    WriteData()

    ' The second UPDATE writes the 25 mail-merge paths, the amount texts for letters 2 to 11 and
    ' the record stamp to the same row.
    strSQL = "UPDATE PreferencesJudgments SET"
    ' strT values were already quote-doubled by the loop above, so they are inserted here without
    ' another Replace; doubling them again would turn each quote into four.
    strSQL = strSQL & " MailMergePath01 = '" & strT(1) & "'"
    strSQL = strSQL & ", MailMergePath02 = '" & strT(2) & "'"
    strSQL = strSQL & ", MailMergePath03 = '" & strT(3) & "'"
    strSQL = strSQL & ", MailMergePath04 = '" & strT(4) & "'"
    strSQL = strSQL & ", MailMergePath05 = '" & strT(5) & "'"
    strSQL = strSQL & ", MailMergePath06 = '" & strT(6) & "'"
    strSQL = strSQL & ", MailMergePath07 = '" & strT(7) & "'"
    strSQL = strSQL & ", MailMergePath08 = '" & strT(8) & "'"
    strSQL = strSQL & ", MailMergePath09 = '" & strT(9) & "'"
    strSQL = strSQL & ", MailMergePath10 = '" & strT(10) & "'"
    strSQL = strSQL & ", MailMergePath11 = '" & strT(11) & "'"
    strSQL = strSQL & ", MailMergePath12 = '" & strT(12) & "'"
    strSQL = strSQL & ", MailMergePath13 = '" & strT(13) & "'"
    strSQL = strSQL & ", MailMergePath14 = '" & strT(14) & "'"
    strSQL = strSQL & ", MailMergePath15 = '" & strT(15) & "'"
    strSQL = strSQL & ", MailMergePath16 = '" & strT(16) & "'"
    strSQL = strSQL & ", MailMergePath17 = '" & strT(17) & "'"
    strSQL = strSQL & ", MailMergePath18 = '" & strT(18) & "'"
    strSQL = strSQL & ", MailMergePath19 = '" & strT(19) & "'"
    strSQL = strSQL & ", MailMergePath20 = '" & strT(20) & "'"
    strSQL = strSQL & ", MailMergePath21 = '" & strT(21) & "'"
    strSQL = strSQL & ", MailMergePath22 = '" & strT(22) & "'"
    strSQL = strSQL & ", MailMergePath23 = '" & strT(23) & "'"
    strSQL = strSQL & ", MailMergePath24 = '" & strT(24) & "'"
    strSQL = strSQL & ", MailMergePath25 = '" & strT(25) & "'"

    ' Amount texts are trimmed and quote-doubled in the same way as the letter names.
    strSQL = strSQL & ", Letter2_JAmount = '" & Replace(Trim(txtNameJAmount2.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter3_JAmount = '" & Replace(Trim(txtNameJAmount3.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter4_JAmount = '" & Replace(Trim(txtNameJAmount4.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter5_JAmount = '" & Replace(Trim(txtNameJAmount5.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter6_JAmount = '" & Replace(Trim(txtNameJAmount6.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter7_JAmount = '" & Replace(Trim(txtNameJAmount7.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter8_JAmount = '" & Replace(Trim(txtNameJAmount8.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter9_JAmount = '" & Replace(Trim(txtNameJAmount9.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter10_JAmount = '" & Replace(Trim(txtNameJAmount10.Text), "'", "''") & "'"
    strSQL = strSQL & ", Letter11_JAmount = '" & Replace(Trim(txtNameJAmount11.Text), "'", "''") & "'"

    ' Now.ToUniversalTime is converted to text by implicit string conversion using the current
    ' culture, so the stored stamp's format follows the machine's regional settings.
    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
    m_strSQL = strSQL
    WriteData()

    Dim strWhichTable As String
    Dim strRecordID As String
    Dim sho As Short

    ' The table name is kept in one variable because it is used both to look up the RecordID and
    ' as the WhichTable value in the DranoRenRI statements.
    strWhichTable = "PreferencesJudgments"

    ' Looks up the RecordID of the row that was just updated so the DranoRenRI rows can refer to
    ' it.
    strSQL = "SELECT RecordID FROM " & strWhichTable
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
    m_strSQL = strSQL
    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
    ' m_strWhichRead is set to "RI" before ReadData, and the result is then read from
    ' m_recSelectRI.
    m_strWhichRead = "RI"
    ReadData()

    ' If no PreferencesJudgments row matches the online ID, strRecordID stays empty. The DELETE
    ' and INSERTs below then run with an empty RecordID.
    strRecordID = ""
    If m_recSelectRI.Rows.Count > 0 Then
      ' Only the first returned row is used, and its RecordID is trimmed after conversion to text.
      strRecordID = Trim(m_recSelectRI.Rows(0)("RecordID").ToString)
    End If

    ' Removes this record's existing DranoRenRI rows for this online ID and table before new ones
    ' are inserted. Because of the condition on the last line, rows whose Tagged value is
    ' non-empty are kept.
    strSQL = "DELETE FROM DranoRenRI"
    strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
    strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
    ' Tagged rows survive the delete. Inserting again for a user who still has a tagged row
    ' therefore leaves that user with both the old tagged row and a new untagged one.
    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
    m_strSQL = strSQL
    WriteData()

    Dim shoPreference As Short

    ' The number of online users for the current database decides how many DranoRenRI rows are
    ' inserted.
    shoPreference = p_shoOnlineUsers(p_shoDataBase)

    ' Inserts one row per online user, from index 1 to shoPreference. If the count is 0, the loop
    ' body does not run and no rows are inserted after the delete. For example, a count of 3
    ' produces three INSERTs with WhoFor taken from p_strOnlineUsers(p_shoDataBase, 1) to (…, 3).
    For sho = 1 To shoPreference

      strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
      strSQL = strSQL & ") VALUES ("
      strSQL = strSQL & "'" & strRecordID & "'"
      strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
      ' WhoFor receives the user entry at position sho for the current database. Unlike the form
      ' text above, this value is placed into the SQL without quote doubling.
      strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, sho) & "'"
      strSQL = strSQL & ", '" & strWhichTable & "'"
      strSQL = strSQL & ");"

      m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strSQL
      WriteData()

    Next sho

    ' The cursor is set back to the default only after the last INSERT has been issued.
    Cursor.Current = Cursors.Default

  End Sub
  'SaveJudgments


End Class
