' Tracks which sections of the account form have been edited, and lists the saved history
' snapshots that each section can be restored from. Groups of control change events each raise one
' per-section Short flag to 1, which the rest of the form class shares. Every flagging handler
' first checks m_shoOnShow and ignores the event when it is 1. A standard-review picker copies its
' text into the first empty review description box, and the two account status combos mirror each
' other. The restore button blanks the restore IDs, calls SaveAll, then reads HistoryDate values
' newest first through the shared OleDb connection, adapter and m_recSelectH table into one list
' per section.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by UserDefined_TextChanged when any of the thirty user-defined boxes changes while
    ''' m_shoOnShow is not 1. Nothing in this file sets it back to 0.
    ''' </summary>
    Dim m_shoUserDefinedChanged As Short

    ''' <summary>
    ''' Set to 1 by Payment1_TextChanged and by JudgmentANDPayment_TextChanged. Nothing in this file
    ''' sets it back to 0.
    ''' </summary>
    Dim m_shoPaymentChanged As Short

    ''' <summary>
    ''' Restore IDs are blanked at the start of CmdPopRestore_Click. When one is non-empty at
    ''' listing time, its value is listed first with " - Current", and the history row equal to it
    ''' is left out of that section's list.
    ''' </summary>
    Dim m_strDefinedFieldsRestoreID As String

    Dim m_strPayment1RestoreID As String

    Dim m_strExpensesRestoreID As String

    Dim m_strJudgmentRestoreID As String

    ''' <summary>
    ''' Debtor restore IDs pair with lstDebtor1 and lstDebtor2, and are only used when the matching
    ''' ID box is non-empty.
    ''' </summary>
    Dim m_strDebtor1RestoreID As String

    Dim m_strDebtor2RestoreID As String

    ''' <summary>
    ''' One handler covers every judgment-area control, including checkbox CheckedChanged and the
    ''' label lblDebtPool. A control whose event is missing from this list will not mark the
    ''' judgment as changed. A label's text set by code counts as an edit here too.
    ''' </summary>
    Private Sub Judgment_TextChanged(sender As Object, e As EventArgs) Handles _
        txtOJCFees.TextChanged,
        txtCourtCost.TextChanged,
        txtCountyPostfix.TextChanged,
        txtState.TextChanged,
        txtCountyPrefix.TextChanged,
        txtAPR.TextChanged,
        txtCollected.TextChanged,
        txtSatisfiedDate.TextChanged,
        txtAgreementExpires.TextChanged,
        txtAgreementReceived.TextChanged,
        txtFollowUp2.TextChanged,
        txtFollowUp1.TextChanged,
        txtAgreementSent.TextChanged,
        txtSOL.TextChanged,
        txtMy_Fee.TextChanged,
        txtJC_Fee.TextChanged,
        txtPrincipalPerC1.TextChanged,
        txtOJCFeesPerC1.TextChanged,
        txtCostsPerC1.TextChanged,
        txtAttorneyAddress.TextChanged,
        txtAttorney.TextChanged,
        txtAwardDate.TextChanged,
        txtAmount.TextChanged,
        chkActiveExecution.CheckedChanged,
        txtCourtOrderedPayment.TextChanged,
        txtJudgmentCreditor1ID.TextChanged,
        txtCreditorsIDName1.TextChanged,
        txtAccountValue.TextChanged,
        chkActivePayments.CheckedChanged,
        txtCaseNumber.TextChanged,
        txtAttorneyPhone.TextChanged,
        txtClosedDate.TextChanged,
        txtSOLDate.TextChanged,
        txtReasonForClose.TextChanged,
        txtSOLStartDate.TextChanged,
        cboCollectionType.TextChanged,
        txtCourtAddress.TextChanged,
        txtSettlement.TextChanged,
        cboJudgeType.TextChanged,
        cboDef1Address.TextChanged,
        cboDef3Address.TextChanged,
        cboDef2Address.TextChanged,
        cboPlain2Address.TextChanged,
        cboPlain1Address.TextChanged,
        cboPlain3Address.TextChanged,
        cboPNameLine2.TextChanged,
        cboPNameLine1.TextChanged,
        cboDNameLine3.TextChanged,
        cboDNameLine2.TextChanged,
        cboDNameLine1.TextChanged,
        cboPNameLine3.TextChanged,
        CboAccountStatus.TextChanged,
        txtClientNotes.TextChanged,
        cboCourt.TextChanged,
        txtAttorneyFees.TextChanged,
        txtCreditorFees.TextChanged,
        txtPreJudgmentInterest.TextChanged,
        lblDebtPool.TextChanged,
        TxtWorkDate.TextChanged,
        txtCounty.TextChanged,
        CboAccountStatus1.TextChanged,
        chkActiveMotion.CheckedChanged

        ' When m_shoOnShow is 1 the event is ignored, so text written while it is 1 does not mark
        ' the section as changed.
        If m_shoOnShow = 1 Then Exit Sub

        m_shoJudgmentChanged = 1

    End Sub

    ''' <summary>
    ''' Every review row has a date, description, assignee, delete checkbox and promise amount,
    ''' covering slots 1 to 10. The memo and notes boxes also count as review/remark edits.
    ''' </summary>
    Private Sub ReviewRemarks_TextChanged(sender As Object, e As EventArgs) Handles _
        txtReviewDate1.TextChanged,
        txtReviewDescription1.TextChanged,
        chkDeleteReview1.CheckedChanged,
        txtReviewDate2.TextChanged,
        txtReviewDate3.TextChanged,
        txtReviewDate4.TextChanged,
        txtReviewDate5.TextChanged,
        txtReviewDate6.TextChanged,
        txtReviewDate7.TextChanged,
        txtReviewDate8.TextChanged,
        txtReviewDate9.TextChanged,
        txtReviewDate10.TextChanged,
        txtReviewDescription2.TextChanged,
        txtReviewDescription3.TextChanged,
        txtReviewDescription4.TextChanged,
        txtReviewDescription5.TextChanged,
        txtReviewDescription6.TextChanged,
        txtReviewDescription7.TextChanged,
        txtReviewDescription8.TextChanged,
        txtReviewDescription9.TextChanged,
        txtReviewDescription10.TextChanged,
        chkDeleteReview2.CheckedChanged,
        chkDeleteReview3.CheckedChanged,
        chkDeleteReview4.CheckedChanged,
        chkDeleteReview5.CheckedChanged,
        chkDeleteReview6.CheckedChanged,
        chkDeleteReview7.CheckedChanged,
        chkDeleteReview8.CheckedChanged,
        chkDeleteReview9.CheckedChanged,
        chkDeleteReview10.CheckedChanged,
        txtMemo.TextChanged,
        cboReviewAssigned1.TextChanged,
        cboReviewAssigned2.TextChanged,
        cboReviewAssigned3.TextChanged,
        cboReviewAssigned4.TextChanged,
        cboReviewAssigned5.TextChanged,
        cboReviewAssigned6.TextChanged,
        cboReviewAssigned7.TextChanged,
        cboReviewAssigned8.TextChanged,
        cboReviewAssigned9.TextChanged,
        cboReviewAssigned10.TextChanged,
        txtNewNotes.TextChanged,
        txtPTPAmount1.TextChanged,
        txtPTPAmount2.TextChanged,
        txtPTPAmount3.TextChanged,
        txtPTPAmount4.TextChanged,
        txtPTPAmount5.TextChanged,
        txtPTPAmount6.TextChanged,
        txtPTPAmount7.TextChanged,
        txtPTPAmount8.TextChanged,
        txtPTPAmount9.TextChanged,
        txtPTPAmount10.TextChanged

        ' Same m_shoOnShow guard as the other flagging handlers.
        If m_shoOnShow = 1 Then Exit Sub

        m_shoReviewsRemarksChanged = 1

    End Sub

    ''' <summary>
    ''' Copies the chosen standard review text into the first empty description box of the ten
    ''' review slots, checked in order from 1 to 10. Only one slot is filled per selection.
    ''' </summary>
    Private Sub CboStandardReviews_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cboStandardReviews.SelectedIndexChanged

        ' intCount is the 1-based slot being checked, and shoIndex is the slot that was filled,
        ' staying 0 until one is.
        Dim intCount As Long

        Dim shoIndex As Short

        Dim intIndex As Long

        ' The body runs at least once. For example, with slots 1 and 2 filled and slot 3 empty:
        ' intCount 1 and 2 find text, intCount 3 finds slot 3 empty and sets shoIndex to 3, and
        ' the loop stops.
        Do

            intCount = intCount + 1

            ' Zero-based slot number used to select the matching description box.
            intIndex = intCount - 1

            Select Case intIndex

                Case 0

                    ' A slot that already has text is skipped, so existing reviews are never
                    ' overwritten.
                    If txtReviewDescription1.Text = "" Then

                        ' Any value above 0 ends the loop. The Long-to-Short assignment only ever
                        ' receives 1 to 10.
                        shoIndex = intCount

                        ' Assigning the text raises TextChanged, which ReviewRemarks_TextChanged
                        ' handles, so picking a standard review marks reviews as changed unless
                        ' m_shoOnShow is 1.
                        txtReviewDescription1.Text = cboStandardReviews.Text

                    End If

                Case 1

                    If txtReviewDescription2.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription2.Text = cboStandardReviews.Text

                    End If

                Case 2

                    If txtReviewDescription3.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription3.Text = cboStandardReviews.Text

                    End If

                Case 3

                    If txtReviewDescription4.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription4.Text = cboStandardReviews.Text

                    End If

                Case 4

                    If txtReviewDescription5.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription5.Text = cboStandardReviews.Text

                    End If

                Case 5

                    If txtReviewDescription6.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription6.Text = cboStandardReviews.Text

                    End If

                Case 6

                    If txtReviewDescription7.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription7.Text = cboStandardReviews.Text

                    End If

                Case 7

                    If txtReviewDescription8.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription8.Text = cboStandardReviews.Text

                    End If

                Case 8

                    If txtReviewDescription9.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription9.Text = cboStandardReviews.Text

                    End If

                Case 9

                    ' Last slot; if it is also filled, intCount reaches 10 with shoIndex still 0.
                    If txtReviewDescription10.Text = "" Then

                        shoIndex = intCount

                        txtReviewDescription10.Text = cboStandardReviews.Text

                    End If

            End Select

        Loop Until intCount >= 10 Or shoIndex > 0

        ' shoIndex is still 0 only when all ten description boxes were non-empty.
        If shoIndex = 0 Then MsgBox("You have used all ten of your reviews!",
                                    MsgBoxStyle.Information)


    End Sub

    ''' <summary>
    ''' Shared by both status combos, so a selection in either one is copied to both. sender is used
    ''' late-bound to read the text of whichever combo fired.
    ''' </summary>
    Private Sub CboAccountStatus_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles CboAccountStatus.SelectedIndexChanged, CboAccountStatus1.SelectedIndexChanged

        ' Both combos are in Judgment_TextChanged's list, so these assignments also mark the
        ' judgment as changed unless m_shoOnShow is 1.
        CboAccountStatus.Text = sender.text
        CboAccountStatus1.Text = sender.text

    End Sub

    ''' <summary>
    ''' All thirty user-defined boxes share one flag, so the flag does not record which box changed.
    ''' </summary>
    Private Sub UserDefined_TextChanged(sender As Object, e As EventArgs) Handles txtUserDefined1.TextChanged _
        , txtUserDefined2.TextChanged _
        , txtUserDefined3.TextChanged _
        , txtUserDefined4.TextChanged _
        , txtUserDefined5.TextChanged _
        , txtUserDefined6.TextChanged _
        , txtUserDefined7.TextChanged _
        , txtUserDefined8.TextChanged _
        , txtUserDefined9.TextChanged _
        , txtUserDefined10.TextChanged _
        , txtUserDefined11.TextChanged _
        , txtUserDefined12.TextChanged _
        , txtUserDefined13.TextChanged _
        , txtUserDefined14.TextChanged _
        , txtUserDefined15.TextChanged _
        , txtUserDefined16.TextChanged _
        , txtUserDefined17.TextChanged _
        , txtUserDefined18.TextChanged _
        , txtUserDefined19.TextChanged _
        , txtUserDefined20.TextChanged _
        , txtUserDefined21.TextChanged _
        , txtUserDefined22.TextChanged _
        , txtUserDefined23.TextChanged _
        , txtUserDefined24.TextChanged _
        , txtUserDefined25.TextChanged _
        , txtUserDefined26.TextChanged _
        , txtUserDefined27.TextChanged _
        , txtUserDefined28.TextChanged _
        , txtUserDefined29.TextChanged _
        , txtUserDefined30.TextChanged

        ' Same m_shoOnShow guard as the other flagging handlers.
        If m_shoOnShow = 1 Then Exit Sub

        m_shoUserDefinedChanged = 1

    End Sub

    ''' <summary>
    ''' Besides the entry boxes, many lbl labels of computed totals and owed amounts are listed
    ''' here. A recalculation that rewrites any of them marks the payments as changed unless
    ''' m_shoOnShow is 1.
    ''' </summary>
    Private Sub Payment1_TextChanged(sender As Object, e As EventArgs) Handles _
        txtDate1.TextChanged,
        txtDate2.TextChanged,
        txtDate3.TextChanged,
        txtDate4.TextChanged,
        txtPayment1.TextChanged,
        txtPayment2.TextChanged,
        txtPayment3.TextChanged,
        txtPayment4.TextChanged,
        txtRebate1.TextChanged,
        txtRebate2.TextChanged,
        txtRebate3.TextChanged,
        txtRebate4.TextChanged,
        txtCourtCosts1.TextChanged,
        txtCourtCosts2.TextChanged,
        txtCourtCosts3.TextChanged,
        txtCourtCosts4.TextChanged,
        txtCreditorFees1.TextChanged,
        txtCreditorFees2.TextChanged,
        txtCreditorFees3.TextChanged,
        txtCreditorFees4.TextChanged,
        txtRecoveryFees1.TextChanged,
        txtRecoveryFees2.TextChanged,
        txtRecoveryFees3.TextChanged,
        txtRecoveryFees4.TextChanged,
        txtSavedRecoveryFees.TextChanged,
        txtSavedPayments.TextChanged,
        txtSavedCreditorFees.TextChanged,
        txtSavedCourtCosts.TextChanged,
        txtCurrentDate.TextChanged,
        lblPerDiem.TextChanged,
        lblBalance.TextChanged,
        lblInterestPaidThrough.TextChanged,
        lblPrincipalOwed.TextChanged,
        lblInterestOwed.TextChanged,
        lblOwedRecoveryFees1.TextChanged,
        txtNoteToSelf.TextChanged,
        lblCostsFeesExpenses.TextChanged,
        lblOwedCostsFeesExpenses.TextChanged,
        lblPaidCostsFeesExpenses.TextChanged,
        lblCostsExpenses.TextChanged,
        lblOwedCostsExpenses.TextChanged,
        lblPaidCostsExpenses.TextChanged,
        lblAdjPaidCostsExpenses.TextChanged,
        lblAdjOwedCostsExpenses.TextChanged,
        lblAdjCostsExpenses.TextChanged,
        lblAdjPaidCostsFeesExpenses.TextChanged,
        lblAdjOwedCostsFeesExpenses.TextChanged,
        lblAdjCostsFeesExpenses.TextChanged,
        lblInterestPaid2Date.TextChanged,
        cboStateName.TextChanged,
        txtSavedInterest.TextChanged,
        txtSavedRebates.TextChanged,
        txtDate5.TextChanged,
        txtPayment5.TextChanged,
        txtRebate5.TextChanged,
        txtCourtCosts5.TextChanged,
        txtCreditorFees5.TextChanged,
        txtRecoveryFees5.TextChanged,
        txtPaidPreAssignment.TextChanged,
        lblOwedCreditor1.TextChanged,
        lblTotalIntPrin2.TextChanged,
        lblTotalIntPrin1.TextChanged,
        lblTotalIntPrin3.TextChanged,
        lblTotalIntPrin4.TextChanged,
        txtAPR1.TextChanged,
        txtAPR3.TextChanged,
        txtAPR4.TextChanged,
        txtAPR2.TextChanged,
        txtAPR5.TextChanged,
        chkChangeRate5.CheckedChanged,
        lblTotalPaidOJC.TextChanged,
        txtAccountType4.TextChanged,
        txtAccountType5.TextChanged,
        txtAccountType3.TextChanged,
        txtAccountType2.TextChanged,
        txtAccountType1.TextChanged,
        txtPaidBy5.TextChanged,
        txtPaidBy4.TextChanged,
        txtPaidBy3.TextChanged,
        txtPaidBy2.TextChanged,
        txtPaidBy1.TextChanged,
        txtRecordID1.TextChanged,
        txtRecordID2.TextChanged,
        txtRecordID3.TextChanged,
        txtRecordID4.TextChanged,
        txtRecordID5.TextChanged,
        txtReviewInterest.TextChanged,
        lblOwedCourtCosts1.TextChanged,
        lblOwedCreditorFees1.TextChanged,
        lblTotalPayments.TextChanged,
        lblTotalInterest.TextChanged,
        txtDateOwed.TextChanged,
        lblOwedCreditor2.TextChanged

        ' Same m_shoOnShow guard as the other flagging handlers.
        If m_shoOnShow = 1 Then Exit Sub

        m_shoPaymentChanged = 1

    End Sub


    ''' <summary>
    ''' The interest date and lblWhoAssigned belong to both areas, so a change to either raises both
    ''' the payment and judgment flags.
    ''' </summary>
    Private Sub JudgmentANDPayment_TextChanged(sender As Object, e As EventArgs) Handles _
        txtInterestDate.TextChanged, lblWhoAssigned.TextChanged

        If m_shoOnShow = 1 Then Exit Sub

        m_shoPaymentChanged = 1
        m_shoJudgmentChanged = 1

    End Sub
    ''' <summary>
    ''' Saves the form, then fills the restore lists for expenses, judgment, defined fields,
    ''' creditor 1, debtors 1 and 2, and payments from their history tables. Each list gets its
    ''' dates newest first, with one entry tagged " - Current". Creditor and debtor lists are
    ''' skipped when their ID box is empty.
    ''' </summary>
    Private Sub CmdPopRestore_Click(sender As Object, e As EventArgs) Handles cmdPopRestore.Click

        ' The wait cursor covers SaveAll and the queries that follow.
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String

        ' All restore IDs are blanked before SaveAll. A non-empty value seen below can therefore
        ' only have been set during that call.
        m_strPayment1RestoreID = ""

        m_strJudgmentRestoreID = ""

        ' m_strCreditor1RestoreID is declared elsewhere in the class but is handled the same way
        ' as the other restore IDs.
        m_strCreditor1RestoreID = ""

        m_strDebtor1RestoreID = ""

        m_strDebtor2RestoreID = ""

        m_strDefinedFieldsRestoreID = ""

        m_strExpensesRestoreID = ""

        ' SaveAll is called before any history query, so the lists are read only after it returns.
        SaveAll()

        ' The wait cursor is set again after SaveAll returns, so the history queries run under it.
        Cursor.Current = Cursors.WaitCursor

        Dim strHistoryList As String

        Dim lngCount As Long

        ' Set to 1 once a restore-ID entry has taken the " - Current" tag. It is reset to 0 before
        ' each section so that only one entry per list carries the tag.
        Dim intHasCurrent As Short

        '~~~~~~~~~~~~~~~~~Expenses


        strSQL = "SELECT HistoryDate From Expenses"

        ' The ? placeholder is positional in OleDb and is filled by the single parameter added
        ' below.
        strSQL = strSQL & " WHERE AccountNumber = ?"

        strSQL = strSQL & " ORDER BY HistoryDate DESC;"

        ' The shared history connection is reopened only when it is closed or broken; an open one
        ' is reused.
        If m_ConnectionH.State = ConnectionState.Closed _
            Or m_ConnectionH.State = ConnectionState.Broken Then

            GetConnectionH()

        End If

        ' A new adapter replaces the shared m_daDataAdapter for each section's query.
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

        ' OleDb ignores the parameter name and binds by order, so the value must be added in the
        ' same order as the ? marks in the SQL.
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", lblAccountNumber.Text)

        ' m_recSelectH is reused by every section. Clearing it keeps rows from the previous
        ' section out of this list, because Fill adds to the rows already present.
        m_recSelectH.Clear()

        m_daDataAdapter.Fill(m_recSelectH)

        intHasCurrent = 0

        ' A restore ID set during SaveAll becomes the top " - Current" entry ahead of the dated
        ' rows.
        If m_strExpensesRestoreID > "" Then

            strHistoryList = m_strExpensesRestoreID & " - Current"

            lstExpenses.Items.Add(strHistoryList)

            intHasCurrent = 1

        End If

        'Expenses----------------------------
        If m_recSelectH.Rows.Count > 0 Then

            For lngCount = 0 To m_recSelectH.Rows.Count - 1

                strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                ' Without a restore ID, the newest row is the current one. For example, dates A
                ' and B become "A - Current" and "B".
                If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                ' With a restore ID of X and rows X and Y, the list ends up as "X - Current" and
                ' "Y", because the plain X is skipped. With a blank restore ID, every non-empty
                ' date is added.
                If m_strExpensesRestoreID <> strHistoryList Then lstExpenses.Items.Add(strHistoryList)

            Next

        End If

        '~~~~~~~~~~~~~~~~~Judgment

        strSQL = "SELECT HistoryDate From Judgment"

        strSQL = strSQL & " WHERE AccountNumber = ?"

        strSQL = strSQL & " ORDER BY HistoryDate DESC;"

        If m_ConnectionH.State = ConnectionState.Closed _
            Or m_ConnectionH.State = ConnectionState.Broken Then

            GetConnectionH()

        End If

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", lblAccountNumber.Text)

        m_recSelectH.Clear()

        m_daDataAdapter.Fill(m_recSelectH)

        intHasCurrent = 0

        ' Same current-entry logic as expenses, but filling lstJudgment.
        If m_strJudgmentRestoreID > "" Then

            strHistoryList = m_strJudgmentRestoreID & " - Current"

            lstJudgment.Items.Add(strHistoryList)

            intHasCurrent = 1

        End If

        'Judgment----------------------------
        If m_recSelectH.Rows.Count > 0 Then

            For lngCount = 0 To m_recSelectH.Rows.Count - 1

                strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                If m_strJudgmentRestoreID <> strHistoryList Then lstJudgment.Items.Add(strHistoryList)

            Next

        End If

        '~~~~~~~~~~~~~~~~~DefinedFields

        strSQL = "SELECT HistoryDate From DefinedFields"

        strSQL = strSQL & " WHERE AccountNumber = ?"

        strSQL = strSQL & " ORDER BY HistoryDate DESC;"

        If m_ConnectionH.State = ConnectionState.Closed _
            Or m_ConnectionH.State = ConnectionState.Broken Then

            GetConnectionH()

        End If

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", lblAccountNumber.Text)

        m_recSelectH.Clear()

        m_daDataAdapter.Fill(m_recSelectH)

        intHasCurrent = 0

        ' Same current-entry logic, but filling lstDefinedFields.
        If m_strDefinedFieldsRestoreID > "" Then

            strHistoryList = m_strDefinedFieldsRestoreID & " - Current"

            lstDefinedFields.Items.Add(strHistoryList)

            intHasCurrent = 1

        End If

        'DefinedFields----------------------------
        If m_recSelectH.Rows.Count > 0 Then

            For lngCount = 0 To m_recSelectH.Rows.Count - 1

                strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                If m_strDefinedFieldsRestoreID <> strHistoryList Then lstDefinedFields.Items.Add(strHistoryList)

            Next

        End If

        'Creditor1----------------------------
        If txtCreditorID1.Text > "" Then

            ' Creditor history is keyed on the creditor's IDNumber from txtCreditorID1 rather than
            ' on the account number.
            strSQL = "SELECT HistoryDate From Creditors"

            strSQL = strSQL & " WHERE IDNumber = ?"

            ' A NULL NeedDelete also counts as not deleted.
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" 'Only get unDeleted Creditors

            strSQL = strSQL & " ORDER BY HistoryDate DESC;"

            If m_ConnectionH.State = ConnectionState.Closed _
                Or m_ConnectionH.State = ConnectionState.Broken Then

                GetConnectionH()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

            ' The value is taken from the creditor ID box as text, matching the single ? above.
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtCreditorID1.Text)

            m_recSelectH.Clear()

            m_daDataAdapter.Fill(m_recSelectH)

            intHasCurrent = 0

            If m_strCreditor1RestoreID > "" Then

                strHistoryList = m_strCreditor1RestoreID & " - Current"

                lstCreditor1.Items.Add(strHistoryList)

                intHasCurrent = 1

            End If

            If m_recSelectH.Rows.Count > 0 Then

                For lngCount = 0 To m_recSelectH.Rows.Count - 1

                    strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                    If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                    If m_strCreditor1RestoreID <> strHistoryList Then lstCreditor1.Items.Add(strHistoryList)

                Next

            End If

        End If

        'Debtor1----------------------------
        If txtIdNumber1.Text > "" Then

            ' Debtor history is looked up by IDNumber, with no NeedDelete filter, unlike the
            ' creditor query.
            strSQL = "SELECT HistoryDate From Debtors"

            strSQL = strSQL & " WHERE IDNumber = ?"

            strSQL = strSQL & " ORDER BY HistoryDate DESC;"

            If m_ConnectionH.State = ConnectionState.Closed _
                Or m_ConnectionH.State = ConnectionState.Broken Then

                GetConnectionH()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtIdNumber1.Text)

            m_recSelectH.Clear()

            m_daDataAdapter.Fill(m_recSelectH)

            intHasCurrent = 0

            If m_strDebtor1RestoreID > "" Then

                strHistoryList = m_strDebtor1RestoreID & " - Current"

                lstDebtor1.Items.Add(strHistoryList)

                intHasCurrent = 1

            End If

            If m_recSelectH.Rows.Count > 0 Then

                For lngCount = 0 To m_recSelectH.Rows.Count - 1

                    strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                    If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                    If m_strDebtor1RestoreID <> strHistoryList Then lstDebtor1.Items.Add(strHistoryList)

                Next

            End If

        End If

        'Debtor2----------------------------
        If txtIdNumber2.Text > "" Then

            ' The second debtor reads the same Debtors table, but with its own ID box, restore ID
            ' and list.
            strSQL = "SELECT HistoryDate From Debtors"

            strSQL = strSQL & " WHERE IDNumber = ?"

            strSQL = strSQL & " ORDER BY HistoryDate DESC;"

            If m_ConnectionH.State = ConnectionState.Closed _
                Or m_ConnectionH.State = ConnectionState.Broken Then

                GetConnectionH()

            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtIdNumber2.Text)

            m_recSelectH.Clear()

            m_daDataAdapter.Fill(m_recSelectH)

            intHasCurrent = 0

            If m_strDebtor2RestoreID > "" Then

                strHistoryList = m_strDebtor2RestoreID & " - Current"

                lstDebtor2.Items.Add(strHistoryList)

                intHasCurrent = 1

            End If

            If m_recSelectH.Rows.Count > 0 Then

                For lngCount = 0 To m_recSelectH.Rows.Count - 1

                    strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                    If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                    If m_strDebtor2RestoreID <> strHistoryList Then lstDebtor2.Items.Add(strHistoryList)

                Next

            End If

        End If

        '~~~~~~~~~~~~~~~~~Payment1

        strSQL = "SELECT HistoryDate From Payment1"

        ' Payment history is keyed on the account number, like the expenses, judgment and
        ' defined-fields queries.
        strSQL = strSQL & " WHERE AccountNumber = ?"

        strSQL = strSQL & " ORDER BY HistoryDate DESC;"

        If m_ConnectionH.State = ConnectionState.Closed _
            Or m_ConnectionH.State = ConnectionState.Broken Then

            GetConnectionH()

        End If

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)

        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("?", lblAccountNumber.Text)

        m_recSelectH.Clear()

        m_daDataAdapter.Fill(m_recSelectH)

        intHasCurrent = 0

        ' Same current-entry logic, but filling lstPayment1.
        If m_strPayment1RestoreID > "" Then

            strHistoryList = m_strPayment1RestoreID & " - Current"

            lstPayment1.Items.Add(strHistoryList)

            intHasCurrent = 1

        End If

        'Payment1----------------------------
        If m_recSelectH.Rows.Count > 0 Then

            For lngCount = 0 To m_recSelectH.Rows.Count - 1

                strHistoryList = Trim(m_recSelectH.Rows(lngCount).Item("HistoryDate").ToString)

                If lngCount = 0 And intHasCurrent = 0 Then strHistoryList = strHistoryList & " - Current"

                If m_strPayment1RestoreID <> strHistoryList Then lstPayment1.Items.Add(strHistoryList)

            Next

        End If

        ' These buttons are enabled once all lists are filled.
        CmdSave.Enabled = True
        CmdCancel.Enabled = True
        cmdViewUsers.Enabled = True

        ' Returns the cursor to normal once every list has been built.
        Cursor.Current = Cursors.Default

    End Sub



End Class
