' Steps the account form back one record, or to a record number the user types, and resets the
' form's fields between accounts. The Previous handler saves first when asked to. It then stamps
' the leaving time and debtor agreement name onto the DBHistory row and switches p_shoDataBase to
' the target row's database. After that it runs the Clear and Disable routines, ClearVaribles,
' DoOnLoad and DoOnShown in that order. The change handlers at the end set per-section change
' flags, and they skip while m_shoOnShow is set so that filling fields from code does not count as
' an edit. Leaving the case number box writes it straight to the garnishments table and rebuilds
' the DranoRenRI rows for each online user.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' m_shoRowNumber is the zero-based index of the current row in m_RecSelectContact. Row 0 has
    ''' no previous row, so from there the handler returns without saving or clearing. Example: on
    ''' "Record #: 4 of 10" (index 3) a click loads index 2 and shows "Record #: 3 of 10".
    ''' </summary>
    Private Sub CmdPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevious.Click
        Dim strOnToNextAccount As String
        Dim lngIndex As Long
        Dim strChar As String
        Dim strWorkName As String
        ' Starts at 0, so an empty txtNextNumber leaves it 0 and the plain step-back path below is
        ' taken.
        Dim shoNextNumber As Short
        Dim strUpdateSQL As String
        Dim strTemp As String

        '*****************START OF STRIP -03-28-2014-*****************
        If txtNextNumber.Text > "" Then

            ' Val turns non-numeric text into 0, so "abc" falls to the Else branch. A typed number
            ' must lie in 1 to the row count: with 10 rows, "5" is accepted while "0" and "11" are
            ' not.
            If Val(txtNextNumber.Text) > 0 And Val(txtNextNumber.Text) <= m_RecSelectContact.Rows.Count Then
                ' m_shoRowNumber is forced to 1 only so that the row-0 exit check below does not
                ' block a jump. The real index is set from shoNextNumber further down.
                shoNextNumber = Val(txtNextNumber.Text)

                'set a var so the cmd's will know which record to go to
                m_shoRowNumber = 1
            Else
                ' An out-of-range entry is ignored: the handler steps back one row, or exits if
                ' already at index 0.
                shoNextNumber = 0
            End If
        End If

        ' Cleared on every click, so a typed number is used once and the next click steps back
        ' normally.
        txtNextNumber.Text = ""

        ' Index 0 is only seen here when no valid jump number was typed.
        If m_shoRowNumber = 0 Then
            Exit Sub
        End If
        'this is so the clear fields will not clear things out of row number
        m_shoQuickCollect = 1
        TbcMain.SelectTab(0)
        '*****************END OF STRIP -03-28-2014-*****************
        Cursor.Current = Cursors.WaitCursor
        DisableButtons()

        If chkSaveOnNext.Checked = True Then
            ' SaveAll runs before any field is cleared or the index moves, so it saves the account
            ' still on screen. The box is then forced checked for the following move.
            SaveAll()
        End If
        'need to automatically check it
        'was throwing a curve if you moved account to account without saving in between
        chkSaveOnNext.Checked = True

        '*****************START OF STRIP -03-28-2014-*****************
        If shoNextNumber > 0 Then
            ' Converts the 1-based typed record to a zero-based index: "5" gives index 4.
            m_shoRowNumber = shoNextNumber - 1
            'OK so you don't waste anytime so average people only use Clients to manage thier people the one's who use Master
            'use offices to manage the clients
        Else
            ' Plain step back: index 3 becomes 2. It cannot go below 0 because index 0 exited
            ' earlier.
            m_shoRowNumber = m_shoRowNumber - 1
        End If

        ' The index is always in range at this point: a jump is bounded by the row count, and a
        ' step back is only reached from index 1 or more. p_strAccountNumber is set before
        ' DoOnClose and DoOnLoad run.
        p_strAccountNumber = Trim(m_RecSelectContact.Rows(m_shoRowNumber)("AccountNo").ToString)
        ' Holds the target row's database index as text. It is applied to p_shoDataBase only after
        ' the history UPDATE, which must still use the old index.
        strOnToNextAccount = Trim(m_RecSelectContact.Rows(m_shoRowNumber)("strDatabase").ToString)

        'do this so support can move back and forth between
        If p_strCompanyID = p_strBrisanixID And strOnToNextAccount = "" Then
            'this is for support if it is last account and he wants a preone in thier database
            If p_shoBrisanixDoingManualQuickCollect = 1 Then
                ' In the support case (company ID equals p_strBrisanixID and manual quick collect
                ' is on), an empty database column becomes "3". Val later gives index 3 instead of
                ' 0.
                strOnToNextAccount = "3"
            End If
        End If

        ' Runs for the account being left, before the history write and the field clearing.
        DoOnClose()

        ' The DBHistory stamp is written only when p_shoMaster is 0.
        If p_shoMaster = 0 Then

            'fix if judgment debtor was just removed and then compare
            Dim edtTime As Date = Now.ToUniversalTime
            Dim newDate As Date = Now
            Dim x As Short = 0
            ' Adds one hour to the UTC time while local time is in daylight saving time. Example:
            ' 14:00 UTC in summer is stored as 15:00, while in winter it stays 14:00.
            If newDate.IsDaylightSavingTime Then
                x = 1
            End If

            edtTime = DateAdd(DateInterval.Hour, x, edtTime)

            ' Read from the screen before ClearJudgment blanks the box below. Moving this after
            ' the clearing would store an empty name.
            strTemp = txtJDAgreementName.Text

            ' Doubles each apostrophe so the name fits inside the single-quoted SQL literal: AB'C
            ' becomes AB''C. Text without an apostrophe is used unchanged.
            If InStr(strTemp, "'") > 0 Then
                strWorkName = ""

                ' Mid$ is 1-based, so the loop runs from 1 to Len and copies every character once,
                ' adding an extra apostrophe before each one.
                For lngIndex = 1 To Len(strTemp)
                    strChar = Mid$(strTemp, lngIndex, 1)
                    If strChar = "'" Then
                        strWorkName = strWorkName + "'"
                    End If
                    strWorkName = strWorkName + strChar
                Next
                strTemp = strWorkName
            End If

            ' Finds the open history row by account, user, DateIn and OnlineID, and sets DateOut
            ' and the agreement name. The Date values become text in the current culture's format
            ' when concatenated.
            strUpdateSQL = "UPDATE DBHistory SET DateOut = '" & edtTime & "'"
            strUpdateSQL = strUpdateSQL & ", JD_Agreement_Name = '" & strTemp & "'"
            ' lblAccountNumber still shows the account being left here; ClearJudgment empties it
            ' later in this handler.
            strUpdateSQL = strUpdateSQL & " WHERE AccountNumber = '" & lblAccountNumber.Text & "'"
            ' p_shoDataBase still holds the index of the account being left, so the user and
            ' OnlineID come from that database.
            strUpdateSQL = strUpdateSQL & " AND UserName = '" & p_strUserID(p_shoDataBase) & "'"
            strUpdateSQL = strUpdateSQL & " AND DateIn = '" & m_dteDateIn & "'"
            strUpdateSQL = strUpdateSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' Stores the source line number of this statement in m_strErrorLine; it is 0 when no
            ' symbol file is present. WriteOnline is called with no arguments after m_strSQL is
            ' set.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strUpdateSQL
            WriteOnline()
        End If

        ' Switches to the target account's database. Val("") is 0, so an empty strDatabase selects
        ' index 0.
        p_shoDataBase = Val(strOnToNextAccount)

        '*****************END OF STRIP -03-28-2014-*****************

        'Remove all the judgment Creditors listed in combo box *******************************
        ClearCreditor1()

        'Remove all the judgment Debtors listed in combo box *******************************
        ClearDebtor1()
        ' Blanking controls can fire the change handlers at the end of this class. Any flags they
        ' raise here are zeroed by ClearVaribles afterwards.
        ClearDebtor2()

        'Clear Debtor 1 DebtorLetter *******************************
        ClearDebtor1Letters()

        'Clear Debtor 2 DebtorLetter *******************************
        ClearDebtor2Letters()

        '***********Clear garnishments fields *****************
        ClearGarnishment()

        '***********Clear Solicitation Letters fields *****************
        ClearSolicitationLetters()

        '***********Clear AccountIDLabel *****************
        ClearFields1()

        '***********Clear Payment Fields
        ClearPayment1()
        ' Empties lblAccountNumber and txtJDAgreementName, so the history UPDATE above must
        ' already be built. Blanking the name fires AgreementName_TextChanged unless m_shoOnShow
        ' is 1.
        ClearJudgment()
        ClearMotionFields()

        DisableMotionFields()

        DisableCreditor1()
        DisableDebtor1()
        DisableDebtor2()
        DisableDebtor1Letters()
        DisableDebtor2Letters()
        ' All clearing and resetting runs before ClearVaribles, so change flags raised while
        ' blanking fields end up at 0.
        ResetPickers()
        'Now clear the variables to
        ClearVaribles()

        ' DoOnLoad and DoOnShown then run for the account at the new index, using the new
        ' p_shoDataBase.
        DoOnLoad()

        DoOnShown()


        ' Shows the 1-based position: index 2 of 10 rows reads "Record #: 3 of 10".
        lblDebtorCount.Text = "Record #: " & (m_shoRowNumber + 1) & " of " & m_RecSelectContact.Rows.Count

        'no it was here it was causing them to re enter the data for a sold account
        m_shoQuickCollect = 0

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Resets per-account flags, IDs, lock markers and cached creditor values to zero or empty.
    ''' CmdPrevious_Click calls it after the field clearing and before DoOnLoad.
    ''' </summary>
    Public Sub ClearVaribles()
        m_shoWhereToGo = 0
        m_shoFirstTime = 0
        ' This is the account key that TxtCaseNumber_Leave uses in its WHERE clauses, so it is
        ' empty until it is set again.
        m_strAccountNumber = ""
        m_shoDebtor1Changed = 0
        m_shoDebtor2Changed = 0
        m_shoCreditor1Changed = 0
        m_shoSolicitationLettersChanged = 0
        m_shoDebtor1LettersChanged = 0
        m_shoDebtor2LettersChanged = 0
        m_shoJudgmentChanged = 0

        m_shoReviewsRemarksChanged = 0
        m_shoUserDefinedChanged = 0
        m_shoPaymentChanged = 0
        m_shoFromTypeChange = 0
        m_strDebtor1ID = ""
        m_strDebtor2ID = ""
        m_strCreditor1ID = ""
        m_shoGotError = 0
        ' With m_shoOnShow at 0, the change handlers in this class mark edits again until
        ' something sets it back to a non-zero value.
        m_shoOnShow = 0
        m_shoLastPop = 0
        m_shoLetterChanged1 = 0
        m_shoDebtor1New = 0
        m_shoDebtor2New = 0
        'people stuck on property did not lock
        m_shoIsLockedC1 = 0
        m_strWhoOpenedC1 = ""
        ' Lock flags and their opener names come in pairs for C1, D1, D2 and J, and each pair is
        ' cleared together.
        m_shoIsLockedD1 = 0
        m_strWhoOpenedD1 = ""
        m_shoIsLockedD2 = 0
        m_strWhoOpenedD2 = ""
        m_shoIsLockedJ = 0
        m_strWhoOpenedJ = ""
        m_shoSkipUpdate = 0
        m_shoStatusBar = 0
        m_shoIsRemove = 0
        ' Empties the shared statement buffer that WriteData, WriteOnline and ReadData are called
        ' after, so no SQL from the previous account remains.
        m_strSQL = ""
        m_shoTimer1 = 0

        m_strCreditorID = ""
        m_strC_CreditorsIDName = ""
        m_strC_PrimaryLastName = ""
        m_strC_PrimaryFirstName = ""
        m_strC_PrimaryMailname = ""
        m_strC_PrimaryMailname2 = ""
        m_strC_PrimaryEmail = ""
        m_strC_PrimaryPhone1 = ""
        m_strC_PrimaryPhone2 = ""
        m_strC_PrimaryAddress1 = ""
        m_strC_PrimaryAddress2 = ""
        m_strC_PrimaryCity = ""
        m_strC_PrimaryState = ""
        m_strC_PrimaryZip = ""

        m_strReasonForClose = ""
        m_shoInsertPayment = 0
        m_shoCheckFirst = 0
        m_shoIsGarnishMarked = 0
        m_shoIsMarked = 0
        m_shoNoteDone1 = 0
        m_shoNoteDone2 = 0
        'reset some constants
        m_decTotalChargeExpenses = 0
        ' Both expense totals start from 0 for the next account.
        m_decTotalChargeExpensesPaid = 0

        'to check for name change and insert last name so we can filter by laims ;-)
        m_strOldMotionName = ""

        m_strMotionRecordID = ""

        m_shoNegPrin = 0

    End Sub
    ''' <summary>
    ''' Blanks the judgment tab, review rows and PTP amounts. It keeps the paid list and the
    ''' user-defined fields when m_strHistoryDate is set.
    ''' </summary>
    Private Sub ClearJudgment()

        'Clear JudgmentPayments fields to be ready for others *******************

        'clear agreementsubstatus combo box
        '*****************START OF STRIP -02-17-12-01-2013-*****************
        Me.cboSubStatusC.Text = ""
        Me.cboSubStatusJ.Text = ""
        Me.cboSubStatusS.Text = ""

        ' This label supplies the account number for the DBHistory UPDATE in CmdPrevious_Click, so
        ' that statement must be built before this method runs.
        lblAccountNumber.Text = ""
        txtCaseNumber.Text = ""
        '*****************END OF STRIP -02-17-12-01-2013-*****************

        txtJCAgreementName.Text = ""
        ' Clearing this box fires AgreementName_TextChanged, which can set m_shoJudgmentChanged.
        txtJDAgreementName.Text = ""
        cboPNameLine1.Text = ""
        cboPNameLine2.Text = ""
        cboPNameLine3.Text = ""
        cboPlain1Address.Text = ""
        cboPlain2Address.Text = ""
        cboPlain3Address.Text = ""
        cboDNameLine1.Text = ""
        cboDNameLine2.Text = ""
        cboDNameLine3.Text = ""
        cboDef1Address.Text = ""
        cboDef2Address.Text = ""
        cboDef3Address.Text = ""
        cboCourt.Text = ""
        txtCourtAddress.Text = ""
        txtCountyPrefix.Text = ""
        txtCountyPostfix.Text = ""
        txtCounty.Text = ""
        txtState.Text = ""
        txtAmount.Text = ""
        txtAwardDate.Text = ""
        txtInterestDate.Text = ""
        txtAPR.Text = ""
        chkCompoundAPR.Checked = False
        txtCourtCost.Text = ""
        chkCourtCostInterest.Checked = False
        txtOJCFees.Text = ""
        txtCreditorFees.Text = ""
        txtAttorneyFees.Text = ""
        txtPreJudgmentInterest.Text = ""
        lblOriginalPreInterest.Text = ""
        lblOriginalAmount.Text = ""
        txtCollected.Text = ""
        cboJudgeType.Text = ""
        txtSOL.Text = ""
        txtSOLStartDate.Text = ""
        txtCourtOrderedPayment.Text = ""
        txtMemo.Text = ""
        txtNewNotes.Text = ""

        chkSaveClientNote.Checked = False

        txtClientNotes.Text = ""
        txtAgreementSent.Text = ""
        txtFollowUp1.Text = ""
        txtFollowUp2.Text = ""
        txtAgreementReceived.Text = ""
        txtAgreementExpires.Text = ""
        txtClosedDate.Text = ""
        txtReasonForClose.Text = ""
        txtSatisfiedDate.Text = ""
        chkActiveExecution.Checked = False
        chkActiveMotion.Checked = False
        chkActivePayments.Checked = False
        '***********************START OF STRIP 9-26-2011************
        chkMarked.Checked = False
        chkMarkedPrint.Checked = False
        '***********************END OF STRIP 9-26-2011************
        txtCreditorsIDName1.Text = ""
        txtJudgmentCreditor1ID.Text = ""

        'clear decimals to make sure they are zero
        txtJC_Fee.Text = ""
        txtMy_Fee.Text = ""
        txtPrincipalPerC1.Text = ""
        txtOJCFeesPerC1.Text = ""
        txtCostsPerC1.Text = ""

        txtAttorney.Text = ""
        txtAttorneyAddress.Text = ""
        txtAttorneyPhone.Text = ""
        txtAccountValue.Text = ""
        txtSettlement.Text = ""
        cboCollectionType.Text = ""

        'clear label in investor dialog
        lblWhoAssigned.Text = ""

        'Clear review dates if new payment was not saved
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
        cboStandardReviews.Text = ""
        '*****************START OF STRIP 02-04-2009**********************************
        lstReview.Items.Clear()
        '*****************END OF STRIP 02-04-2009**********************************
        If m_strHistoryDate > "" Then
            ' "> """ is true for any non-empty string, so any history date skips the lines below.
            Exit Sub
        End If

        'do not clear because you can walk through accounts from history
        'clear info from the paid combo box
        cboPaidID.Items.Clear()
        ' Reached only when m_strHistoryDate is empty.
        ClearUserDefined()

    End Sub
    ''' <summary>
    ''' Blanks all thirty user-defined boxes. In this class it is called only from ClearJudgment.
    ''' </summary>
    Private Sub ClearUserDefined()
        txtUserDefined1.Text = ""
        txtUserDefined2.Text = ""
        txtUserDefined3.Text = ""
        txtUserDefined4.Text = ""
        txtUserDefined5.Text = ""
        txtUserDefined6.Text = ""
        txtUserDefined7.Text = ""
        txtUserDefined8.Text = ""
        txtUserDefined9.Text = ""
        txtUserDefined10.Text = ""
        txtUserDefined11.Text = ""
        txtUserDefined12.Text = ""
        txtUserDefined13.Text = ""
        txtUserDefined14.Text = ""
        txtUserDefined15.Text = ""
        txtUserDefined16.Text = ""
        txtUserDefined17.Text = ""
        txtUserDefined18.Text = ""
        txtUserDefined19.Text = ""
        txtUserDefined20.Text = ""
        txtUserDefined21.Text = ""
        txtUserDefined22.Text = ""
        txtUserDefined23.Text = ""
        txtUserDefined24.Text = ""
        txtUserDefined25.Text = ""
        txtUserDefined26.Text = ""
        txtUserDefined27.Text = ""
        txtUserDefined28.Text = ""
        txtUserDefined29.Text = ""
        txtUserDefined30.Text = ""


    End Sub
    ''' <summary>
    ''' Blanks payment slots 2 to 5 and the saved totals. A few controls get default text instead of
    ''' empty text: "$0.00", "1" and "0".
    ''' </summary>
    Private Sub ClearPayment1()
        Dim lngAgree As Long
        'Clear 'Payment 1' contents when user clicks the new payment button *******************
        txtRecordID2.Text = ""
        txtRecordID3.Text = ""
        txtRecordID4.Text = ""
        txtRecordID5.Text = ""
        txtDate2.Text = ""
        txtDate3.Text = ""
        txtDate4.Text = ""
        txtDate5.Text = ""
        txtPayment2.Text = ""
        txtPayment3.Text = ""
        txtPayment4.Text = ""
        txtPayment5.Text = ""
        '*****************START OF STRIP 09-26-2011************
        txtPayment5.Text = ""
        txtRebate2.Text = ""
        txtRebate3.Text = ""
        txtRebate4.Text = ""
        txtRebate5.Text = ""
        txtRecoveryFees2.Text = ""
        txtRecoveryFees3.Text = ""
        txtRecoveryFees4.Text = ""
        txtRecoveryFees5.Text = ""

        'added for PTP october 8 2009
        txtCreditorFees2.Text = ""
        txtCreditorFees3.Text = ""
        txtCreditorFees4.Text = ""
        txtCreditorFees5.Text = ""

        txtCourtCosts2.Text = ""
        txtCourtCosts3.Text = ""
        txtCourtCosts4.Text = ""
        txtCourtCosts5.Text = ""
        txtAPR2.Text = ""
        txtAPR3.Text = ""
        txtAPR4.Text = ""
        txtAPR5.Text = ""
        txtAccountType2.Text = ""
        txtAccountType3.Text = ""
        txtAccountType4.Text = ""
        txtAccountType5.Text = ""
        '*****************END OF STRIP 09-26-2011************
        txtNoteToSelf.Text = ""
        txtPaidPreAssignment.Text = ""
        txtSavedPayments.Text = ""
        ' txtSavedRebates and txtSavedInterest are set to "$0.00", unlike the other saved totals,
        ' which are set to empty text.
        txtSavedRebates.Text = "$0.00"
        txtSavedRecoveryFees.Text = ""

        '*****************START OF STRIP -09-24-2010-01************************************
        'mark recovery fees here
        '*****************START OF STRIP 09-26-2011************
        txtSavedCreditorFees.Text = ""
        txtSavedCourtCosts.Text = ""
        txtSavedInterest.Text = "$0.00"
        '*****************END OF STRIP 09-26-2011************
        '*****************END OF STRIP -09-24-2010-01************************************

        cboStateName.Text = "1"
        txtDateOwed.Text = ""
        ' chkCollectionFee also triggers Expenses_TextChanged, so unchecking it can set
        ' m_shoExpensesChanged while m_shoOnShow is 0.
        chkCollectionFee.Checked = False
        chkAddFees.Checked = False
        chkChangeRate2.Checked = False
        chkChangeRate3.Checked = False
        chkChangeRate4.Checked = False
        chkChangeRate5.Checked = False
        txtPaidBy1.Text = ""
        txtPaidBy2.Text = ""
        txtPaidBy3.Text = ""
        txtPaidBy4.Text = ""
        txtPaidBy5.Text = ""
        lblTotalPaidOJC.Text = "0"

        ' Zeroes indices 1 to 5 of the four decimal arrays, so each array needs an upper bound of
        ' at least 5. Index 0 is not touched.
        For lngAgree = 1 To 5
            m_decAppInterest(lngAgree) = 0
            m_decInterestOwed(lngAgree) = 0
            m_decPrincipalOwed(lngAgree) = 0
            m_decCourtOwed(lngAgree) = 0
        Next


    End Sub
    ''' <summary>
    ''' Unchecks letters 02 to 11 and blanks their printed and to-print dates. It clears both
    ''' schedule radio buttons and then checks rdoMonthly, so monthly is selected after clearing.
    ''' </summary>
    Private Sub ClearSolicitationLetters()

        chkLetter02.Checked = False
        lblPrintedDate02.Text = ""
        txtToPrintDate02.Text = ""
        chkLetter03.Checked = False
        lblPrintedDate03.Text = ""
        txtToPrintDate03.Text = ""
        chkLetter04.Checked = False
        lblPrintedDate04.Text = ""
        txtToPrintDate04.Text = ""
        chkLetter05.Checked = False
        lblPrintedDate05.Text = ""
        txtToPrintDate05.Text = ""
        chkLetter06.Checked = False
        lblPrintedDate06.Text = ""
        txtToPrintDate06.Text = ""
        chkLetter07.Checked = False
        lblPrintedDate07.Text = ""
        txtToPrintDate07.Text = ""
        chkLetter08.Checked = False
        lblPrintedDate08.Text = ""
        txtToPrintDate08.Text = ""
        chkLetter09.Checked = False
        lblPrintedDate09.Text = ""
        txtToPrintDate09.Text = ""
        chkLetter10.Checked = False
        lblPrintedDate10.Text = ""
        txtToPrintDate10.Text = ""
        chkLetter11.Checked = False
        lblPrintedDate11.Text = ""
        txtToPrintDate11.Text = ""
        rdoDays.Checked = False
        rdoMonthly.Checked = False
        txtNumberofDays.Text = ""
        txtPaymentStartDate.Text = ""
        txtReviewDate.Text = ""
        txtIDNumberSolicit.Text = ""
        ' The change flag is zeroed after all the control changes above.
        txtCaseNumberLetters.Text = ""
        '*****************START OF STRIP -02-07-2011**********************************
        rdoMonthly.Checked = True
        '*****************END OF STRIP -02-07-2011**********************************

        m_shoSolicitationLettersChanged = 0

    End Sub
    ''' <summary>
    ''' Validates the case number and, outside loading, saves it at once to garnishments. It then
    ''' rebuilds the DranoRenRI rows for every garnishment of the account.
    ''' </summary>
    Private Sub TxtCaseNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaseNumber.Leave
        Dim strSQL As String
        Dim lngIndex As Long
        Dim strIDNumber As String
        Dim strTableName As String
        Dim shoIndex As Short

        ' Trimmed first, so both the apostrophe check and the stored value have no outer spaces.
        txtCaseNumber.Text = Trim(txtCaseNumber.Text)

        ' An apostrophe empties the box, returns focus and skips the save. This check runs even
        ' while m_shoOnShow is set.
        If InStr(txtCaseNumber.Text, "'") > 0 Then
            MsgBox("You can not have a ( ' ) in your case number!", MsgBoxStyle.Critical)
            txtCaseNumber.Text = ""
            txtCaseNumber.Focus()
            Exit Sub
        End If

        ' Database writes follow, so they are skipped while m_shoOnShow is non-zero.
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If

        ' The change flag is set even though the value is written immediately below.
        m_shoGarnishmentChanged = 1

        strSQL = "UPDATE garnishments SET"
        strSQL = strSQL & " CaseNumber = '" & txtCaseNumber.Text & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' m_ConnectionM is reopened through GetConnectionM only when it is Closed or Broken,
        ' before WriteDataM runs.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        ' The same UPDATE goes through WriteDataM and then WriteData. m_strSQL and m_strErrorLine
        ' are set again before each call.
        WriteDataM()

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteData()

        strSQL = "SELECT IdNumber FROM Garnishments"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' ReadData is called without arguments after m_strSQL and m_strWhichRead are set. The rows
        ' are then read from m_recSelectGarn.
        m_strWhichRead = "Garn"

        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            ' For each garnishment row, untagged DranoRenRI rows are deleted and one row per
            ' online user is inserted. Example: 2 rows and 3 users give 2 deletes and 6 inserts;
            ' no rows means nothing is written.
            For lngIndex = 0 To m_recSelectGarn.Rows.Count - 1
                strIDNumber = Trim(m_recSelectGarn.Rows(lngIndex)("IdNumber").ToString)

                strTableName = "Garnishments"

                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strIDNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                ' Rows with a non-empty Tagged value survive the delete.
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteData()

                ' Users are numbered from 1 for the current database, so a count of 0 inserts
                ' nothing.
                For shoIndex = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strIDNumber & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoIndex) & "'"
                    strSQL = strSQL & ", '" & strTableName & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Shared handler for the garnishment tab's text boxes, check box and radio buttons. It sets
    ''' m_shoGarnishmentChanged unless m_shoOnShow is non-zero.
    ''' </summary>
    Private Sub Garnishment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtDOB1.TextChanged, txtDebtorSSN1.TextChanged, txtDOB4.TextChanged, txtDebtorSSN4.TextChanged, _
    txtDOB3.TextChanged, txtDebtorSSN3.TextChanged, txtDOB2.TextChanged, txtDebtorSSN2.TextChanged, _
    txtStartDate.TextChanged, txtGarnisheeName.TextChanged, txtGarnishmentDescription.TextChanged, _
    txtGarnisheeContact.TextChanged, txtGarnisheeAddress2.TextChanged, txtGarnisheeAddress1.TextChanged, _
    txtGarnisheePhone.TextChanged, rdoOther.CheckedChanged, rdoWage.CheckedChanged, rdoBank.CheckedChanged, _
    txtGarnishmentCounty.TextChanged, txtEndDate.TextChanged, txtGarnishmentNote.TextChanged, txtGarnishDays.TextChanged, _
    txtGarnOther2.TextChanged, txtGarnOther1.TextChanged, txtGarnOther4.TextChanged, txtGarnOther3.TextChanged, _
    txtGarnOther8.TextChanged, txtGarnOther7.TextChanged, txtGarnOther6.TextChanged, txtGarnOther5.TextChanged, _
    cboDebtorName1.TextChanged, cboDebtorName4.TextChanged, cboDebtorName3.TextChanged, cboDebtorName2.TextChanged, _
    txtDebtorAddress1.TextChanged, txtDebtorAddress3.TextChanged, txtDebtorAddress2.TextChanged, txtDebtorAddress4.TextChanged, _
    txtLastContact.TextChanged, chkShowCause.CheckedChanged, txtAttorneyDate.TextChanged, txtServeDate.TextChanged, _
    TxtGarnNotes.TextChanged, TxtNewNotesG.TextChanged
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        m_shoGarnishmentChanged = 1
    End Sub
    ''' <summary>
    ''' Only the value 1 in m_shoOnShow suppresses the flag here, while the other handlers skip on
    ''' any non-zero value.
    ''' </summary>
    Private Sub AgreementName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJCAgreementName.TextChanged, txtJDAgreementName.TextChanged
        'make sure it is not empty and you did not click new account in the tool bar
        If m_shoOnShow = 1 Then
            Exit Sub
        End If
        m_shoJudgmentChanged = 1
    End Sub
    ''' <summary>
    ''' Also handles the total labels and chkCollectionFee. When code rewrites lblTotalExpenses,
    ''' lblAdjustedTotalExpenses, lblAdjustedOwed or lblTotalNonExpenses, m_shoExpensesChanged is
    ''' set as well, unless m_shoOnShow is non-zero.
    ''' </summary>
    Private Sub Expenses_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblTotalExpenses.TextChanged, txtExpenseDate1.TextChanged, txtExpenseDate2.TextChanged, txtExpenseDate3.TextChanged, _
    txtExpenseDate4.TextChanged, txtExpenseDate5.TextChanged, txtExpenseDate6.TextChanged, txtExpenseDate7.TextChanged, _
    txtExpenseDate8.TextChanged, txtExpenseAmount1.TextChanged, txtExpenseAmount2.TextChanged, txtExpenseAmount3.TextChanged, _
    txtExpenseAmount4.TextChanged, txtExpenseAmount5.TextChanged, txtExpenseAmount6.TextChanged, txtExpenseAmount7.TextChanged, _
    txtExpenseAmount8.TextChanged, txtExpenseMemo1.TextChanged, txtExpenseMemo2.TextChanged, txtExpenseMemo3.TextChanged, _
    txtExpenseMemo4.TextChanged, txtExpenseMemo5.TextChanged, txtExpenseMemo6.TextChanged, txtExpenseMemo7.TextChanged, _
    txtExpenseMemo8.TextChanged, txtExpenseDate15.TextChanged, txtExpenseMemo15.TextChanged, txtExpenseAmount15.TextChanged, _
    txtExpenseDate14.TextChanged, txtExpenseMemo14.TextChanged, txtExpenseAmount14.TextChanged, _
    txtExpenseDate13.TextChanged, txtExpenseMemo13.TextChanged, txtExpenseAmount13.TextChanged, _
    txtExpenseDate12.TextChanged, txtExpenseMemo12.TextChanged, txtExpenseAmount12.TextChanged, _
    txtExpenseDate11.TextChanged, txtExpenseMemo11.TextChanged, txtExpenseAmount11.TextChanged, _
    txtExpenseDate10.TextChanged, txtExpenseMemo10.TextChanged, txtExpenseAmount10.TextChanged, _
    txtExpenseDate9.TextChanged, txtExpenseMemo9.TextChanged, txtExpenseAmount9.TextChanged, _
    txtExpenseDate18.TextChanged, txtExpenseMemo18.TextChanged, txtExpenseAmount18.TextChanged, _
    txtExpenseDate17.TextChanged, txtExpenseMemo17.TextChanged, txtExpenseAmount17.TextChanged, _
    txtExpenseDate16.TextChanged, txtExpenseMemo16.TextChanged, txtExpenseAmount16.TextChanged, _
    lblAdjustedTotalExpenses.TextChanged, chkCollectionFee.CheckedChanged, lblAdjustedOwed.TextChanged, _
    txtNonExpenseDate14.TextChanged, txtNonExpenseMemo14.TextChanged, txtNonExpenseAmount14.TextChanged, _
    txtNonExpenseDate13.TextChanged, txtNonExpenseMemo13.TextChanged, txtNonExpenseAmount13.TextChanged, _
    txtNonExpenseDate12.TextChanged, txtNonExpenseMemo12.TextChanged, txtNonExpenseAmount12.TextChanged, _
    txtNonExpenseDate11.TextChanged, txtNonExpenseMemo11.TextChanged, txtNonExpenseAmount11.TextChanged, _
    txtNonExpenseDate10.TextChanged, txtNonExpenseMemo10.TextChanged, txtNonExpenseAmount10.TextChanged, _
    txtNonExpenseDate9.TextChanged, txtNonExpenseMemo9.TextChanged, txtNonExpenseAmount9.TextChanged, _
    txtNonExpenseMemo1.TextChanged, txtNonExpenseMemo2.TextChanged, lblTotalNonExpenses.TextChanged, _
    txtNonExpenseMemo3.TextChanged, txtNonExpenseMemo4.TextChanged, txtNonExpenseMemo5.TextChanged, _
    txtNonExpenseMemo6.TextChanged, txtNonExpenseMemo7.TextChanged, txtNonExpenseDate8.TextChanged, _
    txtNonExpenseMemo8.TextChanged, txtNonExpenseDate7.TextChanged, txtNonExpenseAmount1.TextChanged, _
    txtNonExpenseDate6.TextChanged, txtNonExpenseAmount2.TextChanged, txtNonExpenseDate5.TextChanged, _
    txtNonExpenseAmount3.TextChanged, txtNonExpenseDate4.TextChanged, txtNonExpenseAmount4.TextChanged, _
    txtNonExpenseDate3.TextChanged, txtNonExpenseAmount5.TextChanged, txtNonExpenseDate2.TextChanged, _
    txtNonExpenseAmount6.TextChanged, txtNonExpenseDate1.TextChanged, txtNonExpenseAmount7.TextChanged, _
    txtNonExpenseAmount8.TextChanged

        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        m_shoExpensesChanged = 1

    End Sub
End Class
