' Prepares the form's print run for the database selected by p_shoDataBase, which picks the
' OnlineID, user ID and merge folder that every query here uses. It first reads the PrintLock row
' and stops if another user holds the lock. Otherwise, on the first completed call, it copies
' per-letter paths, paper flags, copy counts and merge settings from four settings tables into
' form-level arrays. It then stamps today's date into LetterTable and DebtorLetters, writes each
' letter's PaperType, and counts the due letters for the paper-type labels. Each query reaches
' ReadData or WriteData through the shared fields m_strSQL, m_strWhichRead and m_strErrorLine, so
' those fields are set before every call.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the letter and mail-merge settings, sets each letter's PaperType and counts the
    ''' letters due per paper type, unless another user holds the print lock. m_shoUseLO(1..5) is
    ''' zeroed for the run and restored from m_shoOldLO on every way out, so callers see it
    ''' unchanged afterwards.
    ''' </summary>
    Private Sub GetLetterTypes()
        ' Each query is built in this local string and then copied into m_strSQL just before
        ' ReadData or WriteData is called. The value is overwritten for every statement, so
        ' nothing from one query carries into the next.
        Dim strSQL As String
        ' Used only as the 1-to-5 index that walks m_shoUseLO and m_shoOldLO, both when they are
        ' saved and on each of the restore paths.
        Dim shoCurrentLetterType As Short
        ' Reused by several loops with different meanings: the merge-column suffix number, the
        ' letter number within a group, the PaperType being counted, and the judgment/collection
        ' pass in the merge count. Read it by the loop it sits in, not as one running value.
        Dim lngLoop As Long
        ' Holds the merge slot number, 1 to 25, in the final counting loop. It does not index
        ' collection letters, despite its name.
        Dim lngCollection As Long

        ' Indexes 1 to 3 hold the regular, perforated and other-paper counts; index 0 is unused.
        ' As a Short, each total holds at most 32,767.
        Dim shoTotal(3) As Short

        ' m_shoOldLO keeps the caller's values. Every Exit Sub below, and the end of the method,
        ' copies them back, so any new exit path must do the same.
        For shoCurrentLetterType = 1 To 5
            ' The save must come before the zeroing on the next line. In the other order
            ' m_shoOldLO would receive 0 and the restore paths would hand back zeros instead of
            ' the caller's values.
            m_shoOldLO(shoCurrentLetterType) = m_shoUseLO(shoCurrentLetterType)
            ' For the rest of the run, entries 1 to 5 read as 0 unless something else writes them.
            ' That includes reads made inside ReadData, WriteData, ExitPrint, or any event handler
            ' run during a DoEvents call.
            m_shoUseLO(shoCurrentLetterType) = 0
        Next

        ' Only a lock row naming a different user stops the run. No row, or a row naming the
        ' current user, lets it continue.
        strSQL = "SELECT WhoOpened FROM PrintLock"
        ' Single quotes are doubled so the OnlineID stays inside the SQL string literal.
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' ReadData is called with no arguments, so the query only reaches it through m_strSQL.
        ' This assignment therefore has to come before the call.
        m_strSQL = strSQL
        ' Records the line number of this call site for error reporting. GetFileLineNumber returns
        ' 0 when no debug symbols are present.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' After "1" the results are read from m_recSelect1. With "4", used for the merge counts
        ' below, they are read from m_recSelect4.
        m_strWhichRead = "1"
        ' Only Rows(0) of the result is examined below. If several PrintLock rows exist for this
        ' OnlineID, only the first returned row decides whether printing is blocked.
        ReadData()
        ' Set only when a lock row exists. The compare and the label further down both use this
        ' trimmed value.
        Dim strSomeoneHas As String
        ' With zero rows no lock is in force, and control goes straight to the m_shoGetLetterType
        ' test.
        If m_recSelect1.Rows.Count > 0 Then
            ' A null WhoOpened reads as an empty string. That never equals a non-empty user ID, so
            ' such a row blocks printing and the label shows no name.
            strSomeoneHas = Trim(m_recSelect1.Rows(0)("WhoOpened").ToString())
            ' The comparison ignores case. Only the lock holder's name is trimmed, so the user ID
            ' must match without padding.
            If UCase(strSomeoneHas) <> UCase(p_strUserID(p_shoDataBase)) Then
                ' This exit only restores m_shoUseLO and shows the message. Unlike the cancel
                ' exits, it does not re-enable lstWhoAssigned or the reset buttons, and it does
                ' not call ExitPrint or reset the cursor.
                For shoCurrentLetterType = 1 To 5
                    m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                Next
                ' The name shown is the trimmed WhoOpened value. For example, a stored " USER2 "
                ' displays as "Printing has been locked by: USER2".
                Label3.Text = "Printing has been locked by: " & strSomeoneHas
                ' Panel4 is raised in the z-order before it is made visible, so it appears above
                ' any controls that overlap it on the form.
                Panel4.BringToFront()
                Panel4.Visible = True
                ' m_shoGetLetterType is left as it was, so the next call repeats the lock check
                ' and, while it is still 0, the full load.
                Exit Sub
            End If
        End If

        ' The settings load and paper-type pass run only while m_shoGetLetterType is 0, and the
        ' end of the method sets it to 1. A cancel leaves before that, so the next call loads
        ' again.
        If m_shoGetLetterType = 0 Then
            ' Panel3 is hidden again only after a completed load, near the end of this block. The
            ' cancel exits in between do not hide it here.
            Panel3.BringToFront()
            Panel3.Visible = True
            ' Lets Panel3 paint before the queries hold the UI thread. Every m_shoCancel check
            ' follows a DoEvents call, so a flag set by an event handled there is seen at the next
            ' check.
            System.Windows.Forms.Application.DoEvents()

            ' DefinedLabels supplies the display names for the 25 collection and 25 judgment merge
            ' slots. It is read from the first matching row only.
            strSQL = "SELECT DefinedLabels.* FROM DefinedLabels"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ' The results land in m_recSelect1 and replace the PrintLock rows read above. Those
            ' rows are no longer needed at this point.
            ReadData()
            Dim strLoop As String
            ' When no DefinedLabels row exists, m_strMergeNameC and m_strMergeNameJ keep whatever
            ' they held from earlier, and no cancel check happens at this point.
            If m_recSelect1.Rows.Count > 0 Then
                System.Windows.Forms.Application.DoEvents()

                ' Cancel is checked only when the table returned a row; with no row the method
                ' moves on to the next table. Each cancel block re-enables the controls, calls
                ' ExitPrint, resets the cursor and restores m_shoUseLO before leaving.
                If m_shoCancel = 1 Then
                    ' Each cancel block repeats the same steps: re-enable the assignment list and
                    ' the three reset buttons, set m_shoFromLetterType, call ExitPrint, reset the
                    ' cursor, and restore m_shoUseLO. A new cancel point should copy the whole
                    ' block.
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    ' m_shoFromLetterType is set before ExitPrint is called, so the value is
                    ' already in place while that call runs.
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If

                ' Column suffixes are two digits: 7 becomes "07", and 12 becomes "012" cut to
                ' "12". This gives names like CMailMerge07 and JMailMerge12. The merge arrays need
                ' room for index 25.
                For lngLoop = 1 To 25
                    ' CType turns 7 into "7" with no leading space, unlike Str. The "0" prefix
                    ' followed by Right(…, 2) keeps 1-digit and 2-digit numbers both exactly two
                    ' characters long.
                    strLoop = "0" & Trim(CType(lngLoop, String))
                    strLoop = Microsoft.VisualBasic.Right(strLoop, 2)
                    ' A DBNull column gives an empty string through ToString. A missing column
                    ' makes the DataRow indexer throw, so DefinedLabels must have all 50 columns,
                    ' CMailMerge01 to 25 and JMailMerge01 to 25.
                    m_strMergeNameC(lngLoop) = Trim(m_recSelect1.Rows(0)("CMailMerge" & strLoop).ToString())
                    m_strMergeNameJ(lngLoop) = Trim(m_recSelect1.Rows(0)("JMailMerge" & strLoop).ToString())
                Next
            End If

            ' The per-letter arrays are shared by all three letter groups. Judgment letters 1 to
            ' 12 sit at indexes 1 to 12, collection letters 1 to 12 at 13 to 24, and solicitation
            ' letters 2 to 11 at 26 to 35.
            strSQL = "SELECT PreferencesCollections.* FROM PreferencesCollections"
            ' Every settings query filters on the same OnlineID. Rows(0) is taken as the settings
            ' for that database even if more than one row matches.
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ' This read replaces the DefinedLabels rows held in m_recSelect1, which were fully
            ' consumed by the loop above.
            ReadData()
            Dim strTemp As String

            ' With no PreferencesCollections row, indexes 13 to 24 of the path, flag and copy
            ' arrays, m_strPayrollPathC and m_strMergePathC keep their earlier values.
            If m_recSelect1.Rows.Count > 0 Then
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                ' Collection letter n goes to index n + 12, so Path1_C lands in 13.
                m_strPathFile(13) = Trim(m_recSelect1.Rows(0)("Path1_C").ToString())
                ' Paths are stored trimmed. A null column becomes an empty path, which is still
                ' passed to the dropbox scan further down and is left unchanged there.
                m_strPathFile(14) = Trim(m_recSelect1.Rows(0)("Path2_C").ToString())
                m_strPathFile(15) = Trim(m_recSelect1.Rows(0)("Path3_C").ToString())
                m_strPathFile(16) = Trim(m_recSelect1.Rows(0)("Path4_C").ToString())
                m_strPathFile(17) = Trim(m_recSelect1.Rows(0)("Path5_C").ToString())
                m_strPathFile(18) = Trim(m_recSelect1.Rows(0)("Path6_C").ToString())
                m_strPathFile(19) = Trim(m_recSelect1.Rows(0)("Path7_C").ToString())
                m_strPathFile(20) = Trim(m_recSelect1.Rows(0)("Path8_C").ToString())
                m_strPathFile(21) = Trim(m_recSelect1.Rows(0)("Path9_C").ToString())
                m_strPathFile(22) = Trim(m_recSelect1.Rows(0)("Path10_C").ToString())
                m_strPathFile(23) = Trim(m_recSelect1.Rows(0)("Path11_C").ToString())
                m_strPathFile(24) = Trim(m_recSelect1.Rows(0)("Path12_C").ToString())

                ' A flag is only raised, and only when the text reads TRUE in any case. A Boolean
                ' False, an empty value or a null leaves the element as it was; nothing here
                ' clears it.
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_1").ToString())
                ' A Boolean column reads "True" through ToString, which UCase turns into "TRUE".
                ' Text stored as "true" or " TRUE " also matches, because of the Trim and UCase.
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(13) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(14) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(15) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(16) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(17) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(18) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(19) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(20) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(21) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(22) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(23) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledC_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(24) = 1
                End If

                ' The perforated and other-paper flags are read separately. The PaperType writes
                ' further down choose '1', '2' or '3' from these two arrays at the same index.
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_1").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(13) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(14) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(15) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(16) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(17) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(18) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(19) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(20) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(21) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(22) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(23) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedC_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(24) = 1
                End If

                ' Other-paper flags for collection letters go to indexes 13 to 24, the same offset
                ' used for their paths and perforated flags.
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_1").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(13) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(14) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(15) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(16) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(17) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(18) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(19) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(20) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(21) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(22) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(23) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperC_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(24) = 1
                End If

                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC1").ToString())
                ' Val reads the leading number and gives 0 for empty or non-numeric text. A
                ' fraction is rounded to even when stored into a Short, so "2.5" gives 2 and "3.5"
                ' gives 4.
                m_shoCopies(13) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC2").ToString())
                ' Val returns a Double, which is narrowed into the Short array. A value above
                ' 32,767, such as "40000", raises an overflow error at this assignment instead of
                ' being clipped.
                m_shoCopies(14) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC3").ToString())
                m_shoCopies(15) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC4").ToString())
                m_shoCopies(16) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC5").ToString())
                m_shoCopies(17) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC6").ToString())
                m_shoCopies(18) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC7").ToString())
                m_shoCopies(19) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC8").ToString())
                m_shoCopies(20) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC9").ToString())
                m_shoCopies(21) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC10").ToString())
                m_shoCopies(22) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC11").ToString())
                m_shoCopies(23) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesC12").ToString())
                m_shoCopies(24) = Val(strTemp)

                ' Collections and judgments both read a column named PayrollPath. The two values
                ' are kept apart in m_strPayrollPathC and m_strPayrollPathJ.
                m_strPayrollPathC = Trim(m_recSelect1.Rows(0)("PayrollPath").ToString())

                ' This uses the same two-digit suffix, so 3 reads MailMergePath03.
                For lngLoop = 1 To 25
                    ' The column name is built in full here, so slot 12 reads MailMergePath12 from
                    ' the PreferencesCollections row.
                    strLoop = "0" & Trim(CType(lngLoop, String))
                    strLoop = "MailMergePath" & Microsoft.VisualBasic.Right(strLoop, 2)
                    ' m_strMergePathC must have room for index 25. A missing MailMergePath column
                    ' makes the indexer throw before the remaining slots are read.
                    m_strMergePathC(lngLoop) = Trim(m_recSelect1.Rows(0)(strLoop).ToString())
                Next
            End If

            ' The judgment settings fill indexes 1 to 12 of the shared arrays and do not overlap
            ' the collection range 13 to 24 loaded above.
            strSQL = "SELECT PreferencesJudgments.* FROM PreferencesJudgments"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()

            ' With no PreferencesJudgments row, indexes 1 to 12, m_strPayrollPathJ and
            ' m_strMergePathJ keep their earlier values.
            If m_recSelect1.Rows.Count > 0 Then
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                ' Judgment letter n goes to index n with no offset.
                m_strPathFile(1) = Trim(m_recSelect1.Rows(0)("Path1_J").ToString())
                ' Each PathN_J column maps straight to index N. For example, Path7_J goes to index
                ' 7.
                m_strPathFile(2) = Trim(m_recSelect1.Rows(0)("Path2_J").ToString())
                m_strPathFile(3) = Trim(m_recSelect1.Rows(0)("Path3_J").ToString())
                m_strPathFile(4) = Trim(m_recSelect1.Rows(0)("Path4_J").ToString())
                m_strPathFile(5) = Trim(m_recSelect1.Rows(0)("Path5_J").ToString())
                m_strPathFile(6) = Trim(m_recSelect1.Rows(0)("Path6_J").ToString())
                m_strPathFile(7) = Trim(m_recSelect1.Rows(0)("Path7_J").ToString())
                m_strPathFile(8) = Trim(m_recSelect1.Rows(0)("Path8_J").ToString())
                m_strPathFile(9) = Trim(m_recSelect1.Rows(0)("Path9_J").ToString())
                m_strPathFile(10) = Trim(m_recSelect1.Rows(0)("Path10_J").ToString())
                m_strPathFile(11) = Trim(m_recSelect1.Rows(0)("Path11_J").ToString())
                m_strPathFile(12) = Trim(m_recSelect1.Rows(0)("Path12_J").ToString())

                ' Unscheduled flags are loaded and kept in m_shoUnScheduled, but nothing later in
                ' this method reads them.
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_1").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(1) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(2) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(3) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(4) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(5) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(6) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(7) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(8) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(9) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(10) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(11) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledJ_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(12) = 1
                End If

                ' These judgment perforated flags decide the 'J' PaperType updates further down,
                ' one letter number per index.
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_1").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(1) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(2) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(3) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(4) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(5) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(6) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(7) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(8) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(9) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(10) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(11) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedJ_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(12) = 1
                End If

                ' Other-paper judgment flags at indexes 1 to 12 make the matching 'J' rows get
                ' PaperType '3' further down.
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_1").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(1) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(2) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(3) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(4) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(5) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(6) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(7) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(8) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(9) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(10) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(11) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperJ_12").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(12) = 1
                End If

                ' Judgment copy counts use the same Val conversion as the collection counts, so
                ' empty text gives 0 and "2 copies" gives 2.
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ1").ToString())
                m_shoCopies(1) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ2").ToString())
                m_shoCopies(2) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ3").ToString())
                m_shoCopies(3) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ4").ToString())
                m_shoCopies(4) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ5").ToString())
                m_shoCopies(5) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ6").ToString())
                m_shoCopies(6) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ7").ToString())
                m_shoCopies(7) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ8").ToString())
                m_shoCopies(8) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ9").ToString())
                m_shoCopies(9) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ10").ToString())
                m_shoCopies(10) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ11").ToString())
                m_shoCopies(11) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesJ12").ToString())
                m_shoCopies(12) = Val(strTemp)

                ' This is read from the PreferencesJudgments row, separate from the
                ' PreferencesCollections value stored in m_strPayrollPathC.
                m_strPayrollPathJ = Trim(m_recSelect1.Rows(0)("PayrollPath").ToString())

                ' This fills the judgment merge paths, slots 1 to 25, from the
                ' PreferencesJudgments row. m_strMergePathJ must have room for index 25.
                For lngLoop = 1 To 25
                    strLoop = "0" & Trim(CType(lngLoop, String))
                    strLoop = "MailMergePath" & Microsoft.VisualBasic.Right(strLoop, 2)
                    m_strMergePathJ(lngLoop) = Trim(m_recSelect1.Rows(0)(strLoop).ToString())
                Next
            End If

            ' The solicitation settings fill indexes 26 to 35. Index 25 sits between the
            ' collection and solicitation ranges and is reset below.
            strSQL = "SELECT PreferencesSolicitations.* FROM PreferencesSolicitations"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                ' Solicitation columns start at 2 and stop at 11. Letter n goes to index n + 24,
                ' so Path2_S lands in 26.
                m_strPathFile(26) = Trim(m_recSelect1.Rows(0)("Path2_S").ToString())
                m_strPathFile(27) = Trim(m_recSelect1.Rows(0)("Path3_S").ToString())
                m_strPathFile(28) = Trim(m_recSelect1.Rows(0)("Path4_S").ToString())
                m_strPathFile(29) = Trim(m_recSelect1.Rows(0)("Path5_S").ToString())
                m_strPathFile(30) = Trim(m_recSelect1.Rows(0)("Path6_S").ToString())
                m_strPathFile(31) = Trim(m_recSelect1.Rows(0)("Path7_S").ToString())
                m_strPathFile(32) = Trim(m_recSelect1.Rows(0)("Path8_S").ToString())
                m_strPathFile(33) = Trim(m_recSelect1.Rows(0)("Path9_S").ToString())
                m_strPathFile(34) = Trim(m_recSelect1.Rows(0)("Path10_S").ToString())
                m_strPathFile(35) = Trim(m_recSelect1.Rows(0)("Path11_S").ToString())

                ' There are no solicitation columns for letters 1 or 12. Unscheduled flags for
                ' indexes 26 to 35 are set only here.
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(26) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(27) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(28) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(29) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(30) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(31) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(32) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(33) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(34) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("UnScheduledS_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoUnScheduled(35) = 1
                End If

                ' These perforated flags decide the 'S' PaperType updates for letters 2 to 11.
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(26) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(27) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(28) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(29) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(30) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(31) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(32) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(33) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(34) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("PerforatedS_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoPerforatedFile(35) = 1
                End If

                ' Other-paper solicitation flags feed the 'S' PaperType updates, at index n + 24
                ' for letter n.
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_2").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(26) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_3").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(27) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_4").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(28) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_5").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(29) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_6").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(30) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_7").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(31) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_8").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(32) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_9").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(33) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_10").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(34) = 1
                End If
                strTemp = Trim(m_recSelect1.Rows(0)("OtherPaperS_11").ToString())
                If UCase(strTemp) = "TRUE" Then
                    m_shoOtherPaperFile(35) = 1
                End If

                ' Copy counts for solicitations start at CopiesS2, matching the letter range 2 to
                ' 11.
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS2").ToString())
                m_shoCopies(26) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS3").ToString())
                m_shoCopies(27) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS4").ToString())
                m_shoCopies(28) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS5").ToString())
                m_shoCopies(29) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS6").ToString())
                m_shoCopies(30) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS7").ToString())
                m_shoCopies(31) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS8").ToString())
                m_shoCopies(32) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS9").ToString())
                m_shoCopies(33) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS10").ToString())
                m_shoCopies(34) = Val(strTemp)
                strTemp = Trim(m_recSelect1.Rows(0)("CopiesS11").ToString())
                m_shoCopies(35) = Val(strTemp)
            End If

            ' Indexes 25, 36 and 37 have no source column and are reset on every load.
            m_strPathFile(25) = ""
            ' The per-letter arrays must therefore be sized to at least index 37, even though the
            ' highest index filled from the database is 35.
            m_strPathFile(36) = ""
            m_strPathFile(37) = ""

            m_shoPerforatedFile(25) = 0
            m_shoPerforatedFile(36) = 0
            m_shoPerforatedFile(37) = 0

            m_shoOtherPaperFile(25) = 0
            m_shoOtherPaperFile(36) = 0
            m_shoOtherPaperFile(37) = 0

            m_shoCopies(25) = 0
            m_shoCopies(36) = 0
            m_shoCopies(37) = 0

            Dim strDropBox As String

            ' A path containing "dropbox" in any case keeps only its file name, placed under this
            ' database's merge folder. For example, "C:\Sync\Dropbox\Letters\J1.doc" becomes
            ' p_strMergeDocsPath & "\J1.doc". Only indexes 1 to 35 are scanned.
            For lngLoop = 1 To 35
                ' UCase on both sides makes the test ignore case, so "D:\DROPBOX\J1.doc" and
                ' "d:\dropbox\j1.doc" both match. An empty path never matches.
                If InStr(UCase(m_strPathFile(lngLoop)), UCase("dropbox")) > 0 Then
                    ' The path is worked on in a copy, and the array element is replaced only once
                    ' the file name has been isolated.
                    strDropBox = m_strPathFile(lngLoop)

                    ' Drops text up to and including the first backslash until none is left. With
                    ' no backslash the string is kept whole. A path ending in a backslash leaves
                    ' an empty name, so the result is the folder plus "\".
                    Do
                        ' For example, "C:\A\b.doc" has its first backslash at 3. Right keeps 10 −
                        ' 3 = 7 characters, giving "A\b.doc", and the next pass keeps 7 − 2 = 5,
                        ' giving "b.doc". The body runs at least once, and with no backslash InStr
                        ' is 0, so the whole string is kept.
                        strDropBox = Microsoft.VisualBasic.Right(strDropBox, Len(strDropBox) - InStr(strDropBox, "\"))
                    Loop While InStr(strDropBox, "\") <> 0

                    ' The folder comes from p_strMergeDocsPath for the current database. Paths
                    ' without "dropbox" in them are left exactly as loaded.
                    m_strPathFile(lngLoop) = p_strMergeDocsPath(p_shoDataBase) & "\" & strDropBox
                End If
            Next
            ' The same rewrite is applied to the collection merge paths, 1 to 25.
            For lngLoop = 1 To 25
                ' The same file-name extraction rewrites m_strMergePathC. Merge paths read on an
                ' earlier call that did not reach this point keep their stored form until the next
                ' completed scan.
                If InStr(UCase(m_strMergePathC(lngLoop)), UCase("dropbox")) > 0 Then
                    strDropBox = m_strMergePathC(lngLoop)

                    Do
                        strDropBox = Microsoft.VisualBasic.Right(strDropBox, Len(strDropBox) - InStr(strDropBox, "\"))
                    Loop While InStr(strDropBox, "\") <> 0

                    m_strMergePathC(lngLoop) = p_strMergeDocsPath(p_shoDataBase) & "\" & strDropBox
                End If
            Next
            ' The same rewrite is applied to the judgment merge paths, 1 to 25.
            For lngLoop = 1 To 25
                ' This covers the judgment merge slots, so after this loop all three path arrays
                ' have had the dropbox rewrite applied.
                If InStr(UCase(m_strMergePathJ(lngLoop)), UCase("dropbox")) > 0 Then
                    strDropBox = m_strMergePathJ(lngLoop)

                    Do
                        strDropBox = Microsoft.VisualBasic.Right(strDropBox, Len(strDropBox) - InStr(strDropBox, "\"))
                    Loop While InStr(strDropBox, "\") <> 0

                    m_strMergePathJ(lngLoop) = p_strMergeDocsPath(p_shoDataBase) & "\" & strDropBox
                End If
            Next

            ' The counter wraps to 0 past m_shoBarMax instead of stopping. ProgressBar1.Maximum
            ' must therefore be at least m_shoBarMax, since a Value above Maximum throws.
            m_shoStatusBar = m_shoStatusBar + 1
            ' With m_shoBarMax = 10 and the counter at 10, the increment gives 11, so it resets to
            ' 0 and the bar restarts from empty.
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ' Assigning Value directly, rather than calling PerformStep, lets the counter wrap
            ' back to 0.
            ProgressBar1.Value = m_shoStatusBar
            ' Refresh repaints the bar right away, and the following DoEvents lets other queued
            ' messages run too.
            ProgressBar1.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' This is the last cancel point before any database write. A cancel here leaves
            ' LetterTable and DebtorLetters untouched.
            If m_shoCancel = 1 Then
                lstWhoAssigned.Enabled = True
                cmdReset.Enabled = True
                cmdReset1.Enabled = True
                cmdReset2.Enabled = True
                m_shoFromLetterType = 1
                ExitPrint()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                For shoCurrentLetterType = 1 To 5
                    m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                Next
                Exit Sub
            End If

            ' From here on the method writes to the database, and a cancel further down exits
            ' without undoing rows already updated. This clears Tagged, PrintTag and LetterUpdate
            ' on every letter of this OnlineID, not only the due ones.
            strSQL = "UPDATE LetterTable SET Tagged = '', PrintTag = '', LetterUpdate = '', TodayDate = '" & Today & "'"
            ' TodayDate is stamped before any counting query runs. The PrintDate <= TodayDate
            ' tests further down compare against this value, so these updates must stay ahead of
            ' the counts.
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' Writes take their statement from m_strSQL alone. m_strWhichRead is not set for them
            ' and keeps the value from the last read.
            WriteData()

            ' Today is turned into text using the current culture's short date format. The merge
            ' counts further down compare each PrintDateMerge column against this stored value.
            strSQL = "UPDATE DebtorLetters SET TodayDate = '" & Today & "'"
            strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' DebtorLetters.TodayDate is the value that the 25 merge-slot queries at the end
            ' compare each PrintDateMerge column against.
            WriteData()

            'Judgments
            For lngLoop = 1 To 12
                ' A completed load advances the bar 38 times: once before the writes, 12 times for
                ' judgments, 12 for collections, 10 for solicitations and 3 for the counts. The
                ' bar's range has to allow for the wrap, or for that many steps.
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' A cancel inside these loops leaves the PaperType values already written for
                ' earlier letters. Rerunning the method rewrites them all.
                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                ' Paper type per letter: neither flag gives '1', perforated gives '2', and other
                ' paper gives '3'. The value is stored as text.
                strSQL = "UPDATE LetterTable SET"
                If m_shoPerforatedFile(lngLoop) = 0 And m_shoOtherPaperFile(lngLoop) = 0 Then
                    strSQL = strSQL & " PaperType = '1'"
                End If
                If m_shoPerforatedFile(lngLoop) = 1 Then
                    strSQL = strSQL & " PaperType = '2'"
                End If
                If m_shoOtherPaperFile(lngLoop) = 1 Then
                    strSQL = strSQL & " PaperType = '3'"
                End If
                ' LetterNumber is matched as text. Str(5) gives " 5" with a leading sign space, so
                ' the Trim is needed to match '5'.
                strSQL = strSQL & " WHERE Type = 'J' AND LetterNumber = '"
                ' Str(12) gives " 12", and Trim turns it into "12", so the WHERE clause reads
                ' LetterNumber = '12'.
                strSQL = strSQL & Trim(Str(lngLoop)) & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                ' One UPDATE runs per letter number. A letter number with no matching LetterTable
                ' row updates nothing and raises no error here.
                WriteData()
            Next

            'Collections
            For lngLoop = 1 To 12
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                strSQL = "UPDATE LetterTable SET"
                ' Collection letter n reads its flags from index n + 12, matching the load above.
                ' The 'C' rows still use n as LetterNumber.
                If m_shoPerforatedFile(lngLoop + 12) = 0 And m_shoOtherPaperFile(lngLoop + 12) = 0 Then
                    strSQL = strSQL & " PaperType = '1'"
                End If
                If m_shoPerforatedFile(lngLoop + 12) = 1 Then
                    strSQL = strSQL & " PaperType = '2'"
                End If
                If m_shoOtherPaperFile(lngLoop + 12) = 1 Then
                    strSQL = strSQL & " PaperType = '3'"
                End If
                strSQL = strSQL & " WHERE Type = 'C' AND LetterNumber = '"
                ' The 'C' rows are matched on the plain number 1 to 12, while the flags were read
                ' from index lngLoop + 12.
                strSQL = strSQL & Trim(Str(lngLoop)) & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
            Next

            'Solicitations
            For lngLoop = 2 To 11
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                strSQL = "UPDATE LetterTable SET"
                ' Solicitation letter n reads index n + 24, so letter 2 uses index 26.
                If m_shoPerforatedFile(lngLoop + 24) = 0 And m_shoOtherPaperFile(lngLoop + 24) = 0 Then
                    strSQL = strSQL & " PaperType = '1'"
                End If
                If m_shoPerforatedFile(lngLoop + 24) = 1 Then
                    strSQL = strSQL & " PaperType = '2'"
                End If
                If m_shoOtherPaperFile(lngLoop + 24) = 1 Then
                    strSQL = strSQL & " PaperType = '3'"
                End If
                strSQL = strSQL & " WHERE Type = 'S' AND LetterNumber = '"
                ' Solicitation rows are matched on LetterNumber '2' to '11'. 'S' rows numbered 1
                ' or 12 are never given a PaperType here.
                strSQL = strSQL & Trim(Str(lngLoop)) & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
            Next
            ' One query runs per PaperType, 1 to 3. It counts letters with PrintDate at or before
            ' TodayDate that are not marked for deletion; a null NeedDelete counts as not marked.
            For lngLoop = 1 To 3
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If m_shoCancel = 1 Then
                    lstWhoAssigned.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset1.Enabled = True
                    cmdReset2.Enabled = True
                    m_shoFromLetterType = 1
                    ExitPrint()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    For shoCurrentLetterType = 1 To 5
                        m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
                    Next
                    Exit Sub
                End If
                ' Only the row count is used; AccountNumber is fetched just to return a column.
                strSQL = "SELECT AccountNumber FROM LetterTable"
                ' This compares against LetterTable's own TodayDate column, which this method
                ' sets to today together with DebtorLetters.TodayDate above.
                strSQL = strSQL & " WHERE PrintDate <= TodayDate"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                ' Str(1) gives " 1", and Trim turns it into "1", which matches the '1', '2' and
                ' '3' text that the loops above wrote into PaperType.
                strSQL = strSQL & " AND PaperType = '" & Trim(Str(lngLoop)) & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ' The count comes from m_recSelect1's row count. Every matching AccountNumber is
                ' fetched just so the rows can be counted.
                ReadData()
                ' shoTotal starts at zero as a fresh local array, and each paper type index is
                ' added to once in this loop, so the sum equals this query's row count.
                shoTotal(lngLoop) = shoTotal(lngLoop) + m_recSelect1.Rows.Count
                ' Only types 1 and 2 are shown here. Type 3 is shown after the merge letters are
                ' added to it.
                If lngLoop = 1 Then lblRegularPaper.Text = shoTotal(1)
                ' The Short is turned into text implicitly when it is assigned to Text. For
                ' example, a count of 42 shows "42".
                If lngLoop = 2 Then lblPerforatedPaper.Text = shoTotal(2)
            Next

            ' Holds the two-digit merge slot suffix, built the same way as the merge column names
            ' above.
            Dim strFront As String

            ' Mail-merge letters are counted as other paper. Each of the 25 merge slots runs once
            ' for accounts flagged Judgment and once for accounts flagged Collection. An account
            ' flagged both is counted in both passes, and an account due in several slots counts
            ' once per slot.
            For lngCollection = 1 To 25
                ' For slot 9 this gives "09", so the query reads PrintDateMerge09. For slot 25 it
                ' gives "25".
                strFront = "0" & Trim(CType(lngCollection, String))
                strFront = Microsoft.VisualBasic.Right(strFront, 2)
                ' Here lngLoop selects the pass, not a letter number: 1 filters on
                ' Judgment.Judgment and 2 on Judgment.Collection.
                For lngLoop = 1 To 2
                    strSQL = "SELECT DebtorLetters.AccountNumber"
                    ' The INNER JOIN drops any DebtorLetters row that has no Judgment row with the
                    ' same OnlineID and AccountNumber, so such accounts are never counted.
                    strSQL = strSQL & " FROM DebtorLetters INNER JOIN Judgment ON (DebtorLetters.OnlineID = Judgment.OnlineID) AND"
                    strSQL = strSQL & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                    ' strFront picks the column, so slot 4 compares PrintDateMerge04 against
                    ' DebtorLetters.TodayDate.
                    strSQL = strSQL & " WHERE DebtorLetters.PrintDateMerge" & strFront & " <= DebtorLetters.TodayDate"
                    ' The NeedDelete test matches the one in the LetterTable counts, so a null or
                    ' False value counts the account as due.
                    strSQL = strSQL & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                    If lngLoop = 1 Then
                        strSQL = strSQL & " AND Judgment.Judgment = True"
                    Else
                        strSQL = strSQL & " AND Judgment.Collection = True"
                    End If
                    ' The join matches OnlineID on both tables, so filtering on Judgment.OnlineID
                    ' also restricts DebtorLetters.
                    strSQL = strSQL & " AND Judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    ' "4" sends the results to m_recSelect4, and the row count below is read from
                    ' there rather than from m_recSelect1.
                    m_strWhichRead = "4"
                    ReadData()
                    ' For example, if three accounts flagged both Judgment and Collection are due
                    ' in slot 1, slot 1 adds 3 in each pass, so shoTotal(3) grows by 6.
                    shoTotal(3) = shoTotal(3) + m_recSelect4.Rows.Count
                Next
            Next

            ' Other paper is the PaperType 3 letters plus all the merge letters counted above.
            lblOtherPaper.Text = shoTotal(3)

            ' Panel3 is hidden only on this completed path. The lock exit never showed it, and the
            ' cancel exits leave it as ExitPrint finds it.
            Panel3.Visible = False
            ' Adding Shorts gives a Short, so the three totals together must stay at or below
            ' 32,767.
            lblNeedToPrint.Text = Trim(CType(shoTotal(1) + shoTotal(2) + shoTotal(3), String))
        End If

        ' This is also reached when the load was skipped, so m_shoUseLO is restored on that path
        ' too.
        For shoCurrentLetterType = 1 To 5
            ' This restore runs after a completed load and also when the load was skipped because
            ' m_shoGetLetterType was already 1.
            m_shoUseLO(shoCurrentLetterType) = m_shoOldLO(shoCurrentLetterType)
        Next

        ' Later calls skip the load and the recount, but still check the print lock.
        m_shoGetLetterType = 1
    End Sub

End Class
