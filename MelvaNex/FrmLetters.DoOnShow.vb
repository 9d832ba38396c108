' Loads the letter settings of the office chosen by p_shoDataBase into the form and leaves the
' form ready for editing. DoOnShow resolves the user ID and turns off the command buttons, then
' runs five ReadData calls; each takes its SQL from m_strSQL, its target table from
' m_strWhichRead, and has m_strErrorLine set just before it. Row values flow into the envelope
' arrays, text boxes, combos and checkboxes. Steps such as the regular-paper default and the
' mail-merge lock run after the reads they depend on. If the office has no label row, one is
' inserted and queued in DranoRenRI for each online user through WriteData, and the routine then
' raises m_shoFirstThrough, fills the lists, applies default paths and turns some buttons back on.
Partial Public Class FrmLetters
    Inherits Form
#Region "Declarations"
    ''' <summary>
    ''' Holds the user ID taken from p_strUserID for the last slot, from 1 to 5, whose online ID
    ''' equals that of the current database. It is set only in the first loop of DoOnShow.
    ''' </summary>
    Private m_strUserId As String
    ''' <summary>
    ''' A Short flag. Within DoOnShow it is only ever cleared, as the last step before the
    ''' connections are closed.
    ''' </summary>
    Private m_shoAccessChanged As Short
    ''' <summary>
    ''' Loads every letter setting for the office database chosen by p_shoDataBase into this form.
    ''' It reads NeedEnvelopes, PreferencesCollections, PreferencesJudgments,
    ''' PreferencesSolicitations and DefinedLabels in that order, using only the first row of each.
    ''' If DefinedLabels has no row for the office, one is created and queued for sync. The command
    ''' buttons stay disabled until the whole load has finished.
    ''' </summary>
    Private Sub DoOnShow()

        ' Long index shared by the slot loop, every envelope loop and both mail-merge path loops.
        ' Each For statement assigns it again, so no loop depends on the value the previous one
        ' left. Trim(X) turns it into text such as "7" when it is added to a column name.
        Dim X As Long
        ' Receives each column value after ToString and Trim. Every block reuses it, so it only
        ' holds the right value in the lines directly after the read that sets it.
        Dim strTemp As String

        ' m_shoUseLO, p_shoUseLO, p_strOnlineID and p_strUserID must all accept indexes 1 to 5.
        For X = 1 To 5
            ' Copies the usage flags slot by slot from the global p_shoUseLO into the form's own
            ' m_shoUseLO, so the form keeps its own copy for the five slots.
            m_shoUseLO(X) = p_shoUseLO(X)
            ' Takes the user ID from the slot whose online ID matches the current database's
            ' online ID. The last matching slot wins. Slot p_shoDataBase always matches itself, so
            ' when p_shoDataBase lies in 1 to 5, m_strUserId is always set here.
            If p_strOnlineID(X) = p_strOnlineID(p_shoDataBase) Then
                ' For example, with p_shoDataBase = 2 and slots 2 and 4 holding the same online
                ' ID, slot 2 sets m_strUserId first and slot 4 then overwrites it.
                m_strUserId = p_strUserID(X)
            End If
        Next

        ' DisableBrowse runs before the buttons are turned off. Its matching EnableBrowse comes
        ' only after the cursor is reset near the end, so the browse controls stay off for the
        ' whole load.
        DisableBrowse()
        ' Every command button is disabled before any database read. This keeps them unusable
        ' while the controls are only partly filled; they are re-enabled at the end.
        cmdLetterSave.Enabled = False
        ' New is turned back on at the end, once every control holds its final value.
        cmdNew.Enabled = False
        ' Add also stays off after the load. Only lstMrpt_Click turns it on, when a row of lstMrpt
        ' is actually selected, and cmdAdd_Click turns it off again after a successful add.
        cmdAdd.Enabled = False
        ' Delete stays off for the whole routine, and the end of the load sets it False again.
        cmdDelete.Enabled = False
        ' Name/Path is likewise left off when the load finishes.
        cmdNamePath.Enabled = False
        ' Save and Cancel are turned off here and turned on again at the very end. A save cannot
        ' be started while only some tables have been copied into the controls.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        ' The office name is appended to whatever the caption already holds. The routine assumes
        ' the caption still has its designer text when it runs.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        ' Shows the wait cursor for the length of the database reads. It is put back to the
        ' default before the default paths are applied.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' With the flag at 0, cboJ12_SelectedIndexChanged returns at once. If the cboJ12.Text
        ' assignment below changes the selection, the handler therefore opens no file dialog, does
        ' not change txtPathJ12 and does not touch the judgment paper controls.
        m_shoFirstThrough = 0

        ' These three calls run while m_shoFirstThrough is 0 and before any table below is read.
        Call PopCollectionLetter_2_11()
        ' Like the call before it, this runs before any preferences table is read. A control that
        ' it sets and that a later read also assigns ends up holding the stored value.
        Call PopJudgmentLetter_2_11()
        ' This is the last call made before the first table read. Like the other two, it runs
        ' while m_shoFirstThrough is still 0.
        Call PopSolicitationLetter_2_11()

        ' Selects every column, because the loops below look columns up by names built at run
        ' time. Every NeedEnvelope column they name must be in this result, or DataRow.Item
        ' throws.
        m_strSQL = "SELECT NeedEnvelopes.* FROM NeedEnvelopes"
        ' The office's OnlineID is placed inside single quotes in the SQL text. Each of the four
        ' other table reads below filters the same way.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' Records the source line number of this statement, not of the ReadData call that follows.
        ' StackFrame(True) only gives a line number when debug symbols are present; without them
        ' it is 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Selector "_Other" sends the result to m_recSelect_Other. That keeps the envelope row
        ' separate from m_recSelect1, which the later reads reuse.
        m_strWhichRead = "_Other"
        ' ReadData takes no arguments. It works from m_strSQL and m_strWhichRead, so both must be
        ' assigned just before each call, as is done before all five reads here.
        Call ReadData()
        ' Only the first row is used; any further rows with the same OnlineID are ignored. When no
        ' row exists, the envelope arrays are not reset and keep whatever values they held before.
        If m_recSelect_Other.Rows.Count > 0 Then
            ' Each envelope flag is reset to False before it is read, so after this block the
            ' arrays hold only what the row says. The arrays must allow index 12 for the 1xxx sets
            ' and index 25 for the 2xxx sets. Index 0 is never written.
            For X = 1 To 12
                ' Because each flag is reset before the test, a row that stores False or null
                ' clears a flag that was True from an earlier load of the form.
                m_blnNeedEnvelope1CJC(X) = False
                ' The column suffix is the plain number with no padding. For example, X = 7 reads
                ' NeedEnvelope1CJC7 and X = 12 reads NeedEnvelope1CJC12. This differs from the
                ' MailMergePath columns, which are zero-padded.
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1CJC" & Trim(X)).ToString)
                ' A boolean column renders as "True" through ToString. Trim and UCase make the
                ' test ignore spacing and case. A DBNull renders as "", so a null or any other
                ' text counts as False.
                If UCase(strTemp) = "TRUE" Then
                    ' For example, a stored True becomes "True" and then "TRUE" and sets the flag.
                    ' A column that renders as "1" or "Yes" would leave the flag False.
                    m_blnNeedEnvelope1CJC(X) = True
                End If
            Next
            ' The second collections set runs to 25. NeedEnvelope2CJC1 to NeedEnvelope2CJC25 must
            ' all exist in NeedEnvelopes, and one missing name makes Item throw and stop the load.
            For X = 1 To 25
                m_blnNeedEnvelope2CJC(X) = False
                ' For X = 25 this looks up "NeedEnvelope2CJC25". Trim(X) gives the bare digits, so
                ' no space comes between the prefix and the number.
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2CJC" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope2CJC(X) = True
                End If
            Next
            ' Same reset-then-test pattern for the 1CJD set, indexes 1 to 12, read from the same
            ' first row.
            For X = 1 To 12
                m_blnNeedEnvelope1CJD(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1CJD" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope1CJD(X) = True
                End If
            Next
            ' The 2CJD set follows the 2CJC pattern over 1 to 25, so it needs the same 25 columns
            ' under its own prefix.
            For X = 1 To 25
                m_blnNeedEnvelope2CJD(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2CJD" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope2CJD(X) = True
                End If
            Next
            ' Judgment envelope sets follow: 1JJC covers 1 to 12, and the 2JJC loop after it
            ' covers 1 to 25.
            For X = 1 To 12
                m_blnNeedEnvelope1JJC(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1JJC" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope1JJC(X) = True
                End If
            Next
            ' The 2JJC loop fills indexes 1 to 25 of m_blnNeedEnvelope2JJC, the same size as the
            ' collections 2xxx sets.
            For X = 1 To 25
                m_blnNeedEnvelope2JJC(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2JJC" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope2JJC(X) = True
                End If
            Next
            ' The 1JJD set covers 1 to 12, matching the other 1xxx sets.
            For X = 1 To 12
                m_blnNeedEnvelope1JJD(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1JJD" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope1JJD(X) = True
                End If
            Next
            ' The 2JJD set is the last 1-to-25 set read from this row.
            For X = 1 To 25
                m_blnNeedEnvelope2JJD(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope2JJD" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    m_blnNeedEnvelope2JJD(X) = True
                End If
            Next

            ' The solicitation envelope set runs from 2 to 11. Indexes 0 and 1 of
            ' m_blnNeedEnvelope1SJC are never written here.
            For X = 2 To 11
                m_blnNeedEnvelope1SJC(X) = False
                strTemp = Trim(m_recSelect_Other.Rows(0).Item("NeedEnvelope1SJC" & Trim(X)).ToString)
                If UCase(strTemp) = "TRUE" Then
                    ' The solicitation set is read only for the 1SJC prefix. No 2SJC loop appears,
                    ' so only one solicitation envelope array is loaded here.
                    m_blnNeedEnvelope1SJC(X) = True
                End If
            Next
        End If

        ' Selector "1" sends the result to m_recSelect1, the table the rows below are read from.
        m_strSQL = "SELECT PreferencesCollections.* FROM PreferencesCollections"
        ' The filter uses the same p_strOnlineID(p_shoDataBase) as the envelope read. The envelope
        ' and the four reads that follow all target one office.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' m_strErrorLine is overwritten before every ReadData and WriteData in this routine, so it
        ' only ever describes the latest one.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The selector "1" is used by this read and by the three that follow it, and each read
        ' replaces what the one before left in m_recSelect1.
        m_strWhichRead = "1"
        Call ReadData()
        ' With no collections row this whole block is skipped and every C control keeps its
        ' designer value. The defaults near the end then fill letter 1, letter 12 and the payroll
        ' slot.
        If m_recSelect1.Rows.Count > 0 Then
            ' Activation columns exist for letters 2 to 11 only. Letter 1 and letter 12 have no
            ' activation box loaded here.
            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_C").ToString)
            ' A stored True only ever ticks the box. A False or empty column leaves the checkbox
            ' as it already was, and the same holds for every checkbox read this way below.
            If UCase(strTemp) = "TRUE" Then
                chkActivateC2.Checked = True
            End If

            ' Each read names its column as a literal string. Renaming a column in the table means
            ' changing the matching string here, or Item throws at load time.
            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC3.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC4.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC5.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC6.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC7.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC8.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC9.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC10.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_C").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateC11.Checked = True
            End If

            ' Trim removes any spaces stored around the name, so the text box gets the name
            ' without padding. Names cover letters 2 to 11, like activation.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2_C").ToString)
            ' Any non-empty string compares greater than "", so this test only skips blanks. A
            ' blank or null column leaves the text box at its designer value. That matters for the
            ' Path boxes, because the default report paths near the end are only applied when a
            ' path is still empty.
            If strTemp > "" Then
                txtNameC2.Text = strTemp
            End If

            ' A blank Letter3_C leaves txtNameC3 as it was, so an empty stored name cannot blank a
            ' name the designer supplied.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3_C").ToString)
            If strTemp > "" Then
                txtNameC3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4_C").ToString)
            If strTemp > "" Then
                txtNameC4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5_C").ToString)
            If strTemp > "" Then
                txtNameC5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6_C").ToString)
            If strTemp > "" Then
                txtNameC6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7_C").ToString)
            If strTemp > "" Then
                txtNameC7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8_C").ToString)
            If strTemp > "" Then
                txtNameC8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9_C").ToString)
            If strTemp > "" Then
                txtNameC9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10_C").ToString)
            If strTemp > "" Then
                txtNameC10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11_C").ToString)
            If strTemp > "" Then
                txtNameC11.Text = strTemp
            End If

            ' Days run from letter 2 to 12, while names and activation stop at letter 11. The text
            ' is copied as stored and is not checked as a number.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2C_Days").ToString)
            ' For example, a stored " 30 " becomes "30" after Trim and is shown. A null column
            ' gives "", and txtDaysC2 keeps its designer text.
            If strTemp > "" Then
                txtDaysC2.Text = strTemp
            End If

            ' Each Days column maps to the text box with the same number, so Letter3C_Days fills
            ' txtDaysC3.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3C_Days").ToString)
            If strTemp > "" Then
                txtDaysC3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4C_Days").ToString)
            If strTemp > "" Then
                txtDaysC4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5C_Days").ToString)
            If strTemp > "" Then
                txtDaysC5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6C_Days").ToString)
            If strTemp > "" Then
                txtDaysC6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7C_Days").ToString)
            If strTemp > "" Then
                txtDaysC7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8C_Days").ToString)
            If strTemp > "" Then
                txtDaysC8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9C_Days").ToString)
            If strTemp > "" Then
                txtDaysC9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10C_Days").ToString)
            If strTemp > "" Then
                txtDaysC10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11C_Days").ToString)
            If strTemp > "" Then
                txtDaysC11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter12C_Days").ToString)
            If strTemp > "" Then
                ' Letter12C_Days has a matching txtDaysC12, although no name or activation box is
                ' read for letter 12.
                txtDaysC12.Text = strTemp
            End If

            ' Sets the combo's displayed text directly. A stored template name is shown even if it
            ' is not in the combo's item list.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC1").ToString)
            ' Combo boxes cover letters 1 to 12, one more at each end than the names and
            ' activation boxes.
            If strTemp > "" Then
                cboC1.Text = strTemp
            End If

            ' Like cboC1, this sets only the shown text. Whether that text matches an item in the
            ' list is not checked.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC2").ToString)
            If strTemp > "" Then
                cboC2.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC3").ToString)
            If strTemp > "" Then
                cboC3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC4").ToString)
            If strTemp > "" Then
                cboC4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC5").ToString)
            If strTemp > "" Then
                cboC5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC6").ToString)
            If strTemp > "" Then
                cboC6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC7").ToString)
            If strTemp > "" Then
                cboC7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC8").ToString)
            If strTemp > "" Then
                cboC8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC9").ToString)
            If strTemp > "" Then
                cboC9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC10").ToString)
            If strTemp > "" Then
                cboC10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC11").ToString)
            If strTemp > "" Then
                cboC11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboC12").ToString)
            If strTemp > "" Then
                ' A stored cboC12 value is kept only if Path12_C is also stored. Otherwise the
                ' statement default near the end replaces both.
                cboC12.Text = strTemp
            End If

            ' Path columns carry an underscore (Path1_C), while the Copies columns do not
            ' (CopiesC1). The two spellings must match the table exactly.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Path1_C").ToString)
            ' A stored Path1_C stops the demand default near the end from being applied, so cboC1
            ' keeps the template read above.
            If strTemp > "" Then
                txtPathC1.Text = strTemp
            End If

            ' Paths 2 to 11 have no default later. A blank column leaves the box at its designer
            ' value for good.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Path2_C").ToString)
            If strTemp > "" Then
                txtPathC2.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path3_C").ToString)
            If strTemp > "" Then
                txtPathC3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path4_C").ToString)
            If strTemp > "" Then
                txtPathC4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path5_C").ToString)
            If strTemp > "" Then
                txtPathC5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path6_C").ToString)
            If strTemp > "" Then
                txtPathC6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path7_C").ToString)
            If strTemp > "" Then
                txtPathC7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path8_C").ToString)
            If strTemp > "" Then
                txtPathC8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path9_C").ToString)
            If strTemp > "" Then
                txtPathC9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path10_C").ToString)
            If strTemp > "" Then
                txtPathC10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path11_C").ToString)
            If strTemp > "" Then
                txtPathC11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path12_C").ToString)
            If strTemp > "" Then
                ' Path12_C, like Path1_C, decides whether the statement default is applied to
                ' letter 12 later.
                txtPathC12.Text = strTemp
            End If

            ' Both the collections and judgments blocks read a column named PayrollPath, each from
            ' its own table, into txtPathC13 and txtPathJ13 respectively.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PayrollPath").ToString)
            If strTemp > "" Then
                ' A stored PayrollPath keeps the payroll default off both txtPathC13 and cboC13.
                txtPathC13.Text = strTemp
            End If
            ' Declared inside the If block, so it exists only when a collections row was found.
            Dim strMailMergeName As String
            ' Each pass builds one column name, reads it, and sends the value through the Select
            ' Case to the text box with the same number.
            For X = 1 To 25
                ' Builds a two-digit suffix to match the zero-padded column names. For example, X
                ' = 7 gives "07" and X = 12 gives "012", which is cut to "12", so the columns read
                ' are MailMergePath07 and MailMergePath12. Padding to two digits only works for
                ' values up to 99.
                strMailMergeName = "0" & Trim(X)
                ' Only two-digit values make the string longer than 2, and that is exactly when
                ' the leading zero has to go. For X = 10, "010" has length 3.
                If Len(strMailMergeName) > 2 Then
                    ' For X = 25 this turns "025" into "25".
                    strMailMergeName = Microsoft.VisualBasic.Right(strMailMergeName, 2)
                End If
                ' This gives names from MailMergePath01 to MailMergePath25, zero-padded to two
                ' digits.
                strMailMergeName = "MailMergePath" & strMailMergeName
                ' The column name is built at run time, so every name from MailMergePath01 to
                ' MailMergePath25 must exist in the table. DataRow.Item throws when it is given a
                ' column name it does not have.
                strTemp = Trim(m_recSelect1.Rows(0).Item(strMailMergeName).ToString)
                ' Each Case number must match the two-digit suffix of its text box. If the two
                ' fall out of step, a stored path is shown against the wrong mail-merge slot.
                Select Case X
                    ' The Cases differ only in their target box. Adding a slot means adding a
                    ' Case, a text box and a column together, and raising the loop bound.
                    Case 1
                        If strTemp > "" Then
                            txtCMailMergePath01.Text = strTemp
                        End If
                    Case 2
                        If strTemp > "" Then
                            txtCMailMergePath02.Text = strTemp
                        End If
                    Case 3
                        If strTemp > "" Then
                            txtCMailMergePath03.Text = strTemp
                        End If
                    Case 4
                        If strTemp > "" Then
                            txtCMailMergePath04.Text = strTemp
                        End If
                    Case 5
                        If strTemp > "" Then
                            txtCMailMergePath05.Text = strTemp
                        End If
                    Case 6
                        If strTemp > "" Then
                            txtCMailMergePath06.Text = strTemp
                        End If
                    Case 7
                        If strTemp > "" Then
                            txtCMailMergePath07.Text = strTemp
                        End If
                    Case 8
                        If strTemp > "" Then
                            txtCMailMergePath08.Text = strTemp
                        End If
                    Case 9
                        If strTemp > "" Then
                            txtCMailMergePath09.Text = strTemp
                        End If
                    Case 10
                        If strTemp > "" Then
                            txtCMailMergePath10.Text = strTemp
                        End If
                    Case 11
                        If strTemp > "" Then
                            txtCMailMergePath11.Text = strTemp
                        End If
                    Case 12
                        If strTemp > "" Then
                            txtCMailMergePath12.Text = strTemp
                        End If
                    Case 13
                        If strTemp > "" Then
                            txtCMailMergePath13.Text = strTemp
                        End If
                    Case 14
                        If strTemp > "" Then
                            txtCMailMergePath14.Text = strTemp
                        End If
                    Case 15
                        If strTemp > "" Then
                            txtCMailMergePath15.Text = strTemp
                        End If
                    Case 16
                        If strTemp > "" Then
                            txtCMailMergePath16.Text = strTemp
                        End If
                    Case 17
                        If strTemp > "" Then
                            txtCMailMergePath17.Text = strTemp
                        End If
                    Case 18
                        If strTemp > "" Then
                            txtCMailMergePath18.Text = strTemp
                        End If
                    Case 19
                        If strTemp > "" Then
                            txtCMailMergePath19.Text = strTemp
                        End If
                    Case 20
                        If strTemp > "" Then
                            txtCMailMergePath20.Text = strTemp
                        End If
                    Case 21
                        If strTemp > "" Then
                            txtCMailMergePath21.Text = strTemp
                        End If
                    Case 22
                        If strTemp > "" Then
                            txtCMailMergePath22.Text = strTemp
                        End If
                    Case 23
                        If strTemp > "" Then
                            txtCMailMergePath23.Text = strTemp
                        End If
                    Case 24
                        If strTemp > "" Then
                            txtCMailMergePath24.Text = strTemp
                        End If
                    Case 25
                        If strTemp > "" Then
                            txtCMailMergePath25.Text = strTemp
                        End If
                End Select

            Next

            ' The perforated and other-paper flags must both be loaded before the regular-paper
            ' default below is decided.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_1").ToString)
            ' Perforated flags cover letters 1 to 12, the same range as the combo boxes and paths.
            If UCase(strTemp) = "TRUE" Then
                chkPerfC1.Checked = True
            End If
            ' These columns put an underscore before the number (PerforatedC_2), while the Copies
            ' columns further down do not (CopiesC2).
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedC_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfC12.Checked = True
            End If

            ' Other-paper flags use the OtherPaperC_<n> names and are read into the chkOtherC
            ' boxes before the regular-paper test below reads those boxes.
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_1").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC1.Checked = True
            End If
            ' Like the perforated reads, a stored False here leaves chkOtherC2 at whatever it
            ' already showed.
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperC_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherC12.Checked = True
            End If

            ' Ticks regular paper only when neither the perforated nor the other-paper flag was
            ' stored. This must come after both flag blocks above; moved earlier, it would test
            ' the checkboxes before the stored values are in them.
            If chkPerfC1.Checked = False And chkOtherC1.Checked = False Then
                ' For example, if PerforatedC_1 is True and OtherPaperC_1 is False, chkPerfC1 was
                ' ticked above, this test fails, and rdoRegC1 is left as it was.
                rdoRegC1.Checked = True
            End If
            ' Each letter is decided on its own. Letter 2 can default to regular paper while
            ' letter 1 does not.
            If chkPerfC2.Checked = False And chkOtherC2.Checked = False Then
                rdoRegC2.Checked = True
            End If
            If chkPerfC3.Checked = False And chkOtherC3.Checked = False Then
                rdoRegC3.Checked = True
            End If
            If chkPerfC4.Checked = False And chkOtherC4.Checked = False Then
                rdoRegC4.Checked = True
            End If
            If chkPerfC5.Checked = False And chkOtherC5.Checked = False Then
                rdoRegC5.Checked = True
            End If
            If chkPerfC6.Checked = False And chkOtherC6.Checked = False Then
                rdoRegC6.Checked = True
            End If
            If chkPerfC7.Checked = False And chkOtherC7.Checked = False Then
                rdoRegC7.Checked = True
            End If
            If chkPerfC8.Checked = False And chkOtherC8.Checked = False Then
                rdoRegC8.Checked = True
            End If
            If chkPerfC9.Checked = False And chkOtherC9.Checked = False Then
                rdoRegC9.Checked = True
            End If
            If chkPerfC10.Checked = False And chkOtherC10.Checked = False Then
                rdoRegC10.Checked = True
            End If
            If chkPerfC11.Checked = False And chkOtherC11.Checked = False Then
                rdoRegC11.Checked = True
            End If
            If chkPerfC12.Checked = False And chkOtherC12.Checked = False Then
                rdoRegC12.Checked = True
            End If

            ' Forces Other paper on and locks all three paper-type controls when the letter uses
            ' the Mail Merge Document template. The comparison ignores case. This must run after
            ' the cboC boxes are filled above, or it would test their designer text. It also runs
            ' after the regular-paper default, so it adds the Other tick on top of whatever that
            ' step chose.
            If UCase(cboC1.Text) = UCase("Mail Merge Document") Then
                ' Checked is set before Enabled is cleared, so the box shows the forced tick and
                ' the user cannot take it off.
                chkOtherC1.Checked = True
                ' cboJ12_SelectedIndexChanged applies the same lock to judgment letter 12 when a
                ' file is chosen through its first entry. On any non-empty selection it first
                ' turns the three controls back on.
                chkOtherC1.Enabled = False
                chkPerfC1.Enabled = False
                rdoRegC1.Enabled = False
            End If
            ' Each letter is tested on its own, so only the letters whose combo shows the
            ' mail-merge template are locked.
            If UCase(cboC2.Text) = UCase("Mail Merge Document") Then
                chkOtherC2.Checked = True
                chkOtherC2.Enabled = False
                chkPerfC2.Enabled = False
                rdoRegC2.Enabled = False
            End If
            If UCase(cboC3.Text) = UCase("Mail Merge Document") Then
                chkOtherC3.Checked = True
                chkOtherC3.Enabled = False
                chkPerfC3.Enabled = False
                rdoRegC3.Enabled = False
            End If
            If UCase(cboC4.Text) = UCase("Mail Merge Document") Then
                chkOtherC4.Checked = True
                chkOtherC4.Enabled = False
                chkPerfC4.Enabled = False
                rdoRegC4.Enabled = False
            End If
            If UCase(cboC5.Text) = UCase("Mail Merge Document") Then
                chkOtherC5.Checked = True
                chkOtherC5.Enabled = False
                chkPerfC5.Enabled = False
                rdoRegC5.Enabled = False
            End If
            If UCase(cboC6.Text) = UCase("Mail Merge Document") Then
                chkOtherC6.Checked = True
                chkOtherC6.Enabled = False
                chkPerfC6.Enabled = False
                rdoRegC6.Enabled = False
            End If
            If UCase(cboC7.Text) = UCase("Mail Merge Document") Then
                chkOtherC7.Checked = True
                chkOtherC7.Enabled = False
                chkPerfC7.Enabled = False
                rdoRegC7.Enabled = False
            End If
            If UCase(cboC8.Text) = UCase("Mail Merge Document") Then
                chkOtherC8.Checked = True
                chkOtherC8.Enabled = False
                chkPerfC8.Enabled = False
                rdoRegC8.Enabled = False
            End If
            If UCase(cboC9.Text) = UCase("Mail Merge Document") Then
                chkOtherC9.Checked = True
                chkOtherC9.Enabled = False
                chkPerfC9.Enabled = False
                rdoRegC9.Enabled = False
            End If
            If UCase(cboC10.Text) = UCase("Mail Merge Document") Then
                chkOtherC10.Checked = True
                chkOtherC10.Enabled = False
                chkPerfC10.Enabled = False
                rdoRegC10.Enabled = False
            End If
            If UCase(cboC11.Text) = UCase("Mail Merge Document") Then
                chkOtherC11.Checked = True
                chkOtherC11.Enabled = False
                chkPerfC11.Enabled = False
                rdoRegC11.Enabled = False
            End If
            If UCase(cboC12.Text) = UCase("Mail Merge Document") Then
                chkOtherC12.Checked = True
                chkOtherC12.Enabled = False
                chkPerfC12.Enabled = False
                rdoRegC12.Enabled = False
            End If

            ' Copy counts are copied as text exactly as stored. Nothing here checks that they are
            ' numeric or positive.
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC1").ToString)
            ' For example, CopiesC1 stored as 2 renders as "2" and is shown. Stored as null it
            ' renders as "", and txtCopiesC1 keeps its designer value.
            If strTemp > "" Then
                txtCopiesC1.Text = strTemp
            End If
            ' Copy counts cover letters 1 to 12, one text box per letter.
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC2").ToString)
            If strTemp > "" Then
                txtCopiesC2.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC3").ToString)
            If strTemp > "" Then
                txtCopiesC3.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC4").ToString)
            If strTemp > "" Then
                txtCopiesC4.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC5").ToString)
            If strTemp > "" Then
                txtCopiesC5.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC6").ToString)
            If strTemp > "" Then
                txtCopiesC6.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC7").ToString)
            If strTemp > "" Then
                txtCopiesC7.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC8").ToString)
            If strTemp > "" Then
                txtCopiesC8.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC9").ToString)
            If strTemp > "" Then
                txtCopiesC9.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC10").ToString)
            If strTemp > "" Then
                txtCopiesC10.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC11").ToString)
            If strTemp > "" Then
                txtCopiesC11.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesC12").ToString)
            If strTemp > "" Then
                txtCopiesC12.Text = strTemp
            End If

            ' Columns named UnScheduledC_<n> load into the chkScheduledC<n> boxes. A stored True
            ' ticks the box.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_1").ToString)
            ' The stored value is copied as it is, not reversed, even though the column says
            ' UnScheduled and the box says Scheduled. A stored True ticks chkScheduledC1.
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC1.Checked = True
            End If
            ' As with the other flags, a False or null here leaves chkScheduledC2 untouched.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledC_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledC12.Checked = True
            End If

        End If


        ' This read replaces m_recSelect1. Everything needed from the collections row must already
        ' have been copied out above.
        m_strSQL = "SELECT PreferencesJudgments.* FROM PreferencesJudgments"
        ' Same office filter as the collections read. The row must carry every _J column named
        ' below.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ' After this call the collections row is no longer in m_recSelect1. Only the judgments
        ' columns can be read from here until the next read.
        Call ReadData()
        ' With no judgments row, the J controls keep their designer values, and the judgment
        ' defaults near the end fill letters 1, 12 and the payroll slot.
        If m_recSelect1.Rows.Count > 0 Then
            ' Judgment activation also covers letters 2 to 11, with the same tick-only rule as
            ' collections.
            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ2.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ3.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ4.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ5.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ6.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ7.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ8.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ9.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ10.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_J").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateJ11.Checked = True
            End If

            ' Judgment letters have a separate amount name per letter in the Letter<n>_JAmount
            ' columns, read before the plain letter names.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2_JAmount").ToString)
            ' Amount names and plain names go to separate text boxes, so the order in which the
            ' two groups are read has no effect.
            If strTemp > "" Then
                txtNameJAmount2.Text = strTemp
            End If

            ' Letter3_JAmount fills txtNameJAmount3. The number in the column and in the box
            ' always match.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11_JAmount").ToString)
            If strTemp > "" Then
                txtNameJAmount11.Text = strTemp
            End If

            ' Plain judgment names fill txtNameJ2 to txtNameJ11 and are kept apart from the amount
            ' names above. Both groups skip blank columns.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2_J").ToString)
            If strTemp > "" Then
                txtNameJ2.Text = strTemp
            End If

            ' A blank Letter3_J leaves txtNameJ3 at its designer value.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3_J").ToString)
            If strTemp > "" Then
                txtNameJ3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4_J").ToString)
            If strTemp > "" Then
                txtNameJ4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5_J").ToString)
            If strTemp > "" Then
                txtNameJ5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6_J").ToString)
            If strTemp > "" Then
                txtNameJ6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7_J").ToString)
            If strTemp > "" Then
                txtNameJ7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8_J").ToString)
            If strTemp > "" Then
                txtNameJ8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9_J").ToString)
            If strTemp > "" Then
                txtNameJ9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10_J").ToString)
            If strTemp > "" Then
                txtNameJ10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11_J").ToString)
            If strTemp > "" Then
                txtNameJ11.Text = strTemp
            End If

            ' Judgment day counts run to letter 12, like the collections ones, and are copied as
            ' text.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ2.Text = strTemp
            End If

            ' Each Letter<n>J_Days fills txtDaysJ<n>. Nothing checks that the text is a number.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter12J_Days").ToString)
            If strTemp > "" Then
                txtDaysJ12.Text = strTemp
            End If

            ' cboJ1 to cboJ12 are set while m_shoFirstThrough is still 0.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ1").ToString)
            If strTemp > "" Then
                cboJ1.Text = strTemp
            End If

            ' cboJ2 to cboJ11 get no default later, so a blank stored value leaves them at their
            ' designer text.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ2").ToString)
            If strTemp > "" Then
                cboJ2.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ3").ToString)
            If strTemp > "" Then
                cboJ3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ4").ToString)
            If strTemp > "" Then
                cboJ4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ5").ToString)
            If strTemp > "" Then
                cboJ5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ6").ToString)
            If strTemp > "" Then
                cboJ6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ7").ToString)
            If strTemp > "" Then
                cboJ7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ8").ToString)
            If strTemp > "" Then
                cboJ8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ9").ToString)
            If strTemp > "" Then
                cboJ9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ10").ToString)
            If strTemp > "" Then
                cboJ10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ11").ToString)
            If strTemp > "" Then
                cboJ11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboJ12").ToString)
            If strTemp > "" Then
                ' cboJ12 has a SelectedIndexChanged handler that can open a file dialog or reset
                ' the paper controls. With m_shoFirstThrough at 0 it returns before doing either,
                ' so the stored Path12_J read below is not disturbed.
                cboJ12.Text = strTemp
            End If

            ' Judgment paths cover letters 1 to 12, like collections.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Path1_J").ToString)
            If strTemp > "" Then
                txtPathJ1.Text = strTemp
            End If

            ' Judgment paths 2 to 11 have no default later, so a blank column leaves the box empty
            ' or at its designer text.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Path2_J").ToString)
            If strTemp > "" Then
                txtPathJ2.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path3_J").ToString)
            If strTemp > "" Then
                txtPathJ3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path4_J").ToString)
            If strTemp > "" Then
                txtPathJ4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path5_J").ToString)
            If strTemp > "" Then
                txtPathJ5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path6_J").ToString)
            If strTemp > "" Then
                txtPathJ6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path7_J").ToString)
            If strTemp > "" Then
                txtPathJ7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path8_J").ToString)
            If strTemp > "" Then
                txtPathJ8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path9_J").ToString)
            If strTemp > "" Then
                txtPathJ9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path10_J").ToString)
            If strTemp > "" Then
                txtPathJ10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path11_J").ToString)
            If strTemp > "" Then
                txtPathJ11.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path12_J").ToString)
            If strTemp > "" Then
                ' A stored Path12_J keeps the statement default from replacing cboJ12 near the
                ' end.
                txtPathJ12.Text = strTemp
            End If

            ' Reads PreferencesJudgments' own PayrollPath column, not the one already loaded into
            ' txtPathC13.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PayrollPath").ToString)
            If strTemp > "" Then
                ' Filling txtPathJ13 here stops the judgment payroll default from being applied to
                ' it and to cboJ13.
                txtPathJ13.Text = strTemp
            End If
            ' Declared again because the earlier strMailMergeName is scoped to the collections If
            ' block. The suffix rule is the same: 1 to 9 are padded to "01" to "09".
            Dim strMailMergeName As String
            ' Reuses X. Its value from the collections loop does not matter, because the For
            ' assigns it again.
            For X = 1 To 25
                strMailMergeName = "0" & Trim(X)
                If Len(strMailMergeName) > 2 Then
                    strMailMergeName = Microsoft.VisualBasic.Right(strMailMergeName, 2)
                End If
                strMailMergeName = "MailMergePath" & strMailMergeName
                ' The judgments table must have its own MailMergePath01 to MailMergePath25
                ' columns. The names are the same as in collections; only the table differs.
                strTemp = Trim(m_recSelect1.Rows(0).Item(strMailMergeName).ToString)
                Select Case X
                    ' Each Case maps to txtJMailMergePath01 to 25, just as the collections loop
                    ' maps to txtCMailMergePath01 to 25.
                    Case 1
                        If strTemp > "" Then
                            txtJMailMergePath01.Text = strTemp
                        End If
                    Case 2
                        If strTemp > "" Then
                            txtJMailMergePath02.Text = strTemp
                        End If
                    Case 3
                        If strTemp > "" Then
                            txtJMailMergePath03.Text = strTemp
                        End If
                    Case 4
                        If strTemp > "" Then
                            txtJMailMergePath04.Text = strTemp
                        End If
                    Case 5
                        If strTemp > "" Then
                            txtJMailMergePath05.Text = strTemp
                        End If
                    Case 6
                        If strTemp > "" Then
                            txtJMailMergePath06.Text = strTemp
                        End If
                    Case 7
                        If strTemp > "" Then
                            txtJMailMergePath07.Text = strTemp
                        End If
                    Case 8
                        If strTemp > "" Then
                            txtJMailMergePath08.Text = strTemp
                        End If
                    Case 9
                        If strTemp > "" Then
                            txtJMailMergePath09.Text = strTemp
                        End If
                    Case 10
                        If strTemp > "" Then
                            txtJMailMergePath10.Text = strTemp
                        End If
                    Case 11
                        If strTemp > "" Then
                            txtJMailMergePath11.Text = strTemp
                        End If
                    Case 12
                        If strTemp > "" Then
                            txtJMailMergePath12.Text = strTemp
                        End If
                    Case 13
                        If strTemp > "" Then
                            txtJMailMergePath13.Text = strTemp
                        End If
                    Case 14
                        If strTemp > "" Then
                            txtJMailMergePath14.Text = strTemp
                        End If
                    Case 15
                        If strTemp > "" Then
                            txtJMailMergePath15.Text = strTemp
                        End If
                    Case 16
                        If strTemp > "" Then
                            txtJMailMergePath16.Text = strTemp
                        End If
                    Case 17
                        If strTemp > "" Then
                            txtJMailMergePath17.Text = strTemp
                        End If
                    Case 18
                        If strTemp > "" Then
                            txtJMailMergePath18.Text = strTemp
                        End If
                    Case 19
                        If strTemp > "" Then
                            txtJMailMergePath19.Text = strTemp
                        End If
                    Case 20
                        If strTemp > "" Then
                            txtJMailMergePath20.Text = strTemp
                        End If
                    Case 21
                        If strTemp > "" Then
                            txtJMailMergePath21.Text = strTemp
                        End If
                    Case 22
                        If strTemp > "" Then
                            txtJMailMergePath22.Text = strTemp
                        End If
                    Case 23
                        If strTemp > "" Then
                            txtJMailMergePath23.Text = strTemp
                        End If
                    Case 24
                        If strTemp > "" Then
                            txtJMailMergePath24.Text = strTemp
                        End If
                    Case 25
                        If strTemp > "" Then
                            txtJMailMergePath25.Text = strTemp
                        End If
                End Select
            Next

            ' Judgment perforated flags cover letters 1 to 12 and only ever tick their boxes.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_1").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ1.Checked = True
            End If
            ' PerforatedJ_2 fills chkPerfJ2. The column number and the control number stay equal
            ' throughout.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedJ_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfJ12.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_1").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ1.Checked = True
            End If
            ' These flags must all be in place before the regular-paper test below reads
            ' chkOtherJ1 to chkOtherJ12.
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperJ_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherJ12.Checked = True
            End If

            ' Same rule as for collections: regular paper is ticked only when neither the
            ' perforated nor the other-paper flag was stored.
            If chkPerfJ1.Checked = False And chkOtherJ1.Checked = False Then
                ' For example, with PerforatedJ_1 and OtherPaperJ_1 both null, neither box is
                ' ticked, so rdoRegJ1 is set.
                rdoRegJ1.Checked = True
            End If
            ' As for collections, each judgment letter gets its own regular-paper test.
            If chkPerfJ2.Checked = False And chkOtherJ2.Checked = False Then
                rdoRegJ2.Checked = True
            End If
            If chkPerfJ3.Checked = False And chkOtherJ3.Checked = False Then
                rdoRegJ3.Checked = True
            End If
            If chkPerfJ4.Checked = False And chkOtherJ4.Checked = False Then
                rdoRegJ4.Checked = True
            End If
            If chkPerfJ5.Checked = False And chkOtherJ5.Checked = False Then
                rdoRegJ5.Checked = True
            End If
            If chkPerfJ6.Checked = False And chkOtherJ6.Checked = False Then
                rdoRegJ6.Checked = True
            End If
            If chkPerfJ7.Checked = False And chkOtherJ7.Checked = False Then
                rdoRegJ7.Checked = True
            End If
            If chkPerfJ8.Checked = False And chkOtherJ8.Checked = False Then
                rdoRegJ8.Checked = True
            End If
            If chkPerfJ9.Checked = False And chkOtherJ9.Checked = False Then
                rdoRegJ9.Checked = True
            End If
            If chkPerfJ10.Checked = False And chkOtherJ10.Checked = False Then
                rdoRegJ10.Checked = True
            End If
            If chkPerfJ11.Checked = False And chkOtherJ11.Checked = False Then
                rdoRegJ11.Checked = True
            End If
            If chkPerfJ12.Checked = False And chkOtherJ12.Checked = False Then
                rdoRegJ12.Checked = True
            End If

            ' Same override as for collections. It relies on cboJ1 to cboJ12 having been filled
            ' above and runs after the regular-paper default.
            If UCase(cboJ1.Text) = UCase("Mail Merge Document") Then
                chkOtherJ1.Checked = True
                chkOtherJ1.Enabled = False
                chkPerfJ1.Enabled = False
                rdoRegJ1.Enabled = False
            End If
            ' cboJ2 to cboJ11 have no default template. The lock fires for them only when their
            ' stored combo text matches the mail-merge name.
            If UCase(cboJ2.Text) = UCase("Mail Merge Document") Then
                chkOtherJ2.Checked = True
                chkOtherJ2.Enabled = False
                chkPerfJ2.Enabled = False
                rdoRegJ2.Enabled = False
            End If
            If UCase(cboJ3.Text) = UCase("Mail Merge Document") Then
                chkOtherJ3.Checked = True
                chkOtherJ3.Enabled = False
                chkPerfJ3.Enabled = False
                rdoRegJ3.Enabled = False
            End If
            If UCase(cboJ4.Text) = UCase("Mail Merge Document") Then
                chkOtherJ4.Checked = True
                chkOtherJ4.Enabled = False
                chkPerfJ4.Enabled = False
                rdoRegJ4.Enabled = False
            End If
            If UCase(cboJ5.Text) = UCase("Mail Merge Document") Then
                chkOtherJ5.Checked = True
                chkOtherJ5.Enabled = False
                chkPerfJ5.Enabled = False
                rdoRegJ5.Enabled = False
            End If
            If UCase(cboJ6.Text) = UCase("Mail Merge Document") Then
                chkOtherJ6.Checked = True
                chkOtherJ6.Enabled = False
                chkPerfJ6.Enabled = False
                rdoRegJ6.Enabled = False
            End If
            If UCase(cboJ7.Text) = UCase("Mail Merge Document") Then
                chkOtherJ7.Checked = True
                chkOtherJ7.Enabled = False
                chkPerfJ7.Enabled = False
                rdoRegJ7.Enabled = False
            End If
            If UCase(cboJ8.Text) = UCase("Mail Merge Document") Then
                chkOtherJ8.Checked = True
                chkOtherJ8.Enabled = False
                chkPerfJ8.Enabled = False
                rdoRegJ8.Enabled = False
            End If
            If UCase(cboJ9.Text) = UCase("Mail Merge Document") Then
                chkOtherJ9.Checked = True
                chkOtherJ9.Enabled = False
                chkPerfJ9.Enabled = False
                rdoRegJ9.Enabled = False
            End If
            If UCase(cboJ10.Text) = UCase("Mail Merge Document") Then
                chkOtherJ10.Checked = True
                chkOtherJ10.Enabled = False
                chkPerfJ10.Enabled = False
                rdoRegJ10.Enabled = False
            End If
            If UCase(cboJ11.Text) = UCase("Mail Merge Document") Then
                chkOtherJ11.Checked = True
                chkOtherJ11.Enabled = False
                chkPerfJ11.Enabled = False
                rdoRegJ11.Enabled = False
            End If
            If UCase(cboJ12.Text) = UCase("Mail Merge Document") Then
                ' This matches what cboJ12_SelectedIndexChanged does after a file is chosen
                ' through its first entry: Other ticked and all three paper controls turned off.
                chkOtherJ12.Checked = True
                chkOtherJ12.Enabled = False
                chkPerfJ12.Enabled = False
                rdoRegJ12.Enabled = False
            End If

            ' Judgment copy counts cover letters 1 to 12 and are kept as text exactly as stored.
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ1").ToString)
            If strTemp > "" Then
                txtCopiesJ1.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ2").ToString)
            If strTemp > "" Then
                txtCopiesJ2.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ3").ToString)
            If strTemp > "" Then
                txtCopiesJ3.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ4").ToString)
            If strTemp > "" Then
                txtCopiesJ4.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ5").ToString)
            If strTemp > "" Then
                txtCopiesJ5.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ6").ToString)
            If strTemp > "" Then
                txtCopiesJ6.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ7").ToString)
            If strTemp > "" Then
                txtCopiesJ7.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ8").ToString)
            If strTemp > "" Then
                txtCopiesJ8.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ9").ToString)
            If strTemp > "" Then
                txtCopiesJ9.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ10").ToString)
            If strTemp > "" Then
                txtCopiesJ10.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ11").ToString)
            If strTemp > "" Then
                txtCopiesJ11.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesJ12").ToString)
            If strTemp > "" Then
                txtCopiesJ12.Text = strTemp
            End If

            ' As with collections, UnScheduledJ_<n> drives chkScheduledJ<n>.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_1").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ1.Checked = True
            End If
            ' As for collections, the UnScheduledJ value is copied as it is, not reversed, and a
            ' False leaves the box unchanged.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledJ11.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledJ_12").ToString)
            If UCase(strTemp) = "TRUE" Then
                ' chkScheduledJ12 is also changed later by cboJ12_SelectedIndexChanged. That
                ' handler clears it on every non-empty selection and ticks it again when a
                ' mail-merge file is chosen.
                chkScheduledJ12.Checked = True
            End If
        End If

        ' Solicitations have no letter 1 and no letter 12. Every setting below runs from 2 to 11,
        ' and no Days, PayrollPath or mail-merge path columns are read for them.
        m_strSQL = "SELECT PreferencesSolicitations.* FROM PreferencesSolicitations"
        ' Same office filter again. This row replaces the judgments row in m_recSelect1.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()
        ' With no solicitations row, the S controls stay at their designer values. No default
        ' paths or templates are applied to solicitations later, unlike collections and judgments.
        If m_recSelect1.Rows.Count > 0 Then
            ' Solicitation activation covers letters 2 to 11, the same range as the 1SJC envelope
            ' flags read earlier.
            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS2.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS3.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS4.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS5.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS6.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS7.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS8.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS9.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS10.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_S").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkActivateS11.Checked = True
            End If

            ' Solicitation names also run from 2 to 11, each guarded against blanks.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter2_S").ToString)
            If strTemp > "" Then
                txtNameS2.Text = strTemp
            End If

            ' Letter3_S fills txtNameS3. Blank columns leave the box unchanged.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter3_S").ToString)
            If strTemp > "" Then
                txtNameS3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter4_S").ToString)
            If strTemp > "" Then
                txtNameS4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter5_S").ToString)
            If strTemp > "" Then
                txtNameS5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter6_S").ToString)
            If strTemp > "" Then
                txtNameS6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter7_S").ToString)
            If strTemp > "" Then
                txtNameS7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter8_S").ToString)
            If strTemp > "" Then
                txtNameS8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter9_S").ToString)
            If strTemp > "" Then
                txtNameS9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter10_S").ToString)
            If strTemp > "" Then
                txtNameS10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Letter11_S").ToString)
            If strTemp > "" Then
                txtNameS11.Text = strTemp
            End If

            ' Solicitation templates start at cboS2; there is no cboS1 or cboS12 in this block.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS2").ToString)
            If strTemp > "" Then
                cboS2.Text = strTemp
            End If

            ' Each cboS<n> gets only its shown text set. The item list is not consulted.
            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS3").ToString)
            If strTemp > "" Then
                cboS3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS4").ToString)
            If strTemp > "" Then
                cboS4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS5").ToString)
            If strTemp > "" Then
                cboS5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS6").ToString)
            If strTemp > "" Then
                cboS6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS7").ToString)
            If strTemp > "" Then
                cboS7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS8").ToString)
            If strTemp > "" Then
                cboS8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS9").ToString)
            If strTemp > "" Then
                cboS9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS10").ToString)
            If strTemp > "" Then
                cboS10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("cboS11").ToString)
            If strTemp > "" Then
                cboS11.Text = strTemp
            End If

            ' Solicitation paths start at Path2_S; no Path1_S or PayrollPath column is read for
            ' this letter type.
            strTemp = Trim(m_recSelect1.Rows(0).Item("Path2_S").ToString)
            ' A blank Path<n>_S leaves txtPathS<n> at its designer value for good, because no
            ' solicitation default is applied later.
            If strTemp > "" Then
                txtPathS2.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path3_S").ToString)
            If strTemp > "" Then
                txtPathS3.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path4_S").ToString)
            If strTemp > "" Then
                txtPathS4.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path5_S").ToString)
            If strTemp > "" Then
                txtPathS5.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path6_S").ToString)
            If strTemp > "" Then
                txtPathS6.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path7_S").ToString)
            If strTemp > "" Then
                txtPathS7.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path8_S").ToString)
            If strTemp > "" Then
                txtPathS8.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path9_S").ToString)
            If strTemp > "" Then
                txtPathS9.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path10_S").ToString)
            If strTemp > "" Then
                txtPathS10.Text = strTemp
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("Path11_S").ToString)
            If strTemp > "" Then
                txtPathS11.Text = strTemp
            End If

            ' Solicitation perforated flags cover letters 2 to 11.
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS2.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("PerforatedS_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkPerfS11.Checked = True
            End If

            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS2.Checked = True
            End If
            ' Other-paper flags for solicitations must be loaded before the regular-paper test
            ' below reads them.
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("OtherPaperS_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkOtherS11.Checked = True
            End If

            ' Regular-paper default for solicitation letters 2 to 11. It must follow the
            ' perforated and other-paper reads.
            If chkPerfS2.Checked = False And chkOtherS2.Checked = False Then
                ' For example, OtherPaperS_2 stored as True ticks chkOtherS2, so this test fails
                ' and rdoRegS2 is not set.
                rdoRegS2.Checked = True
            End If
            If chkPerfS3.Checked = False And chkOtherS3.Checked = False Then
                rdoRegS3.Checked = True
            End If
            If chkPerfS4.Checked = False And chkOtherS4.Checked = False Then
                rdoRegS4.Checked = True
            End If
            If chkPerfS5.Checked = False And chkOtherS5.Checked = False Then
                rdoRegS5.Checked = True
            End If
            If chkPerfS6.Checked = False And chkOtherS6.Checked = False Then
                rdoRegS6.Checked = True
            End If
            If chkPerfS7.Checked = False And chkOtherS7.Checked = False Then
                rdoRegS7.Checked = True
            End If
            If chkPerfS8.Checked = False And chkOtherS8.Checked = False Then
                rdoRegS8.Checked = True
            End If
            If chkPerfS9.Checked = False And chkOtherS9.Checked = False Then
                rdoRegS9.Checked = True
            End If
            If chkPerfS10.Checked = False And chkOtherS10.Checked = False Then
                rdoRegS10.Checked = True
            End If
            If chkPerfS11.Checked = False And chkOtherS11.Checked = False Then
                rdoRegS11.Checked = True
            End If

            ' Mail-merge override for solicitations. It relies on cboS2 to cboS11 having been
            ' filled above.
            If UCase(cboS2.Text) = UCase("Mail Merge Document") Then
                ' Same lock as for the other letter types. Since cboS2 to cboS11 get no default
                ' template, only a stored combo value can set it off.
                chkOtherS2.Checked = True
                chkOtherS2.Enabled = False
                chkPerfS2.Enabled = False
                rdoRegS2.Enabled = False
            End If
            If UCase(cboS3.Text) = UCase("Mail Merge Document") Then
                chkOtherS3.Checked = True
                chkOtherS3.Enabled = False
                chkPerfS3.Enabled = False
                rdoRegS3.Enabled = False
            End If
            If UCase(cboS4.Text) = UCase("Mail Merge Document") Then
                chkOtherS4.Checked = True
                chkOtherS4.Enabled = False
                chkPerfS4.Enabled = False
                rdoRegS4.Enabled = False
            End If
            If UCase(cboS5.Text) = UCase("Mail Merge Document") Then
                chkOtherS5.Checked = True
                chkOtherS5.Enabled = False
                chkPerfS5.Enabled = False
                rdoRegS5.Enabled = False
            End If
            If UCase(cboS6.Text) = UCase("Mail Merge Document") Then
                chkOtherS6.Checked = True
                chkOtherS6.Enabled = False
                chkPerfS6.Enabled = False
                rdoRegS6.Enabled = False
            End If
            If UCase(cboS7.Text) = UCase("Mail Merge Document") Then
                chkOtherS7.Checked = True
                chkOtherS7.Enabled = False
                chkPerfS7.Enabled = False
                rdoRegS7.Enabled = False
            End If
            If UCase(cboS8.Text) = UCase("Mail Merge Document") Then
                chkOtherS8.Checked = True
                chkOtherS8.Enabled = False
                chkPerfS8.Enabled = False
                rdoRegS8.Enabled = False
            End If
            If UCase(cboS9.Text) = UCase("Mail Merge Document") Then
                chkOtherS9.Checked = True
                chkOtherS9.Enabled = False
                chkPerfS9.Enabled = False
                rdoRegS9.Enabled = False
            End If
            If UCase(cboS10.Text) = UCase("Mail Merge Document") Then
                chkOtherS10.Checked = True
                chkOtherS10.Enabled = False
                chkPerfS10.Enabled = False
                rdoRegS10.Enabled = False
            End If
            If UCase(cboS11.Text) = UCase("Mail Merge Document") Then
                chkOtherS11.Checked = True
                chkOtherS11.Enabled = False
                chkPerfS11.Enabled = False
                rdoRegS11.Enabled = False
            End If

            ' Solicitation copy counts cover letters 2 to 11, kept as text exactly as stored.
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS2").ToString)
            If strTemp > "" Then
                txtCopiesS2.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS3").ToString)
            If strTemp > "" Then
                txtCopiesS3.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS4").ToString)
            If strTemp > "" Then
                txtCopiesS4.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS5").ToString)
            If strTemp > "" Then
                txtCopiesS5.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS6").ToString)
            If strTemp > "" Then
                txtCopiesS6.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS7").ToString)
            If strTemp > "" Then
                txtCopiesS7.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS8").ToString)
            If strTemp > "" Then
                txtCopiesS8.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS9").ToString)
            If strTemp > "" Then
                txtCopiesS9.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS10").ToString)
            If strTemp > "" Then
                txtCopiesS10.Text = strTemp
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("CopiesS11").ToString)
            If strTemp > "" Then
                txtCopiesS11.Text = strTemp
            End If

            ' As with collections, UnScheduledS_<n> drives chkScheduledS<n>, for letters 2 to 11
            ' only.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_2").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS2.Checked = True
            End If
            ' Like the other letter types, a True ticks chkScheduledS3, and a False or null leaves
            ' it untouched.
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_3").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS3.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_4").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS4.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_5").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS5.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_6").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS6.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_7").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS7.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_8").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS8.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_9").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS9.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_10").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS10.Checked = True
            End If
            strTemp = Trim(m_recSelect1.Rows(0).Item("UnScheduledS_11").ToString)
            If UCase(strTemp) = "TRUE" Then
                chkScheduledS11.Checked = True
            End If

        End If

        ' DefinedLabels holds the mail-merge label names for collections and judgments. The
        ' routine expects at most one row per OnlineID; only the first is read, and when there is
        ' none a new one is inserted below.
        m_strSQL = "SELECT DefinedLabels.* FROM DefinedLabels"
        ' Same office filter. This read replaces m_recSelect1 one last time.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()
        ' A row found here fills every label box. The Else branch creates the row instead and
        ' fills none of them.
        If m_recSelect1.Rows.Count > 0 Then
            ' Unlike the preferences blocks, these assignments are not guarded. An empty or null
            ' column clears the text box to "".
            txtCMailMerge01.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge01").ToString)
            ' Collections labels run from 01 to 25 with zero-padded column names, matching the
            ' txtCMailMerge boxes one to one.
            txtCMailMerge02.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge02").ToString)
            txtCMailMerge03.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge03").ToString)
            txtCMailMerge04.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge04").ToString)
            txtCMailMerge05.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge05").ToString)
            txtCMailMerge06.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge06").ToString)
            txtCMailMerge07.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge07").ToString)
            txtCMailMerge08.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge08").ToString)
            txtCMailMerge09.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge09").ToString)
            txtCMailMerge10.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge10").ToString)
            txtCMailMerge11.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge11").ToString)
            txtCMailMerge12.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge12").ToString)
            txtCMailMerge13.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge13").ToString)
            txtCMailMerge14.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge14").ToString)
            txtCMailMerge15.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge15").ToString)
            txtCMailMerge16.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge16").ToString)
            txtCMailMerge17.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge17").ToString)
            txtCMailMerge18.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge18").ToString)
            txtCMailMerge19.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge19").ToString)
            txtCMailMerge20.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge20").ToString)
            txtCMailMerge21.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge21").ToString)
            txtCMailMerge22.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge22").ToString)
            txtCMailMerge23.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge23").ToString)
            txtCMailMerge24.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge24").ToString)
            txtCMailMerge25.Text = Trim(m_recSelect1.Rows(0).Item("CMailMerge25").ToString)

            ' Judgment label names fill txtJMailMerge01 to 25 unconditionally, so a blank column
            ' clears the box.
            txtJMailMerge01.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge01").ToString)
            ' JMailMerge02 to 25 use the same padding. Every column named here must exist, or Item
            ' throws and the load stops.
            txtJMailMerge02.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge02").ToString)
            txtJMailMerge03.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge03").ToString)
            txtJMailMerge04.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge04").ToString)
            txtJMailMerge05.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge05").ToString)
            txtJMailMerge06.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge06").ToString)
            txtJMailMerge07.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge07").ToString)
            txtJMailMerge08.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge08").ToString)
            txtJMailMerge09.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge09").ToString)
            txtJMailMerge10.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge10").ToString)
            txtJMailMerge11.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge11").ToString)
            txtJMailMerge12.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge12").ToString)
            txtJMailMerge13.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge13").ToString)
            txtJMailMerge14.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge14").ToString)
            txtJMailMerge15.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge15").ToString)
            txtJMailMerge16.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge16").ToString)
            txtJMailMerge17.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge17").ToString)
            txtJMailMerge18.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge18").ToString)
            txtJMailMerge19.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge19").ToString)
            txtJMailMerge20.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge20").ToString)
            txtJMailMerge21.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge21").ToString)
            txtJMailMerge22.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge22").ToString)
            txtJMailMerge23.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge23").ToString)
            txtJMailMerge24.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge24").ToString)
            txtJMailMerge25.Text = Trim(m_recSelect1.Rows(0).Item("JMailMerge25").ToString)

            ' Only amounts 01 to 17 are read, although there are 25 judgment mail-merge labels.
            txtJMailMergeAmount01.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount01").ToString)
            txtJMailMergeAmount02.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount02").ToString)
            txtJMailMergeAmount03.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount03").ToString)
            txtJMailMergeAmount04.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount04").ToString)
            txtJMailMergeAmount05.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount05").ToString)
            txtJMailMergeAmount06.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount06").ToString)
            txtJMailMergeAmount07.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount07").ToString)
            txtJMailMergeAmount08.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount08").ToString)
            txtJMailMergeAmount09.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount09").ToString)
            txtJMailMergeAmount10.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount10").ToString)
            txtJMailMergeAmount11.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount11").ToString)
            txtJMailMergeAmount12.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount12").ToString)
            txtJMailMergeAmount13.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount13").ToString)
            txtJMailMergeAmount14.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount14").ToString)
            txtJMailMergeAmount15.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount15").ToString)
            txtJMailMergeAmount16.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount16").ToString)
            ' This is the last value taken from m_recSelect1. Nothing later in the routine reads a
            ' row from it.
            txtJMailMergeAmount17.Text = Trim(m_recSelect1.Rows(0).Item("JMailMergeAmount17").ToString)

        Else
            ' shoEmpty is an Int16 loop counter over the office's online users.
            Dim strMailMerge01 As String = ""
            Dim shoEmpty As Int16
            ' NewIDNumber must run first because its result is read from m_strNewIDNumber on the
            ' next line. The same ID is used as RecordID in DefinedLabels and in every DranoRenRI
            ' row below.
            NewIDNumber()
            ' Copied into a local so that the DELETE and every queue INSERT below use the same ID,
            ' even though m_strNewIDNumber is a shared field.
            strMailMerge01 = m_strNewIDNumber
            ' Only OnlineID, RecordID and RecordStamp are written. Every label column is left at
            ' whatever the table supplies for a new row. The label text boxes are not filled in
            ' this branch, so they keep their designer values.
            m_strSQL = "INSERT INTO DefinedLabels (OnlineID, RecordID, RecordStamp) VALUES ('"
            ' The office ID, the new RecordID and the stamp are all joined into the SQL as quoted
            ' text literals.
            m_strSQL = m_strSQL & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & ", '" & strMailMerge01 & "'"
            ' A Date joined with & becomes text in the current culture's date and time format. The
            ' stored stamp therefore depends on the regional settings of the machine that runs
            ' this.
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "');"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' WriteData runs m_strSQL. Its outcome is read from the shared field m_lngReturn in
            ' the test below, not from a return value.
            Call WriteData()
            ' The sync queue is only touched when WriteData leaves m_lngReturn above zero after
            ' the insert. If that insert fails, no queue entry is deleted or written.
            If m_lngReturn > 0 Then
                Dim strWhichTable As String
                ' WhichTable is written and compared as text, so this name must stay spelled
                ' exactly as the table, in the DELETE and in every INSERT.
                strWhichTable = "DefinedLabels"
                ' Removes any untagged queue entries already held for this record, table and
                ' office before new ones are written. Without this, rerunning the insert would
                ' leave duplicate entries. Entries whose Tagged holds a value are kept. Both ''
                ' and NULL are treated as untagged.
                m_strSQL = "DELETE FROM DranoRenRI"
                ' For example, with a new RecordID of A1, the delete removes every queue row whose
                ' RecordID is A1, whose OnlineID is this office, whose WhichTable is DefinedLabels
                ' and whose Tagged is blank or null.
                m_strSQL = m_strSQL & " WHERE RecordID = '" & strMailMerge01 & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                m_strSQL = m_strSQL & " AND (Tagged = ''"
                m_strSQL = m_strSQL & " OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' The result of this delete is not tested. The inserts that follow run whatever it
                ' returns.
                Call WriteData()
                ' Queues one DranoRenRI row per online user of this office, with the user taken from
                ' p_strOnlineUsers(p_shoDataBase, shoEmpty). When p_shoOnlineUsers(p_shoDataBase)
                ' is 0, the loop does not run, so the new label row is created but nothing is
                ' queued.
                For shoEmpty = 1 To p_shoOnlineUsers(p_shoDataBase)
                    ' For example, with p_shoOnlineUsers(p_shoDataBase) = 3, three rows are
                    ' inserted. Each has the same RecordID, OnlineID and WhichTable, and WhoFor is
                    ' taken from p_strOnlineUsers(p_shoDataBase, 1), (…, 2) and (…, 3) in turn.
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & strMailMerge01 & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    ' p_strOnlineUsers is indexed by office first and then by user, starting from
                    ' 1.
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoEmpty) & "'"
                    m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    Call WriteData()
                Next shoEmpty
            End If
        End If

        ' Raised to 1 only after every table has been read and the DefinedLabels row has been
        ' ensured. It therefore stays 0 for the whole load and is already 1 when PopulateNameList
        ' and PopulateMrptList run.
        m_shoFirstThrough = 1
        ' Runs after the flag is raised, so handlers guarded by m_shoFirstThrough, such as
        ' cboJ12_SelectedIndexChanged, act normally while it fills the list.
        Call PopulateNameList()
        ' Both list fills run after m_shoFirstThrough is set to 1 and before the default paths are
        ' applied.
        Call PopulateMrptList()

        ' The cursor is reset before the default paths and the tooltips are set, which take no
        ' database access.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Runs with the command buttons still off. They are turned on only at the end.
        SetCommandColors()
        ' Pairs with the DisableBrowse call at the start, so the browse controls come back before
        ' the defaults are filled in.
        EnableBrowse()

        ' Default report paths and template names fill in letter 1, letter 12 and the payroll slot
        ' for collections and judgments. They apply only when no path was loaded from the
        ' database. The combo text is overwritten together with the path, so a stored cboC1 value
        ' is replaced whenever Path1_C was blank.
        If txtPathC1.Text = "" Then
            ' For example, a collections row with a blank Path1_C, or no row at all, leaves
            ' txtPathC1 empty. It then gets the SrptDemandC1.rpt path and cboC1 shows "Demand -
            ' Style 1".
            txtPathC1.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt"
            cboC1.Text = "Demand - Style 1"
        End If

        If txtPathC12.Text = "" Then
            ' The collections statement default points to SrptStatementC1.rpt. The judgment one
            ' below uses SrptStatementJ1.rpt, which is also what cboJ12_SelectedIndexChanged sets
            ' for its third entry.
            txtPathC12.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementC1.rpt"
            cboC12.Text = "Payment Statement - Style 1"
        End If

        ' cboC13 is not read from PreferencesCollections anywhere above, so this default is the
        ' only place in this routine that sets it.
        If txtPathC13.Text = "" Then
            txtPathC13.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
            cboC13.Text = "Payroll Deduction - Style 2"
        End If

        If txtPathJ1.Text = "" Then
            ' Judgment defaults follow the same rule as collections, with their own report files.
            txtPathJ1.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ1.rpt"
            cboJ1.Text = "Demand - Style 1"
        End If

        If txtPathJ12.Text = "" Then
            txtPathJ12.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ1.rpt"
            ' Unlike the earlier assignments to cboJ12, this one runs with m_shoFirstThrough at 1.
            ' If it changes the selection, cboJ12_SelectedIndexChanged is not held back and takes
            ' its path from the selected index.
            cboJ12.Text = "Payment Statement - Style 1"
        End If

        ' cboJ13, like cboC13, is only set by this default and never from the judgments row.
        If txtPathJ13.Text = "" Then
            txtPathJ13.Text = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
            cboJ13.Text = "Payroll Deduction - Style 2"
        End If

        ' Runs after the default paths and template names are in place, so it sees the final
        ' control values.
        SetToolTip()

        ' Only New, Save and Cancel are enabled once loading is done. Letter Save, Add, Delete and
        ' Name/Path stay disabled as they were set at the start.
        cmdNew.Enabled = True
        cmdLetterSave.Enabled = False
        ' Add comes back on later only through lstMrpt_Click, once a row in lstMrpt is selected.
        cmdAdd.Enabled = False
        cmdDelete.Enabled = False
        cmdNamePath.Enabled = False
        ' Save and Cancel become usable only here, after every control holds its final value and
        ' the tooltips are set.
        cmdSave.Enabled = True
        cmdCancel.Enabled = True
        ' Cleared only after every control has been filled and the defaults applied. Any value it
        ' picked up during the loading above is discarded here.
        m_shoAccessChanged = 0
        ' Closes the connections only after the last ReadData or WriteData of this routine,
        ' including the optional label insert and sync writes.
        Call CloseConnections()

    End Sub
#End Region
End Class
