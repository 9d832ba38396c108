' Loads one account's judgment record and its review slots, up to ten, from the database into the
' account form's controls. A first read gets the remarks and review columns, from the
' ReviewsRemarks table or from the Judgment table depending on a global setting. Those values are
' copied into local arrays because the second read refills the same shared table, m_recSelectA.
' The second read gets the Judgment row, either the current one or a history snapshot chosen by
' m_strHistoryDate, and sets status flags, amounts, dates, percentages and the edit lock. The
' reviews are then reordered by date through lstReview and written to the numbered review
' controls, and the history state is reset before the method returns.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects m_strAccountNumber and p_shoDataBase to be set before the call. p_shoDataBase
    ''' indexes the per-database arrays p_strOnlineID, p_strUserID, p_shoAccDeleteAcc and
    ''' p_shoAccChangeAssign. Every query is limited to the current OnlineID. On return,
    ''' m_strHistoryDate is empty and m_shoCurrentHistory is 0 whether or not a row was found, so a
    ''' restore applies to exactly one call.
    ''' </summary>
    Private Sub PopulateJudgment()
        Dim strSQL As String
        Dim shoLoop As Long
        Dim shoA As Long
        Dim shoC As Long
        Dim shoLen As Long
        Dim strValue As String
        Dim strDate As String
        Dim strDate1 As String
        Dim strReview As String
        Dim strSortDate As String
        Dim strTemp As String

        Dim strMemo As String
        ' These arrays are declared with an upper bound of 10, so indexes 0 to 10 exist. Slot 0 is
        ' never used; slots 1 to 10 match the numbered columns and the numbered controls.
        Dim strReviewDate(10) As String
        Dim strReviewDescription(10) As String
        Dim strReviewAssigned(10) As String
        Dim strPTPAmount(10) As String

        ''Clear screen
        ClearJudgment()

        ''Get Judgment reviews
        If p_shoReviewsRemarks = 1 Then
            ' Single quotes in the account number and in the OnlineID are doubled so each value
            ' stays inside its SQL string literal; the same pattern is used in every concatenated
            ' query below.
            strSQL = "SELECT ReviewsRemarks.* From ReviewsRemarks WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            ' StackFrame(True) asks for file and line information, and the line number of this
            ' statement is stored as text in a form-level field just before each shared read or
            ' write call; it is 0 when the build carries no line information.
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            ' ReadDataH is driven by the fields set here, and the code afterwards reads
            ' m_recSelectA, so the call with which-read "A" is expected to leave its rows in that
            ' table.
            m_strWhichRead = "A"
            ReadDataH()
        Else
            ' When ReviewsRemarks is not in use, the remarks and the review columns come from the
            ' Judgment row itself, through ReadData rather than ReadDataH.
            strSQL = "SELECT Judgment.* From Judgment WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            m_strWhichRead = "A"
            ReadData()
        End If
        ' The values are copied out now because the second read below replaces the rows of
        ' m_recSelectA. With no row, every slot stays Nothing, which VB compares as equal to an
        ' empty string, so no review is shown later.
        If m_recSelectA.Rows.Count > 0 Then
            strMemo = Trim(m_recSelectA.Rows(0).Item("REMARKS").ToString)
            ' The memo is filled here, before the Judgment read, so it appears even when the
            ' judgment row turns out to be missing.
            txtMemo.Text = strMemo
            ' ToString on a DBNull column gives an empty string, and Trim removes padding. Column
            ' ReviewDateN goes to index N, so slot numbers match the control numbers.
            strReviewDate(1) = Trim(m_recSelectA.Rows(0).Item("ReviewDate1").ToString)
            strReviewDate(2) = Trim(m_recSelectA.Rows(0).Item("ReviewDate2").ToString)
            strReviewDate(3) = Trim(m_recSelectA.Rows(0).Item("ReviewDate3").ToString)
            strReviewDate(4) = Trim(m_recSelectA.Rows(0).Item("ReviewDate4").ToString)
            strReviewDate(5) = Trim(m_recSelectA.Rows(0).Item("ReviewDate5").ToString)
            strReviewDate(6) = Trim(m_recSelectA.Rows(0).Item("ReviewDate6").ToString)
            strReviewDate(7) = Trim(m_recSelectA.Rows(0).Item("ReviewDate7").ToString)
            strReviewDate(8) = Trim(m_recSelectA.Rows(0).Item("ReviewDate8").ToString)
            strReviewDate(9) = Trim(m_recSelectA.Rows(0).Item("ReviewDate9").ToString)
            strReviewDate(10) = Trim(m_recSelectA.Rows(0).Item("ReviewDate10").ToString)
            strReviewAssigned(1) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned1").ToString)
            strReviewAssigned(2) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned2").ToString)
            strReviewAssigned(3) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned3").ToString)
            strReviewAssigned(4) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned4").ToString)
            strReviewAssigned(5) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned5").ToString)
            strReviewAssigned(6) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned6").ToString)
            strReviewAssigned(7) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned7").ToString)
            strReviewAssigned(8) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned8").ToString)
            strReviewAssigned(9) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned9").ToString)
            strReviewAssigned(10) = Trim(m_recSelectA.Rows(0).Item("ReviewAssigned10").ToString)
            strReviewDescription(1) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription1").ToString)
            strReviewDescription(2) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription2").ToString)
            strReviewDescription(3) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription3").ToString)
            strReviewDescription(4) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription4").ToString)
            strReviewDescription(5) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription5").ToString)
            strReviewDescription(6) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription6").ToString)
            strReviewDescription(7) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription7").ToString)
            strReviewDescription(8) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription8").ToString)
            strReviewDescription(9) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription9").ToString)
            strReviewDescription(10) = Trim(m_recSelectA.Rows(0).Item("ReviewDescription10").ToString)
            strPTPAmount(1) = Trim(m_recSelectA.Rows(0).Item("PTPAmount1").ToString)
            strPTPAmount(2) = Trim(m_recSelectA.Rows(0).Item("PTPAmount2").ToString)
            strPTPAmount(3) = Trim(m_recSelectA.Rows(0).Item("PTPAmount3").ToString)
            strPTPAmount(4) = Trim(m_recSelectA.Rows(0).Item("PTPAmount4").ToString)
            strPTPAmount(5) = Trim(m_recSelectA.Rows(0).Item("PTPAmount5").ToString)
            strPTPAmount(6) = Trim(m_recSelectA.Rows(0).Item("PTPAmount6").ToString)
            strPTPAmount(7) = Trim(m_recSelectA.Rows(0).Item("PTPAmount7").ToString)
            strPTPAmount(8) = Trim(m_recSelectA.Rows(0).Item("PTPAmount8").ToString)
            strPTPAmount(9) = Trim(m_recSelectA.Rows(0).Item("PTPAmount9").ToString)
            strPTPAmount(10) = Trim(m_recSelectA.Rows(0).Item("PTPAmount10").ToString)
        End If

        ''Get other judgment fields
        If m_strHistoryDate > "" Then
            ' The history row is picked by HistoryDate, account number and OnlineID. Reviews and
            ' remarks above are read from the current tables, so a restore shows historical judgment
            ' fields with the current reviews.
            strSQL = "SELECT Judgment.* From Judgment WHERE HistoryDate = ? AND AccountNumber = ?"
            ' The OnlineID filter is appended as a literal, while the date and the account number
            ' are bound as parameters.
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' The shared history connection is reopened only when it is Closed or Broken; in any
            ' other state it is used as it is.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
            ' This path builds its own adapter and does not go through ReadData, so m_strSQL,
            ' m_strErrorLine and m_strWhichRead keep the values set for the first read.
            m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, m_ConnectionH)
            ' OLE DB matches "?" placeholders by position, not by name, so HistoryDate must stay
            ' before AccountNumber and the names are only labels. CDate throws if m_strHistoryDate
            ' is not a date.
            m_daDataAdapter.SelectCommand.Parameters.Add("HistoryDate", System.Data.OleDb.OleDbType.Date).Value = CDate(m_strHistoryDate)
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("AccountNumber", m_strAccountNumber)
            ' Fill adds to the rows already in the table, so the rows from the reviews read are
            ' removed first; without this, Rows(0) could still be the earlier row. Columns from
            ' the first read remain in the table.
            m_recSelectA.Clear()
            m_daDataAdapter.Fill(m_recSelectA)
        Else
            ' For the current record, the query uses the same table and the same filter as the
            ' Judgment branch of the first read.
            strSQL = "SELECT Judgment.* From Judgment WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            m_strWhichRead = "A"
            ReadData()
        End If
        ' Everything up to the end of this block needs a Judgment row. When there is none, the
        ' reviews gathered by the first read are not put on screen either.
        If m_recSelectA.Rows.Count > 0 Then
            strValue = Trim(m_recSelectA.Rows(0).Item("CreditorID").ToString)
            ' A blank CreditorID leaves m_strCreditor1ID at whatever value it held before the
            ' call, and that value is later shown in txtJudgmentCreditor1ID.
            If strValue > "" Then m_strCreditor1ID = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("Collection").ToString)
            ' Boolean columns are compared as upper-case text, so the "True" produced by ToString
            ' matches, and DBNull ("") leaves the controls unchanged. These flag blocks only ever
            ' turn controls on; nothing here unchecks a radio button.
            If UCase(strValue) = "TRUE" Then
                RdoCollection.Checked = True
                chkIsCollection1.Checked = True
                chkIsCollection2.Checked = True
                cboCollectionType.Enabled = True
                ' Collection, Judgment and Solicitation are tested in that order, and each shows
                ' its own sub-status combo and hides the other two, so a later matching flag wins.
                ' For example, if Collection and Judgment are both TRUE, cboSubStatusJ ends up
                ' visible.
                cboSubStatusJ.Visible = False
                cboSubStatusS.Visible = False
                cboSubStatusC.Visible = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("Satisfied").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoSatisfied.Checked = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("Closed").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoClosed.Checked = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("Judgment").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoJudgment.Checked = True
                chkIsJudgment1.Checked = True
                chkIsJudgment2.Checked = True
                cboStateName.Enabled = True
                cboSubStatusC.Visible = False
                cboSubStatusS.Visible = False
                cboSubStatusJ.Visible = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("PendingBK").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoPendingBK.Checked = True
            End If
            ' The delete button is hidden first, so it shows only when the row is Purged and the
            ' current database's p_shoAccDeleteAcc entry is 1.
            cmdDeleteAccount.Visible = False
            strValue = Trim(m_recSelectA.Rows(0).Item("Purged").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoPurged.Checked = True
                If p_shoAccDeleteAcc(p_shoDataBase) = 1 Then cmdDeleteAccount.Visible = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("Solicitation").ToString)
            If UCase(strValue) = "TRUE" Then
                rdoSolicitation.Checked = True
                cboSubStatusC.Visible = False
                cboSubStatusJ.Visible = False
                cboSubStatusS.Visible = True
            End If
            m_strSubStatus = Trim(m_recSelectA.Rows(0).Item("AccountSubStatus").ToString)
            ' The same sub-status text goes to the header and to all three combos, so whichever
            ' combo is visible shows it.
            lblHeader.Text = m_strSubStatus
            cboSubStatusJ.Text = m_strSubStatus
            cboSubStatusC.Text = m_strSubStatus
            cboSubStatusS.Text = m_strSubStatus
            ' These two calls run only after the status flags and the sub-status have been placed
            ' on the form.
            SetCollectionJudgmentLabels()
            SetLetterNames()
            lblAccountNumber.Text = m_strAccountNumber
            strValue = Trim(m_recSelectA.Rows(0).Item("CaseNumber").ToString)
            txtCaseNumber.Text = strValue
            ' A blank case number falls back to the account number. The comparison trims spaces
            ' and ignores case, so "abc1" and "ABC1 " count as equal, and in that case the label
            ' shows the account number in its own spelling.
            If txtCaseNumber.Text = "" Then txtCaseNumber.Text = m_strAccountNumber
            If Trim(UCase(m_strAccountNumber)) <> Trim(UCase(txtCaseNumber.Text)) Then
                lblAccountNumber1.Text = "Account:  " & txtCaseNumber.Text
            Else
                lblAccountNumber1.Text = "Account:  " & m_strAccountNumber
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("JC_AGREEMENT_NAME").ToString)
            txtJCAgreementName.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("JD_AGREEMENT_NAME").ToString)
            txtJDAgreementName.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PNAMELINE1").ToString)
            cboPNameLine1.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PNAMELINE2").ToString)
            cboPNameLine2.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PNAMELINE3").ToString)
            cboPNameLine3.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PLAIN1ADDRESS").ToString)
            cboPlain1Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PLAIN2ADDRESS").ToString)
            cboPlain2Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PLAIN3ADDRESS").ToString)
            cboPlain3Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DNAMELINE1").ToString)
            cboDNameLine1.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DNAMELINE2").ToString)
            cboDNameLine2.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DNAMELINE3").ToString)
            cboDNameLine3.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DEF1ADDRESS").ToString)
            cboDef1Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DEF2ADDRESS").ToString)
            cboDef2Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("DEF3ADDRESS").ToString)
            cboDef3Address.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("COURT").ToString)
            cboCourt.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("CourtAddress").ToString)
            txtCourtAddress.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("COUNTY_PREFIX").ToString)
            txtCountyPrefix.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("COUNTY_POSTFIX").ToString)
            txtCountyPostfix.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("COUNTY").ToString)
            txtCounty.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("STATE").ToString)
            txtState.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("AMOUNT").ToString)
            ' FormatCurrency uses the current culture, and non-numeric text makes it throw. For
            ' example, "1234.5" becomes "$1,234.50" under US English. An empty column gives the
            ' literal "$0.00" instead.
            If strValue > "" Then
                txtAmount.Text = strValue
                txtAmount.Text = FormatCurrency(txtAmount.Text)
            Else
                txtAmount.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("AWARDDATE").ToString)
            If strValue > "" Then
                ' Setting Value throws if the date falls outside the picker's MinDate and MaxDate.
                ' The text box receives the Date converted to the culture's short date text, with
                ' a time added when the time is not midnight. A blank column clears only the text
                ' box, and the picker keeps its earlier value.
                DateTimePicker13.Value = CDate(strValue)
                txtAwardDate.Text = CDate(strValue)
            Else
                txtAwardDate.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("INTERESTDATE").ToString)
            If strValue > "" Then
                DateTimePicker14.Value = CDate(strValue)
                txtInterestDate.Text = CDate(strValue)
            Else
                txtInterestDate.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("APR").ToString)
            txtAPR.Text = strValue
            chkCompoundAPR.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("CompoundAPR").ToString)
            If UCase(strValue) = "TRUE" Then chkCompoundAPR.Checked = True
            strValue = Trim(m_recSelectA.Rows(0).Item("COURTCOST").ToString)
            If strValue > "" Then
                txtCourtCost.Text = strValue
                txtCourtCost.Text = FormatCurrency(txtCourtCost.Text)
            Else
                txtCourtCost.Text = "$0.00"
            End If
            chkCourtCostInterest.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("CourtCostInterest").ToString)
            If UCase(strValue) = "TRUE" Then chkCourtCostInterest.Checked = True
            strValue = Trim(m_recSelectA.Rows(0).Item("OJCFees").ToString)
            If strValue > "" Then
                txtOJCFees.Text = strValue
                txtOJCFees.Text = FormatCurrency(txtOJCFees.Text)
            Else
                txtOJCFees.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("CreditorFees").ToString)
            If strValue > "" Then
                txtCreditorFees.Text = strValue
                txtCreditorFees.Text = FormatCurrency(txtCreditorFees.Text)
            Else
                txtCreditorFees.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("AttorneyFees").ToString)
            If strValue > "" Then
                txtAttorneyFees.Text = strValue
                txtAttorneyFees.Text = FormatCurrency(txtAttorneyFees.Text)
            Else
                txtAttorneyFees.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("PreJudgmentInterest").ToString)
            If strValue > "" Then
                txtPreJudgmentInterest.Text = strValue
                txtPreJudgmentInterest.Text = FormatCurrency(txtPreJudgmentInterest.Text)
            Else
                txtPreJudgmentInterest.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("OriginalAmount").ToString)
            If strValue > "" Then
                ' Unlike the editable amounts, the two original-amount labels are left blank
                ' rather than set to "$0.00" when the column is empty.
                lblOriginalAmount.Text = strValue
                lblOriginalAmount.Text = FormatCurrency(lblOriginalAmount.Text)
            Else
                lblOriginalAmount.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("OriginalPreInterest").ToString)
            If strValue > "" Then
                lblOriginalPreInterest.Text = strValue
                lblOriginalPreInterest.Text = FormatCurrency(lblOriginalPreInterest.Text)
            Else
                lblOriginalPreInterest.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("COLLECTED").ToString)
            If strValue > "" Then
                txtCollected.Text = strValue
                txtCollected.Text = FormatCurrency(txtCollected.Text)
            Else
                txtCollected.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("JudgeType").ToString)
            cboJudgeType.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("SOL").ToString)
            txtSOL.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("SOLStartDate").ToString)
            If strValue > "" Then
                txtSOLStartDate.Text = CDate(strValue)
            Else
                txtSOLStartDate.Text = ""
            End If
            ' The SOL date is the start date plus Val(txtSOL) years. Val reads the leading number,
            ' so "6" or "6 yrs" gives 6, and a blank gives 0, making the SOL date equal to the
            ' start date. CShort throws above 32767. A February 29 start moved to a non-leap year
            ' lands on February 28.
            If txtSOLStartDate.Text = "" Then txtSOLDate.Text = ""
            If txtSOLStartDate.Text > "" Then
                Dim intYear As Short = CShort(Val(txtSOL.Text))
                Dim dtmDate1 As DateTime = CDate(txtSOLStartDate.Text)
                Dim dtmDate As DateTime = DateAdd(DateInterval.Year, intYear, dtmDate1)
                txtSOLDate.Text = dtmDate
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("CourtOrderedPayment").ToString)
            If strValue > "" Then
                txtCourtOrderedPayment.Text = strValue
                txtCourtOrderedPayment.Text = FormatCurrency(txtCourtOrderedPayment.Text)
            Else
                txtCourtOrderedPayment.Text = "$0.00"
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("ClientNotes").ToString)
            txtClientNotes.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("AGREEMENTSENT").ToString)
            If strValue > "" Then
                txtAgreementSent.Text = CDate(strValue)
            Else
                txtAgreementSent.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("FollowUp1").ToString)
            If strValue > "" Then
                txtFollowUp1.Text = CDate(strValue)
            Else
                txtFollowUp1.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("FollowUp2").ToString)
            If strValue > "" Then
                txtFollowUp2.Text = CDate(strValue)
            Else
                txtFollowUp2.Text = ""
            End If
            ' A stored 1/1/1900 is treated as no date. The test compares against the converted
            ' text, so it matches only when the culture prints that exact form.
            If txtAgreementSent.Text = "1/1/1900" Then txtAgreementSent.Text = ""
            If txtFollowUp1.Text = "1/1/1900" Then txtFollowUp1.Text = ""
            If txtFollowUp2.Text = "1/1/1900" Then txtFollowUp2.Text = ""
            strValue = Trim(m_recSelectA.Rows(0).Item("AGREEMENTRECEIVED").ToString)
            If strValue > "" Then
                txtAgreementReceived.Text = CDate(strValue)
            Else
                txtAgreementReceived.Text = ""
            End If
            ' strValue still holds AGREEMENTRECEIVED at this point, so a Collection account with
            ' no received date shows today's date on screen; nothing is written back here.
            If RdoCollection.Checked = True And strValue = "" Then txtAgreementReceived.Text = Today()
            strValue = Trim(m_recSelectA.Rows(0).Item("AGREEMENT_EXPIRES").ToString)
            If strValue > "" Then
                txtAgreementExpires.Text = CDate(strValue)
            Else
                txtAgreementExpires.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("ClosedDate").ToString)
            If strValue > "" Then
                txtClosedDate.Text = CDate(strValue)
            Else
                txtClosedDate.Text = ""
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("ReasonForClose").ToString)
            txtReasonForClose.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("SatisfiedDate").ToString)
            If strValue > "" Then
                txtSatisfiedDate.Text = CDate(strValue)
            Else
                txtSatisfiedDate.Text = ""
            End If
            ' Each check box and flag is reset before its column is read, so an account without
            ' TRUE does not keep the state left by the previously loaded account.
            chkActiveExecution.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("Active_Execution").ToString)
            If UCase(strValue) = "TRUE" Then chkActiveExecution.Checked = True
            m_blnActiveLettersStart = False
            m_blnActiveLetters = False
            strValue = Trim(m_recSelectA.Rows(0).Item("ActiveLetters").ToString)
            If UCase(strValue) = "TRUE" Then
                ' Both letter flags start from the loaded value; m_blnActiveLettersStart keeps
                ' that starting value as a separate form-level field.
                m_blnActiveLettersStart = True
                m_blnActiveLetters = True
            End If
            lblActivePaymentNotice.Visible = False
            chkActivePayments.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("ActivePayments").ToString)
            If UCase(strValue) = "TRUE" Then
                lblActivePaymentNotice.Visible = True
                chkActivePayments.Checked = True
            End If
            lblActiveMotionNotice.Visible = False
            chkActiveMotion.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("ActiveMotion").ToString)
            If UCase(strValue) = "TRUE" Then
                lblActiveMotionNotice.Visible = True
                chkActiveMotion.Checked = True
            End If
            chkMarked.Checked = False
            chkMarkedPrint.Checked = False
            strValue = Trim(m_recSelectA.Rows(0).Item("MARKED").ToString)
            If UCase(strValue) = "TRUE" Then
                chkMarked.Checked = True
                chkMarkedPrint.Checked = True
            End If
            strValue = Trim(m_recSelectA.Rows(0).Item("CreditorsIDName").ToString)
            txtCreditorsIDName1.Text = strValue
            txtJudgmentCreditor1ID.Text = m_strCreditor1ID
            strValue = Trim(m_recSelectA.Rows(0).Item("PercentPrincipal").ToString)
            txtPrincipalPerC1.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("JC_FEE").ToString)
            txtJC_Fee.Text = strValue
            ' A blank JC_FEE falls back to the PercentPrincipal text just placed in
            ' txtPrincipalPerC1.
            If txtJC_Fee.Text = "" Then txtJC_Fee.Text = txtPrincipalPerC1.Text
            strValue = Trim(m_recSelectA.Rows(0).Item("My_FEE").ToString)
            txtMy_Fee.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PercentCreditorFees").ToString)
            txtOJCFeesPerC1.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("PercentCourtCosts").ToString)
            txtCostsPerC1.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("attorney").ToString)
            txtAttorney.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("attorneyaddress").ToString)
            txtAttorneyAddress.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("attorneyphone").ToString)
            txtAttorneyPhone.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("AccountValue").ToString)
            txtAccountValue.Text = strValue
            txtLastWorked.Text = ""
            strValue = Trim(m_recSelectA.Rows(0).Item("LastWorked").ToString)
            If strValue > "" Then txtLastWorked.Text = CDate(strValue)
            strValue = Trim(m_recSelectA.Rows(0).Item("WhoAssigned").ToString)
            lblWhoAssigned.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("Settlement").ToString)
            ' A blank Settlement column falls back to the form's m_strSettlement value.
            If strValue = "" Then strValue = m_strSettlement
            txtSettlement.Text = strValue
            strValue = Trim(m_recSelectA.Rows(0).Item("CollectionType").ToString)
            cboCollectionType.Text = strValue
            m_strDebtPool = Trim(m_recSelectA.Rows(0).Item("DebtPool").ToString)
            ' A blank debt pool defaults to "Main", both in the field and on the label.
            If m_strDebtPool = "" Then m_strDebtPool = "Main"
            lblDebtPool.Text = m_strDebtPool
            strValue = Trim(m_recSelectA.Rows(0).Item("OtherStatus").ToString)
            CboAccountStatus.Text = strValue
            CboAccountStatus1.Text = strValue
            ' This is the edit lock. m_strWhoOpenedJ is cleared first so that it stays empty when
            ' the lock query returns no row.
            m_strWhoOpenedJ = ""
            strSQL = "SELECT WhoOpened From Judgment WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
            ' Which-read "Lock" is set before ReadOnline, and the result is read from
            ' m_recSelectLock.
            m_strWhichRead = "Lock"
            ReadOnline()
            If m_recSelectLock.Rows.Count > 0 Then
                m_strWhoOpenedJ = Trim(m_recSelectLock.Rows(0).Item("WhoOpened").ToString)
                m_strWhoOpenedJ = UCase(m_strWhoOpenedJ)
                ' m_shoIsLockedJ is reset only when a row comes back. The owner name is compared
                ' case-insensitively, and a WhoOpened equal to the current user counts as
                ' unlocked.
                m_shoIsLockedJ = 0
                If m_strWhoOpenedJ > "" Then
                    If UCase(m_strWhoOpenedJ) <> UCase(p_strUserID(p_shoDataBase)) Then
                        ' When another user holds the record, the message is shown, Save is
                        ' disabled and no claim is written.
                        MsgBox("This Account is locked by: " & m_strWhoOpenedJ & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
                        m_shoIsLockedJ = 1
                        CmdSave.Enabled = False
                    End If
                End If
                ' An unlocked record is claimed by writing the user ID into WhoOpened. When
                ' p_shoMaster is 1, an empty string is written instead, so the record is left
                ' unclaimed. WriteOnline uses the m_strSQL set just before it.
                If m_shoIsLockedJ = 0 Then
                    If p_shoMaster = 1 Then
                        strSQL = "UPDATE Judgment SET WhoOpened = ''"
                    Else
                        strSQL = "UPDATE Judgment SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                    End If
                    strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                    m_strSQL = strSQL
                    WriteOnline()
                End If
            End If
            ' The assignment lists are rebuilt only when m_shoQuickCollect is 0; otherwise the
            ' items already loaded are kept as they are.
            If m_shoQuickCollect = 0 Then
                lstWhoAssigned.Items.Clear()
                cboReviewAssigned1.Items.Clear()
                cboReviewAssigned2.Items.Clear()
                cboReviewAssigned3.Items.Clear()
                cboReviewAssigned4.Items.Clear()
                cboReviewAssigned5.Items.Clear()
                cboReviewAssigned6.Items.Clear()
                cboReviewAssigned7.Items.Clear()
                cboReviewAssigned8.Items.Clear()
                cboReviewAssigned9.Items.Clear()
                cboReviewAssigned10.Items.Clear()
                strSQL = "SELECT UserName From Users"
                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' Only users of this OnlineID whose WipeRow is False or NULL are listed.
                strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
                m_strSQL = strSQL
                m_strErrorLine = CType(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber, String)
                m_strWhichRead = "U"
                ReadOnline()
                If m_recSelectU.Rows.Count > 0 Then
                    shoLen = m_recSelectU.Rows.Count - 1
                    For shoLoop = 0 To shoLen
                        strValue = Trim(m_recSelectU.Rows(shoLoop).Item("UserName").ToString)
                        ' lstWhoAssigned entries carry a leading space, while the combos get the
                        ' trimmed name; for example, "UserA" appears as " UserA" in the list and
                        ' as "UserA" in each combo.
                        strValue = " " & strValue
                        lstWhoAssigned.Items.Add(strValue)
                        cboReviewAssigned1.Items.Add(Trim(strValue))
                        cboReviewAssigned2.Items.Add(Trim(strValue))
                        cboReviewAssigned3.Items.Add(Trim(strValue))
                        cboReviewAssigned4.Items.Add(Trim(strValue))
                        cboReviewAssigned5.Items.Add(Trim(strValue))
                        cboReviewAssigned6.Items.Add(Trim(strValue))
                        cboReviewAssigned7.Items.Add(Trim(strValue))
                        cboReviewAssigned8.Items.Add(Trim(strValue))
                        cboReviewAssigned9.Items.Add(Trim(strValue))
                        cboReviewAssigned10.Items.Add(Trim(strValue))
                    Next shoLoop
                    ' The assignment list is enabled only when p_shoAccChangeAssign is 1 for this
                    ' database; nothing here disables it.
                    If p_shoAccChangeAssign(p_shoDataBase) = 1 Then lstWhoAssigned.Enabled = True
                End If
                ' These four fixed entries are appended after the users even when no user was
                ' found.
                lstWhoAssigned.Items.Add("Holding C")
                lstWhoAssigned.Items.Add("Holding J")
                lstWhoAssigned.Items.Add("Limbo")
                lstWhoAssigned.Items.Add("Closed")
                strValue = ""
                ' An empty item is added to each review combo so a slot can be set to no assignee.
                cboReviewAssigned1.Items.Add(strValue)
                cboReviewAssigned2.Items.Add(strValue)
                cboReviewAssigned3.Items.Add(strValue)
                cboReviewAssigned4.Items.Add(strValue)
                cboReviewAssigned5.Items.Add(strValue)
                cboReviewAssigned6.Items.Add(strValue)
                cboReviewAssigned7.Items.Add(strValue)
                cboReviewAssigned8.Items.Add(strValue)
                cboReviewAssigned9.Items.Add(strValue)
                cboReviewAssigned10.Items.Add(strValue)
            End If

            ''See if there are reviews
            If p_shoAdminAdmin = 0 Then TxtWorkDate.Text = Today()
            For shoLoop = 1 To 10
                If strReviewDate(shoLoop) > "" Then
                    ' This builds a yyyymmdd sort key and assumes the date text ends with a slash
                    ' and a four-digit year, with the month before the first slash. Tracing
                    ' "3/7/YYYY": dropping the last five characters gives "3/7", the slash is at
                    ' 2, the month pads to "03", the day pads to "07", and the key is "YYYY0307".
                    ' For "12/25/YYYY" the month and day are "12" and "25".
                    strTemp = Microsoft.VisualBasic.Left(strReviewDate(shoLoop), Len(strReviewDate(shoLoop)) - 5)
                    shoA = InStr(strTemp, "/")
                    strDate1 = "0" & Microsoft.VisualBasic.Left(strTemp, shoA - 1)
                    strDate1 = Microsoft.VisualBasic.Right(strDate1, 2)
                    strDate = "0" & Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - shoA)
                    strDate = Microsoft.VisualBasic.Right(strDate, 2)
                    strSortDate = Microsoft.VisualBasic.Right(strReviewDate(shoLoop), 4) & strDate1 & strDate
                    ' Each item is key{date{description{assigned{amount. Because "{" is the
                    ' separator, the fields are expected not to contain that character.
                    strReview = strSortDate & "{" & strReviewDate(shoLoop) & "{"
                    strReview = strReview & strReviewDescription(shoLoop) & "{"
                    strReview = strReview & strReviewAssigned(shoLoop) & "{"
                    strReview = strReview & strPTPAmount(shoLoop)
                    ' Items are appended to whatever lstReview already holds, and the readback
                    ' below uses every item in the list.
                    lstReview.Items.Add(strReview)
                End If
            Next shoLoop
            ' The arrays are emptied so the readback can refill them in list order, and slots past
            ' the item count stay blank.
            For shoLoop = 1 To 10
                strReviewDate(shoLoop) = ""
                strReviewDescription(shoLoop) = ""
                strPTPAmount(shoLoop) = ""
                strReviewAssigned(shoLoop) = ""
            Next shoLoop

            Dim shoLenL As Long = lstReview.Items.Count
            ' Items are read back in list order into slots 1 onward, so if the list orders its
            ' items as text, slot 1 holds the earliest date. Tracing
            ' "YYYY0307{3/7/YYYY{Call{UserA{50": the first brace drops the key, then the fields
            ' are "3/7/YYYY", "Call" and "UserA", and the remainder, "50", is the amount.
            For shoLoop = 1 To shoLenL
                strValue = lstReview.Items(shoLoop - 1).ToString
                shoC = InStr(strValue, "{")
                strValue = Microsoft.VisualBasic.Right(strValue, Len(strValue) - shoC)
                shoC = InStr(strValue, "{")
                strReviewDate(shoLoop) = Microsoft.VisualBasic.Left(strValue, shoC - 1)
                strValue = Microsoft.VisualBasic.Right(strValue, Len(strValue) - shoC)
                shoC = InStr(strValue, "{")
                strReviewDescription(shoLoop) = Microsoft.VisualBasic.Left(strValue, shoC - 1)
                strValue = Microsoft.VisualBasic.Right(strValue, Len(strValue) - shoC)
                shoC = InStr(strValue, "{")
                strReviewAssigned(shoLoop) = Microsoft.VisualBasic.Left(strValue, shoC - 1)
                strPTPAmount(shoLoop) = Microsoft.VisualBasic.Right(strValue, Len(strValue) - shoC)
            Next shoLoop
            ' All ten slots and the extra delete boxes are blanked and their colors reset before
            ' filling, so a slot left empty shows nothing from the previously loaded account.
            chkDeleteReview1.Checked = False
            chkDeleteReview2.Checked = False
            chkDeleteReview3.Checked = False
            chkDeleteReview4.Checked = False
            chkDeleteReview5.Checked = False
            chkDeleteReview6.Checked = False
            chkDeleteReview7.Checked = False
            chkDeleteReview8.Checked = False
            chkDeleteReview9.Checked = False
            chkDeleteReview10.Checked = False
            chkDeleteD1Review.Checked = False
            chkDeleteD2Review.Checked = False
            chkDeleteSReview.Checked = False
            txtReviewDate1.Text = ""
            txtReviewDate2.Text = ""
            txtReviewDate3.Text = ""
            txtReviewDate4.Text = ""
            txtReviewDate5.Text = ""
            txtReviewDate6.Text = ""
            txtReviewDate7.Text = ""
            txtReviewDate8.Text = ""
            txtReviewDate9.Text = ""
            txtReviewDate10.Text = ""
            lblReviewAssigned1.Text = ""
            lblReviewAssigned2.Text = ""
            lblReviewAssigned3.Text = ""
            lblReviewAssigned4.Text = ""
            lblReviewAssigned5.Text = ""
            lblReviewAssigned6.Text = ""
            lblReviewAssigned7.Text = ""
            lblReviewAssigned8.Text = ""
            lblReviewAssigned9.Text = ""
            lblReviewAssigned10.Text = ""
            txtReviewDescription1.Text = ""
            txtReviewDescription2.Text = ""
            txtReviewDescription3.Text = ""
            txtReviewDescription4.Text = ""
            txtReviewDescription5.Text = ""
            txtReviewDescription6.Text = ""
            txtReviewDescription7.Text = ""
            txtReviewDescription8.Text = ""
            txtReviewDescription9.Text = ""
            txtReviewDescription10.Text = ""
            txtPTPAmount1.Text = ""
            txtPTPAmount2.Text = ""
            txtPTPAmount3.Text = ""
            txtPTPAmount4.Text = ""
            txtPTPAmount5.Text = ""
            txtPTPAmount6.Text = ""
            txtPTPAmount7.Text = ""
            txtPTPAmount8.Text = ""
            txtPTPAmount9.Text = ""
            txtPTPAmount10.Text = ""
            ' The default background is taken from txtCaseNumber, so the review boxes match that
            ' field's current color.
            txtReviewDescription1.BackColor = txtCaseNumber.BackColor
            txtReviewDescription2.BackColor = txtCaseNumber.BackColor
            txtReviewDescription3.BackColor = txtCaseNumber.BackColor
            txtReviewDescription4.BackColor = txtCaseNumber.BackColor
            txtReviewDescription5.BackColor = txtCaseNumber.BackColor
            txtReviewDescription6.BackColor = txtCaseNumber.BackColor
            txtReviewDescription7.BackColor = txtCaseNumber.BackColor
            txtReviewDescription8.BackColor = txtCaseNumber.BackColor
            txtReviewDescription9.BackColor = txtCaseNumber.BackColor
            txtReviewDescription10.BackColor = txtCaseNumber.BackColor
            If strReviewDate(1) > "" Then
                txtReviewDate1.Text = strReviewDate(1)
                ' A review dated today or earlier is highlighted yellow; a date of tomorrow keeps
                ' the default color. CDate throws on text that is not a date.
                If CDate(strReviewDate(1)) <= Today() Then txtReviewDescription1.BackColor = Color.Yellow
            End If
            If strReviewDate(2) > "" Then
                txtReviewDate2.Text = strReviewDate(2)
                If CDate(strReviewDate(2)) <= Today() Then txtReviewDescription2.BackColor = Color.Yellow
            End If
            If strReviewDate(3) > "" Then
                txtReviewDate3.Text = strReviewDate(3)
                If CDate(strReviewDate(3)) <= Today() Then txtReviewDescription3.BackColor = Color.Yellow
            End If
            If strReviewDate(4) > "" Then
                txtReviewDate4.Text = strReviewDate(4)
                If CDate(strReviewDate(4)) <= Today() Then txtReviewDescription4.BackColor = Color.Yellow
            End If
            If strReviewDate(5) > "" Then
                txtReviewDate5.Text = strReviewDate(5)
                If CDate(strReviewDate(5)) <= Today() Then txtReviewDescription5.BackColor = Color.Yellow
            End If
            If strReviewDate(6) > "" Then
                txtReviewDate6.Text = strReviewDate(6)
                If CDate(strReviewDate(6)) <= Today() Then txtReviewDescription6.BackColor = Color.Yellow
            End If
            If strReviewDate(7) > "" Then
                txtReviewDate7.Text = strReviewDate(7)
                If CDate(strReviewDate(7)) <= Today() Then txtReviewDescription7.BackColor = Color.Yellow
            End If
            If strReviewDate(8) > "" Then
                txtReviewDate8.Text = strReviewDate(8)
                If CDate(strReviewDate(8)) <= Today() Then txtReviewDescription8.BackColor = Color.Yellow
            End If
            If strReviewDate(9) > "" Then
                txtReviewDate9.Text = strReviewDate(9)
                If CDate(strReviewDate(9)) <= Today() Then txtReviewDescription9.BackColor = Color.Yellow
            End If
            If strReviewDate(10) > "" Then
                txtReviewDate10.Text = strReviewDate(10)
                If CDate(strReviewDate(10)) <= Today() Then txtReviewDescription10.BackColor = Color.Yellow
            End If
            ' Only non-blank values are copied, and blanks keep the empty text set above.
            If strReviewAssigned(1) > "" Then lblReviewAssigned1.Text = strReviewAssigned(1)
            If strReviewAssigned(2) > "" Then lblReviewAssigned2.Text = strReviewAssigned(2)
            If strReviewAssigned(3) > "" Then lblReviewAssigned3.Text = strReviewAssigned(3)
            If strReviewAssigned(4) > "" Then lblReviewAssigned4.Text = strReviewAssigned(4)
            If strReviewAssigned(5) > "" Then lblReviewAssigned5.Text = strReviewAssigned(5)
            If strReviewAssigned(6) > "" Then lblReviewAssigned6.Text = strReviewAssigned(6)
            If strReviewAssigned(7) > "" Then lblReviewAssigned7.Text = strReviewAssigned(7)
            If strReviewAssigned(8) > "" Then lblReviewAssigned8.Text = strReviewAssigned(8)
            If strReviewAssigned(9) > "" Then lblReviewAssigned9.Text = strReviewAssigned(9)
            If strReviewAssigned(10) > "" Then lblReviewAssigned10.Text = strReviewAssigned(10)
            If strReviewDescription(1) > "" Then txtReviewDescription1.Text = strReviewDescription(1)
            If strReviewDescription(2) > "" Then txtReviewDescription2.Text = strReviewDescription(2)
            If strReviewDescription(3) > "" Then txtReviewDescription3.Text = strReviewDescription(3)
            If strReviewDescription(4) > "" Then txtReviewDescription4.Text = strReviewDescription(4)
            If strReviewDescription(5) > "" Then txtReviewDescription5.Text = strReviewDescription(5)
            If strReviewDescription(6) > "" Then txtReviewDescription6.Text = strReviewDescription(6)
            If strReviewDescription(7) > "" Then txtReviewDescription7.Text = strReviewDescription(7)
            If strReviewDescription(8) > "" Then txtReviewDescription8.Text = strReviewDescription(8)
            If strReviewDescription(9) > "" Then txtReviewDescription9.Text = strReviewDescription(9)
            If strReviewDescription(10) > "" Then txtReviewDescription10.Text = strReviewDescription(10)
            If strPTPAmount(1) > "" Then txtPTPAmount1.Text = strPTPAmount(1)
            If strPTPAmount(2) > "" Then txtPTPAmount2.Text = strPTPAmount(2)
            If strPTPAmount(3) > "" Then txtPTPAmount3.Text = strPTPAmount(3)
            If strPTPAmount(4) > "" Then txtPTPAmount4.Text = strPTPAmount(4)
            If strPTPAmount(5) > "" Then txtPTPAmount5.Text = strPTPAmount(5)
            If strPTPAmount(6) > "" Then txtPTPAmount6.Text = strPTPAmount(6)
            If strPTPAmount(7) > "" Then txtPTPAmount7.Text = strPTPAmount(7)
            If strPTPAmount(8) > "" Then txtPTPAmount8.Text = strPTPAmount(8)
            If strPTPAmount(9) > "" Then txtPTPAmount9.Text = strPTPAmount(9)
            If strPTPAmount(10) > "" Then txtPTPAmount10.Text = strPTPAmount(10)
            For shoLoop = 1 To 10
                ' Each slot's date, assignee, description and amount are stored, after the sort,
                ' as one string in the form-level m_strReviewStart array, which outlives this
                ' call; an empty slot gives "".
                m_strReviewStart(shoLoop) = strReviewDate(shoLoop) & strReviewAssigned(shoLoop) & strReviewDescription(shoLoop) & strPTPAmount(shoLoop)
            Next shoLoop
        End If

        ' m_recSelectA now holds the result of the second read. A history restore that found no
        ' row gets a message, worded differently when m_shoCurrentHistory is 1.
        If m_recSelectA.Rows.Count = 0 And m_strHistoryDate > "" Then
            If m_shoCurrentHistory = 1 Then
                MsgBox("You selected the current record for your restore. The record was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", MsgBoxStyle.Critical)
            Else
                MsgBox("The record that you selected was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", MsgBoxStyle.Critical)
            End If
        End If

        ' A current-record read with no row sets m_shoNoAccount to 1; this method never sets it
        ' back to 0.
        If m_recSelectA.Rows.Count = 0 And m_strHistoryDate = "" Then m_shoNoAccount = 1

        ' After a restored history row has loaded, UpdatePayments runs and both change flags are
        ' set to 1, even though the user has edited nothing yet.
        If m_recSelectA.Rows.Count > 0 And m_strHistoryDate > "" Then
            UpdatePayments()
            m_shoJudgmentChanged = 1
            m_shoReviewsRemarksChanged = 1
        End If
        ' The history date and the current-history flag are cleared on every path, so the next
        ' call reads the current record unless a history date is set again.
        m_strHistoryDate = ""
        m_shoCurrentHistory = 0
        ' Cursor.Current is set back to the default arrow, whatever it was on entry.
        Cursor.Current = Cursors.Default
    End Sub

End Class
