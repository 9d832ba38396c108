' Rebuilds the form's two to-do lists, lstReview and lstWIP, for the current OnlineID, using the
' account, assignee and status filter controls. It first copies the ten review date and assignee
' slots of every account with a slot due today or earlier into ReviewsRemarks. It then joins those
' rows back to Judgment and writes one Review row per due slot, and adds more Review rows from
' Payment1.ReviewInterest dates. Unless skipped, it fills lstWIP with open account numbers ordered
' by LastWorked, then fills lstReview from Review ordered by ReviewDate. Every read lands in the
' shared m_recSelect1 table, so each stage must finish with its rows before the next read replaces
' them.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' SQL reaches ReadData, ReadDataH, WriteData and WriteDataW only through m_strSQL, and reads
    ''' also take m_strWhichRead, so both fields are set before every call. The progress counter
    ''' m_shoStatusBar2 carries on from whatever value it already holds.
    ''' </summary>
    Private Sub PopReviewWIP()
        Dim strCurrent As String = ""
        Dim strWhoAssigned As String = ""
        Dim strWork As String
        Dim strAccountNumber As String
        Dim lngX As Long
        Dim lngY As Long
        Dim strReview As String
        Dim strWork2 As String
        Dim lngT As Short
        Dim datReview As Date
        Dim strJDName As String
        Dim shoLoop As Short

        ' Only indexes 1 to 10 are used, matching the column suffixes ReviewDate1 to ReviewDate10.
        ' Every slot is overwritten for each row, so no value carries over from the previous
        ' account.
        Dim datReviewA(10) As String
        Dim strReviewsA(10) As String
        Dim strLoop As String

        Dim strWDL As String

        ' Taken once, so all ten slots of every row in the first stage are compared against the
        ' same date.
        Dim datToday As Date = Today

        lstReview.Items.Clear()
        lstWIP.Items.Clear()

        ' Removes staged rows left for this OnlineID by an earlier run, so the join below cannot
        ' match an account twice.
        strWork = "DELETE FROM ReviewsRemarks WHERE OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"
        ' Stamps m_strErrorLine with the current source position before each data call, while
        ' Label15 shows how far the method has got.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strWork
        Call WriteData()
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' Empties the whole Review table, not only this OnlineID's rows; it is rebuilt from
        ' scratch by the next two stages.
        strWork = "DELETE Review.* FROM Review;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strWork
        Call WriteDataW()

        ' create review remarks data from Judgment

        If p_shoReviewsRemarks = 1 Then

            ' With p_shoReviewsRemarks set to 1 the slots come from ReviewsRemarks through
            ' ReadDataH; otherwise they come from Judgment through ReadData. Either way the loop
            ' below walks m_recSelect1.
            strWork = "SELECT ReviewsRemarks.* FROM ReviewsRemarks"
            strWork = strWork & " WHERE OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strSQL = strWork
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadDataH()

        Else

            strWork = "SELECT Judgment.* FROM Judgment"
            strWork = strWork & " WHERE OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strSQL = strWork
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()

        End If

        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        If p_shoReviewMarkSpot = 1 Then
            p_shoReviewMarkSpot = 1
        End If

        ' First stage: decides for each account whether any of its ten review slots is due and
        ' passes the assignee filter.
        If m_recSelect1.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect1.Rows.Count - 1

                ' Keeps the bar cycling instead of running past its limit. With m_shoBarMax2 =
                ' 100, the values go 99, 100, 0, 1.
                m_shoStatusBar2 = m_shoStatusBar2 + 1

                If m_shoStatusBar2 > m_shoBarMax2 Then
                    m_shoStatusBar2 = 0
                End If
                ProgressBar2.Value = m_shoStatusBar2
                ProgressBar2.Refresh()
                ' Lets the form repaint and handle pending messages between rows of a long loop.
                System.Windows.Forms.Application.DoEvents()

                strAccountNumber = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)

                ' Set to 1 as soon as any slot qualifies, and never cleared within the row, so one
                ' qualifying slot is enough to stage the account.
                shoLoop = 0

                For lngY = 1 To 10

                    ' Turns the counter into its text form ("1" to "10") to build column names
                    ' such as ReviewDate7.
                    strLoop = Trim(lngY)
                    datReviewA(lngY) = Trim(m_recSelect1.Rows(lngX).Item("ReviewDate" & strLoop).ToString)
                    strReviewsA(lngY) = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned" & strLoop).ToString)

                    ' A non-empty slot must hold text that Date.Parse accepts; anything else
                    ' raises a FormatException, which this method does not catch.
                    If datReviewA(lngY) > "" Then
                        datReview = Date.Parse(datReviewA(lngY))
                        ' A slot dated today or earlier is due. For example, ReviewDate3 =
                        ' yesterday and ReviewAssigned3 = the current user qualifies under
                        ' rdoMyAccounts, while a slot dated tomorrow never qualifies.
                        If datReview <= datToday Then
                            If rdoAllAccounts.Checked Then
                                shoLoop = 1
                            End If
                            If rdoMyAccounts.Checked Then
                                ' UCase on both sides makes the assignee match ignore case.
                                If UCase(strReviewsA(lngY)) = UCase(p_strUserID(p_shoDataBase)) Then
                                    shoLoop = 1
                                End If
                            End If
                            If rdoSelect.Checked Then
                                If rdoSelect.Checked Then
                                    If UCase(strReviewsA(lngY)) = UCase(Trim(lstWhoAssigned.Text)) Then
                                        shoLoop = 1

                                    End If

                                End If
                            End If

                        End If
                    End If

                Next lngY

                ' The staged row copies all ten slots, including empty and future ones. The next
                ' stage therefore re-checks each slot's date itself.
                If shoLoop = 1 Then

                    strWork = "INSERT INTO ReviewsRemarks"
                    strWork = strWork & " (AccountNumber, OnlineID"

                    For lngY = 1 To 10

                        strLoop = Trim(lngY)

                        strWork = strWork & ", ReviewDate" & strLoop

                        strWork = strWork & ", ReviewAssigned" & strLoop


                    Next lngY

                    strWork = strWork & ") VALUES ("
                    strWork = strWork & "'" & QuoteText(strAccountNumber) & "'"
                    strWork = strWork & ", '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"

                    For lngY = 1 To 10

                        strLoop = Trim(lngY)

                        ' Empty slots are stored as the empty string rather than NULL, which is
                        ' what the "> ''" tests in the next query rely on.
                        strWork = strWork & ", '" & QuoteText(datReviewA(lngY)) & "'"

                        strWork = strWork & ", '" & QuoteText(strReviewsA(lngY)) & "'"


                    Next lngY

                    strWork = strWork & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strWork
                    Call WriteData()

                End If

            Next lngX
        End If

        ' build review database from judgment and payment1
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Second stage: joins staged slots to Judgment on both OnlineID and AccountNumber, to pick
        ' up the agreement name and the assignment.
        strWork = "SELECT Judgment.AccountNumber, Judgment.JD_Agreement_Name, Judgment.WhoAssigned,"
        strWork = strWork & " ReviewsRemarks.ReviewDate1, ReviewsRemarks.ReviewAssigned1,"
        strWork = strWork & " ReviewsRemarks.ReviewDate2, ReviewsRemarks.ReviewAssigned2,"
        strWork = strWork & " ReviewsRemarks.ReviewDate3, ReviewsRemarks.ReviewAssigned3,"
        strWork = strWork & " ReviewsRemarks.ReviewDate4, ReviewsRemarks.ReviewAssigned4,"
        strWork = strWork & " ReviewsRemarks.ReviewDate5, ReviewsRemarks.ReviewAssigned5,"
        strWork = strWork & " ReviewsRemarks.ReviewDate6, ReviewsRemarks.ReviewAssigned6,"
        strWork = strWork & " ReviewsRemarks.ReviewDate7, ReviewsRemarks.ReviewAssigned7,"
        strWork = strWork & " ReviewsRemarks.ReviewDate8, ReviewsRemarks.ReviewAssigned8,"
        strWork = strWork & " ReviewsRemarks.ReviewDate9, ReviewsRemarks.ReviewAssigned9,"
        strWork = strWork & " ReviewsRemarks.ReviewDate10, ReviewsRemarks.ReviewAssigned10"
        strWork = strWork & " FROM Judgment INNER Join ReviewsRemarks ON ((Judgment.OnlineID = ReviewsRemarks.OnlineID)"
        ' One of the three assignment blocks below opens the WHERE condition. The status and
        ' OnlineID filters after it are joined with AND.
        strWork = strWork & " AND (Judgment.AccountNumber = ReviewsRemarks.AccountNumber)) WHERE"

        ' For all accounts, SQL only requires some slot to be non-empty. Which slots are due is
        ' decided in the loop below.
        If rdoAllAccounts.Checked Then
            strWork = strWork & " (ReviewsRemarks.ReviewDate1 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate2 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate3 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate4 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate5 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate6 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate7 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate8 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate9 > ''"
            strWork = strWork & " OR ReviewsRemarks.ReviewDate10 > '')"
        End If

        ' SQL keeps rows where some non-empty slot is assigned to the current user, with case
        ' handled by the database. The loop re-checks each slot without regard to case.
        If rdoMyAccounts.Checked Then
            strWork = strWork & " ((ReviewsRemarks.ReviewDate1 > '' AND ReviewsRemarks.ReviewAssigned1 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate2 > '' AND ReviewsRemarks.ReviewAssigned2 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate3 > '' AND ReviewsRemarks.ReviewAssigned3 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate4 > '' AND ReviewsRemarks.ReviewAssigned4 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate5 > '' AND ReviewsRemarks.ReviewAssigned5 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate6 > '' AND ReviewsRemarks.ReviewAssigned6 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate7 > '' AND ReviewsRemarks.ReviewAssigned7 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate8 > '' AND ReviewsRemarks.ReviewAssigned8 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate9 > '' AND ReviewsRemarks.ReviewAssigned9 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate10 > '' AND ReviewsRemarks.ReviewAssigned10 = '" & QuoteText(p_strUserID(p_shoDataBase)) & "'))"
        End If

        If rdoSelect.Checked Then
            strWork = strWork & " ((ReviewsRemarks.ReviewDate1 > '' AND ReviewsRemarks.ReviewAssigned1 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate2 > '' AND ReviewsRemarks.ReviewAssigned2 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate3 > '' AND ReviewsRemarks.ReviewAssigned3 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate4 > '' AND ReviewsRemarks.ReviewAssigned4 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate5 > '' AND ReviewsRemarks.ReviewAssigned5 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate6 > '' AND ReviewsRemarks.ReviewAssigned6 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate7 > '' AND ReviewsRemarks.ReviewAssigned7 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate8 > '' AND ReviewsRemarks.ReviewAssigned8 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate9 > '' AND ReviewsRemarks.ReviewAssigned9 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "')"
            strWork = strWork & " OR (ReviewsRemarks.ReviewDate10 > '' AND ReviewsRemarks.ReviewAssigned10 = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "'))"
        End If

        ' Each category uses its own sub-status box. If the box is empty, the account's category
        ' flag must be True and its sub-status must be empty, NULL or the category name. For
        ' example, rdoJudgments with an empty cboSubStatusJ keeps Judgment = True rows with
        ' sub-status '', NULL or 'Judgment'. If the box has text, only that sub-status is matched.
        If rdoCollections.Checked And cboSubStatusC.Text = "" Then
            strWork = strWork & " AND judgment.Collection = True"
            strWork = strWork &
                   " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Collection')"

        End If

        If rdoCollections.Checked And cboSubStatusC.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusC.Text) & "'"
        End If

        If rdoJudgments.Checked And cboSubStatusJ.Text = "" Then
            strWork = strWork & " AND judgment.Judgment = True"
            strWork = strWork &
                      " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Judgment')"
        End If

        If rdoJudgments.Checked And cboSubStatusJ.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusJ.Text) & "'"
        End If

        If rdoSolicitations.Checked And cboSubStatusS.Text = "" Then
            strWork = strWork & " AND judgment.Solicitation = True"
            strWork = strWork &
                " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Solicitation')"
        End If

        If rdoSolicitations.Checked And cboSubStatusS.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusS.Text) & "'"
        End If

        ' A non-empty lblAccountStatus further limits rows to that exact OtherStatus.
        If lblAccountStatus.Text > "" Then
            strWork = strWork & " AND Judgment.OtherStatus = '" & QuoteText(Trim(lblAccountStatus.Text)) & "'"
        End If

        ' Ends the condition by restricting to the current OnlineID, which also terminates the SQL
        ' statement.
        strWork = strWork & " AND Judgment.OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"

        m_strSQL = strWork
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()

        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' Writes one Review row for each due slot that passes the assignee filter.
        If m_recSelect1.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect1.Rows.Count - 1

                m_shoStatusBar2 = m_shoStatusBar2 + 1

                If m_shoStatusBar2 > m_shoBarMax2 Then
                    m_shoStatusBar2 = 0
                End If
                ProgressBar2.Value = m_shoStatusBar2
                ProgressBar2.Refresh()
                System.Windows.Forms.Application.DoEvents()


                strAccountNumber = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)

                strJDName = Trim(m_recSelect1.Rows(lngX).Item("JD_Agreement_Name").ToString)
                ' Overwritten per slot below, so Review.WhoAssigned records the slot's assignee
                ' rather than Judgment.WhoAssigned.
                strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("WhoAssigned").ToString)

                For lngY = 1 To 10

                    ' Cleared so a slot column with no text is skipped instead of reusing the
                    ' previous slot's date.
                    strReview = ""

                    Select Case lngY

                        Case 1

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate1").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned1").ToString)

                        Case 2

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate2").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned2").ToString)

                        Case 3

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate3").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned3").ToString)

                        Case 4

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate4").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned4").ToString)

                        Case 5

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate5").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned5").ToString)

                        Case 6

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate6").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned6").ToString)

                        Case 7

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate7").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned7").ToString)

                        Case 8

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate8").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned8").ToString)

                        Case 9

                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate9").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned9").ToString)

                        Case 10
                            strReview = Trim(m_recSelect1.Rows(lngX).Item("reviewdate10").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("ReviewAssigned10").ToString)

                    End Select

                    ' Keeps the last account number reached; it is used by the UPDATE after the
                    ' third stage.
                    strCurrent = strAccountNumber

                    If strReview > "" Then

                        ' Like the first stage, this relies on Date.Parse accepting the stored
                        ' text.
                        datReview = Date.Parse(strReview)

                        If datReview <= Today Then

                            ' Removes apostrophes from the agreement name, so "O'Neil" is stored
                            ' as "ONeil". strJDName is reloaded only once per row, so after the
                            ' first due slot the name has no apostrophes left and this block is
                            ' skipped.
                            If InStr(strJDName, "'") > 0 Then
                                strWork2 = strJDName
                                strJDName = ""
                                For lngT = 1 To Len(strWork2)
                                    strWDL = Mid(strWork2, lngT, 1)
                                    If strWDL <> "'" Then
                                        strJDName = strJDName & strWDL
                                    End If
                                Next lngT
                            End If

                            ' An account with three due slots gets three Review rows, one per slot
                            ' date.
                            If rdoAllAccounts.Checked Then

                                strWork = "INSERT INTO Review"
                                strWork = strWork & " (ReviewDate, AccountNumber,"
                                strWork = strWork & " JDName, WhoAssigned, OnlineID) VALUES ('"
                                ' The date is written using VB's Date-to-String conversion,
                                ' without QuoteText.
                                strWork = strWork & datReview & "', '"
                                strWork = strWork & QuoteText(strAccountNumber) & "', '"
                                strWork = strWork & QuoteText(strJDName) & "', '"
                                strWork = strWork & QuoteText(strWhoAssigned) & "', '"
                                strWork = strWork & QuoteText(p_strOnlineID(p_shoDataBase))
                                strWork = strWork & "');"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strWork
                                Call WriteDataW()

                            End If

                            If rdoMyAccounts.Checked Then
                                ' Filters on the slot's own assignee, ignoring case.
                                If UCase(strWhoAssigned) = UCase(p_strUserID(p_shoDataBase)) Then

                                    strWork = "INSERT INTO Review"
                                    strWork = strWork & " (ReviewDate, AccountNumber,"
                                    strWork = strWork & " JDName, WhoAssigned, OnlineID) VALUES ('"
                                    strWork = strWork & datReview & "', '"
                                    strWork = strWork & QuoteText(strAccountNumber) & "', '"
                                    strWork = strWork & QuoteText(strJDName) & "', '"
                                    strWork = strWork & QuoteText(strWhoAssigned) & "', '"
                                    strWork = strWork & QuoteText(p_strOnlineID(p_shoDataBase))
                                    strWork = strWork & "');"
                                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strWork
                                    Call WriteDataW()

                                End If
                            End If

                            If rdoSelect.Checked Then
                                If UCase(strWhoAssigned) = UCase(Trim(lstWhoAssigned.Text)) Then

                                    strWork = "INSERT INTO Review"
                                    strWork = strWork & " (ReviewDate, AccountNumber,"
                                    strWork = strWork & " JDName, WhoAssigned, OnlineID) VALUES ('"
                                    strWork = strWork & datReview & "', '"
                                    strWork = strWork & QuoteText(strAccountNumber) & "', '"
                                    strWork = strWork & QuoteText(strJDName) & "', '"
                                    strWork = strWork & QuoteText(strWhoAssigned) & "', '"
                                    strWork = strWork & QuoteText(p_strOnlineID(p_shoDataBase))
                                    strWork = strWork & "');"
                                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strWork
                                    Call WriteDataW()

                                End If
                            End If

                        End If
                    End If
                Next lngY

            Next lngX
        End If

        ' build review database from payment1
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Third stage: each Payment1 row with a non-empty ReviewInterest becomes a review
        ' candidate dated by that value.
        strWork = "SELECT Payment1.ReviewInterest, Payment1.AccountNumber, Judgment.WhoAssigned"
        strWork = strWork & " FROM Payment1 INNER JOIN Judgment ON"
        strWork = strWork & " (Judgment.OnlineID = Payment1.OnlineID) AND"
        strWork = strWork & " (Payment1.AccountNumber = Judgment.AccountNumber)"
        ' The empty-string comparison keeps only rows whose ReviewInterest has text; NULL values
        ' fail the test.
        strWork = strWork & " WHERE Payment1.ReviewInterest > ''"

        If rdoCollections.Checked And cboSubStatusC.Text = "" Then
            strWork = strWork & " AND judgment.Collection = True"
            strWork = strWork &
                   " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Collection')"

        End If

        If rdoCollections.Checked And cboSubStatusC.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusC.Text) & "'"
        End If

        If rdoJudgments.Checked And cboSubStatusJ.Text = "" Then
            strWork = strWork & " AND judgment.Judgment = True"
            strWork = strWork &
                      " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Judgment')"
        End If

        If rdoJudgments.Checked And cboSubStatusJ.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusJ.Text) & "'"
        End If

        If rdoSolicitations.Checked And cboSubStatusS.Text = "" Then
            strWork = strWork & " AND judgment.Solicitation = True"
            strWork = strWork &
                      " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Solicitation')"
        End If

        If rdoSolicitations.Checked And cboSubStatusS.Text > "" Then
            strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusS.Text) & "'"
        End If

        ' Unlike the second stage, the assignee filter here uses Judgment.WhoAssigned, because
        ' payments have no slot assignee.
        If rdoMyAccounts.Checked Then
            strWork = strWork & " AND Judgment.WhoAssigned = '" & QuoteText(p_strUserID(p_shoDataBase)) & "'"
        End If

        If rdoSelect.Checked Then
            strWork = strWork & " AND Judgment.WhoAssigned = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "'"
        End If

        If lblAccountStatus.Text > "" Then
            strWork = strWork & " AND Judgment.OtherStatus = '" & QuoteText(lblAccountStatus.Text) & "'"
        End If
        strWork = strWork & " AND Payment1.OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strSQL = strWork
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' Adds one Review row per qualifying payment row. These rows have no JDName, so that
        ' column is left to its default.
        If m_recSelect1.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect1.Rows.Count - 1

                m_shoStatusBar2 = m_shoStatusBar2 + 1

                If m_shoStatusBar2 > m_shoBarMax2 Then
                    m_shoStatusBar2 = 0
                End If
                ProgressBar2.Value = m_shoStatusBar2
                ProgressBar2.Refresh()
                System.Windows.Forms.Application.DoEvents()

                ' CDate raises an exception if ReviewInterest holds text it cannot convert to a
                ' date.
                datReview = CDate(Trim(m_recSelect1.Rows(lngX).Item("ReviewInterest").ToString))
                strAccountNumber = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)
                strWhoAssigned = Trim(m_recSelect1.Rows(lngX).Item("WhoAssigned").ToString)
                strCurrent = strAccountNumber

                ' Only payments dated today or earlier are added, compared against the live Today.
                If datReview <= Today Then

                    strWork = "INSERT INTO Review"
                    strWork = strWork & " (ReviewDate, AccountNumber"
                    strWork = strWork & ", WhoAssigned, OnlineID) VALUES ('"
                    strWork = strWork & datReview & "', '"
                    strWork = strWork & QuoteText(strAccountNumber) & "', '"
                    strWork = strWork & QuoteText(strWhoAssigned) & "', '"
                    strWork = strWork & QuoteText(p_strOnlineID(p_shoDataBase)) & "');"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strWork
                    Call WriteDataW()
                End If
            Next lngX
        End If
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        strWork = "UPDATE Review SET AccountNumber = '" & QuoteText(strCurrent) & "'"

        strWork = strWork & " WHERE AccountNumber = '" & QuoteText(strCurrent) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strWork
        Call WriteDataW()

        ' Updates the visible step counter and lets the label repaint before the next stage
        ' starts.
        Label2.Text = "Processing Step 3 of 9"
        System.Windows.Forms.Application.DoEvents()

        ' Ticking ChkSkipC3 leaves lstWIP empty, as cleared at the start.
        If Not ChkSkipC3.Checked Then

            ' build work in process records
            If p_shoToDoLastDate(p_shoDataBase) = 1 Then

                strWork = "SELECT AccountNumber FROM Judgment"
                strWork = strWork & " WHERE OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
                ' "All status" keeps only accounts that are open. Satisfied, Closed, Purged and
                ' Solicitation must each be False or NULL, and the sub-status must not be
                ' 'Contract Out-S'.
                If rdoAllStatus.Checked Then
                    strWork = strWork & " AND (Satisfied = FALSE OR Satisfied IS NULL)"
                    strWork = strWork & " AND (Closed = FALSE OR Closed IS NULL)"
                    strWork = strWork & " AND (Purged = FALSE OR Purged IS NULL)"
                    strWork = strWork & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                    strWork = strWork & " AND (accountsubstatus <> 'Contract Out-S' OR accountsubstatus IS NULL)"
                End If

                If rdoCollections.Checked And cboSubStatusC.Text = "" Then
                    strWork = strWork & " AND judgment.Collection = True"
                    strWork = strWork &
                           " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Collection')"

                End If

                If rdoCollections.Checked And cboSubStatusC.Text > "" Then
                    strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusC.Text) & "'"
                End If

                If rdoJudgments.Checked And cboSubStatusJ.Text = "" Then
                    strWork = strWork & " AND judgment.Judgment = True"
                    strWork = strWork &
                              " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Judgment')"
                End If

                If rdoJudgments.Checked And cboSubStatusJ.Text > "" Then
                    strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusJ.Text) & "'"
                End If

                If rdoSolicitations.Checked And cboSubStatusS.Text = "" Then
                    strWork = strWork & " AND judgment.Solicitation = True"
                    strWork = strWork &
                        " AND (judgment.AccountSubStatus = '' OR judgment.AccountSubStatus IS NULL OR judgment.AccountSubStatus = 'Solicitation')"
                End If

                If rdoSolicitations.Checked And cboSubStatusS.Text > "" Then
                    strWork = strWork & " AND judgment.AccountSubStatus = '" & QuoteText(cboSubStatusS.Text) & "'"
                End If

                If rdoMyAccounts.Checked Then
                    strWork = strWork & " AND Judgment.WhoAssigned = '" & QuoteText(p_strUserID(p_shoDataBase)) & "'"
                End If

                If rdoSelect.Checked Then
                    strWork = strWork & " AND Judgment.WhoAssigned = '" & QuoteText(Trim(lstWhoAssigned.Text)) & "'"
                End If

                If lblAccountStatus.Text > "" Then
                    strWork = strWork & " AND Judgment.OtherStatus = '" & QuoteText(Trim(lblAccountStatus.Text)) & "'"
                End If

                ' Oldest-worked accounts come first, unless rdoNew reverses the order so the most
                ' recently worked come first.
                strWork = strWork & " ORDER BY LastWorked"

                If rdoNew.Checked Then
                    strWork = strWork & " DESC"
                End If

                strWork = strWork & ";"

                m_strSQL = strWork
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                Call ReadData()

                ' Cleared again so only this query's accounts appear, in the query's order.
                lstWIP.Items.Clear()
                Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If m_recSelect1.Rows.Count > 0 Then
                    For lngY = 0 To m_recSelect1.Rows.Count - 1
                        m_shoStatusBar2 = m_shoStatusBar2 + 1

                        If m_shoStatusBar2 > m_shoBarMax2 Then
                            m_shoStatusBar2 = 0
                        End If
                        ProgressBar2.Value = m_shoStatusBar2
                        ProgressBar2.Refresh()
                        System.Windows.Forms.Application.DoEvents()

                        ' One entry per Judgment row, holding only the trimmed account number.
                        strWork2 = Trim(m_recSelect1.Rows(lngY).Item("AccountNumber").ToString)

                        lstWIP.Items.Add(strWork2)

                    Next lngY
                End If
            End If
        End If
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' build remiders from review added reviewcode 3-5-04
        If p_shoToDoReviews(p_shoDataBase) = 1 Then

            ' Fourth stage: lists the Review rows built above as reminders, optionally for one
            ' assignee.
            strWork = "SELECT Review.* FROM Review"

            If rdoMyAccounts.Checked Then
                ' OleDb binds "?" placeholders by position, so exactly one parameter is added
                ' below for each WHERE added here.
                strWork = strWork & " WHERE WhoAssigned = ?"
            End If

            If rdoSelect.Checked Then
                strWork = strWork & " WHERE WhoAssigned = ?"
            End If

            strWork = strWork & " ORDER BY ReviewDate"

            If rdoNew.Checked Then
                strWork = strWork & " DESC"
            End If

            strWork = strWork & ";"

            ' Reopens the W connection if it is closed or broken, since the command below uses
            ' m_ConnectionW directly rather than going through ReadData.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If

            Dim cmdReview As New OleDb.OleDbCommand(strWork, m_ConnectionW)
            If rdoMyAccounts.Checked Then
                ' A null user ID is sent as an empty string.
                cmdReview.Parameters.AddWithValue("WhoAssigned", If(p_strUserID(p_shoDataBase), ""))
            End If
            If rdoSelect.Checked Then
                cmdReview.Parameters.AddWithValue("WhoAssigned", Trim(lstWhoAssigned.Text))
            End If
            m_daDataAdapter = New OleDb.OleDbDataAdapter(cmdReview)
            ' Clears rows left by the previous query, so Fill adds only Review rows to
            ' m_recSelect1.
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
            If m_recSelect1.Rows.Count > 0 Then
                For lngX = 0 To m_recSelect1.Rows.Count - 1
                    m_shoStatusBar2 = m_shoStatusBar2 + 1

                    If m_shoStatusBar2 > m_shoBarMax2 Then
                        m_shoStatusBar2 = 0
                    End If
                    ProgressBar2.Value = m_shoStatusBar2
                    ProgressBar2.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    strAccountNumber = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)
                    ' An account with several due slots or payments appears once per Review row,
                    ' in ReviewDate order.
                    lstReview.Items.Add(strAccountNumber)

                Next lngX
            End If
        End If
        Label15.Text = "Code Line: " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Removes this run's staged slot rows again, so ReviewsRemarks holds rows for this
        ' OnlineID only while the method runs.
        strWork = "DELETE FROM ReviewsRemarks WHERE OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strWork
        Call WriteData()
    End Sub

    ' Doubles single quotes so a value can sit inside a quoted SQL text literal.
    Private Shared Function QuoteText(ByVal value As String) As String
        ' A null value becomes the empty string; "O'Neil" becomes "O''Neil", which SQL reads back
        ' as O'Neil.
        Return If(value, "").Replace("'", "''")
    End Function
End Class
