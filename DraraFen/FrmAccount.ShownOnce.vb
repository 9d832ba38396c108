' Loads the office's stored preferences for the current online ID into this form, then fills its
' drop-down lists and sets its button colours. Each of the seven queries runs the same cycle:
' build a SELECT filtered on OnlineID, set m_strSQL, m_strErrorLine and m_strWhichRead, call
' ReadData, then use m_recSelect1 before the next query replaces it. The values go into form-level
' arrays and fields (activation flags, negated day offsets, letter names, mail-merge names, fees,
' paths) and straight into labels, check boxes and combo boxes. Status rows are sorted into many
' combos by a type code. Four Populate routines and the two colour passes run last.
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the account screen is first shown. It loads the office preferences for
    ''' p_strOnlineID(p_shoDataBase) from seven tables and fills letter arrays, labels and lists. It
    ''' then calls the Populate routines and applies the default button colours. For the letter,
    ''' label, state and search groups, a missing preferences row leaves controls and arrays as they
    ''' were.
    ''' </summary>
    Private Sub DoOnShownOnce()
        ' Set before anything else, so the flag is already 1 when the DoEvents calls below hand
        ' control to other message handlers.
        m_shoOnShow = 1

        ' Shows the wait cursor for the long run of synchronous reads and control updates that
        ' follows.
        Cursor.Current = Cursors.WaitCursor

        Dim lngMonth As Long
        Dim datInputDate As Date
        Dim shoActive As Short

        Dim strLetterDays As String
        Dim lngStatement As Long
        Dim strOtherAddress As String
        Dim strSetCurrentDate As Date
        Dim strName As String
        Dim strFirm As String
        Dim datStartDate As Date
        Dim strAddress As String
        Dim strAddress2 As String
        Dim strCity As String
        Dim strCounty As String
        Dim strState As String
        Dim strFax As String
        Dim strZip As String
        Dim strPhone As String
        Dim strAlternatePhone As String
        Dim strCell As String
        Dim lngCounting As Long
        Dim strAddress2D As String
        Dim strCityD As String
        Dim strCountyD As String
        Dim strStateD As String
        Dim strZipD As String
        Dim strPhoneD As String
        Dim strEndOfNight As String
        Dim strPreviousUser As String
        Dim strFirmName(100) As String

        Dim strCName As String
        Dim strCType As String
        Dim strUser As String

        ' These start at 0, the default for Short, and are assigned only inside the
        ' PreferencesOther block. Without that row they stay 0, which is the judgment-list type
        ' code. Only the empty names below keep anything from being added to that list.
        Dim shoType0 As Short
        Dim shoType1 As Short
        Dim shoType2 As Short
        ' The names start as "" because they too are set only when a PreferencesOther row exists,
        ' while the status lists further down test them on every call.
        Dim strName0 As String = ""
        Dim strName1 As String = ""
        Dim strName2 As String = ""
        Dim sSQL As String
        Dim strLetterNumber As String
        Dim strResult As String
        Dim lngDataCount As Long
        Dim strFirmID As String


        Dim shoAttorneys As Short
        Dim strDocumentType As String
        Dim rsRows As Long


        Dim Row As DataRow
        Dim rColumn As Integer

        Dim shoMailMergeName As Short

        Dim shoFound As Short

        Dim shoX21 As Short
        Dim shoX22 As Short

        Dim lngNumber As Long

        ' Only a value of exactly 1 turns on the progress display. With any other value the label
        ' is left alone and DoEvents is not called, so this method pumps no messages at that
        ' point.
        If p_shoBrisanixSeeLine = 1 Then
            ' Shows the current source line as load progress. DoEvents lets the label repaint
            ' during this long synchronous load. It also runs any other pending messages, such as
            ' clicks, before the load finishes.
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Single quotes in the online ID are doubled so the value stays inside the SQL string
        ' literal; for example, ab'c becomes ab''c.
        sSQL = "SELECT PreferencesCollections.* FROM PreferencesCollections" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' ReadData takes its query through these fields rather than arguments, so m_strSQL and
        ' m_strWhichRead must be set before each call. Each block reads m_recSelect1 right after
        ' its own ReadData and finishes with it before the next read. Only Rows(0) is used, and
        ' any further rows are ignored.
        m_strSQL = sSQL
        ' GetFileLineNumber returns the line of this statement only when debug symbols are
        ' available; without them it returns 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Every read in this method passes "1" here and then inspects m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        ' This row-count test guards every Rows(0) access in the block, because indexing Rows(0)
        ' on an empty table throws IndexOutOfRangeException.
        If m_recSelect1.Rows.Count > 0 Then

            ' Letters 1 and 12 are active whenever a preferences row exists, and no column can
            ' turn them off. Without a row, no flag in this group is set here.
            m_shoActiveLetter_c(1) = 1

            ' A boolean column becomes "True" or "False" through ToString and a null becomes "",
            ' so only a true value sets the flag. Any other value leaves the flag as it was,
            ' because this block never clears a flag back to 0.
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_c").ToString)
            ' After trimming, the match ignores case, so stored text such as "true" also counts.
            ' Text such as "1", "Yes" or "-1" does not set the flag.
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(2) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(3) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(4) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(5) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(6) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(7) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(8) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(9) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_c").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(10) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_c").ToString)
            ' Flags 2 to 11 each come from their own ActivateLetter column, numbered in step with
            ' the name and day columns of the same slot.
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_c(11) = 1

            ' Letter 12 gets a day count and is always active, but it gets no name here, because
            ' names are loaded only for letters 2 to 11.
            m_shoActiveLetter_c(12) = 1

            ' A blank or null name falls back to "Letter n", where n is the slot; for example,
            ' slot 7 becomes "Letter 7".
            m_strCollectionLetter(2) = Trim(m_recSelect1.Rows(0).Item("letter2_c").ToString)
            ' Trim runs before the test, so a name made only of spaces also falls back to the
            ' default.
            If m_strCollectionLetter(2) = "" Then m_strCollectionLetter(2) = "Letter 2"
            m_strCollectionLetter(3) = Trim(m_recSelect1.Rows(0).Item("letter3_c").ToString)
            If m_strCollectionLetter(3) = "" Then m_strCollectionLetter(3) = "Letter 3"
            m_strCollectionLetter(4) = Trim(m_recSelect1.Rows(0).Item("letter4_c").ToString)
            If m_strCollectionLetter(4) = "" Then m_strCollectionLetter(4) = "Letter 4"
            m_strCollectionLetter(5) = Trim(m_recSelect1.Rows(0).Item("letter5_c").ToString)
            If m_strCollectionLetter(5) = "" Then m_strCollectionLetter(5) = "Letter 5"
            m_strCollectionLetter(6) = Trim(m_recSelect1.Rows(0).Item("letter6_c").ToString)
            If m_strCollectionLetter(6) = "" Then m_strCollectionLetter(6) = "Letter 6"
            m_strCollectionLetter(7) = Trim(m_recSelect1.Rows(0).Item("letter7_c").ToString)
            If m_strCollectionLetter(7) = "" Then m_strCollectionLetter(7) = "Letter 7"
            m_strCollectionLetter(8) = Trim(m_recSelect1.Rows(0).Item("letter8_c").ToString)
            If m_strCollectionLetter(8) = "" Then m_strCollectionLetter(8) = "Letter 8"
            m_strCollectionLetter(9) = Trim(m_recSelect1.Rows(0).Item("letter9_c").ToString)
            If m_strCollectionLetter(9) = "" Then m_strCollectionLetter(9) = "Letter 9"
            m_strCollectionLetter(10) = Trim(m_recSelect1.Rows(0).Item("letter10_c").ToString)
            If m_strCollectionLetter(10) = "" Then m_strCollectionLetter(10) = "Letter 10"
            m_strCollectionLetter(11) = Trim(m_recSelect1.Rows(0).Item("letter11_c").ToString)
            ' Names stop at slot 11, so slots 1 and 12 of m_strCollectionLetter keep whatever they
            ' held before this call.
            If m_strCollectionLetter(11) = "" Then m_strCollectionLetter(11) = "Letter 11"

            ' Day counts are read for slots 2 to 12, one slot further than the names.
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter2C_Days").ToString)
            ' Val reads the leading number and stops at the first character it cannot parse. So
            ' "30 days" gives 30, and an empty or null column gives 0. CShort then throws if the
            ' result lies outside the Short range.
            m_shoLetterDays_c(2) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter3C_Days").ToString)
            ' CShort rounds a fraction to the nearest even whole number, so "12.5" gives 12 and
            ' "13.5" gives 14. That rounded value is what the negation loop below works on.
            m_shoLetterDays_c(3) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter4C_Days").ToString)
            m_shoLetterDays_c(4) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter5C_Days").ToString)
            m_shoLetterDays_c(5) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter6C_Days").ToString)
            m_shoLetterDays_c(6) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter7C_Days").ToString)
            m_shoLetterDays_c(7) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter8C_Days").ToString)
            m_shoLetterDays_c(8) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter9C_Days").ToString)
            m_shoLetterDays_c(9) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter10C_Days").ToString)
            m_shoLetterDays_c(10) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter11C_Days").ToString)
            m_shoLetterDays_c(11) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter12C_Days").ToString)
            ' Slot 12 is read from Letter12C_Days. Slot 1 has no day column, so the value the loop
            ' below negates at index 1 comes from before this call.
            m_shoLetterDays_c(12) = CShort(Val(strLetterDays))

            ' Runs only after all eleven counts for slots 2 to 12 are stored, so each positive
            ' count ends negative. For example, a Letter5C_Days of "60" leaves
            ' m_shoLetterDays_c(5) at -60.
            For lngMonth = 1 To 12
                ' Stores each day count negated, because x - x - x equals -x. A stored 30 becomes
                ' 30 - 30 - 30 = -30, and 0 stays 0. The loop also covers index 1, which this
                ' block never reads, so whatever index 1 already held is negated as well. The
                ' arithmetic is overflow-checked Short arithmetic, so a stored -32768 throws here.
                ' The array must have an upper bound of at least 12.
                m_shoLetterDays_c(lngMonth) = CShort(m_shoLetterDays_c(lngMonth) - m_shoLetterDays_c(lngMonth) - m_shoLetterDays_c(lngMonth))
            Next

        End If

        ' A progress update comes before each of the remaining reads except the search read.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Same OnlineID filter and quote doubling as the collection query; only the table differs.
        sSQL = "SELECT PreferencesJudgments.* FROM PreferencesJudgments" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = sSQL
        ' Refreshed before every read, so after a read it holds that read's own line rather than
        ' an earlier one.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()


        ' Each table is tested on its own. A missing judgment row leaves the judgment flags, names
        ' and day counts unchanged even when the collection row was found.
        If m_recSelect1.Rows.Count > 0 Then

            ' As with collections, judgment letters 1 and 12 are active whenever the row exists,
            ' whatever the columns hold.
            m_shoActiveLetter_j(1) = 1

            ' Columns here end in _j. DataRow.Item throws ArgumentException for a column name the
            ' table lacks, so a misspelt name fails rather than reading as blank.
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(2) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(3) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(4) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(5) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(6) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(7) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(8) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(9) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(10) = 1

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_j").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_j(11) = 1

            m_shoActiveLetter_j(12) = 1

            ' Judgment names only fill m_strJudgmentLetter and set no caption here. The
            ' solicitation names below go straight onto chkLetter02 to chkLetter11.
            m_strJudgmentLetter(2) = Trim(m_recSelect1.Rows(0).Item("letter2_j").ToString)
            If m_strJudgmentLetter(2) = "" Then m_strJudgmentLetter(2) = "Letter 2"
            m_strJudgmentLetter(3) = Trim(m_recSelect1.Rows(0).Item("letter3_j").ToString)
            If m_strJudgmentLetter(3) = "" Then m_strJudgmentLetter(3) = "Letter 3"
            m_strJudgmentLetter(4) = Trim(m_recSelect1.Rows(0).Item("letter4_j").ToString)
            If m_strJudgmentLetter(4) = "" Then m_strJudgmentLetter(4) = "Letter 4"
            m_strJudgmentLetter(5) = Trim(m_recSelect1.Rows(0).Item("letter5_j").ToString)
            If m_strJudgmentLetter(5) = "" Then m_strJudgmentLetter(5) = "Letter 5"
            m_strJudgmentLetter(6) = Trim(m_recSelect1.Rows(0).Item("letter6_j").ToString)
            If m_strJudgmentLetter(6) = "" Then m_strJudgmentLetter(6) = "Letter 6"
            m_strJudgmentLetter(7) = Trim(m_recSelect1.Rows(0).Item("letter7_j").ToString)
            If m_strJudgmentLetter(7) = "" Then m_strJudgmentLetter(7) = "Letter 7"
            m_strJudgmentLetter(8) = Trim(m_recSelect1.Rows(0).Item("letter8_j").ToString)
            If m_strJudgmentLetter(8) = "" Then m_strJudgmentLetter(8) = "Letter 8"
            m_strJudgmentLetter(9) = Trim(m_recSelect1.Rows(0).Item("letter9_j").ToString)
            If m_strJudgmentLetter(9) = "" Then m_strJudgmentLetter(9) = "Letter 9"
            m_strJudgmentLetter(10) = Trim(m_recSelect1.Rows(0).Item("letter10_j").ToString)
            If m_strJudgmentLetter(10) = "" Then m_strJudgmentLetter(10) = "Letter 10"
            m_strJudgmentLetter(11) = Trim(m_recSelect1.Rows(0).Item("letter11_j").ToString)
            If m_strJudgmentLetter(11) = "" Then m_strJudgmentLetter(11) = "Letter 11"

            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter2J_Days").ToString)
            ' Same conversion as for collections: "14" gives 14, and blank gives 0.
            m_shoLetterDays_j(2) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter3J_Days").ToString)
            m_shoLetterDays_j(3) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter4J_Days").ToString)
            m_shoLetterDays_j(4) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter5J_Days").ToString)
            m_shoLetterDays_j(5) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter6J_Days").ToString)
            m_shoLetterDays_j(6) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter7J_Days").ToString)
            m_shoLetterDays_j(7) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter8J_Days").ToString)
            m_shoLetterDays_j(8) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter9J_Days").ToString)
            m_shoLetterDays_j(9) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter10J_Days").ToString)
            m_shoLetterDays_j(10) = CShort(Val(strLetterDays))
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter11J_Days").ToString)
            m_shoLetterDays_j(11) = CShort(Val(strLetterDays))
            ' Letter12J_Days gives slot 12. Slot 1 again has no column of its own.
            strLetterDays = Trim(m_recSelect1.Rows(0).Item("Letter12J_Days").ToString)
            m_shoLetterDays_j(12) = CShort(Val(strLetterDays))

            For lngMonth = 1 To 12
                ' Same negation as the collection block: 45 becomes 45 - 45 - 45 = -45, and index
                ' 1 is negated too.
                m_shoLetterDays_j(lngMonth) = CShort(m_shoLetterDays_j(lngMonth) - m_shoLetterDays_j(lngMonth) - m_shoLetterDays_j(lngMonth))
            Next

        End If

        ' Progress update before the third letter table.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' PreferencesSolicitations is keyed and quoted the same way as the two letter tables
        ' before it.
        sSQL = "SELECT PreferencesSolicitations.* FROM PreferencesSolicitations" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = sSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()


        ' No day counts are read for solicitations, so no negation loop follows this block, and no
        ' flag is forced to 1.
        If m_recSelect1.Rows.Count > 0 Then

            'there are no letters that are FIXED for Solicitations.

            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter2_s").ToString)
            ' Slots 1 and 12 of m_shoActiveLetter_s are never set here, only slots 2 to 11.
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(2) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter3_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(3) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter4_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(4) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter5_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(5) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter6_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(6) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter7_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(7) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter8_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(8) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter9_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(9) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter10_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(10) = 1
            strResult = Trim(m_recSelect1.Rows(0).Item("ActivateLetter11_s").ToString)
            If UCase(strResult) = "TRUE" Then m_shoActiveLetter_s(11) = 1

            ' Name, default and caption are set together for each slot, so every check box shows
            ' exactly the stored or default name of its own slot.
            m_strSolicitationLetter(2) = Trim(m_recSelect1.Rows(0).Item("letter2_S").ToString)
            ' Solicitation names are shifted one below their index. Slot 2 defaults to "Letter 1"
            ' and slot 11 to "Letter 10", while collection and judgment slots default to their own
            ' number.
            If m_strSolicitationLetter(2) = "" Then m_strSolicitationLetter(2) = "Letter 1"
            ' Each name goes straight onto its check box, so chkLetter02 to chkLetter11 show the
            ' same shifted captions, for example "Letter 1" on chkLetter02.
            chkLetter02.Text = m_strSolicitationLetter(2)
            m_strSolicitationLetter(3) = Trim(m_recSelect1.Rows(0).Item("letter3_S").ToString)
            If m_strSolicitationLetter(3) = "" Then m_strSolicitationLetter(3) = "Letter 2"
            chkLetter03.Text = m_strSolicitationLetter(3)
            m_strSolicitationLetter(4) = Trim(m_recSelect1.Rows(0).Item("letter4_S").ToString)
            If m_strSolicitationLetter(4) = "" Then m_strSolicitationLetter(4) = "Letter 3"
            chkLetter04.Text = m_strSolicitationLetter(4)
            m_strSolicitationLetter(5) = Trim(m_recSelect1.Rows(0).Item("letter5_S").ToString)
            If m_strSolicitationLetter(5) = "" Then m_strSolicitationLetter(5) = "Letter 4"
            chkLetter05.Text = m_strSolicitationLetter(5)
            m_strSolicitationLetter(6) = Trim(m_recSelect1.Rows(0).Item("letter6_S").ToString)
            If m_strSolicitationLetter(6) = "" Then m_strSolicitationLetter(6) = "Letter 5"
            chkLetter06.Text = m_strSolicitationLetter(6)
            m_strSolicitationLetter(7) = Trim(m_recSelect1.Rows(0).Item("letter7_S").ToString)
            If m_strSolicitationLetter(7) = "" Then m_strSolicitationLetter(7) = "Letter 6"
            chkLetter07.Text = m_strSolicitationLetter(7)
            m_strSolicitationLetter(8) = Trim(m_recSelect1.Rows(0).Item("letter8_S").ToString)
            If m_strSolicitationLetter(8) = "" Then m_strSolicitationLetter(8) = "Letter 7"
            chkLetter08.Text = m_strSolicitationLetter(8)
            m_strSolicitationLetter(9) = Trim(m_recSelect1.Rows(0).Item("letter9_S").ToString)
            If m_strSolicitationLetter(9) = "" Then m_strSolicitationLetter(9) = "Letter 8"
            chkLetter09.Text = m_strSolicitationLetter(9)
            m_strSolicitationLetter(10) = Trim(m_recSelect1.Rows(0).Item("letter10_S").ToString)
            If m_strSolicitationLetter(10) = "" Then m_strSolicitationLetter(10) = "Letter 9"
            chkLetter10.Text = m_strSolicitationLetter(10)
            m_strSolicitationLetter(11) = Trim(m_recSelect1.Rows(0).Item("letter11_S").ToString)
            If m_strSolicitationLetter(11) = "" Then m_strSolicitationLetter(11) = "Letter 10"
            ' chkLetter11 is the last caption set. No chkLetter01 or chkLetter12 caption is
            ' assigned in this method.
            chkLetter11.Text = m_strSolicitationLetter(11)

        End If

        ' Progress update before the label read.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' DefinedLabels supplies both the label captions and the 25 pairs of mail-merge names read
        ' at the end of this block.
        sSQL = "SELECT DefinedLabels.* FROM DefinedLabels" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = sSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        ' Without a row, all 48 caption labels keep their text and the merge arrays keep their old
        ' values.
        If m_recSelect1.Rows.Count > 0 Then
            ' Column UserDefinedDLn captions lblUserDefinedn for n from 1 to 30, one label per
            ' column.
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL1").ToString)
            ' Any non-blank text compares greater than "", so only a blank or null column is
            ' skipped, and that label keeps its designer caption. A colon is appended to every
            ' stored caption.
            If strResult > "" Then lblUserDefined1.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL2").ToString)
            If strResult > "" Then lblUserDefined2.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL3").ToString)
            If strResult > "" Then lblUserDefined3.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL4").ToString)
            If strResult > "" Then lblUserDefined4.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL5").ToString)
            If strResult > "" Then lblUserDefined5.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL6").ToString)
            If strResult > "" Then lblUserDefined6.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL7").ToString)
            If strResult > "" Then lblUserDefined7.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL8").ToString)
            If strResult > "" Then lblUserDefined8.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL9").ToString)
            If strResult > "" Then lblUserDefined9.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL10").ToString)
            If strResult > "" Then lblUserDefined10.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL11").ToString)
            If strResult > "" Then lblUserDefined11.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL12").ToString)
            ' For example, a stored "Employer" shows as "Employer:" on lblUserDefined12.
            If strResult > "" Then lblUserDefined12.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL13").ToString)
            If strResult > "" Then lblUserDefined13.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL14").ToString)
            If strResult > "" Then lblUserDefined14.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL15").ToString)
            If strResult > "" Then lblUserDefined15.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL16").ToString)
            If strResult > "" Then lblUserDefined16.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL17").ToString)
            If strResult > "" Then lblUserDefined17.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL18").ToString)
            If strResult > "" Then lblUserDefined18.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL19").ToString)
            If strResult > "" Then lblUserDefined19.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL20").ToString)
            If strResult > "" Then lblUserDefined20.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL21").ToString)
            If strResult > "" Then lblUserDefined21.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL22").ToString)
            If strResult > "" Then lblUserDefined22.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL23").ToString)
            If strResult > "" Then lblUserDefined23.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL24").ToString)
            If strResult > "" Then lblUserDefined24.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL25").ToString)
            If strResult > "" Then lblUserDefined25.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL26").ToString)
            If strResult > "" Then lblUserDefined26.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL27").ToString)
            If strResult > "" Then lblUserDefined27.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL28").ToString)
            If strResult > "" Then lblUserDefined28.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL29").ToString)
            If strResult > "" Then lblUserDefined29.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL30").ToString)
            If strResult > "" Then lblUserDefined30.Text = strResult & ":"

            ' Each D value labels two controls, one in the D1 set and one in the D2 set. For
            ' example, D10 feeds lblUserDefinedD110 and lblUserDefinedD210.
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD1").ToString)
            ' The same trimmed text with its colon goes to both labels. For example, "Bank" gives
            ' "Bank:" on lblUserDefinedD11 and on lblUserDefinedD21.
            If strResult > "" Then lblUserDefinedD11.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD21.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD2").ToString)
            If strResult > "" Then lblUserDefinedD12.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD22.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD3").ToString)
            If strResult > "" Then lblUserDefinedD13.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD23.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD4").ToString)
            If strResult > "" Then lblUserDefinedD14.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD24.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD5").ToString)
            If strResult > "" Then lblUserDefinedD15.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD25.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD6").ToString)
            If strResult > "" Then lblUserDefinedD16.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD26.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD7").ToString)
            If strResult > "" Then lblUserDefinedD17.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD27.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD8").ToString)
            If strResult > "" Then lblUserDefinedD18.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD28.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD9").ToString)
            If strResult > "" Then lblUserDefinedD19.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD29.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedD10").ToString)
            ' For 10 the label names run on to D110 and D210, with no separator between the set
            ' number and the index.
            If strResult > "" Then lblUserDefinedD110.Text = strResult & ":"
            If strResult > "" Then lblUserDefinedD210.Text = strResult & ":"

            ' The eight G captions have one label each and follow the same rule: a blank keeps the
            ' designer text.
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG1").ToString)
            If strResult > "" Then lblUserDefinedG1.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG2").ToString)
            If strResult > "" Then lblUserDefinedG2.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG3").ToString)
            If strResult > "" Then lblUserDefinedG3.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG4").ToString)
            If strResult > "" Then lblUserDefinedG4.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG5").ToString)
            If strResult > "" Then lblUserDefinedG5.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG6").ToString)
            If strResult > "" Then lblUserDefinedG6.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG7").ToString)
            If strResult > "" Then lblUserDefinedG7.Text = strResult & ":"
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedG8").ToString)
            If strResult > "" Then lblUserDefinedG8.Text = strResult & ":"

            ' lngMonth counts merge slots 1 to 25 here. m_strJMailMerge and m_strCMailMerge must
            ' have upper bounds of at least 25.
            For lngMonth = 1 To 25
                ' Builds a two-digit column suffix. 1 gives "01", while 12 gives "012" and Right
                ' keeps "12". Columns JMailMerge01 to JMailMerge25 and CMailMerge01 to
                ' CMailMerge25 must all exist, since DataRow.Item throws on an unknown column
                ' name.
                strLetterNumber = "0" & Trim(CStr(lngMonth))
                ' Written out in full because inside a Form the bare name Right refers to the
                ' form's Right property, its right edge, not the string function.
                If Len(strLetterNumber) > 2 Then strLetterNumber = Microsoft.VisualBasic.Right(strLetterNumber, 2)
                ' A null merge column is stored as "", not Nothing, because ToString on a null
                ' gives an empty string.
                m_strJMailMerge(lngMonth) = Trim(m_recSelect1.Rows(0).Item("JMailMerge" & strLetterNumber).ToString)
                ' The J and C names for the same number are read together. Slot 0 of both arrays
                ' is never written here.
                m_strCMailMerge(lngMonth) = Trim(m_recSelect1.Rows(0).Item("CMailMerge" & strLetterNumber).ToString)
            Next

        End If


        ' Progress update before the general preferences read.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        'read other preferences
        sSQL = "SELECT PreferencesOther.* FROM PreferencesOther" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = sSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()

        ' Everything up to the matching End If needs this row. The subsidiary status lists further
        ' down are built whether or not it was found.
        If m_recSelect1.Rows.Count > 0 Then

            ' The state list is rebuilt only when a preferences row exists; otherwise it keeps its
            ' current items. The blank first entry allows no state to be chosen, and up to four
            ' non-blank states follow.
            cboStateName.Items.Clear()
            cboStateName.Items.Add("")

            strResult = Trim(m_recSelect1.Rows(0).Item("State1").ToString)
            ' States are added in column order, State1 to State4, with blanks skipped. So a blank
            ' State1 and "NJ" in State2 give the list "", "NJ".
            If strResult > "" Then cboStateName.Items.Add(strResult)
            strResult = Trim(m_recSelect1.Rows(0).Item("State2").ToString)
            If strResult > "" Then cboStateName.Items.Add(strResult)
            strResult = Trim(m_recSelect1.Rows(0).Item("State3").ToString)
            If strResult > "" Then cboStateName.Items.Add(strResult)
            strResult = Trim(m_recSelect1.Rows(0).Item("State4").ToString)
            If strResult > "" Then cboStateName.Items.Add(strResult)

            ' Unlike the Val conversions elsewhere, CShort on the column text throws when the text
            ' is empty, null, not a number or outside -32768 to 32767. Both fee columns must
            ' therefore hold a number whenever a PreferencesOther row exists. A fraction is
            ' rounded to even, so "2.5" gives 2.
            m_shoJCJudgmentFee = CShort(Trim(m_recSelect1.Rows(0).Item("JCJudgmentFee").ToString))
            ' These two conversions run before the paths and names. A non-numeric fee therefore
            ' throws before m_strMonthlyStatementPath, txtCompanyUser or the custom statuses are
            ' read.
            m_shoJCCollectionFee = CShort(Trim(m_recSelect1.Rows(0).Item("JCCollectionFee").ToString))
            ' Paths are stored trimmed and may be "". Unlike the label captions, a blank column
            ' replaces the old value with an empty path rather than keeping it.
            m_strMonthlyStatementPath = Trim(m_recSelect1.Rows(0).Item("JCMonthlyStatement").ToString)
            m_strPayAsYouGoPath = Trim(m_recSelect1.Rows(0).Item("PayAsYouGo").ToString)
            m_strStatementOfAccountPath = Trim(m_recSelect1.Rows(0).Item("JCStatementOfAccount").ToString)
            m_strJCPaymentsPath = Trim(m_recSelect1.Rows(0).Item("JCPayments").ToString)
            m_strJDStatementOfAccountPath = Trim(m_recSelect1.Rows(0).Item("JDStatementOfAccount").ToString)
            m_strSettlement = Trim(m_recSelect1.Rows(0).Item("Settlement").ToString)
            ' CompanyUser replaces whatever text the box held, even when the column is blank.
            txtCompanyUser.Text = Trim(m_recSelect1.Rows(0).Item("CompanyUser").ToString)

            ' The UserDefinedTypen and UserDefinedNamen columns run from 1 to 3 while the locals
            ' run from 0 to 2. So column 2 feeds shoType1 and strName1.
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedType1").ToString)
            ' Val gives 0 for a blank or non-numeric type, so a custom name with no type lands in
            ' the judgment list below.
            shoType0 = CShort(Val(strResult))
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedType2").ToString)
            ' A type of "1.6" gives 1.6 from Val and 2 after CShort rounding, and a name with type
            ' 2 is sent nowhere.
            shoType1 = CShort(Val(strResult))
            strResult = Trim(m_recSelect1.Rows(0).Item("UserDefinedType3").ToString)
            shoType2 = CShort(Val(strResult))

            ' Names are only trimmed. A name whose text is blank is dropped later by the > ""
            ' tests, whatever its type.
            strName0 = Trim(m_recSelect1.Rows(0).Item("UserDefinedName1").ToString)
            strName1 = Trim(m_recSelect1.Rows(0).Item("UserDefinedName2").ToString)
            strName2 = Trim(m_recSelect1.Rows(0).Item("UserDefinedName3").ToString)

        End If

        ' These three lists are rebuilt on every call, whether or not a row was read. Each gets a
        ' blank entry, then the fixed statuses, then the custom names in order 1, 2, 3.
        cboSubStatusJ.Items.Clear()
        cboSubStatusJ.Items.Add("")
        ' The fixed judgment statuses follow the blank entry in this exact order, so a custom name
        ' always appears after "Satisfied-J".
        cboSubStatusJ.Items.Add("Judgment")
        cboSubStatusJ.Items.Add("Warrant-J")
        cboSubStatusJ.Items.Add("Closed-J")
        cboSubStatusJ.Items.Add("Do Not Work-J")
        cboSubStatusJ.Items.Add("Pending BK-J")
        cboSubStatusJ.Items.Add("Purged-J")
        cboSubStatusJ.Items.Add("New Account-J")
        cboSubStatusJ.Items.Add("Satisfied-J")
        ' Type 0 adds a custom name to the judgment list, type 1 to the collection list and type 3
        ' to the solicitation list. Any other type, including 2, adds it nowhere. Without a
        ' PreferencesOther row the names stay "" and nothing is added.
        If shoType0 = 0 And strName0 > "" Then cboSubStatusJ.Items.Add(strName0)
        ' For example, UserDefinedType2 = "0" with UserDefinedName2 = "Hold" adds "Hold" to this
        ' list. With UserDefinedType2 = "1" the name goes to the collection list instead.
        If shoType1 = 0 And strName1 > "" Then cboSubStatusJ.Items.Add(strName1)
        If shoType2 = 0 And strName2 > "" Then cboSubStatusJ.Items.Add(strName2)

        ' The collection list gets nine fixed entries, the blank plus eight statuses, before any
        ' custom name.
        cboSubStatusC.Items.Clear()
        cboSubStatusC.Items.Add("")
        cboSubStatusC.Items.Add("Collection")
        cboSubStatusC.Items.Add("Closed-C")
        cboSubStatusC.Items.Add("Do Not Work-C")
        cboSubStatusC.Items.Add("Pending BK-C")
        cboSubStatusC.Items.Add("Pending Judgment-C")
        cboSubStatusC.Items.Add("Purged-C")
        cboSubStatusC.Items.Add("New Account-C")
        cboSubStatusC.Items.Add("Satisfied-C")
        ' Each name is checked against a different type code for each list, so a name lands in at
        ' most one of the three lists.
        If shoType0 = 1 And strName0 > "" Then cboSubStatusC.Items.Add(strName0)
        If shoType1 = 1 And strName1 > "" Then cboSubStatusC.Items.Add(strName1)
        If shoType2 = 1 And strName2 > "" Then cboSubStatusC.Items.Add(strName2)

        ' Solicitations have four fixed entries, the blank included.
        cboSubStatusS.Items.Clear()
        cboSubStatusS.Items.Add("")
        cboSubStatusS.Items.Add("Solicitation")
        cboSubStatusS.Items.Add("Contract Out-S")
        cboSubStatusS.Items.Add("Purged-S")
        ' Type code 3 selects this list.
        If shoType0 = 3 And strName0 > "" Then cboSubStatusS.Items.Add(strName0)
        If shoType1 = 3 And strName1 > "" Then cboSubStatusS.Items.Add(strName1)
        If shoType2 = 3 And strName2 > "" Then cboSubStatusS.Items.Add(strName2)

        'read Action/Search Preferences

        sSQL = "SELECT PreferencesSearches.* FROM PreferencesSearches" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' This read has no progress update before it, unlike the other six.
        m_strSQL = sSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()

        ' search02 to search15 give fourteen names on 28 check boxes. With a row present all 28
        ' captions are rewritten; without one they all keep their previous text.
        If m_recSelect1.Rows.Count > 0 Then

            ' Unlike the labels, a blank search name clears both check box captions rather than
            ' keeping the designer text. Each name appears on two check boxes, one in each _Needed
            ' set.
            strResult = Trim(m_recSelect1.Rows(0).Item("search02").ToString)
            ' Names start at search02; no search01 column is read here.
            If strResult > "" Then
                chkSearch02_Needed1.Text = strResult
                chkSearch02_Needed2.Text = strResult
            Else
                chkSearch02_Needed1.Text = ""
                chkSearch02_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search03").ToString)
            If strResult > "" Then
                chkSearch03_Needed1.Text = strResult
                chkSearch03_Needed2.Text = strResult
            Else
                chkSearch03_Needed1.Text = ""
                chkSearch03_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search04").ToString)
            If strResult > "" Then
                chkSearch04_Needed1.Text = strResult
                chkSearch04_Needed2.Text = strResult
            Else
                chkSearch04_Needed1.Text = ""
                chkSearch04_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search05").ToString)
            If strResult > "" Then
                chkSearch05_Needed1.Text = strResult
                chkSearch05_Needed2.Text = strResult
            Else
                chkSearch05_Needed1.Text = ""
                chkSearch05_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search06").ToString)
            If strResult > "" Then
                chkSearch06_Needed1.Text = strResult
                chkSearch06_Needed2.Text = strResult
            Else
                chkSearch06_Needed1.Text = ""
                chkSearch06_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search07").ToString)
            If strResult > "" Then
                chkSearch07_Needed1.Text = strResult
                chkSearch07_Needed2.Text = strResult
            Else
                chkSearch07_Needed1.Text = ""
                chkSearch07_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search08").ToString)
            If strResult > "" Then
                chkSearch08_Needed1.Text = strResult
                chkSearch08_Needed2.Text = strResult
            Else
                chkSearch08_Needed1.Text = ""
                chkSearch08_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search09").ToString)
            If strResult > "" Then
                chkSearch09_Needed1.Text = strResult
                chkSearch09_Needed2.Text = strResult
            Else
                chkSearch09_Needed1.Text = ""
                chkSearch09_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search10").ToString)
            If strResult > "" Then
                chkSearch10_Needed1.Text = strResult
                chkSearch10_Needed2.Text = strResult
            Else
                chkSearch10_Needed1.Text = ""
                chkSearch10_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search11").ToString)
            If strResult > "" Then
                chkSearch11_Needed1.Text = strResult
                chkSearch11_Needed2.Text = strResult
            Else
                chkSearch11_Needed1.Text = ""
                chkSearch11_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search12").ToString)
            If strResult > "" Then
                chkSearch12_Needed1.Text = strResult
                chkSearch12_Needed2.Text = strResult
            Else
                chkSearch12_Needed1.Text = ""
                chkSearch12_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search13").ToString)
            If strResult > "" Then
                chkSearch13_Needed1.Text = strResult
                chkSearch13_Needed2.Text = strResult
            Else
                chkSearch13_Needed1.Text = ""
                chkSearch13_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search14").ToString)
            If strResult > "" Then
                chkSearch14_Needed1.Text = strResult
                chkSearch14_Needed2.Text = strResult
            Else
                chkSearch14_Needed1.Text = ""
                chkSearch14_Needed2.Text = ""
            End If
            strResult = Trim(m_recSelect1.Rows(0).Item("search15").ToString)
            If strResult > "" Then
                chkSearch15_Needed1.Text = strResult
                chkSearch15_Needed2.Text = strResult
            Else
                chkSearch15_Needed1.Text = ""
                chkSearch15_Needed2.Text = ""
            End If
        End If

        ' Every combo is cleared before filling so a repeat call does not duplicate entries. The
        ' memo combos get no blank first entry, unlike the status, result, type and review lists
        ' below.
        cboStandardReviews.Items.Clear()


        ' The clears and blank entries come before the Status read. If that read returns no rows,
        ' the six lists hold only their blank entry and the memo combos are left empty.
        CboAccountStatus.Items.Clear()
        CboAccountStatus1.Items.Clear()
        cboLastResult1.Items.Clear()
        cboLastResult2.Items.Clear()
        cboJudgeType.Items.Clear()
        cboCollectionType.Items.Clear()
        ' Eighteen expense and fourteen non-expense memo combos are cleared here and refilled
        ' together from type 6 rows below.
        cboExpenseMemo01.Items.Clear()
        cboExpenseMemo02.Items.Clear()
        cboExpenseMemo03.Items.Clear()
        cboExpenseMemo04.Items.Clear()
        cboExpenseMemo05.Items.Clear()
        cboExpenseMemo06.Items.Clear()
        cboExpenseMemo07.Items.Clear()
        cboExpenseMemo08.Items.Clear()
        cboExpenseMemo09.Items.Clear()
        cboExpenseMemo10.Items.Clear()
        cboExpenseMemo11.Items.Clear()
        cboExpenseMemo12.Items.Clear()
        cboExpenseMemo13.Items.Clear()
        cboExpenseMemo14.Items.Clear()
        cboExpenseMemo15.Items.Clear()
        cboExpenseMemo16.Items.Clear()
        cboExpenseMemo17.Items.Clear()
        cboExpenseMemo18.Items.Clear()

        cboNonExpenseMemo01.Items.Clear()
        cboNonExpenseMemo02.Items.Clear()
        cboNonExpenseMemo03.Items.Clear()
        cboNonExpenseMemo04.Items.Clear()
        cboNonExpenseMemo05.Items.Clear()
        cboNonExpenseMemo06.Items.Clear()
        cboNonExpenseMemo07.Items.Clear()
        cboNonExpenseMemo08.Items.Clear()
        cboNonExpenseMemo09.Items.Clear()
        cboNonExpenseMemo10.Items.Clear()
        cboNonExpenseMemo11.Items.Clear()
        cboNonExpenseMemo12.Items.Clear()
        cboNonExpenseMemo13.Items.Clear()
        cboNonExpenseMemo14.Items.Clear()

        ' Each blank becomes index 0 of its list, ahead of every Status entry.
        cboStandardReviews.Items.Add("")

        CboAccountStatus.Items.Add("")
        CboAccountStatus1.Items.Add("")
        cboJudgeType.Items.Add("")
        cboCollectionType.Items.Add("")
        cboLastResult1.Items.Add("")
        cboLastResult2.Items.Add("")

        ' Progress update before the Status read.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        'fill status comboboxes

        sSQL = "SELECT Status.* FROM Status" &
            " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Rows whose WipeRow is true are left out, and a null WipeRow counts as not wiped.
        sSQL = sSQL & " AND (WipeRow = False OR WipeRow IS NULL);"

        m_strSQL = sSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ' Unlike the preference reads, which use only row 0, this read uses every returned row.
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            ' Declared inside the If, so these locals exist only for the loop below.
            Dim lngX As Long
            Dim strStatus As String
            Dim strType As String

            ' Walks rows 0 to Count - 1. The Count check above keeps an empty result from reaching
            ' this loop.
            For lngX = 0 To m_recSelect1.Rows.Count - 1
                ' DataRowCollection is indexed by Integer, hence CInt on the Long counter.
                strStatus = Trim(m_recSelect1.Rows(CInt(lngX)).Item("StatusName").ToString)
                strType = Trim(m_recSelect1.Rows(CInt(lngX)).Item("StatusType").ToString)

                ' StatusType is compared as trimmed text, so "1" to "6" route a row to its lists
                ' and any other value is ignored. Entries appear in the order the database returns
                ' rows, as the query has no ORDER BY.
                If strType = "1" Then
                    ' Type 1 entries go into both account-status combos, so the two lists always
                    ' hold the same items. For example, a row with StatusType "1" and StatusName
                    ' "Open" follows the blank entry in both.
                    CboAccountStatus.Items.Add(strStatus)
                    CboAccountStatus1.Items.Add(strStatus)
                End If

                ' A StatusType of "02" does not match, because the test is on text, not numbers.
                ' Type 2 rows fill both last-result combos alike.
                If strType = "2" Then
                    cboLastResult1.Items.Add(strStatus)
                    cboLastResult2.Items.Add(strStatus)
                End If

                ' Type 3 fills the judge-type list only.
                If strType = "3" Then
                    cboJudgeType.Items.Add(strStatus)
                End If

                ' Type 4 fills only cboCollectionType.
                If strType = "4" Then
                    cboCollectionType.Items.Add(strStatus)
                End If

                If strType = "5" Then
                    'Add Standard Reviews to dropdown
                    cboStandardReviews.Items.Add(strStatus)
                End If

                ' The same type 6 entries go to all 18 expense and all 14 non-expense memo combos,
                ' so those lists always match.
                If strType = "6" Then
                    'Add Expense Memo to dropdown
                    cboExpenseMemo01.Items.Add(strStatus)
                    ' The expense combos are filled from 01 to 18, then the non-expense ones from
                    ' 01 to 14, each with the same text.
                    cboExpenseMemo02.Items.Add(strStatus)
                    cboExpenseMemo03.Items.Add(strStatus)
                    cboExpenseMemo04.Items.Add(strStatus)
                    cboExpenseMemo05.Items.Add(strStatus)
                    cboExpenseMemo06.Items.Add(strStatus)
                    cboExpenseMemo07.Items.Add(strStatus)
                    cboExpenseMemo08.Items.Add(strStatus)
                    cboExpenseMemo09.Items.Add(strStatus)
                    cboExpenseMemo10.Items.Add(strStatus)
                    cboExpenseMemo11.Items.Add(strStatus)
                    cboExpenseMemo12.Items.Add(strStatus)
                    cboExpenseMemo13.Items.Add(strStatus)
                    cboExpenseMemo14.Items.Add(strStatus)
                    cboExpenseMemo15.Items.Add(strStatus)
                    cboExpenseMemo16.Items.Add(strStatus)
                    cboExpenseMemo17.Items.Add(strStatus)
                    cboExpenseMemo18.Items.Add(strStatus)
                    cboNonExpenseMemo01.Items.Add(strStatus)
                    cboNonExpenseMemo02.Items.Add(strStatus)
                    cboNonExpenseMemo03.Items.Add(strStatus)
                    cboNonExpenseMemo04.Items.Add(strStatus)
                    cboNonExpenseMemo05.Items.Add(strStatus)
                    cboNonExpenseMemo06.Items.Add(strStatus)
                    cboNonExpenseMemo07.Items.Add(strStatus)
                    cboNonExpenseMemo08.Items.Add(strStatus)
                    cboNonExpenseMemo09.Items.Add(strStatus)
                    cboNonExpenseMemo10.Items.Add(strStatus)
                    cboNonExpenseMemo11.Items.Add(strStatus)
                    cboNonExpenseMemo12.Items.Add(strStatus)
                    cboNonExpenseMemo13.Items.Add(strStatus)
                    cboNonExpenseMemo14.Items.Add(strStatus)
                End If
            Next
        End If

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' The four Populate routines run after the last read in this method. Nothing below depends
        ' on m_recSelect1 any longer.
        PopulateGarnishees()

        ' Each Populate call has its own progress update, so with line display on the label
        ' changes before every call.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        PopulateCourt()

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        PopulatePool()

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        PopulateMotionTypes()

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "Loading Account ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Colours are applied after all data loading. The ForeColor block below names the same
        ' buttons in a different order, so a button added to one block must be added to the other.
        CmdSwap1.BackColor = p_clrBackColorDefault
        CmdSwap2.BackColor = p_clrBackColorDefault
        cmdDial11.BackColor = p_clrBackColorDefault
        cmdDial21.BackColor = p_clrBackColorDefault
        cmdDial12.BackColor = p_clrBackColorDefault
        cmdDial22.BackColor = p_clrBackColorDefault
        CmdAddNew.BackColor = p_clrBackColorDefault
        CmdCancel.BackColor = p_clrBackColorDefault
        cmdCombine.BackColor = p_clrBackColorDefault
        cmdChecksIssued.BackColor = p_clrBackColorDefault
        cmdSaveCheck.BackColor = p_clrBackColorDefault
        cmdDeleteCheck.BackColor = p_clrBackColorDefault
        cmdPaths.BackColor = p_clrBackColorDefault
        cmdAttDocsPath.BackColor = p_clrBackColorDefault
        cmdMergeDocsPath.BackColor = p_clrBackColorDefault
        cmdNonSchDocsPath.BackColor = p_clrBackColorDefault
        cmdViewUsers.BackColor = p_clrBackColorDefault
        cmdReset.BackColor = p_clrBackColorDefault
        cmdCopy1.BackColor = p_clrBackColorDefault
        cmdCopy2.BackColor = p_clrBackColorDefault
        cmdSend1.BackColor = p_clrBackColorDefault
        cmdSend2.BackColor = p_clrBackColorDefault
        cmdScore1.BackColor = p_clrBackColorDefault
        cmdScore2.BackColor = p_clrBackColorDefault
        CmdLockUnlock.BackColor = p_clrBackColorDefault
        cmdLockUnlockCreditor1.BackColor = p_clrBackColorDefault
        cmdLockUnlockCreditor2.BackColor = p_clrBackColorDefault
        CmdLockUnlockDebtor.BackColor = p_clrBackColorDefault
        CmdRecordPayment.BackColor = p_clrBackColorDefault
        cmdRemove.BackColor = p_clrBackColorDefault
        cmdDeleteAccount.BackColor = p_clrBackColorDefault
        cmdResetDates.BackColor = p_clrBackColorDefault
        cmdResetDates1.BackColor = p_clrBackColorDefault
        cmdNote2Debtor1.BackColor = p_clrBackColorDefault
        cmdResetDates2.BackColor = p_clrBackColorDefault
        cmdNote2Debtor2.BackColor = p_clrBackColorDefault
        cmdPrevious.BackColor = p_clrBackColorDefault
        cmdNext.BackColor = p_clrBackColorDefault
        CmdSave.BackColor = p_clrBackColorDefault
        cmdViewAllPayments.BackColor = p_clrBackColorDefault
        cmdCourtsSheriffs.BackColor = p_clrBackColorDefault
        cmdOtherAddresses.BackColor = p_clrBackColorDefault
        cmdNewEmployOrBank1.BackColor = p_clrBackColorDefault
        cmdNewEmployOrBank2.BackColor = p_clrBackColorDefault
        cmdNewGarnishees.BackColor = p_clrBackColorDefault
        CmdAddGarnishment.BackColor = p_clrBackColorDefault
        cmdSaveGarnishment.BackColor = p_clrBackColorDefault
        CmdDeleteGarn.BackColor = p_clrBackColorDefault
        cmdAddNewCreditor1.BackColor = p_clrBackColorDefault
        cmdPayAsYouGo1.BackColor = p_clrBackColorDefault
        cmdMonthlyStatement1.BackColor = p_clrBackColorDefault
        cmdStatementOfAccount1.BackColor = p_clrBackColorDefault
        cmdJDStatementOfAccount.BackColor = p_clrBackColorDefault
        cmdPrint.BackColor = p_clrBackColorDefault
        cmdSaveOtherCreditors.BackColor = p_clrBackColorDefault
        cmdEditOtherCreditors.BackColor = p_clrBackColorDefault
        cmdRemoveOtherCreditors.BackColor = p_clrBackColorDefault
        cmdClearOtherCreditors.BackColor = p_clrBackColorDefault
        cmdClearCreditorsPaid.BackColor = p_clrBackColorDefault
        cmdSaveCreditorsPaid.BackColor = p_clrBackColorDefault
        cmdEditCreditorsPaid.BackColor = p_clrBackColorDefault
        cmdRemoveCreditorsPaid.BackColor = p_clrBackColorDefault
        cmdLetterSave1.BackColor = p_clrBackColorDefault
        cmdNew1.BackColor = p_clrBackColorDefault
        cmdDelete1.BackColor = p_clrBackColorDefault
        CmdNamePath1.BackColor = p_clrBackColorDefault
        cmdOpenLetter1.BackColor = p_clrBackColorDefault
        cmdOpenLetter3.BackColor = p_clrBackColorDefault
        ' In the BackColor list cmdRemoveCreditor1 is placed here, after cmdOpenLetter3.
        cmdRemoveCreditor1.BackColor = p_clrBackColorDefault
        cmdSpellCheck.BackColor = p_clrBackColorDefault
        cmdSpellCheck1.BackColor = p_clrBackColorDefault
        cmdSpellCheck2.BackColor = p_clrBackColorDefault
        cmdSpellCheck3.BackColor = p_clrBackColorDefault
        CmdSpellCheckG.BackColor = p_clrBackColorDefault
        cmdSubmit.BackColor = p_clrBackColorDefault
        cmdSubmit1.BackColor = p_clrBackColorDefault
        cmdSubmit2.BackColor = p_clrBackColorDefault
        cmdPopRestore.BackColor = p_clrBackColorDefault
        cmdShowAllAccounts.BackColor = p_clrBackColorDefault
        cmdMotionSave.BackColor = p_clrBackColorDefault
        cmdMotionNew.BackColor = p_clrBackColorDefault
        cmdMotionRemove.BackColor = p_clrBackColorDefault

        ' Each block sets 82 buttons. Compare the two lists by name, not by position, to see
        ' whether a button gets one colour but not the other.
        CmdSwap1.ForeColor = p_clrFontColorDefault
        CmdSwap2.ForeColor = p_clrFontColorDefault
        cmdDial11.ForeColor = p_clrFontColorDefault
        cmdDial21.ForeColor = p_clrFontColorDefault
        cmdDial12.ForeColor = p_clrFontColorDefault
        cmdDial22.ForeColor = p_clrFontColorDefault
        ' Here cmdRemoveCreditor1 comes seventh, straight after cmdDial22, whereas the BackColor
        ' list places it after cmdOpenLetter3.
        cmdRemoveCreditor1.ForeColor = p_clrFontColorDefault
        CmdAddNew.ForeColor = p_clrFontColorDefault
        CmdCancel.ForeColor = p_clrFontColorDefault
        cmdCombine.ForeColor = p_clrFontColorDefault
        cmdChecksIssued.ForeColor = p_clrFontColorDefault
        cmdSaveCheck.ForeColor = p_clrFontColorDefault
        cmdDeleteCheck.ForeColor = p_clrFontColorDefault
        cmdPaths.ForeColor = p_clrFontColorDefault
        cmdAttDocsPath.ForeColor = p_clrFontColorDefault
        cmdMergeDocsPath.ForeColor = p_clrFontColorDefault
        cmdNonSchDocsPath.ForeColor = p_clrFontColorDefault
        cmdViewUsers.ForeColor = p_clrFontColorDefault
        cmdReset.ForeColor = p_clrFontColorDefault
        cmdCopy1.ForeColor = p_clrFontColorDefault
        cmdCopy2.ForeColor = p_clrFontColorDefault
        cmdSend1.ForeColor = p_clrFontColorDefault
        cmdSend2.ForeColor = p_clrFontColorDefault
        cmdScore1.ForeColor = p_clrFontColorDefault
        cmdScore2.ForeColor = p_clrFontColorDefault
        CmdLockUnlock.ForeColor = p_clrFontColorDefault
        cmdLockUnlockCreditor1.ForeColor = p_clrFontColorDefault
        cmdLockUnlockCreditor2.ForeColor = p_clrFontColorDefault
        CmdLockUnlockDebtor.ForeColor = p_clrFontColorDefault
        CmdRecordPayment.ForeColor = p_clrFontColorDefault
        ' cmdDeleteAccount and cmdRemove swap places relative to the BackColor list, as do
        ' cmdSaveGarnishment and CmdAddGarnishment further down.
        cmdDeleteAccount.ForeColor = p_clrFontColorDefault
        cmdRemove.ForeColor = p_clrFontColorDefault
        cmdResetDates.ForeColor = p_clrFontColorDefault
        cmdResetDates1.ForeColor = p_clrFontColorDefault
        cmdNote2Debtor1.ForeColor = p_clrFontColorDefault
        cmdResetDates2.ForeColor = p_clrFontColorDefault
        cmdNote2Debtor2.ForeColor = p_clrFontColorDefault
        cmdPrevious.ForeColor = p_clrFontColorDefault
        cmdNext.ForeColor = p_clrFontColorDefault
        CmdSave.ForeColor = p_clrFontColorDefault
        cmdViewAllPayments.ForeColor = p_clrFontColorDefault
        cmdCourtsSheriffs.ForeColor = p_clrFontColorDefault
        cmdOtherAddresses.ForeColor = p_clrFontColorDefault
        cmdNewEmployOrBank1.ForeColor = p_clrFontColorDefault
        cmdNewEmployOrBank2.ForeColor = p_clrFontColorDefault
        cmdNewGarnishees.ForeColor = p_clrFontColorDefault
        cmdSaveGarnishment.ForeColor = p_clrFontColorDefault
        CmdAddGarnishment.ForeColor = p_clrFontColorDefault
        CmdDeleteGarn.ForeColor = p_clrFontColorDefault
        cmdAddNewCreditor1.ForeColor = p_clrFontColorDefault
        cmdPayAsYouGo1.ForeColor = p_clrFontColorDefault
        cmdMonthlyStatement1.ForeColor = p_clrFontColorDefault
        cmdStatementOfAccount1.ForeColor = p_clrFontColorDefault
        cmdJDStatementOfAccount.ForeColor = p_clrFontColorDefault
        cmdPrint.ForeColor = p_clrFontColorDefault
        cmdSaveOtherCreditors.ForeColor = p_clrFontColorDefault
        cmdEditOtherCreditors.ForeColor = p_clrFontColorDefault
        cmdRemoveOtherCreditors.ForeColor = p_clrFontColorDefault
        cmdClearOtherCreditors.ForeColor = p_clrFontColorDefault
        cmdClearCreditorsPaid.ForeColor = p_clrFontColorDefault
        cmdSaveCreditorsPaid.ForeColor = p_clrFontColorDefault
        cmdEditCreditorsPaid.ForeColor = p_clrFontColorDefault
        cmdRemoveCreditorsPaid.ForeColor = p_clrFontColorDefault
        cmdLetterSave1.ForeColor = p_clrFontColorDefault
        cmdNew1.ForeColor = p_clrFontColorDefault
        cmdDelete1.ForeColor = p_clrFontColorDefault
        CmdNamePath1.ForeColor = p_clrFontColorDefault
        cmdOpenLetter1.ForeColor = p_clrFontColorDefault
        cmdOpenLetter3.ForeColor = p_clrFontColorDefault
        cmdSpellCheck.ForeColor = p_clrFontColorDefault
        cmdSpellCheck1.ForeColor = p_clrFontColorDefault
        cmdSpellCheck2.ForeColor = p_clrFontColorDefault
        cmdSpellCheck3.ForeColor = p_clrFontColorDefault
        CmdSpellCheckG.ForeColor = p_clrFontColorDefault
        cmdSubmit.ForeColor = p_clrFontColorDefault
        cmdSubmit1.ForeColor = p_clrFontColorDefault
        cmdSubmit2.ForeColor = p_clrFontColorDefault
        cmdPopRestore.ForeColor = p_clrFontColorDefault
        cmdShowAllAccounts.ForeColor = p_clrFontColorDefault
        ' The three motion buttons close both lists in the same order.
        cmdMotionSave.ForeColor = p_clrFontColorDefault
        cmdMotionNew.ForeColor = p_clrFontColorDefault
        cmdMotionRemove.ForeColor = p_clrFontColorDefault

    End Sub

End Class
