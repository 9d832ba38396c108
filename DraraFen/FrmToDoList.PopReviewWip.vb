' Builds the to-do screen's two lists: work-in-process accounts in lstWIP, and due or future
' reviews in lstReview. PopReviewWip first stamps today's date into LetterTable. When asked to
' rebuild, it empties a working Review table and refills it from the ten review slots of each
' Judgment row, from debtor-letter review dates and from payment interest review dates, then reads
' Review back in date order. Queries on the main tables go through ReadData into m_recSelect1 or
' m_recSelect2, chosen by m_strWhichRead, while the Review table is written and read through the W
' connection. The flags m_shoPopDone, m_shoDoReviewWip, m_shoListClear and p_strLastToDo decide
' which sections run, and m_shoDoReviewWip is reset at the end.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread and pumps messages with Application.DoEvents inside each row loop, so
    ''' a cancel click can set m_shoCancel part way through. Cancelling closes the form and exits at
    ''' once, which skips the count labels, EnableButtons, the cursor reset and the reset of
    ''' m_shoDoReviewWip.
    ''' </summary>
    Private Sub PopReviewWip()

        Cursor.Current = Cursors.WaitCursor

        Dim strReviewDescription As String = ""
        Dim strLastAccountNumber As String = ""
        Dim strReviewAssigned As String = ""
        Dim strHeadLine As String = ""

        ' Buttons stay disabled until the end. EnableButtons is called only on the
        ' m_shoDoReviewWip = 1 path, so every other path leaves them as DisableButtons set them.
        DisableButtons()

        Dim SQLString As String

        Dim shoWhichLetter As Short
        Dim lngF2 As Long
        Dim lngFmax As Long
        Dim lngA As Long
        Dim lngAMax As Long
        Dim strDollar As String
        Dim strReviewDate As String
        Dim dtpReviewDate As Date
        Dim strOldWrkDate As String
        Dim datReviewDate As Date
        ' k plays three roles below: the flag that skips filling lstWIP, the per-slot flag that
        ' keeps a review, and the loop counter used when stripping apostrophes.
        Dim k As Short
        Dim strLetter As String
        Dim strIDNumber As String
        Dim strAccountNumber As String

        Dim strTodayDate As String
        Dim shoAdminCommand As Short
        Dim strWhoAssigned As String

        ' CStr(Today()) formats the date by the current culture, so the text written to
        ' LetterTable follows the machine's date settings.
        strTodayDate = CStr(Today())

        ' shoAdminCommand = 1 limits every query to strWhoAssigned. It becomes 0 when chkAdmin is
        ' checked, and then all users' accounts are shown.
        shoAdminCommand = 1
        strWhoAssigned = p_strUserID(p_shoDataBase)

        If chkAdmin.Checked = True Then
            shoAdminCommand = 0
        End If

        ' When p_shoToDoSelect for this database is 1 and a user is chosen in lstWhoAssigned, that
        ' choice overrides the admin box: the filter is switched back on for that user even if
        ' chkAdmin is checked.
        If p_shoToDoSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            shoAdminCommand = 1
            strWhoAssigned = Trim(lstWhoAssigned.Text)
        End If

        ' This UPDATE is not run here. It is left in m_strSQL for the WriteData calls in the loop
        ' below.
        SQLString = "UPDATE LetterTable SET TodayDate = '" & strTodayDate & "'"
        SQLString = SQLString & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

        ' StackFrame(True) reads this statement's own source line, which is stored beside m_strSQL
        ' before each data call. Without debug symbols, GetFileLineNumber yields 0.
        m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
        m_strSQL = SQLString

        ' WriteData runs once, or twice when m_shoUseLO for the current database is 1. The same
        ' SQL is sent on both passes; only the m_shoUseLO entries differ.
        lngFmax = 1
        If m_shoUseLO(p_shoDataBase) = 1 Then
            lngFmax = 2
        End If

        lngF2 = 1
        Do Until lngF2 > lngFmax

            ' On the second pass, all five m_shoUseLO entries are saved to m_shoOldLO and zeroed,
            ' so WriteData sees them cleared. They are restored right after, so code after the
            ' loop sees the original values.
            If lngF2 = 2 Then

                shoWhichLetter = 1
                Do Until shoWhichLetter > 5
                    m_shoOldLO(shoWhichLetter) = m_shoUseLO(shoWhichLetter)
                    m_shoUseLO(shoWhichLetter) = 0
                    shoWhichLetter = CType(shoWhichLetter + 1, Short)
                Loop

            End If

            WriteData()

            If lngF2 = 2 Then

                shoWhichLetter = 1
                Do Until shoWhichLetter > 5
                    m_shoUseLO(shoWhichLetter) = m_shoOldLO(shoWhichLetter)
                    shoWhichLetter = CType(shoWhichLetter + 1, Short)
                Loop

            End If

            lngF2 = lngF2 + 1
        Loop

        ' The Review table is emptied only on a full rebuild (m_shoDoReviewWip = 1). On other
        ' runs, the inserts below add to whatever rows it already holds.
        If m_shoDoReviewWip = 1 Then

            SQLString = "DELETE Review.* FROM Review;"

            ' Before each Review write or read, the W connection is reopened if it is closed or
            ' broken, because all Review work goes through WriteDataW and ReadDataW.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            m_strSQL = SQLString
            WriteDataW()

        End If

        ' The WIP section runs on the first population, when the last to-do view was "wip", or on
        ' a full rebuild.
        If m_shoPopDone = 0 Or p_strLastToDo = "wip" Or m_shoDoReviewWip = 1 Then

            ' With m_shoListClear nonzero, the list keeps its items and new rows are appended
            ' after them.
            If m_shoListClear = 0 Then
                lstWIP.Items.Clear()
            End If
            '   GET WORK IN PROCESS OUT OF MAIN JUDGMENT FILE

            k = 0

            ' k = 1 when neither type box is checked. The query below still runs, but none of its
            ' rows are added to lstWIP, so the list gets no new items.
            If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then
                k = 1
            End If

            ' An account counts as work in process when none of the listed status flags is set;
            ' each flag counts as off when it is FALSE or NULL. Rows come back oldest LastWorked
            ' first, so the list is ordered that way.
            SQLString = "SELECT JD_Agreement_Name, AccountNumber, LastWorked, AccountSubStatus,"
            SQLString = SQLString & " WhoAssigned FROM Judgment"
            SQLString = SQLString & " WHERE (Satisfied = FALSE OR Satisfied IS NULL)"
            SQLString = SQLString & " AND (Closed = FALSE OR Closed IS NULL)"
            SQLString = SQLString & " AND (Purged = FALSE OR Purged IS NULL)"
            SQLString = SQLString & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
            SQLString = SQLString & " AND (Active_Execution = FALSE OR Active_Execution IS NULL)"
            SQLString = SQLString & " AND (ActivePayments = FALSE OR ActivePayments IS NULL)"
            SQLString = SQLString & " AND (ActiveLetters = FALSE OR ActiveLetters IS NULL)"
            SQLString = SQLString & " AND (ActiveMotion = FALSE OR ActiveMotion IS NULL)"

            If shoAdminCommand = 1 Then
                SQLString = SQLString & " AND WhoAssigned = '" & SqlText(strWhoAssigned) & "'"
            End If

            ' Builds "(Judgment.Judgment = True OR Judgment.Collection = True)" from only the
            ' checked parts. With one box checked, the group holds a single test and no OR.
            If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then

                SQLString = SQLString & " AND ("
                If chkSeeJudgments.Checked = True Then
                    SQLString = SQLString & "Judgment.Judgment = True"
                End If

                If chkSeeCollections.Checked = True Then

                    If chkSeeJudgments.Checked = True Then
                        SQLString = SQLString & " OR "
                    End If
                    SQLString = SQLString & "Judgment.Collection = True"

                End If
                SQLString = SQLString & ")"
            End If

            ' The OtherStatus filter taken from lblAccountStatus applies only during a full
            ' rebuild and only when the label has text. Each later query repeats the same rule.
            If m_shoDoReviewWip = 1 And lblAccountStatus.Text > "" Then

                SQLString = SQLString & " AND OtherStatus = '" & SqlText(lblAccountStatus.Text) & "'"

            End If

            ' An account counts as having no reviews when all ten ReviewDate slots are empty or
            ' hold text containing 2099. It must also have no WithReview flag and must not be in
            ' one of the four listed sub-statuses. A NULL slot counts as empty.
            If chkWithOutReviews.Checked = True Then

                SQLString = SQLString & " AND (ReviewDate1 = '' OR ReviewDate1 IS NULL"
                SQLString = SQLString & " OR ReviewDate1 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate2 = '' OR ReviewDate2 IS NULL"
                SQLString = SQLString & " OR ReviewDate2 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate3 = '' OR ReviewDate3 IS NULL"
                SQLString = SQLString & " OR ReviewDate3 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate4 = '' OR ReviewDate4 IS NULL"
                SQLString = SQLString & " OR ReviewDate4 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate5 = '' OR ReviewDate5 IS NULL"
                SQLString = SQLString & " OR ReviewDate5 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate6 = '' OR ReviewDate6 IS NULL"
                SQLString = SQLString & " OR ReviewDate6 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate7 = '' OR ReviewDate7 IS NULL"
                SQLString = SQLString & " OR ReviewDate7 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate8 = '' OR ReviewDate8 IS NULL"
                SQLString = SQLString & " OR ReviewDate8 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate9 = '' OR ReviewDate9 IS NULL"
                SQLString = SQLString & " OR ReviewDate9 LIKE '%2099%')"

                SQLString = SQLString & " AND (ReviewDate10 = '' OR ReviewDate10 IS NULL"
                SQLString = SQLString & " OR ReviewDate10 LIKE '%2099%')"

                SQLString = SQLString & " AND (WithReview = FALSE OR WithReview IS NULL)"
                SQLString = SQLString & " AND ((AccountSubStatus <> 'Working Other'"
                SQLString = SQLString & " AND AccountSubStatus <> 'Working Other-J'"
                SQLString = SQLString & " AND AccountSubStatus <> 'Do Not Work-J'"
                SQLString = SQLString & " AND AccountSubStatus <> 'Out of State JD') OR AccountSubStatus IS NULL)"
            End If

            ' Every query in this method is confined to the current database's OnlineID.
            SQLString = SQLString & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            SQLString = SQLString & " ORDER BY LastWorked;"

            m_strSQL = SQLString
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            ' m_strWhichRead "1" pairs with reading the result from m_recSelect1, which the loop
            ' below indexes.
            m_strWhichRead = "1"
            ReadData()

            If k = 0 Then

                If m_recSelect1.Rows.Count > 0 Then

                    lngAMax = m_recSelect1.Rows.Count - 1
                    lngA = 0
                    Do Until lngA > lngAMax

                        ' The progress bar cycles rather than showing a fraction done. The counter
                        ' wraps to 0 after passing m_shoBarMax, and it carries over between the
                        ' loops of this method.
                        m_shoStatusBar = CType(m_shoStatusBar + 1, Short)
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        '    check for cancel button press
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        strAccountNumber = Trim(m_recSelect1.Rows(CType(lngA, Integer))("AccountNumber").ToString())

                        ' An account with a garnishment row that has GarnDoSearch set and is not
                        ' marked NeedDelete is left out of the WIP list.
                        SQLString = "SELECT AccountNumber FROM Garnishments"
                        SQLString = SQLString & " WHERE GarnDoSearch = True"
                        SQLString = SQLString & " AND AccountNumber = '" & SqlText(strAccountNumber) & "'"
                        SQLString = SQLString & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"

                        SQLString = SQLString & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

                        m_strSQL = SQLString
                        m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                        ' Reading into m_recSelect2 leaves m_recSelect1 intact while this loop
                        ' still indexes it by lngA.
                        m_strWhichRead = "2"
                        ReadData()

                        If m_recSelect2.Rows.Count = 0 Then

                            strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngA, Integer))("WhoAssigned").ToString())
                            Dim strStatus As String = Trim(m_recSelect1.Rows(CType(lngA, Integer))("AccountSubStatus").ToString())

                            strReviewDate = ""
                            strOldWrkDate = Trim(m_recSelect1.Rows(CType(lngA, Integer))("LastWorked").ToString())

                            ' 1/1/1900 stands for "no LastWorked", and such rows get a blank date
                            ' column. A nonempty LastWorked that is not a date makes CDate throw.
                            datReviewDate = CDate("1/1/1900")
                            If strOldWrkDate > "" Then
                                datReviewDate = CDate(strOldWrkDate)
                            End If
                            If datReviewDate <> CDate("1/1/1900") Then
                                ' Concatenating a Date with a String formats the date by the
                                ' current culture. The 15 spaces pad the column before it is cut
                                ' to width.
                                strReviewDate = datReviewDate & Space(15)
                            End If

                            If datReviewDate = CDate("1/1/1900") Then
                                strReviewDate = Space(15)
                            End If

                            strHeadLine = "Date" & Space(15)

                            ' Each item is built as fixed-width columns by padding and then
                            ' cutting, and the header line gets the same cuts so the titles line
                            ' up. Example: a 9-character date padded to 24 and cut to 15 fills
                            ' columns 1-15; the user, padded and cut to 30, fills columns 16-30.
                            strReviewDate = Strings.Left(strReviewDate, 15)
                            strHeadLine = Strings.Left(strHeadLine, 15)

                            strReviewDate = strReviewDate & strReviewAssigned & Space(15)
                            strHeadLine = strHeadLine & "User" & Space(15)

                            strReviewDate = Strings.Left(strReviewDate, 30)
                            strHeadLine = Strings.Left(strHeadLine, 30)

                            ' The debtor name starts at column 31. An empty name leaves that
                            ' stretch as padding.
                            Dim strJudgmentName As String = Trim(m_recSelect1.Rows(CType(lngA, Integer))("JD_Agreement_Name").ToString())

                            If strJudgmentName > "" Then
                                strReviewDate = strReviewDate & strJudgmentName
                            End If

                            strReviewDate = strReviewDate & Space(70)
                            strHeadLine = strHeadLine & "Debtor Name" & Space(70)

                            ' Cutting to 75 truncates long debtor names. The status then fills
                            ' columns 76-92 and is cut there too, so "Casenumber" in the header
                            ' starts at column 93.
                            strReviewDate = Strings.Left(strReviewDate, 75) & strStatus & Space(50)
                            strHeadLine = Strings.Left(strHeadLine, 75) & "Type" & Space(50)

                            strReviewDate = Strings.Left(strReviewDate, 92)
                            strHeadLine = Strings.Left(strHeadLine, 92) & "Casenumber"

                            strJudgmentName = Trim(m_recSelect1.Rows(CType(lngA, Integer))("AccountNumber").ToString())

                            ' After the visible columns, 100 spaces push the key fields out of
                            ' view. In the item text, "#" marks the account number, "####" the
                            ' online ID and "#####" the database index.
                            strReviewDate = strReviewDate & "#" & strJudgmentName & Space(50)
                            strReviewDate = strReviewDate & Space(50)
                            strReviewDate = strReviewDate & "####" & p_strOnlineID(p_shoDataBase)
                            strReviewDate = strReviewDate & "#####" & Trim(CType(p_shoDataBase, String))

                            lstWIP.Items.Add(strReviewDate)

                        End If

                        lngA = lngA + 1
                    Loop

                    ' strHeadLine is built only for a row that passes the garnishment check. If no
                    ' row passes, the label is set to the empty string.
                    lblWIPHead.Text = strHeadLine
                End If

            End If
        End If

        ' The review section runs on the first population, when p_strLastToDo is empty, or on a
        ' full rebuild.
        If m_shoPopDone = 0 Or p_strLastToDo = "" Or m_shoDoReviewWip = 1 Then

            If m_shoListClear = 0 Then
                lstReview.Items.Clear()
            End If

            ' Reads all ten review slots (date, description, assignee) of each Judgment row that
            ' has at least one nonempty review date.
            SQLString = "SELECT AccountNumber, JD_Agreement_Name,"
            SQLString = SQLString & " ReviewDate1, ReviewDescription1, ReviewAssigned1,"
            SQLString = SQLString & " ReviewDate2, ReviewDescription2, ReviewAssigned2,"
            SQLString = SQLString & " ReviewDate3, ReviewDescription3, ReviewAssigned3,"
            SQLString = SQLString & " ReviewDate4, ReviewDescription4, ReviewAssigned4,"
            SQLString = SQLString & " ReviewDate5, ReviewDescription5, ReviewAssigned5,"
            SQLString = SQLString & " ReviewDate6, ReviewDescription6, ReviewAssigned6,"
            SQLString = SQLString & " ReviewDate7, ReviewDescription7, ReviewAssigned7,"
            SQLString = SQLString & " ReviewDate8, ReviewDescription8, ReviewAssigned8,"
            SQLString = SQLString & " ReviewDate9, ReviewDescription9, ReviewAssigned9,"
            SQLString = SQLString & " ReviewDate10, ReviewDescription10, ReviewAssigned10, WhoAssigned"
            SQLString = SQLString & " FROM Judgment WHERE "

            ' With a user filter, a row qualifies when any slot has a date and that same slot's
            ' assignee matches. Other slots on the row may belong to other users, so the loop
            ' screens each slot again.
            If shoAdminCommand = 1 Then

                SQLString = SQLString & " ((ReviewDate1 > '' AND ReviewAssigned1 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate2 > '' AND ReviewAssigned2 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate3 > '' AND ReviewAssigned3 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate4 > '' AND ReviewAssigned4 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate5 > '' AND ReviewAssigned5 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate6 > '' AND ReviewAssigned6 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate7 > '' AND ReviewAssigned7 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate8 > '' AND ReviewAssigned8 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate9 > '' AND ReviewAssigned9 = '" & SqlText(strWhoAssigned) & "')"

                SQLString = SQLString & " OR (ReviewDate10 > '' AND ReviewAssigned10 = '" & SqlText(strWhoAssigned) & "'))"
            Else
                SQLString = SQLString & " (ReviewDate1 > ''"
                SQLString = SQLString & " OR ReviewDate2 > ''"
                SQLString = SQLString & " OR ReviewDate3 > ''"
                SQLString = SQLString & " OR ReviewDate4 > ''"
                SQLString = SQLString & " OR ReviewDate5 > ''"
                SQLString = SQLString & " OR ReviewDate6 > ''"
                SQLString = SQLString & " OR ReviewDate7 > ''"
                SQLString = SQLString & " OR ReviewDate8 > ''"
                SQLString = SQLString & " OR ReviewDate9 > ''"
                SQLString = SQLString & " OR ReviewDate10 > '')"
            End If

            ' Unlike the WIP query, the review queries also accept Solicitation rows. Checked
            ' boxes are joined with OR, and when no box is checked no type filter is added.
            If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                SQLString = SQLString & " AND ("
                If chkSeeSolicitations.Checked = True Then
                    SQLString = SQLString & "Judgment.Solicitation = True"
                End If

                If chkSeeJudgments.Checked = True Then
                    If chkSeeSolicitations.Checked = True Then
                        SQLString = SQLString & " OR "
                    End If
                    SQLString = SQLString & "Judgment.Judgment = True"
                End If

                If chkSeeCollections.Checked = True Then

                    If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then
                        SQLString = SQLString & " OR "
                    End If

                    SQLString = SQLString & "Judgment.Collection = True"

                End If
                SQLString = SQLString & ")"
            End If

            If m_shoDoReviewWip = 1 And lblAccountStatus.Text > "" Then
                SQLString = SQLString & " AND OtherStatus = '" & SqlText(lblAccountStatus.Text) & "'"
            End If

            SQLString = SQLString & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

            m_strSQL = SQLString
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then

                ' lngFmax and lngF2 are reused here as row bounds, after their earlier use as the
                ' WriteData pass counter.
                lngFmax = m_recSelect1.Rows.Count - 1
                lngF2 = 0
                Do Until lngF2 > lngFmax

                    m_shoStatusBar = CType(m_shoStatusBar + 1, Short)
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Application.DoEvents()
                    '    check for cancel button press
                    If m_shoCancel = 1 Then
                        Me.Close()
                        Exit Sub
                    End If

                    ' The account number and JD_Agreement_Name are read once per row and shared by
                    ' all ten slots of that row.
                    strAccountNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("AccountNumber").ToString())
                    strIDNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("JD_Agreement_Name").ToString())

                    ' Each row expands into up to ten Review entries, one for each slot that has a
                    ' date and passes the filters.
                    For lngA = 1 To 10

                        strReviewDate = ""
                        Select Case lngA
                            Case 1
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate1").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription1").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned1").ToString())
                            Case 2
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate2").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription2").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned2").ToString())
                            Case 3
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate3").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription3").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned3").ToString())
                            Case 4
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate4").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription4").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned4").ToString())
                            Case 5
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate5").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription5").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned5").ToString())
                            Case 6
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate6").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription6").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned6").ToString())
                            Case 7
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate7").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription7").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned7").ToString())
                            Case 8
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate8").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription8").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned8").ToString())
                            Case 9
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate9").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription9").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned9").ToString())
                            Case 10
                                strReviewDate = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate10").ToString())
                                strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription10").ToString())
                                strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewAssigned10").ToString())
                        End Select

                        ' strLastAccountNumber keeps the last account seen by whichever read runs
                        ' last. It feeds the UPDATE after this section and stays empty if no row
                        ' was read.
                        strLastAccountNumber = strAccountNumber

                        If strReviewDate > "" Then

                            ' Date.Parse uses the current culture and throws on a slot whose text
                            ' is not a date.
                            dtpReviewDate = Date.Parse(strReviewDate)

                            ' k is reset for each slot, so its reuse as the apostrophe loop
                            ' counter below does not carry into the next slot. With the future box
                            ' unchecked, a review is kept when its date is on or before today;
                            ' with it checked, only later dates are kept. A date equal to today
                            ' counts as due, not future.
                            k = 0
                            If chkFutureReviews.Checked = False Then
                                If dtpReviewDate <= Today() Then
                                    k = 1
                                End If
                            Else
                                If dtpReviewDate > Today() Then
                                    k = 1
                                End If
                            End If

                            If k = 1 Then

                                ' Every apostrophe is dropped one character at a time before the
                                ' text reaches SqlText; for example, "a'b" becomes "ab".
                                If InStr(strReviewDescription, "'") > 0 Then
                                    strDollar = strReviewDescription
                                    strReviewDescription = ""
                                    For k = 1 To Len(strDollar)
                                        strLetter = Mid(strDollar, k, 1)
                                        If strLetter <> "'" Then
                                            strReviewDescription = strReviewDescription & strLetter
                                        End If
                                    Next
                                End If

                                ' Once stripped, the name holds no apostrophes, so later slots of
                                ' the same row skip this loop.
                                If InStr(strIDNumber, "'") > 0 Then
                                    strDollar = strIDNumber
                                    strIDNumber = ""
                                    For k = 1 To Len(strDollar)
                                        strLetter = Mid(strDollar, k, 1)
                                        If strLetter <> "'" Then
                                            strIDNumber = strIDNumber & strLetter
                                        End If
                                    Next
                                End If

                                ' With a user filter, only slots whose assignee matches
                                ' strWhoAssigned, ignoring case, are copied, and the filter user's
                                ' name is stored. Slots of other users on a matching row are
                                ' skipped.
                                If shoAdminCommand = 1 Then

                                    If UCase(strReviewAssigned) = UCase(strWhoAssigned) Then

                                        SQLString = "INSERT INTO Review"
                                        SQLString = SQLString & " (ReviewDate, ReviewDescription, AccountNumber,"
                                        SQLString = SQLString & " JDName, WhoAssigned) VALUES ('"
                                        ' The date goes into the SQL as culture-formatted text,
                                        ' the same form that Date.Parse and CDate read back.
                                        SQLString = SQLString & dtpReviewDate & "', '"
                                        SQLString = SQLString & SqlText(strReviewDescription) & "', '"
                                        SQLString = SQLString & SqlText(strAccountNumber) & "', '"
                                        SQLString = SQLString & SqlText(strIDNumber) & "', '"
                                        SQLString = SQLString & SqlText(strWhoAssigned)
                                        SQLString = SQLString & "');"

                                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                            GetConnectionW()
                                        End If
                                        m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                                        m_strSQL = SQLString
                                        WriteDataW()

                                    End If
                                Else

                                    ' Without a user filter, each slot is copied with its own
                                    ' assignee.
                                    SQLString = "INSERT INTO Review"
                                    SQLString = SQLString & " (ReviewDate, ReviewDescription, AccountNumber,"
                                    SQLString = SQLString & " JDName, WhoAssigned) VALUES ('"
                                    SQLString = SQLString & dtpReviewDate & "', '"
                                    SQLString = SQLString & SqlText(strReviewDescription) & "', '"
                                    SQLString = SQLString & SqlText(strAccountNumber) & "', '"
                                    SQLString = SQLString & SqlText(strIDNumber) & "', '"
                                    SQLString = SQLString & SqlText(strReviewAssigned)
                                    SQLString = SQLString & "');"

                                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                        GetConnectionW()
                                    End If
                                    m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                                    m_strSQL = SQLString
                                    WriteDataW()

                                End If

                            End If

                        End If

                    Next

                    lngF2 = lngF2 + 1
                Loop
            End If

            ' Letter reviews and interest reviews are gathered only when due items are being
            ' shown. With the future box checked, only slot reviews reach the Review table.
            If chkFutureReviews.Checked = False Then


                ' Joins each debtor letter to its Judgment row on both OnlineID and account
                ' number, which supplies the assignee and lets the same type and status filters
                ' apply.
                SQLString = "SELECT DebtorLetters.LetterReviewDate,"
                SQLString = SQLString & " DebtorLetters.AccountNumber,"
                SQLString = SQLString & " DebtorLetters.JDAgreementName,"
                SQLString = SQLString & " DebtorLetters.IDNumber,"
                SQLString = SQLString & " Judgment.WhoAssigned"
                SQLString = SQLString & " FROM DebtorLetters INNER JOIN Judgment ON"
                SQLString = SQLString & " (Judgment.OnlineID = DebtorLetters.OnlineID) AND"
                SQLString = SQLString & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                SQLString = SQLString & " WHERE DebtorLetters.LetterReviewDate > ''"
                SQLString = SQLString & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"

                If shoAdminCommand = 1 Then
                    SQLString = SQLString & " AND Judgment.WhoAssigned = '" & SqlText(strWhoAssigned) & "'"
                End If

                If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                    SQLString = SQLString & " AND ("
                    If chkSeeSolicitations.Checked = True Then
                        SQLString = SQLString & "Judgment.Solicitation = True"
                    End If

                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then
                            SQLString = SQLString & " OR "
                        End If
                        SQLString = SQLString & "Judgment.Judgment = True"
                    End If

                    If chkSeeCollections.Checked = True Then

                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then
                            SQLString = SQLString & " OR "
                        End If

                        SQLString = SQLString & "Judgment.Collection = True"

                    End If
                    SQLString = SQLString & ")"
                End If

                If m_shoDoReviewWip = 1 And lblAccountStatus.Text > "" Then

                    SQLString = SQLString & " AND Judgment.OtherStatus = '" & SqlText(lblAccountStatus.Text) & "'"

                End If

                SQLString = SQLString & " AND DebtorLetters.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

                m_strSQL = SQLString
                m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                m_strWhichRead = "1"
                ReadData()

                If m_recSelect1.Rows.Count > 0 Then

                    lngFmax = m_recSelect1.Rows.Count - 1
                    lngF2 = 0
                    Do Until lngF2 > lngFmax

                        m_shoStatusBar = CType(m_shoStatusBar + 1, Short)
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        '    check for cancel button press
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        ' CDate throws on a LetterReviewDate that is not a date; the query
                        ' excludes only empty text.
                        dtpReviewDate = CDate(Trim(m_recSelect1.Rows(CType(lngF2, Integer))("LetterReviewDate").ToString))
                        strIDNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("IdNumber").ToString())

                        strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("WhoAssigned").ToString())

                        strReviewDescription = "Review Debtor Letters"
                        ' IDNumber is read only to choose the description: "solicitation1" gets
                        ' the solicitation text, and anything else gets the letters text. The
                        ' variable is then reused to hold JDAgreementName for the JDName column.
                        If strIDNumber = "solicitation1" Then
                            strReviewDescription = "Review Solicitation Letters"
                        End If

                        strAccountNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("AccountNumber").ToString())

                        strIDNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("JDAgreementName").ToString())

                        strLastAccountNumber = strAccountNumber

                        ' Letters with a later review date are skipped here, because the query
                        ' itself sets no date bound.
                        If dtpReviewDate <= Today() Then

                            If InStr(strIDNumber, "'") > 0 Then
                                strDollar = strIDNumber
                                strIDNumber = ""
                                For k = 1 To Len(strDollar)
                                    strLetter = Mid(strDollar, k, 1)
                                    If strLetter <> "'" Then
                                        strIDNumber = strIDNumber & strLetter
                                    End If
                                Next
                            End If

                            SQLString = "INSERT INTO Review"
                            SQLString = SQLString & " (ReviewDate, ReviewDescription, AccountNumber,"
                            SQLString = SQLString & " JDName, WhoAssigned) VALUES ('"
                            SQLString = SQLString & dtpReviewDate & "', '"
                            SQLString = SQLString & SqlText(strReviewDescription) & "', '"
                            SQLString = SQLString & SqlText(strAccountNumber) & "', '"
                            SQLString = SQLString & SqlText(strIDNumber) & "', '"
                            SQLString = SQLString & SqlText(strReviewAssigned) & "');"

                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                            m_strSQL = SQLString
                            WriteDataW()

                        End If

                        lngF2 = lngF2 + 1
                    Loop
                End If

                '   GET PAYMENTS TO COMPOUND

                SQLString = "SELECT Payment1.ReviewInterest, Payment1.AccountNumber,"
                SQLString = SQLString & " Judgment.WhoAssigned"
                SQLString = SQLString & " FROM Payment1 INNER JOIN Judgment ON"
                SQLString = SQLString & " (Judgment.OnlineID = Payment1.OnlineID) AND"
                SQLString = SQLString & " (Payment1.AccountNumber = Judgment.AccountNumber)"
                ' Reads payment rows with nonempty ReviewInterest text, except those whose
                ' AccountType text is 7, 8, 9, 12 or 13. The comparisons are textual.
                SQLString = SQLString & " WHERE Payment1.ReviewInterest > ''"
                SQLString = SQLString & " AND Payment1.AccountType <> '7'"
                SQLString = SQLString & " AND Payment1.AccountType <> '8'"
                SQLString = SQLString & " AND Payment1.AccountType <> '12'"
                SQLString = SQLString & " AND Payment1.AccountType <> '13'"
                SQLString = SQLString & " AND Payment1.AccountType <> '9'"

                If shoAdminCommand = 1 Then
                    SQLString = SQLString & " AND Judgment.WhoAssigned = '" & SqlText(strWhoAssigned) & "'"
                End If

                If m_shoDoReviewWip = 1 And lblAccountStatus.Text > "" Then
                    SQLString = SQLString & " AND Judgment.OtherStatus = '" & SqlText(lblAccountStatus.Text) & "'"
                End If

                SQLString = SQLString & " AND Payment1.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

                m_strSQL = SQLString
                m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                m_strWhichRead = "1"
                ReadData()

                If m_recSelect1.Rows.Count > 0 Then

                    lngFmax = m_recSelect1.Rows.Count - 1
                    lngF2 = 0
                    Do Until lngF2 > lngFmax

                        m_shoStatusBar = CType(m_shoStatusBar + 1, Short)
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Application.DoEvents()
                        '    check for cancel button press
                        If m_shoCancel = 1 Then
                            Me.Close()
                            Exit Sub
                        End If

                        ' CDate throws if ReviewInterest holds text that is not a date.
                        dtpReviewDate = CDate(Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewInterest").ToString))
                        strReviewDescription = "Review Account to Update Compound Interest"

                        strAccountNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("AccountNumber").ToString())

                        strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("WhoAssigned").ToString())

                        strLastAccountNumber = strAccountNumber

                        ' As with letters, only interest reviews dated today or earlier are
                        ' inserted.
                        If dtpReviewDate <= Today() Then

                            ' These inserts supply no JDName. When such a row is read back below,
                            ' a DBNull value becomes an empty string through ToString.
                            SQLString = "INSERT INTO Review"
                            SQLString = SQLString & " (ReviewDate, ReviewDescription, AccountNumber"
                            SQLString = SQLString & ", WhoAssigned) VALUES ('"
                            SQLString = SQLString & dtpReviewDate & "', '"
                            SQLString = SQLString & SqlText(strReviewDescription) & "', '"
                            SQLString = SQLString & SqlText(strAccountNumber) & "', '"
                            SQLString = SQLString & SqlText(strReviewAssigned) & "');"

                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                            m_strSQL = SQLString
                            WriteDataW()

                        End If

                        lngF2 = lngF2 + 1
                    Loop

                End If

            End If

            ' Uses strLastAccountNumber from the last row processed in the section above; if no
            ' rows were read, it is the empty string.
            SQLString = "UPDATE Review SET AccountNumber = '" & SqlText(strLastAccountNumber) & "'"
            SQLString = SQLString & " WHERE AccountNumber = '" & SqlText(strLastAccountNumber) & "';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            m_strSQL = SQLString
            WriteDataW()

        End If

        ' Rebuilds lstReview from the whole Review table in ReviewDate order, regardless of which
        ' sources fed it during this call.
        If m_shoPopDone = 0 Or p_strLastToDo = "" Or m_shoDoReviewWip = 1 Then

            '   POPULATE LSTREVIEW

            SQLString = "SELECT Review.* FROM Review"
            SQLString = SQLString & " ORDER BY ReviewDate;"

            ' Review is read through the W connection, and the loop below reads its rows from
            ' m_recSelect1.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = SQLString
            m_strWhichRead = "1"

            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            ReadDataW()

            If m_recSelect1.Rows.Count > 0 Then

                lngFmax = m_recSelect1.Rows.Count - 1
                lngF2 = 0
                Do Until lngF2 > lngFmax

                    m_shoStatusBar = CType(m_shoStatusBar + 1, Short)
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Application.DoEvents()
                    '    check for cancel button press
                    If m_shoCancel = 1 Then
                        Me.Close()
                        Exit Sub
                    End If

                    ' CDate throws if a stored ReviewDate is not a date. The value is formatted
                    ' back by culture when the line is built.
                    dtpReviewDate = CDate(Trim(m_recSelect1.Rows(CType(lngF2, Integer))("reviewdate").ToString))
                    strReviewDescription = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("ReviewDescription").ToString)
                    strAccountNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("AccountNumber").ToString)
                    strIDNumber = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("JDName").ToString)
                    strReviewAssigned = Trim(m_recSelect1.Rows(CType(lngF2, Integer))("WhoAssigned").ToString)

                    strReviewDate = dtpReviewDate & Space(15)


                    strHeadLine = "Date" & Space(15)

                    ' The admin view has a date column 14 wide and a User column ending at 27;
                    ' otherwise the date column is 11 wide and there is no User column. Example,
                    ' admin: a 9-character date padded to 24 is cut to 14, then user "abc" plus 20
                    ' spaces gives 37, which is cut to 27.
                    If chkAdmin.Checked = True Then
                        strReviewDate = Strings.Left(strReviewDate, 14)
                        strHeadLine = Strings.Left(strHeadLine, 14)
                    Else
                        strReviewDate = Strings.Left(strReviewDate, 11)
                        strHeadLine = Strings.Left(strHeadLine, 11)
                    End If

                    If chkAdmin.Checked = True Then

                        strReviewDate = strReviewDate & strReviewAssigned & Space(20)
                        strReviewDate = Strings.Left(strReviewDate, 27)

                        strHeadLine = strHeadLine & "User" & Space(20)
                        strHeadLine = Strings.Left(strHeadLine, 27)
                    End If

                    ' The description fills the space up to column 94 and longer text is
                    ' truncated. In the non-admin view this is columns 12-94; in the admin view,
                    ' columns 28-94.
                    strReviewDate = strReviewDate & strReviewDescription & Space(81)
                    strReviewDate = Strings.Left(strReviewDate, 94)

                    strHeadLine = strHeadLine & "Review" & Space(81)
                    strHeadLine = Strings.Left(strHeadLine, 94)

                    ' Five spaces separate the review from the debtor name, which is padded and
                    ' cut so the visible part ends at column 149.
                    strReviewDate = strReviewDate & Space(5) & strIDNumber & Space(51)
                    strReviewDate = Strings.Left(strReviewDate, 149)

                    strHeadLine = strHeadLine & Space(5) & "Debtor Name" & Space(51)
                    strHeadLine = Strings.Left(strHeadLine, 149)

                    ' As in lstWIP, the item ends with 50 spaces, "#" and the account, 50 more
                    ' spaces, then "####" with the online ID and "#####" with the database index.
                    strReviewDate = strReviewDate & Space(50) & "#" & strAccountNumber
                    strReviewDate = strReviewDate & Space(50)
                    strReviewDate = strReviewDate & "####" & p_strOnlineID(p_shoDataBase)
                    strReviewDate = strReviewDate & "#####" & Trim(CType(p_shoDataBase, String))

                    k = 1

                    ' When reviews are switched off for this database (p_shoToDoReviews = 0) and
                    ' due items are being shown, nothing is added to the list even though Review
                    ' holds the rows. Future reviews are still listed when that box is checked.
                    If p_shoToDoReviews(p_shoDataBase) = 0 And chkFutureReviews.Checked = False Then
                        k = 0
                    End If

                    If k = 1 Then
                        lstReview.Items.Add(strReviewDate)
                    End If
                    lngF2 = lngF2 + 1
                Loop

                ' The header is set only when Review holds rows; otherwise the label keeps its
                ' earlier text.
                lblReviewHead.Text = strHeadLine
            End If
        End If

        ' The counts are list item counts, so they include items kept from earlier calls when the
        ' lists were not cleared.
        lblReviewsDue.Text = CStr(lstReview.Items.Count)
        lblWIPDue.Text = CStr(lstWIP.Items.Count)

        ' The wait cursor and disabled buttons are undone only on a full rebuild. Other paths
        ' leave both as they were set at the start.
        If m_shoDoReviewWip = 1 Then
            EnableButtons()
            Cursor.Current = Cursors.Default
        End If

        ' Reset so that a later call empties and rebuilds Review only if the flag is set again.
        m_shoDoReviewWip = 0

    End Sub

End Class
