' Writes the account form back to the database and logs changed review rows into the new-notes
' box, in one pass steered by the m_sho…Changed flags that the rest of the form sets. A check on
' the ClientWatch user name and password can end the save before any button is disabled or any row
' is written. Most sections are then saved only when their flag is 1. A debtor, creditor or
' judgment record that is not locked and not being saved instead has its WhoOpened value cleared.
' Every query goes through the shared fields m_strSQL, m_strErrorLine and m_strWhichRead, which
' are set before each ReadData, WriteData, WriteOnline or M-connection call. A marked account also
' has its debtor index, court-name and debtor rows rewritten through the M connection, and an
' unlocked judgment has its DranoRenRI rows refreshed for each online user.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '…' SQL string literal: O'Neil
    ''' becomes O''Neil. An empty string comes back empty. Most queries below build their values
    ''' with this or with Replace, which gives the same result.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Runs the whole save in a fixed order: it validates the credentials, logs review changes,
    ''' checks garnishment and mark flags, then saves debtors, creditor, letters, motion, judgment,
    ''' remarks, user fields, payments, expenses and the letter table, and finally handles
    ''' marked-account copies and DranoRenRI rows. The print handler on this form calls it before it
    ''' empties and refills its scratch tables, so anything it writes is in place before a report
    ''' prints.
    ''' </summary>
    Private Sub SaveAll()

        Dim strSQL As String = ""
        Dim strDebtorListID As String
        Dim lonJ As Long

        Dim shoI As Short
        Dim shoUser As Short
        Dim strTest As String = ""
        Dim strBC As String
        Dim blnChangedD1 As Boolean
        Dim shoChangedC1 As Short
        Dim lonK As Long
        Dim shoStr As Short
        Dim strLetter As String

        Dim strToDelete As String
        Dim strToBe As String
        Dim strTesting As String
        Dim shoIL As Short

        Dim strDOB As String
        Dim strSpouseDOB As String

        ' Index 0 of these arrays is unused; indexes 1 to 10 match the ten review rows on the
        ' form.
        Dim strReview2(10) As String '        (20)
        Dim strAssigned2(10) As String '        (20)
        Dim strDescription2(10) As String '        (80)
        Dim strPTP2(10) As String '        (5)
        Dim strNew(10) As String
        Dim shoNew(10) As String

        ' With no company user set, both credential boxes are cleared, so the validation below is
        ' skipped and empty values are saved.
        If txtCompanyUser.Text = "" Then
            TxtUserName.Text = ""
            txtCPassword.Text = ""
        End If

        TxtUserName.Text = Trim(TxtUserName.Text)
        txtCPassword.Text = Trim(txtCPassword.Text)

        ' The two credentials go together: if either one has text, the other must have text too,
        ' or the save stops with focus on the empty box.
        If Trim(TxtUserName.Text) > "" Or Trim(txtCPassword.Text) > "" Then

            If Trim(TxtUserName.Text) = "" Then
                MsgBox("You either need to create a client User Name for ClientWatch or remove the password that you created!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                TxtUserName.Focus()
                Exit Sub
            End If
            If Trim(txtCPassword.Text) = "" Then
                MsgBox("You either need to create a client password for ClientWatch or remove the user name that you created!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                txtCPassword.Focus()
                Exit Sub
            End If

            ' shoI records which field held a bad character: 1 for the user name, 2 for the
            ' password. Both fields are checked and the later one wins, so when both are bad,
            ' focus goes to the password.
            shoI = 0
            For lonK = 1 To 2
                If lonK = 1 Then
                    strTest = Trim(TxtUserName.Text)
                End If
                If lonK = 2 Then
                    strTest = Trim(txtCPassword.Text)
                End If

                For lonJ = 1 To Len(strTest)
                    strBC = Mid(strTest, lonJ, 1)
                    strBC = UCase(strBC)
                    ' A character passes only if, once uppercased, its code lies in 65–90 (A–Z) or
                    ' 48–57 (0–9). For "ab_1", the "_" has code 95, which is in neither range, so
                    ' shoI becomes 1.
                    If Asc(strBC) < 65 Or Asc(strBC) > 90 Then
                        If Asc(strBC) < 48 Or Asc(strBC) > 57 Then
                            shoI = lonK
                        End If
                    End If
                Next lonJ
            Next lonK
            ' This is the last early exit, and it still comes before the wait cursor is set,
            ' before the buttons are disabled and before anything is written.
            If shoI > 0 Then
                MsgBox("You can only use A - Z and 0 - 9 in the ClientWatch client user name and password fields!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                If shoI = 1 Then
                    TxtUserName.Focus()
                End If
                If shoI = 2 Then
                    txtCPassword.Focus()
                End If
                Exit Sub
            End If
        End If

        ' From here on the save does not stop, and the three buttons are disabled for the rest of
        ' the method.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        CmdSave.Enabled = False
        CmdCancel.Enabled = False
        cmdViewUsers.Enabled = False


        'This is where we update the debtors review codes
        strReview2(1) = Trim(txtReviewDate1.Text)
        strReview2(2) = Trim(txtReviewDate2.Text)
        strReview2(3) = Trim(txtReviewDate3.Text)
        strReview2(4) = Trim(txtReviewDate4.Text)
        strReview2(5) = Trim(txtReviewDate5.Text)
        strReview2(6) = Trim(txtReviewDate6.Text)
        strReview2(7) = Trim(txtReviewDate7.Text)
        strReview2(8) = Trim(txtReviewDate8.Text)
        strReview2(9) = Trim(txtReviewDate9.Text)
        strReview2(10) = Trim(txtReviewDate10.Text)

        ' A review row that has a date but no assignee label takes the name in lblWhoAssigned.
        ' This runs before strAssigned2 is read, so the new name becomes part of the row's change
        ' check.
        If txtReviewDate1.Text > "" And Trim(lblReviewAssigned1.Text) = "" Then
            lblReviewAssigned1.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate2.Text > "" And Trim(lblReviewAssigned2.Text) = "" Then
            lblReviewAssigned2.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate3.Text > "" And Trim(lblReviewAssigned3.Text) = "" Then
            lblReviewAssigned3.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate4.Text > "" And Trim(lblReviewAssigned4.Text) = "" Then
            lblReviewAssigned4.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate5.Text > "" And Trim(lblReviewAssigned5.Text) = "" Then
            lblReviewAssigned5.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate6.Text > "" And Trim(lblReviewAssigned6.Text) = "" Then
            lblReviewAssigned6.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate7.Text > "" And Trim(lblReviewAssigned7.Text) = "" Then
            lblReviewAssigned7.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate8.Text > "" And Trim(lblReviewAssigned8.Text) = "" Then
            lblReviewAssigned8.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate9.Text > "" And Trim(lblReviewAssigned9.Text) = "" Then
            lblReviewAssigned9.Text = lblWhoAssigned.Text
        End If
        If txtReviewDate10.Text > "" And Trim(lblReviewAssigned10.Text) = "" Then
            lblReviewAssigned10.Text = lblWhoAssigned.Text
        End If


        strAssigned2(1) = Trim(lblReviewAssigned1.Text)
        strAssigned2(2) = Trim(lblReviewAssigned2.Text)
        strAssigned2(3) = Trim(lblReviewAssigned3.Text)
        strAssigned2(4) = Trim(lblReviewAssigned4.Text)
        strAssigned2(5) = Trim(lblReviewAssigned5.Text)
        strAssigned2(6) = Trim(lblReviewAssigned6.Text)
        strAssigned2(7) = Trim(lblReviewAssigned7.Text)
        strAssigned2(8) = Trim(lblReviewAssigned8.Text)
        strAssigned2(9) = Trim(lblReviewAssigned9.Text)
        strAssigned2(10) = Trim(lblReviewAssigned10.Text)


        strDescription2(1) = Trim(txtReviewDescription1.Text)
        strDescription2(2) = Trim(txtReviewDescription2.Text)
        strDescription2(3) = Trim(txtReviewDescription3.Text)
        strDescription2(4) = Trim(txtReviewDescription4.Text)
        strDescription2(5) = Trim(txtReviewDescription5.Text)
        strDescription2(6) = Trim(txtReviewDescription6.Text)
        strDescription2(7) = Trim(txtReviewDescription7.Text)
        strDescription2(8) = Trim(txtReviewDescription8.Text)
        strDescription2(9) = Trim(txtReviewDescription9.Text)
        strDescription2(10) = Trim(txtReviewDescription10.Text)

        strPTP2(1) = Trim(txtPTPAmount1.Text)
        strPTP2(2) = Trim(txtPTPAmount2.Text)
        strPTP2(3) = Trim(txtPTPAmount3.Text)
        strPTP2(4) = Trim(txtPTPAmount4.Text)
        strPTP2(5) = Trim(txtPTPAmount5.Text)
        strPTP2(6) = Trim(txtPTPAmount6.Text)
        strPTP2(7) = Trim(txtPTPAmount7.Text)
        strPTP2(8) = Trim(txtPTPAmount8.Text)
        strPTP2(9) = Trim(txtPTPAmount9.Text)
        strPTP2(10) = Trim(txtPTPAmount10.Text)

        ' Each row's four trimmed values are joined and compared with m_strReviewStart. A row is
        ' flagged for logging only if the joined text changed and is not empty, and the baseline
        ' is updated then, so the same row is not logged again on the next save. A row that was
        ' cleared joins to "" and is not flagged by this test.
        For lonJ = 1 To 10
            strNew(lonJ) = strReview2(lonJ) & strAssigned2(lonJ) & strDescription2(lonJ) & strPTP2(lonJ)
            If m_strReviewStart(lonJ) <> strNew(lonJ) And strNew(lonJ) > "" Then
                shoNew(lonJ) = 1
                m_strReviewStart(lonJ) = strNew(lonJ)
            End If
        Next lonJ

        ' The flagged rows are rebuilt into readable note lines of the form "Review:  date
        ' assignee   description   amount". Every row is rebuilt, but only the rows flagged 1 are
        ' used below.
        For lonJ = 1 To 10
            strNew(lonJ) = "Review:  " & strReview2(lonJ) & "   " & strAssigned2(lonJ) & "   " & strDescription2(lonJ) & "   " & strPTP2(lonJ)
        Next lonJ

        ' A ticked delete box puts "Deleted: " in front of that row's note line, clears the row's
        ' four controls, unticks the box and flags the row, so a deletion is logged even when the
        ' row text did not change.
        If chkDeleteReview1.Checked = True Then
            strNew(1) = "Deleted: " & strNew(1)
            txtReviewDate1.Text = ""
            lblReviewAssigned1.Text = ""
            txtReviewDescription1.Text = ""
            txtPTPAmount1.Text = ""
            chkDeleteReview1.Checked = False
            shoNew(1) = 1
        End If

        If chkDeleteReview2.Checked = True Then
            strNew(2) = "Deleted: " & strNew(2)
            txtReviewDate2.Text = ""
            lblReviewAssigned2.Text = ""
            txtReviewDescription2.Text = ""
            txtPTPAmount2.Text = ""
            chkDeleteReview2.Checked = False
            shoNew(2) = 1
        End If

        If chkDeleteReview3.Checked = True Then
            strNew(3) = "Deleted: " & strNew(3)
            txtReviewDate3.Text = ""
            lblReviewAssigned3.Text = ""
            txtReviewDescription3.Text = ""
            txtPTPAmount3.Text = ""
            chkDeleteReview3.Checked = False
            shoNew(3) = 1
        End If

        If chkDeleteReview4.Checked = True Then
            strNew(4) = "Deleted: " & strNew(4)
            txtReviewDate4.Text = ""
            lblReviewAssigned4.Text = ""
            txtReviewDescription4.Text = ""
            txtPTPAmount4.Text = ""
            chkDeleteReview4.Checked = False
            shoNew(4) = 1
        End If

        If chkDeleteReview5.Checked = True Then
            strNew(5) = "Deleted: " & strNew(5)
            txtReviewDate5.Text = ""
            lblReviewAssigned5.Text = ""
            txtReviewDescription5.Text = ""
            txtPTPAmount5.Text = ""
            chkDeleteReview5.Checked = False
            shoNew(5) = 1
        End If

        If chkDeleteReview6.Checked = True Then
            strNew(6) = "Deleted: " & strNew(6)
            txtReviewDate6.Text = ""
            lblReviewAssigned6.Text = ""
            txtReviewDescription6.Text = ""
            txtPTPAmount6.Text = ""
            chkDeleteReview6.Checked = False
            shoNew(6) = 1
        End If

        If chkDeleteReview7.Checked = True Then
            strNew(7) = "Deleted: " & strNew(7)
            txtReviewDate7.Text = ""
            lblReviewAssigned7.Text = ""
            txtReviewDescription7.Text = ""
            txtPTPAmount7.Text = ""
            chkDeleteReview7.Checked = False
            shoNew(7) = 1
        End If

        If chkDeleteReview8.Checked = True Then
            strNew(8) = "Deleted: " & strNew(8)
            txtReviewDate8.Text = ""
            lblReviewAssigned8.Text = ""
            txtReviewDescription8.Text = ""
            txtPTPAmount8.Text = ""
            chkDeleteReview8.Checked = False
            shoNew(8) = 1
        End If

        If chkDeleteReview9.Checked = True Then
            strNew(9) = "Deleted: " & strNew(9)
            txtReviewDate9.Text = ""
            lblReviewAssigned9.Text = ""
            txtReviewDescription9.Text = ""
            txtPTPAmount9.Text = ""
            chkDeleteReview9.Checked = False
            shoNew(9) = 1
        End If

        If chkDeleteReview10.Checked = True Then
            strNew(10) = "Deleted: " & strNew(10)
            txtReviewDate10.Text = ""
            lblReviewAssigned10.Text = ""
            txtReviewDescription10.Text = ""
            txtPTPAmount10.Text = ""
            chkDeleteReview10.Checked = False
            shoNew(10) = 1
        End If

        ' Rows are prepended from 10 down to 1, so flagged rows end up in ascending order above
        ' any notes already in the box. For example, with rows 2 and 5 flagged, row 5 goes on
        ' first and row 2 is then placed above it.
        For lonJ = 10 To 1 Step -1
            If shoNew(lonJ) = 1 Then
                If Trim(txtNewNotes.Text) = "" Then
                    txtNewNotes.Text = strNew(lonJ)
                Else
                    txtNewNotes.Text = strNew(lonJ) & vbCrLf &
                    txtNewNotes.Text
                End If
            End If
        Next lonJ


        ' Ticking a letter-review delete box marks that section as changed only if a date was
        ' actually there to clear.
        If chkDeleteD1Review.Checked = True Then
            If txtLetterReviewDate1.Text > "" Then
                txtLetterReviewDate1.Text = ""
                m_shoDebtor1Changed = 1
            End If
        End If

        If chkDeleteD2Review.Checked = True Then
            If txtLetterReviewDate2.Text > "" Then
                txtLetterReviewDate2.Text = ""
                m_shoDebtor2Changed = 1
            End If
        End If

        If chkDeleteSReview.Checked = True Then
            If txtReviewDate.Text > "" Then
                txtReviewDate.Text = ""
                m_shoSolicitationLettersChanged = 1
            End If
        End If

        ' This query is filtered only by OnlineID, not by account, so any marked garnishment under
        ' the current OnlineID forces the judgment, user-defined and payment sections to save.
        strSQL = "SELECT Marked FROM Garnishments"
        strSQL += " WHERE Marked = True"
        strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"

        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then
            m_shoIsGarnishMarked = 1
            m_shoJudgmentChanged = 1
            m_shoUserDefinedChanged = 1
            m_shoPaymentChanged = 1
        End If

        If chkGarnishmentMarked.Checked = True Then
            m_shoIsGarnishMarked = 1
            m_shoJudgmentChanged = 1
            m_shoUserDefinedChanged = 1
            m_shoPaymentChanged = 1
        End If

        ' Any of the four mark boxes forces the judgment, remarks, user-defined and payment saves
        ' and sets m_shoIsMarked, which turns on the marked-account copy near the end.
        If chkMarked.Checked = True Or chkMarkDebtor1.Checked = True Or
            chkMarkDebtor2.Checked = True Or chkCreditorMarked1.Checked = True Then
            m_shoJudgmentChanged = 1
            m_shoReviewsRemarksChanged = 1
            m_shoUserDefinedChanged = 1
            m_shoPaymentChanged = 1
            m_shoIsMarked = 1
        End If

        ' ProgressBar3 runs from 0 to 25. m_shoStatusBar3 is not reset here, so it carries on from
        ' its previous value. Each step adds 1 and drops back to 0 once it passes 25, so the bar
        ' cycles rather than measuring progress.
        m_shoMaxBar3 = 25
        ProgressBar3.Minimum = 0
        ProgressBar3.Maximum = m_shoMaxBar3
        ProgressBar3.Value = 0

        LblPanelLabel.Text = "Saving .... Please be patient ..."
        Panel8.BringToFront()
        Panel8.Visible = True
        ' DoEvents lets the "Saving" panel paint before the long run of blocking database calls
        ' starts.
        Application.DoEvents()

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        ' Garnishments save first, and the flag is reset once they are done, so a later SaveAll
        ' does not save them again unless something sets the flag once more.
        If m_shoGarnishmentChanged = 1 Then

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            SaveGarnishments()

            m_shoGarnishmentChanged = 0

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        End If

        ' The creditor and debtor IDs are copied from the form into class fields before any of the
        ' per-section save routines below run.
        m_strCreditor1ID = txtJudgmentCreditor1ID.Text

        m_strDebtor1ID = txtIdNumber1.Text
        m_strDebtor2ID = txtIdNumber2.Text

        ' For a debtor that has an ID, is not locked (flag 0) and has no pending save, only
        ' WhoOpened is cleared. A changed debtor goes through CheckDebtor1 and SaveDebtor1
        ' instead.
        If m_shoIsLockedD1 = 0 And m_strDebtor1ID > "" And m_shoDebtor1Changed = 0 Then
            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            strSQL += " WHERE IdNumber = '" & SqlLiteral(m_strDebtor1ID) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()
        End If

        If m_shoDebtor1Changed = 1 Then

            CheckDebtor1()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            SaveDebtor1()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        End If

        If m_shoIsLockedD2 = 0 And m_strDebtor2ID > "" And m_shoDebtor2Changed = 0 Then
            strSQL = "UPDATE Debtors SET WhoOpened = ''"
            strSQL += " WHERE IdNumber = '" & SqlLiteral(m_strDebtor2ID) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

        End If

        If m_shoDebtor2Changed = 1 Then

            CheckDebtor2()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            SaveDebtor2()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        End If

        ' The creditor is also saved when the account is marked and a creditor name is shown, even
        ' if no creditor field changed.
        If m_shoCreditor1Changed = 1 Then
            shoChangedC1 = 1
        End If
        If m_shoIsMarked = 1 And Trim(txtC_CreditorsIDName1.Text) > "" Then
            shoChangedC1 = 1
        End If

        ' As with the debtors, an unlocked creditor that will not be saved has only its WhoOpened
        ' value cleared.
        If m_shoIsLockedC1 = 0 And m_strCreditor1ID > "" And shoChangedC1 = 0 Then
            strSQL = "UPDATE Creditors SET WhoOpened = ''"
            strSQL += " WHERE IdNumber = '" & SqlLiteral(m_strCreditor1ID) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

        End If

        If shoChangedC1 = 1 Then

            CheckCreditor1()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            SaveCreditor1()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        End If

        If m_shoSolicitationLettersChanged = 1 Then
            SaveSolicitationLetters()
        End If

        ' A ticked settle-percentage option forces the debtor's letters to save even when the
        ' letter flag is 0.
        If m_shoDebtor1LettersChanged = 1 Or rdoSettlePer1.Checked = True Then
            SaveDebtor1Letters()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

        End If

        If m_shoDebtor2LettersChanged = 1 Or rdoSettlePer2.Checked = True Then
            SaveDebtor2Letters()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

        End If


        ' Saving a motion also stamps today's date into the last-worked label.
        If m_shoMotionChanged = 1 Then
            lblLastWorkedDate.Text = Today
            SaveMotion()
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Both boxes are cleared first and then set again if any debtor in the list has the flag,
        ' so they end up reflecting the current debtor list rather than what they showed before.
        chkActivePayments.Checked = False
        chkActiveExecution.Checked = False

        If lstDebtorList.Items.Count > 0 Then

            For lonJ = 1 To lstDebtorList.Items.Count

                m_shoStatusBar3 += 1
                If m_shoStatusBar3 > m_shoMaxBar3 Then
                    m_shoStatusBar3 = 0
                End If
                ProgressBar3.Value = m_shoStatusBar3

                ' The list item is trimmed down to the text after its last "#". "Name #10 #77"
                ' becomes "10 #77" and then "77". Because the Do loop runs once even with no "#",
                ' an item without one has InStr = 0 and is kept whole.
                strDebtorListID = lstDebtorList.Items.Item((lonJ - 1)).ToString
                Do
                    strDebtorListID = Strings.Right(strDebtorListID, Len(strDebtorListID) - InStr(strDebtorListID, "#"))
                Loop Until InStr(strDebtorListID, "#") = 0
                strSQL = "SELECT Active_Payment, Active_Execution FROM Debtors"
                strSQL += " WHERE IdNumber = '" & SqlLiteral(strDebtorListID) & "'"
                strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"

                ReadData()

                ' Only the first matching debtor row is read. Boolean columns come back as "True"
                ' or "False" text, which is why the test is on the uppercased string.
                If m_recSelect1.Rows.Count > 0 Then
                    strTest = Trim(m_recSelect1.Rows(0).Item("Active_Payment").ToString)
                    If UCase(strTest) = "TRUE" Then
                        chkActivePayments.Checked = True
                    End If
                    strTest = Trim(m_recSelect1.Rows(0).Item("Active_Execution").ToString)
                    If UCase(strTest) = "TRUE" Then
                        chkActiveExecution.Checked = True
                    End If
                End If

            Next lonJ

        End If

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        ' An unlocked judgment that will not be saved has only its WhoOpened value cleared,
        ' matched by account number.
        If m_shoIsLockedJ = 0 And m_shoJudgmentChanged = 0 Then
            strSQL = "UPDATE Judgment SET WhoOpened = ''"
            strSQL += " WHERE AccountNumber = '" & SqlLiteral(m_strAccountNumber) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()
        End If

        ' Any of the 24 to-print date boxes (12 for each debtor) having text sets
        ' m_blnActiveLetters. Nothing in this method sets it back to False, so it keeps any True
        ' it already held.
        If txtToPrintDate011.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate021.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate031.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate041.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate051.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate061.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate071.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate081.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate091.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate101.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate111.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate121.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate012.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate022.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate032.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate042.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate052.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate062.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate072.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate082.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate092.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate102.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate112.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtToPrintDate122.Text > "" Then
            m_blnActiveLetters = True
        End If

        ' The 50 merge print-date boxes (25 for each debtor) feed the same flag.
        If txtPrintDateMerge011.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge021.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge031.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge041.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge051.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge061.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge071.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge081.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge091.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge101.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge111.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge121.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge131.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge141.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge151.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge161.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge171.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge181.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge191.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge201.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge211.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge221.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge231.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge241.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge251.Text > "" Then
            m_blnActiveLetters = True
        End If
        If txtPrintDateMerge012.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge022.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge032.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge042.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge052.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge062.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge072.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge082.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge092.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge102.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge112.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge122.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge132.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge142.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge152.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge162.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge172.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge182.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge192.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge202.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge212.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge222.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge232.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge242.Text > "" Then
            m_blnActiveLetters = True
        End If

        If txtPrintDateMerge252.Text > "" Then
            m_blnActiveLetters = True
        End If

        ' A change in the active-letters state from its starting value is enough on its own to
        ' force a judgment save.
        If m_blnActiveLetters <> m_blnActiveLettersStart Then
            m_shoJudgmentChanged = 1
        End If
        If m_shoJudgmentChanged = 1 Then
            SaveJudgment()
        End If

        If m_shoReviewsRemarksChanged = 1 Then
            SaveReviewsRemarks()
        End If

        If m_shoUserDefinedChanged = 1 Then
            SaveUserDefined()
        End If

        ' For a user whose p_shoAdminAdmin is 0, an empty work date becomes today. Otherwise an
        ' empty work date is written as a NULL LastWorked below.
        If p_shoAdminAdmin = 0 Then
            If TxtWorkDate.Text = "" Then
                TxtWorkDate.Text = Today
            End If
        End If

        ' LastWorked and RecordStamp are written on every save of an unlocked judgment, whether or
        ' not the judgment fields changed.
        If m_shoIsLockedJ = 0 Then

            strSQL = "UPDATE judgment SET"
            If TxtWorkDate.Text = "" Then
                strSQL += " LastWorked = NULL"
            Else
                ' CDate fails on text that is not a date. The date and the UTC RecordStamp are
                ' both put into the SQL as text in the current culture's date format.
                strSQL += " LastWorked = '" & CDate(TxtWorkDate.Text) & "'"
            End If
            strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"

            strSQL += " WHERE AccountNumber = '" & SqlLiteral(m_strAccountNumber) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

        End If

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' This is the same pair the Record Payment button calls, run before SavePayment so the
        ' payment grid is processed before the payment section saves.
        UpdatePayments()

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        RecordPayment()

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        If m_shoPaymentChanged = 1 Then
            SavePayment()
        End If

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        If m_shoExpensesChanged = 1 Then
            CheckExpenses()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            SaveExpenses()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        End If

        ' The letter table is checked and saved on every call, with no change flag.
        CheckLetterTable()

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        SaveLetterTable()

        m_shoStatusBar3 += 1
        If m_shoStatusBar3 > m_shoMaxBar3 Then
            m_shoStatusBar3 = 0
        End If
        ProgressBar3.Value = m_shoStatusBar3

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        ' For a marked account, the account's DebtorIndex rows are deleted through WriteDataM
        ' first, so an interrupted copy does not leave a partial set there.
        If m_shoIsMarked = 1 Then

            'This next step is to clear all the information so if all the info isn't saved
            'it cannot be marked.
            strSQL = "DELETE FROM DebtorIndex WHERE AccountNumber = '" & SqlLiteral(m_strAccountNumber) & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' Each M-connection call first reopens m_ConnectionM if it is closed or broken.
            If m_ConnectionM.State = ConnectionState.Closed Or
                m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataM()

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            m_shoStatusBar3 += 1
            If m_shoStatusBar3 > m_shoMaxBar3 Then
                m_shoStatusBar3 = 0
            End If
            ProgressBar3.Value = m_shoStatusBar3

            ' The rows to copy are read with ReadData into m_recSelect1, while the delete above
            ' and the inserts below go through WriteDataM.
            strSQL = "SELECT DebtorIndex.* FROM DebtorIndex"
            strSQL += " WHERE AccountNumber = '" & SqlLiteral(m_strAccountNumber) & "'"
            strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then

                For lonJ = 0 To (m_recSelect1.Rows.Count - 1)

                    ' Each debtor row is handled in turn: it is re-indexed, its court name is
                    ' copied, its Debtors row is made to exist, and its fields are pushed.
                    strDebtorListID = Trim(m_recSelect1.Rows(lonJ).Item("IDNumber").ToString)

                    strSQL = "INSERT INTO DebtorIndex (AccountNumber, IDNumber,"
                    strSQL += " OnlineID) VALUES ("
                    strSQL += "'" & SqlLiteral(m_strAccountNumber) & "', '"
                    strSQL += SqlLiteral(strDebtorListID) & "', '"
                    strSQL += p_strOnlineID(p_shoDataBase) & "');"

                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataM()

                    ' Only the first Name4Court row for this debtor and account is used.
                    strSQL = "SELECT D_Name4Court, RecordID FROM Name4Court"
                    strSQL += " WHERE IdNumber = '" & SqlLiteral(strDebtorListID) & "'"
                    strSQL += " AND (NeedDelete = False or NeedDelete IS NULL)"
                    strSQL += " AND AccountNumber = '" & SqlLiteral(m_strAccountNumber) & "'"
                    strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "2"
                    ReadData()

                    strToDelete = ""
                    strLetter = ""
                    If m_recSelect2.Rows.Count > 0 Then
                        strToDelete = Trim(m_recSelect2.Rows(0).Item("RecordID").ToString)
                        strLetter = Trim(m_recSelect2.Rows(0).Item("D_Name4Court").ToString)
                    End If

                    ' With no Name4Court row found, strToDelete and strLetter stay empty, so the
                    ' delete targets RecordID '' and the insert below writes a row with empty
                    ' RecordID and name.
                    strSQL = "DELETE FROM Name4Court WHERE RecordID = '" & SqlLiteral(strToDelete) & "'"
                    strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataM()

                    ' The court name has its quotes doubled by hand (it gets the same result as
                    ' SqlLiteral) because it is concatenated below without SqlLiteral.
                    strTest = strLetter
                    If InStr(strTest, "'") > 0 Then
                        strToBe = ""
                        For shoStr = 1 To Len(strTest)
                            strBC = Mid(strTest, shoStr, 1)
                            If strBC = "'" Then
                                strToBe = strToBe & "'"
                            End If
                            strToBe = strToBe & strBC
                        Next
                        strLetter = strToBe
                    End If

                    ' The RecordID found on the read is written back, so the deleted Name4Court
                    ' row is replaced under the same ID, with a fresh UTC RecordStamp.
                    strSQL = "INSERT INTO Name4Court (IdNumber, D_Name4Court, RecordID, AccountNumber, RecordStamp, OnlineID)"
                    strSQL += " VALUES ("
                    strSQL += "'" & SqlLiteral(strDebtorListID) & "'"
                    strSQL += ", '" & strLetter & "'"
                    strSQL += ", '" & SqlLiteral(strToDelete) & "'"
                    strSQL += ", '" & SqlLiteral(m_strAccountNumber) & "'"
                    strSQL += ", '" & Now.ToUniversalTime & "'"
                    strSQL += ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL += ");"

                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataM()

                    ' shoIL becomes 1 when a Debtors row with this ID already exists through the M
                    ' connection, whatever its NeedDelete value.
                    strSQL = "SELECT IdNumber FROM Debtors"
                    strSQL += " WHERE IdNumber = '" & SqlLiteral(strDebtorListID) & "'"
                    strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                        GetConnectionM()
                    End If
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "M"
                    ReadDataM()

                    shoIL = 0
                    If m_recSelectM.Rows.Count > 0 Then
                        shoIL = 1
                    End If

                    ' The rest of this debtor's handling depends on m_recSelectM having a row
                    ' after this read. When shoIL is 0, a bare row holding only IDNumber and
                    ' OnlineID is inserted first so the UPDATE below has a row to change.
                    strSQL = "SELECT Debtors.* FROM Debtors"
                    strSQL += " WHERE IdNumber = '" & SqlLiteral(strDebtorListID) & "'"
                    strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "M"
                    ReadData()

                    If m_recSelectM.Rows.Count > 0 Then

                        If shoIL = 0 Then

                            strSQL = "INSERT INTO Debtors (IDNumber, OnlineID"
                            strSQL += ") VALUES ("
                            strSQL += "'" & SqlLiteral(strDebtorListID) & "', "
                            strSQL += "'" & p_strOnlineID(p_shoDataBase) & "');"

                            If m_ConnectionM.State = ConnectionState.Closed Or
                                m_ConnectionM.State = ConnectionState.Broken Then
                                GetConnectionM()
                            End If
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL

                            WriteDataM()

                        End If

                        ' The Marked column's text is turned back into a Boolean so it can be
                        ' written as True or False below.
                        strTest = Trim(m_recSelectM.Rows(0).Item("Marked").ToString)
                        blnChangedD1 = False
                        If UCase(strTest) = "TRUE" Then
                            blnChangedD1 = True
                        End If

                        m_strD_LAST_NAME = Trim(m_recSelectM.Rows(0).Item("D_LAST_NAME").ToString)
                        m_strD_FIRST_NAME = Trim(m_recSelectM.Rows(0).Item("D_FIRST_NAME").ToString)
                        m_strD_MAILNAME = Trim(m_recSelectM.Rows(0).Item("D_MAILNAME").ToString)
                        m_strD_ADDRESS = Trim(m_recSelectM.Rows(0).Item("D_ADDRESS").ToString)
                        m_strD_CITY = Trim(m_recSelectM.Rows(0).Item("D_CITY").ToString)
                        m_strD_State = Trim(m_recSelectM.Rows(0).Item("D_State").ToString)
                        m_strD_Zip = Trim(m_recSelectM.Rows(0).Item("D_Zip").ToString)
                        m_strLandlord = Trim(m_recSelectM.Rows(0).Item("Landlord").ToString)
                        m_strCountyResidence = Trim(m_recSelectM.Rows(0).Item("CountyResidence").ToString)
                        m_strD_PHONE1 = Trim(m_recSelectM.Rows(0).Item("D_PHONE1").ToString)
                        m_strD_PHONE2 = Trim(m_recSelectM.Rows(0).Item("D_PHONE2").ToString)
                        m_strD_SSN = Trim(m_recSelectM.Rows(0).Item("D_SSN").ToString)
                        strDOB = Trim(m_recSelectM.Rows(0).Item("D_DOB").ToString)
                        m_strD_EMAIL = Trim(m_recSelectM.Rows(0).Item("D_EMAIL").ToString)
                        m_strD_DL = Trim(m_recSelectM.Rows(0).Item("D_DL").ToString)
                        m_strD_DL_STATE = Trim(m_recSelectM.Rows(0).Item("D_DL_STATE").ToString)
                        m_strD_SPOUSE_NAME = Trim(m_recSelectM.Rows(0).Item("D_SPOUSE_NAME").ToString)
                        m_strAKA = Trim(m_recSelectM.Rows(0).Item("AKA").ToString)
                        m_strD_SPOUSE_SSN = Trim(m_recSelectM.Rows(0).Item("D_SPOUSE_SSN").ToString)
                        strSpouseDOB = Trim(m_recSelectM.Rows(0).Item("D_SPOUSE_DOB").ToString)
                        m_strD_SPOUSE_DL = Trim(m_recSelectM.Rows(0).Item("D_SPOUSE_DL").ToString)
                        m_strD_SPOUSE_DL_STATE = Trim(m_recSelectM.Rows(0).Item("D_SPOUSE_DL_STATE").ToString)

                        m_strRemarks = Trim(m_recSelectM.Rows(0).Item("Remarks").ToString)

                        m_shoStatusBar3 += 1
                        If m_shoStatusBar3 > m_shoMaxBar3 Then
                            m_shoStatusBar3 = 0
                        End If
                        ProgressBar3.Value = m_shoStatusBar3

                        ' CheckDebtorPush runs after the m_strD_ fields are loaded and before the
                        ' UPDATE is built, so it works on this debtor's values.
                        CheckDebtorPush()

                        m_shoStatusBar3 += 1
                        If m_shoStatusBar3 > m_shoMaxBar3 Then
                            m_shoStatusBar3 = 0
                        End If
                        ProgressBar3.Value = m_shoStatusBar3

                        strSQL = "UPDATE Debtors SET"
                        ' A Boolean concatenated into the SQL becomes the bare word True or False,
                        ' with no quotes.
                        strSQL += " Marked = " & blnChangedD1
                        strSQL += ", D_LAST_NAME = '" & m_strD_LAST_NAME & "'"
                        strSQL += ", D_FIRST_NAME = '" & m_strD_FIRST_NAME & "'"
                        strSQL += ", D_MAILNAME = '" & m_strD_MAILNAME & "'"
                        strSQL += ", D_ADDRESS = '" & m_strD_ADDRESS & "'"
                        strSQL += ", D_CITY = '" & m_strD_CITY & "'"
                        strSQL += ", D_State = '" & m_strD_State & "'"
                        strSQL += ", D_Zip = '" & m_strD_Zip & "'"
                        strSQL += ", Landlord = '" & m_strLandlord & "'"
                        strSQL += ", CountyResidence = '" & m_strCountyResidence & "'"
                        strSQL += ", D_PHONE1 = '" & m_strD_PHONE1 & "'"
                        strSQL += ", D_PHONE2 = '" & m_strD_PHONE2 & "'"
                        strSQL += ", D_SSN = '" & m_strD_SSN & "'"
                        strSQL += ", D_DOB = '" & SqlLiteral(strDOB) & "'"
                        strSQL += ", D_EMAIL = '" & m_strD_EMAIL & "'"
                        strSQL += ", D_DL = '" & m_strD_DL & "'"
                        strSQL += ", D_DL_STATE = '" & m_strD_DL_STATE & "'"
                        strSQL += ", AKA = '" & m_strAKA & "'"
                        strSQL += ", D_SPOUSE_NAME = '" & m_strD_SPOUSE_NAME & "'"
                        strSQL += ", D_SPOUSE_SSN = '" & m_strD_SPOUSE_SSN & "'"
                        strSQL += ", D_SPOUSE_DOB = '" & SqlLiteral(strSpouseDOB) & "'"
                        strSQL += ", D_SPOUSE_DL = '" & m_strD_SPOUSE_DL & "'"
                        strSQL += ", D_SPOUSE_DL_STATE = '" & m_strD_SPOUSE_DL_STATE & "'"
                        strSQL += ", Remarks = '" & m_strRemarks & "'"
                        strSQL += " WHERE idnumber = '" & SqlLiteral(strDebtorListID) & "'"
                        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                        If m_ConnectionM.State = ConnectionState.Closed Or
                            m_ConnectionM.State = ConnectionState.Broken Then
                            GetConnectionM()
                        End If

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        ' The same UPDATE text is written through both the M and the W
                        ' connections, each reopened first if it is closed or broken.
                        WriteDataM()

                        If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteDataW()

                    End If

                Next lonJ

            End If

        End If

        ' Runs only for an unlocked judgment. For each of four table names, untagged DranoRenRI
        ' rows for this account are deleted and one row is inserted for each online user. With 3
        ' online users, that makes 4 deletes and 12 inserts; with 0 users, the rows are only
        ' deleted.
        If m_shoIsLockedJ = 0 Then

            strToDelete = m_strAccountNumber

            For lonJ = 1 To 4
                strTesting = "Payment1"
                If lonJ = 2 Then
                    strTesting = "DefinedFields"
                End If
                If lonJ = 3 Then
                    strTesting = "Expenses"
                End If
                If lonJ = 4 Then
                    strTesting = "Judgment"
                End If

                ' Rows whose Tagged value holds text are kept; only rows where Tagged is empty or
                ' NULL are deleted.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL += " WHERE RecordID = '" & SqlLiteral(strToDelete) & "'"
                strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL += " AND WhichTable = '" & strTesting & "'"
                strSQL += " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()

                ' p_strOnlineUsers is read from index 1 to p_shoOnlineUsers, so it is expected to
                ' hold at least that many names for the current database.
                For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)

                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL += ") VALUES ("
                    strSQL += "'" & SqlLiteral(strToDelete) & "'"
                    strSQL += ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL += ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                    strSQL += ", '" & strTesting & "'"
                    strSQL += ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next shoUser
            Next lonJ
        End If

        ' The saving panel is hidden and DoEvents lets the form repaint before the normal cursor
        ' returns.
        Panel8.SendToBack()
        Panel8.Visible = False
        Application.DoEvents()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub '(SaveAll) 

End Class 'FrmAccount
