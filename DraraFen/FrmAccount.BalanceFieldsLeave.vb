' Checks and normalizes entries on the account form when the user leaves a text box, and reacts to
' check box, option button and sub-status changes that affect balances, account type and letters.
' The balance handlers reset m_shoGotError and reject bad input by clearing the box and returning
' focus. Otherwise they call UpdatePayments, so totals are recalculated from the corrected text.
' Change handlers return early while m_shoOnShow is set, so no recalculation or database write
' happens in that state. Switching between collection, judgment and solicitation runs PopSubStatus
' and refreshes the letter controls. When the type really changes, it also rewrites the type on
' the account's letter rows and rebuilds their DranoRenRI rows for each online user.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.OleDb

Partial Public Class FrmAccount
    Inherits Form

#Region " Account Balance Fields Events "

    ''' <summary>
    ''' Handles the interest, award and two payment date boxes. An empty box is accepted and still
    ''' triggers UpdatePayments, so a cleared date reaches the totals. A date must fall on or after
    ''' 1 January 1982: 3/15/1981 is rejected, and 1/1/1982 is accepted because the test is strictly
    ''' less-than. m_shoGotError is 0 on exit when the entry was kept and 1 when it was rejected.
    ''' </summary>
    Private Sub DateFieldsAward_Interest_Leave(Sender As Object, e As System.EventArgs) Handles txtInterestDate.Leave, txtAwardDate.Leave, txtDate1.Leave, txtDate4.Leave
        m_shoGotError = 0
        If Sender.text = "" Then
            UpdatePayments()
            Exit Sub
        End If

        If IsDate(Sender.text) Then
            ' Assigning the Date back to the late-bound Text converts it to a string, so the range
            ' test and UpdatePayments read the date in the culture's own form rather than as
            ' typed.
            Sender.text = CDate(Sender.text)

            If CDate(Sender.text) < CDate("1/1/1982") Then
                MsgBox("You entered a date (" & Sender.text & ") older than 1982!", vbCritical)
                m_shoGotError = 1
                Sender.text = ""
                ' Focus returns so the user must re-enter the date, and this path exits before
                ' UpdatePayments runs.
                Sender.Focus()
                Exit Sub
            End If
            UpdatePayments()
        Else
            MsgBox(Sender.Text & " is not a valid date")
            m_shoGotError = 1
            Sender.text = ""
            Sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Handles the four rate boxes and the two per-cent boxes. A numeric entry above 100 is capped,
    ''' so 150 becomes "100"; values at or below 100, negatives included, are left as typed.
    ''' Non-numeric text such as "12%" is rejected with a hint not to type the % sign.
    ''' </summary>
    Private Sub NumberFieldsBalances_Leave(sender As Object, e As System.EventArgs) Handles txtAPR3.Leave, txtAPR4.Leave, txtAPR2.Leave, txtAPR1.Leave, txtCostsPerC1.Leave, txtOJCFeesPerC1.Leave
        m_shoGotError = 0
        If sender.text = "" Then
            UpdatePayments()
            Exit Sub
        End If

        If IsNumeric(sender.Text) Then
            If Val(sender.text) > 100 Then
                sender.text = "100"
            End If

            UpdatePayments()

        Else
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Works like the other percentage handler, but after UpdatePayments it also splits 100 between
    ''' the two fee boxes. With 40 and 25 the total is 65, so txtMy_Fee shows 35 and txtJC_Fee shows
    ''' 40.
    ''' </summary>
    Private Sub TxtPrincipalPerC_Leave(sender As Object, e As System.EventArgs) Handles txtPrincipalPerC1.Leave

        m_shoGotError = 0

        Dim shoTotal, shoJC_Fee As Short

        If sender.text = "" Then
            UpdatePayments()
            Exit Sub
        End If

        If IsNumeric(sender.Text) Then
            If Val(sender.text) > 100 Then
                sender.text = "100"
            End If

            UpdatePayments()

            ' CShort rounds to the nearest whole number, with halves going to the even number, so
            ' 40.5 gives 40 and 41.5 gives 42. A blank PerC2 counts as 0 through Val.
            shoTotal = CShort(Val(txtPrincipalPerC1.Text) + Val(txtPrincipalPerC2.Text))
            shoJC_Fee = CShort(100 - shoTotal)
            txtMy_Fee.Text = Trim(CStr(shoJC_Fee))
            ' txtJC_Fee mirrors PerC1 without rounding, so 40.5 shows as 40.5, while txtMy_Fee
            ' came from the rounded total.
            txtJC_Fee.Text = Trim(CStr(Val(txtPrincipalPerC1.Text)))

        Else
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Only an upper bound is enforced. The text is read with Val and truncated with Int, so 365.9
    ''' becomes 365 and passes, and 400.2 becomes 400 and is rejected. Non-numeric text reads as 0
    ''' and passes. The box keeps what was typed, and neither UpdatePayments nor m_shoGotError is
    ''' touched here.
    ''' </summary>
    Private Sub NumberOfDaysBetweenPayments_Leave(sender As Object, e As System.EventArgs) Handles txtNumberofDays.Leave, txtNumberofDays2.Leave, txtNumberofDays1.Leave
        Dim TempValue As Double

        TempValue = Val(sender.text)
        TempValue = Int(TempValue)

        If TempValue > 365 Then
            MsgBox("The number of days between payments must be within 365 days")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Accepts J, C, P or blank after upper-casing, so "j" is kept as "J". A single space is first
    ''' turned into blank. Any other text, such as "X" or "JC", is cleared and focus returns to the
    ''' box.
    ''' </summary>
    Private Sub TxtAccountType_Leave(Sender As Object, e As System.EventArgs) Handles txtAccountType4.Leave, txtAccountType3.Leave, txtAccountType2.Leave, txtAccountType1.Leave
        Dim shoGotGood As Long

        Sender.text = UCase(Sender.text)

        If Sender.text = " " Then Sender.text = ""

        Select Case Sender.text
            Case Is = "J" : shoGotGood = 1
            Case Is = "C" : shoGotGood = 1
            Case Is = "P" : shoGotGood = 1
            Case Is = "" : shoGotGood = 1
        End Select
        If shoGotGood = 1 Then Exit Sub
        MsgBox(Sender.Text & " is not a valid Choice - You can only use J, C, A, P, or leave blank.")
        Sender.text = ""
        Sender.Focus()

    End Sub

    Private Sub CurrencyFieldsBalances_Leave(sender As Object, e As System.EventArgs) Handles _
    txtAmount.Leave, txtCollected.Leave, txtCourtCost.Leave, txtCourtCosts1.Leave, _
    txtCourtCosts2.Leave, txtCourtCosts3.Leave, txtCourtCosts4.Leave, txtCreditorFees1.Leave, _
    txtCreditorFees2.Leave, txtCreditorFees3.Leave, txtCreditorFees4.Leave, txtExpenseAmount10.Leave, _
    txtExpenseAmount11.Leave, txtExpenseAmount12.Leave, txtExpenseAmount13.Leave, _
    txtExpenseAmount14.Leave, txtExpenseAmount15.Leave, txtExpenseAmount16.Leave, _
    txtExpenseAmount17.Leave, txtExpenseAmount18.Leave, txtExpenseAmount9.Leave, _
    txtNonExpenseAmount1.Leave, txtNonExpenseAmount10.Leave, txtNonExpenseAmount11.Leave, _
    txtNonExpenseAmount12.Leave, txtNonExpenseAmount13.Leave, txtNonExpenseAmount14.Leave, _
    txtNonExpenseAmount2.Leave, txtNonExpenseAmount3.Leave, txtNonExpenseAmount4.Leave, _
    txtNonExpenseAmount5.Leave, txtNonExpenseAmount6.Leave, txtNonExpenseAmount7.Leave, _
    txtNonExpenseAmount8.Leave, txtNonExpenseAmount9.Leave, txtPaidPreAssignment.Leave, _
    txtPayment1.Leave, txtPayment2.Leave, txtPayment3.Leave, txtPayment4.Leave, txtRebate1.Leave, _
    txtRebate2.Leave, txtRebate3.Leave, txtRebate4.Leave, txtRecoveryFees1.Leave, _
    txtRecoveryFees2.Leave, txtRecoveryFees3.Leave, txtRecoveryFees4.Leave
        ' The amounts that the balance is worked from: a bad entry is emptied before UpdatePayments
        ' would fail to format it.
        m_shoGotError = 0
        If sender.text = "" Then
            UpdatePayments()
            Exit Sub
        End If

        If IsNumeric(sender.Text) Then
            ' FormatCurrency uses the current culture, so 1234.5 becomes $1,234.50 under en-US,
            ' and UpdatePayments reads this formatted text. Leaving an already formatted box
            ' passes IsNumeric again and reformats it unchanged.
            sender.text = FormatCurrency(sender.text)
            UpdatePayments()
        Else
            MsgBox(sender.Text & " is not a valid currency")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Shared handler for the general date boxes. Unlike the balance date handler, it sets no
    ''' earliest year, leaves m_shoGotError alone and does not recalculate payments.
    ''' </summary>
    Private Sub DateFields_Leave(sender As Object, e As System.EventArgs) Handles _
    TxtWorkDate.Leave, txtASSETSDATE11.Leave, txtASSETSDATE12.Leave, txtASSETSDATE21.Leave, _
    txtASSETSDATE22.Leave, txtAddress_Date1.Leave, txtAddress_Date2.Leave, _
    txtAddress_Verified_Date1.Leave, txtAddress_Verified_Date2.Leave, txtAgreementExpires.Leave, _
    txtAgreementReceived.Leave, txtAgreementSent.Leave, txtAttorneyDate.Leave, txtBANKDATE11.Leave, _
    txtBANKDATE12.Leave, txtC_PrimaryDOB1.Leave, txtClosedDate.Leave, txtDOB1.Leave, txtDOB2.Leave, _
    txtDOB3.Leave, txtDOB4.Leave, txtD_DOB1.Leave, txtD_DOB2.Leave, txtD_SPOUSE_DOB1.Leave, _
    txtD_SPOUSE_DOB2.Leave, txtDueDate011.Leave, txtDueDate012.Leave, txtDueDate021.Leave, _
    txtDueDate022.Leave, txtDueDate031.Leave, txtDueDate032.Leave, txtDueDate041.Leave, _
    txtDueDate042.Leave, txtDueDate051.Leave, txtDueDate052.Leave, txtDueDate061.Leave, _
    txtDueDate062.Leave, txtDueDate071.Leave, txtDueDate072.Leave, txtDueDate081.Leave, _
    txtDueDate082.Leave, txtDueDate091.Leave, txtDueDate092.Leave, txtDueDate101.Leave, _
    txtDueDate102.Leave, txtDueDate111.Leave, txtDueDate112.Leave, txtDueDate121.Leave, _
    txtDueDate122.Leave, txtEDATE1.Leave, txtEDATE2.Leave, txtEndDate.Leave, txtExpenseDate10.Leave, _
    txtExpenseDate11.Leave, txtExpenseDate12.Leave, txtExpenseDate13.Leave, txtExpenseDate14.Leave, _
    txtExpenseDate15.Leave, txtExpenseDate16.Leave, txtExpenseDate17.Leave, txtExpenseDate18.Leave, _
    txtExpenseDate9.Leave, txtFollowUp1.Leave, txtFollowUp2.Leave, txtLandlor_Date1.Leave, _
    txtLandlor_Date2.Leave, txtLastContact.Leave, txtLetterReviewDate1.Leave, _
    txtLetterReviewDate2.Leave, txtNonExpenseDate1.Leave, txtNonExpenseDate10.Leave, _
    txtNonExpenseDate11.Leave, txtNonExpenseDate12.Leave, txtNonExpenseDate13.Leave, _
    txtNonExpenseDate14.Leave, txtNonExpenseDate2.Leave, txtNonExpenseDate3.Leave, _
    txtNonExpenseDate4.Leave, txtNonExpenseDate5.Leave, txtNonExpenseDate6.Leave, _
    txtNonExpenseDate7.Leave, txtNonExpenseDate8.Leave, txtNonExpenseDate9.Leave, txtOJCDate.Leave, _
    txtOtherDate11.Leave, txtOtherDate12.Leave, txtOtherDate21.Leave, txtOtherDate22.Leave, _
    txtOtherDate31.Leave, txtOtherDate32.Leave, txtOtherDate41.Leave, txtOtherDate42.Leave, _
    txtPaymentStartDate.Leave, txtPaymentStartDate1.Leave, txtPaymentStartDate2.Leave, _
    txtPhone1Date1.Leave, txtPhone1Date2.Leave, txtPhone2Date1.Leave, txtPhone2Date2.Leave, _
    txtPrintDateMerge011.Leave, txtPrintDateMerge012.Leave, txtPrintDateMerge021.Leave, _
    txtPrintDateMerge022.Leave, txtPrintDateMerge031.Leave, txtPrintDateMerge032.Leave, _
    txtPrintDateMerge041.Leave, txtPrintDateMerge042.Leave, txtPrintDateMerge051.Leave, _
    txtPrintDateMerge052.Leave, txtPrintDateMerge061.Leave, txtPrintDateMerge062.Leave, _
    txtPrintDateMerge071.Leave, txtPrintDateMerge072.Leave, txtPrintDateMerge081.Leave, _
    txtPrintDateMerge082.Leave, txtPrintDateMerge091.Leave, txtPrintDateMerge092.Leave, _
    txtPrintDateMerge101.Leave, txtPrintDateMerge102.Leave, txtPrintDateMerge111.Leave, _
    txtPrintDateMerge112.Leave, txtPrintDateMerge121.Leave, txtPrintDateMerge122.Leave, _
    txtPrintDateMerge131.Leave, txtPrintDateMerge132.Leave, txtPrintDateMerge141.Leave, _
    txtPrintDateMerge142.Leave, txtPrintDateMerge151.Leave, txtPrintDateMerge152.Leave, _
    txtPrintDateMerge161.Leave, txtPrintDateMerge162.Leave, txtPrintDateMerge171.Leave, _
    txtPrintDateMerge172.Leave, txtPrintDateMerge181.Leave, txtPrintDateMerge182.Leave, _
    txtPrintDateMerge191.Leave, txtPrintDateMerge192.Leave, txtPrintDateMerge201.Leave, _
    txtPrintDateMerge202.Leave, txtPrintDateMerge211.Leave, txtPrintDateMerge212.Leave, _
    txtPrintDateMerge221.Leave, txtPrintDateMerge222.Leave, txtPrintDateMerge231.Leave, _
    txtPrintDateMerge232.Leave, txtPrintDateMerge241.Leave, txtPrintDateMerge242.Leave, _
    txtPrintDateMerge251.Leave, txtPrintDateMerge252.Leave, txtReviewDate.Leave, txtReviewDate1.Leave, _
    txtReviewDate10.Leave, txtReviewDate2.Leave, txtReviewDate3.Leave, txtReviewDate4.Leave, _
    txtReviewDate5.Leave, txtReviewDate6.Leave, txtReviewDate7.Leave, txtReviewDate8.Leave, _
    txtReviewDate9.Leave, txtSOLStartDate.Leave, txtSatisfiedDate.Leave, txtSearch02_Date1.Leave, _
    txtSearch02_Date2.Leave, txtSearch03_Date1.Leave, txtSearch03_Date2.Leave, txtSearch04_Date1.Leave, _
    txtSearch04_Date2.Leave, txtSearch05_Date1.Leave, txtSearch05_Date2.Leave, txtSearch06_Date1.Leave, _
    txtSearch06_Date2.Leave, txtSearch07_Date1.Leave, txtSearch07_Date2.Leave, txtSearch08_Date1.Leave, _
    txtSearch08_Date2.Leave, txtSearch09_Date1.Leave, txtSearch09_Date2.Leave, txtSearch10_Date1.Leave, _
    txtSearch10_Date2.Leave, txtSearch11_Date1.Leave, txtSearch11_Date2.Leave, txtSearch12_Date1.Leave, _
    txtSearch12_Date2.Leave, txtSearch13_Date1.Leave, txtSearch13_Date2.Leave, txtSearch14_Date1.Leave, _
    txtSearch14_Date2.Leave, txtSearch15_Date1.Leave, txtSearch15_Date2.Leave, txtServeDate.Leave, _
    txtSkiptrace_Date1.Leave, txtSkiptrace_Date2.Leave, txtStartDate.Leave, txtToPrintDate011.Leave, _
    txtToPrintDate012.Leave, txtToPrintDate02.Leave, txtToPrintDate021.Leave, txtToPrintDate022.Leave, _
    txtToPrintDate03.Leave, txtToPrintDate031.Leave, txtToPrintDate032.Leave, txtToPrintDate04.Leave, _
    txtToPrintDate041.Leave, txtToPrintDate042.Leave, txtToPrintDate05.Leave, txtToPrintDate051.Leave, _
    txtToPrintDate052.Leave, txtToPrintDate06.Leave, txtToPrintDate061.Leave, txtToPrintDate062.Leave, _
    txtToPrintDate07.Leave, txtToPrintDate071.Leave, txtToPrintDate072.Leave, txtToPrintDate08.Leave, _
    txtToPrintDate081.Leave, txtToPrintDate082.Leave, txtToPrintDate09.Leave, txtToPrintDate091.Leave, _
    txtToPrintDate092.Leave, txtToPrintDate10.Leave, txtToPrintDate101.Leave, txtToPrintDate102.Leave, _
    txtToPrintDate11.Leave, txtToPrintDate111.Leave, txtToPrintDate112.Leave, txtToPrintDate121.Leave, _
    txtToPrintDate122.Leave
        ' An empty date is allowed; any other entry must be a date and is rewritten in the short
        ' date format.
        If sender.text = "" Then Exit Sub

        If IsDate(sender.Text) Then
            ' Rewriting through CDate stores every accepted date in one form. How day and month
            ' are read from an ambiguous entry depends on the current culture.
            sender.text = CDate(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid date")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    Private Sub TxtSOL_Leave(sender As Object, e As System.EventArgs) Handles txtSOL.Leave
        ' The statute of limitations is a number of years.
        If sender.text = "" Then Exit Sub

        ' Any numeric text is accepted, decimals and negatives included. There is no range check
        ' and no recalculation.
        If IsNumeric(sender.Text) = False Then
            MsgBox(sender.Text & " is not a valid number")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

#End Region

#Region " Account Creditor Tab Events "

    ''' <summary>
    ''' Keeps the creditor name on the creditor tab in step with txtCreditorsIDName1, the tab
    ''' caption and the creditor lists. When chkUpLowC1 is checked, non-blank text is trimmed and
    ''' lower-cased, then handed to UpLow through m_strSender and read back from that field, since
    ''' UpLow takes no argument.
    ''' </summary>
    Private Sub TxtC_CreditorsIDName1_Leave(sender As Object, e As System.EventArgs) Handles txtC_CreditorsIDName1.Leave
        Dim strLabelname As String

        ' Trim(...) > "" is a non-blank test, because any non-empty string compares greater than
        ' the empty one.
        If chkUpLowC1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

        ' The reserved-name check only applies when the company ID differs from p_strBrisanixID.
        ' The comparison ignores case.
        If RecoveryModule.p_strCompanyID <> RecoveryModule.p_strBrisanixID Then
            ' Upper-casing makes the match ignore case, so "rps" is also rejected. A rejected name
            ' exits before the tab caption and the lists are refreshed.
            If UCase(txtC_CreditorsIDName1.Text) = "RPS" Or UCase(txtC_CreditorsIDName1.Text) = "DRARAFEN SOLUTIONS" Or
                  UCase(txtC_CreditorsIDName1.Text) = "DRARAFEN SOLUTIONS" Then
                MsgBox("'RPS' and 'DraraFen Solutions' are reserved words and can not be used in this field!", vbCritical)
                txtC_CreditorsIDName1.Text = ""
                txtC_CreditorsIDName1.Focus()
                Exit Sub
            Else
                ' The copy is made only when the two names differ. A blank name is copied as the
                ' "Unassigned Creditor" placeholder, while txtC_CreditorsIDName1 itself stays
                ' blank.
                If txtCreditorsIDName1.Text = txtC_CreditorsIDName1.Text Then
                Else
                    txtCreditorsIDName1.Text = txtC_CreditorsIDName1.Text
                    If Trim(txtCreditorsIDName1.Text) = "" Then txtCreditorsIDName1.Text = "Unassigned Creditor"
                End If
            End If
        Else
            If txtCreditorsIDName1.Text = txtC_CreditorsIDName1.Text Then
            Else
                txtCreditorsIDName1.Text = txtC_CreditorsIDName1.Text
                If Trim(txtCreditorsIDName1.Text) = "" Then txtCreditorsIDName1.Text = "Unassigned Creditor"
            End If
        End If

        ' The caption falls back to "  Creditors  ". Otherwise it shows at most the first 20
        ' characters with two spaces on each side, so a 26-character name shows only its first 20.
        TabCreditor.Text = "  Creditors  "
        strLabelname = txtC_CreditorsIDName1.Text
        If Len(strLabelname) > 20 Then strLabelname = Strings.Left(strLabelname, 20)
        If strLabelname > "" Then TabCreditor.Text = "  " & strLabelname & "  "


        ' A blank name draws a warning unless m_shoIsRemove is nonzero, but it is not refused, and
        ' processing continues either way.
        If txtC_CreditorsIDName1.Text = "" And m_shoIsRemove = 0 Then
            MsgBox("The Creditor Name field must have a name in it since this is the name that will appear in different parts of the program.", vbCritical)
        End If

        ' Both lists are rebuilt on every leave, even when the name did not change.
        PopulateCreditorsPaid()
        PopulateCreditor2()

    End Sub

#End Region

#Region " State and Judgment Option Events "

    ''' <summary>
    ''' Changing compounding or interest on costs marks the judgment as changed and recalculates,
    ''' except while m_shoOnShow is 1.
    ''' </summary>
    Private Sub JudgmentCheckFields_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkCompoundAPR.CheckedChanged, chkCourtCostInterest.CheckedChanged
        If m_shoOnShow = 1 Then Exit Sub
        m_shoJudgmentChanged = 1
        UpdatePayments()
    End Sub

    ''' <summary>
    ''' Shared by the three type option buttons and the three sub-status combo boxes. It records the
    ''' new type and sub-status, updates visibility and letters, and rewrites the type stored on the
    ''' account's letters only when the type really changes. Switching option buttons raises
    ''' CheckedChanged for both the button turned off and the one turned on, so this can run twice
    ''' per click. m_shoFromTypeChange is 1 while this runs and is reset to 0 on both exit paths.
    ''' </summary>
    Private Sub JudgmentOptionButton_CheckedChanged(sender As Object, e As System.EventArgs) Handles RdoCollection.CheckedChanged, rdoJudgment.CheckedChanged, rdoSolicitation.CheckedChanged, cboSubStatusC.SelectedIndexChanged, cboSubStatusS.SelectedIndexChanged, cboSubStatusJ.SelectedIndexChanged
        If m_shoOnShow = 1 Then Exit Sub

        Dim strTempType As String
        Dim strTran1, strTran2 As String

        m_shoJudgmentChanged = 1
        p_shoNeedAccountCount = 1
        m_shoFromTypeChange = 1
        Cursor.Current = Cursors.WaitCursor

        ' The previous type is captured before anything changes. The database rewrite below then
        ' runs only when the type differs, such as C to J, and not when only the sub-status
        ' changes.
        strTempType = m_strAccountType

        cboCollectionType.Enabled = False
        cboStateName.Enabled = False
        ' J is the default and collection overrides it here. PopSubStatus then sets the final J, C
        ' or S from whichever option is checked.
        m_strAccountType = "J"

        If RdoCollection.Checked = True Then
            cboCollectionType.Enabled = True
            m_strAccountType = "C"
            ' A collection account with no agreement-received date gets today's date.
            If txtAgreementReceived.Text = "" Then txtAgreementReceived.Text = Today
        End If

        If RdoCollection.Checked Then
            cboSubStatusJ.Visible = False
            cboSubStatusS.Visible = False
            cboSubStatusC.Visible = True
        End If

        If rdoJudgment.Checked Then
            cboSubStatusC.Visible = False
            cboSubStatusS.Visible = False
            cboSubStatusJ.Visible = True
        End If

        If rdoSolicitation.Checked Then
            cboSubStatusC.Visible = False
            cboSubStatusJ.Visible = False
            cboSubStatusS.Visible = True
        End If


        ' For an option button this is its caption, and for a combo box it is the selected text.
        ' PopSubStatus matches it against names such as "Closed-J".
        m_strSubStatus = sender.text

        PopSubStatus()

        cmdDeleteAccount.Visible = False
        ' The delete button shows only for a purged account, and only when the delete permission
        ' for the current database index p_shoDataBase is 1.
        If rdoPurged.Checked = True And RecoveryModule.p_shoAccDeleteAcc(RecoveryModule.p_shoDataBase) = 1 Then
            cmdDeleteAccount.Visible = True
        End If

        SetLetterNames()
        ' Letters for both debtors are disabled first, then re-enabled only for a debtor whose ID
        ' box is non-blank.
        DisableDebtor1Letters()
        DisableDebtor2Letters()

        If txtIdNumber1.Text > "" Then EnableDebtor1Letters()
        If txtIdNumber2.Text > "" Then EnableDebtor2Letters()

        ' The first call only records itself in m_shoFirstTime. It skips the letter rewrite and
        ' the status and check box updates below.
        If m_shoFirstTime = 0 Then
            m_shoFirstTime = 1
            m_shoFromTypeChange = 0
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        If strTempType <> m_strAccountType Then
            m_strDebtor1ID = txtIdNumber1.Text
            m_strDebtor2ID = txtIdNumber2.Text

            ' Selects the account's letter rows for the current OnlineID where NeedDelete is false
            ' or null. Single quotes in values are doubled so they stay inside the SQL string
            ' literals. ReadData with m_strWhichRead set to "2" leaves the rows in m_recSelect2,
            ' which the loop reads.
            m_strSQL = "SELECT RecordID FROM LetterTable"
            m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase), "'", "''") & "';"
            ' The current source line number is stored in m_strErrorLine before each database
            ' call. StackFrame(True) asks for file information, and the number is 0 when no debug
            ' symbols are available.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "2"
            ReadData()
            ' The Int16 counters limit the loops to 32767 rows and 32767 users.
            Dim shoTempCount, shoTempCount2 As Int16

            If m_recSelect2.Rows.Count > 0 Then
                For shoTempCount = 0 To m_recSelect2.Rows.Count - 1
                    strTran1 = Trim(m_recSelect2.Rows(shoTempCount).Item("RecordID").ToString)

                    ' RecordStamp gets the current UTC time, converted to text in the culture's
                    ' default date and time format.
                    m_strSQL = "UPDATE LetterTable SET Type = '" & m_strAccountType & "'"
                    m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(strTran1, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase), "'", "''") & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()

                    strTran2 = "LetterTable"
                    ' Old DranoRenRI rows for this letter are removed only where Tagged is blank
                    ' or null. One row per online user is then inserted, each pointing at
                    ' LetterTable.
                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(strTran1, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase), "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strTran2 & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteData()

                    ' p_strOnlineUsers is read from index 1 up to the count in p_shoOnlineUsers,
                    ' so the user list is one-based, and a count of 0 inserts nothing.
                    For shoTempCount2 = 1 To RecoveryModule.p_shoOnlineUsers(RecoveryModule.p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & Replace(strTran1, "'", "''") & "'"
                        m_strSQL = m_strSQL & ", '" & Replace(RecoveryModule.p_strOnlineID(RecoveryModule.p_shoDataBase), "'", "''") & "'"
                        m_strSQL = m_strSQL & ", '" & Replace(RecoveryModule.p_strOnlineUsers(RecoveryModule.p_shoDataBase, shoTempCount2), "'", "''") & "'"
                        m_strSQL = m_strSQL & ", '" & strTran2 & "'"
                        m_strSQL = m_strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        WriteData()
                    Next
                Next
            End If

        End If

        ' Solicitation accounts show only the solicitation letter tab; every other type shows the
        ' two regular letter tabs.
        If m_strAccountType = "S" Then
            TabLetters1.Hide()
            TabLetters2.Hide()
            TabSolicitationLetters.Show()
        Else
            TabSolicitationLetters.Hide()
            TabLetters1.Show()
            TabLetters2.Show()
        End If

        ' Judgment enables the state list and marks both debtors as judgment. Each box is set only
        ' when it is not already in the wanted state.
        If rdoJudgment.Checked Then
            cboStateName.Enabled = True
            If chkIsJudgment1.Checked = False Then chkIsJudgment1.Checked = True
            If chkIsCollection1.Checked = True Then chkIsCollection1.Checked = False

            If chkIsJudgment2.Checked = False Then chkIsJudgment2.Checked = True
            If chkIsCollection2.Checked = True Then chkIsCollection2.Checked = False
        End If

        If RdoCollection.Checked Then
            If chkIsJudgment1.Checked = True Then chkIsJudgment1.Checked = False
            If chkIsCollection1.Checked = False Then chkIsCollection1.Checked = True

            If chkIsJudgment2.Checked = True Then chkIsJudgment2.Checked = False
            If chkIsCollection2.Checked = False Then chkIsCollection2.Checked = True
        End If

        ' Status dates follow the status options. Choosing Satisfied clears the closed date and
        ' fills an empty satisfied date with today. Closed or Purged clears the satisfied date and
        ' fills an empty closed date. Dates already present are kept.
        If rdoSatisfied.Checked = False Then txtSatisfiedDate.Text = ""
        If rdoClosed.Checked = False And rdoPurged.Checked = False Then txtClosedDate.Text = ""

        If rdoSatisfied.Checked = True Then
            txtClosedDate.Text = ""
            If txtSatisfiedDate.Text = "" Then txtSatisfiedDate.Text = Today
        End If

        If rdoClosed.Checked = True Then
            txtSatisfiedDate.Text = ""
            If txtClosedDate.Text = "" Then txtClosedDate.Text = Today
        End If

        If rdoPurged.Checked = True Then
            txtSatisfiedDate.Text = ""
            If txtClosedDate.Text = "" Then txtClosedDate.Text = Today
        End If

        ' With neither judgment nor collection checked, which leaves solicitation, all four debtor
        ' check boxes are cleared.
        If rdoJudgment.Checked = False And RdoCollection.Checked = False Then
            If chkIsJudgment1.Checked = True Then chkIsJudgment1.Checked = False
            If chkIsCollection1.Checked = True Then chkIsCollection1.Checked = False
            If chkIsJudgment2.Checked = True Then chkIsJudgment2.Checked = False
            If chkIsCollection2.Checked = True Then chkIsCollection2.Checked = False
        End If

        SetCollectionJudgmentLabels()
        m_shoFromTypeChange = 0
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears the four status options, then re-checks the one named by m_strSubStatus for the
    ''' current type and sets lblHeader. The suffix must match the type: with judgment checked,
    ''' "Closed-J" checks rdoClosed but "Closed-C" checks nothing. Solicitation recognizes only
    ''' "Purged-S". Comparison ignores case, and a blank sub-status shows the type name instead.
    ''' </summary>
    Private Sub PopSubStatus()
        rdoClosed.Checked = False
        rdoPurged.Checked = False
        rdoSatisfied.Checked = False
        rdoPendingBK.Checked = False

        ' m_strAccountType is set here as well, which replaces the value the caller chose.
        If rdoJudgment.Checked Then
            m_strAccountType = "J"
            If m_strSubStatus > "" Then
                lblHeader.Text = m_strSubStatus

                If UCase(m_strSubStatus) = UCase("Closed-J") Then rdoClosed.Checked = True
                If UCase(m_strSubStatus) = UCase("Purged-J") Then rdoPurged.Checked = True
                If UCase(m_strSubStatus) = UCase("Satisfied-J") Then rdoSatisfied.Checked = True
                If UCase(m_strSubStatus) = UCase("Pending BK-J") Then rdoPendingBK.Checked = True
            Else
                lblHeader.Text = "Judgment"
            End If
        End If

        If RdoCollection.Checked Then
            m_strAccountType = "C"
            If m_strSubStatus > "" Then
                lblHeader.Text = m_strSubStatus

                If UCase(m_strSubStatus) = UCase("Closed-C") Then rdoClosed.Checked = True
                If UCase(m_strSubStatus) = UCase("Purged-C") Then rdoPurged.Checked = True
                If UCase(m_strSubStatus) = UCase("Satisfied-C") Then rdoSatisfied.Checked = True
                If UCase(m_strSubStatus) = UCase("Pending BK-C") Then rdoPendingBK.Checked = True
            Else
                lblHeader.Text = "Collection"
            End If
        End If

        If rdoSolicitation.Checked Then
            m_strAccountType = "S"
            If m_strSubStatus > "" Then
                lblHeader.Text = m_strSubStatus
                If UCase(m_strSubStatus) = UCase("Purged-S") Then rdoPurged.Checked = True
            Else
                lblHeader.Text = "Solicitation"
            End If
        End If

        ' DoEvents processes pending window messages, so the header and options repaint before the
        ' caller continues.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The rate-change boxes mark payments as changed and recalculate, except while m_shoOnShow is
    ''' 1.
    ''' </summary>
    Private Sub PaymentCheckBoxes_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkChangeRate2.CheckedChanged, chkChangeRate1.CheckedChanged, chkChangeRate4.CheckedChanged, chkChangeRate3.CheckedChanged
        If m_shoOnShow = 1 Then Exit Sub
        m_shoPaymentChanged = 1
        UpdatePayments()
    End Sub

    Private Sub ChargeOJC_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
    chkChargeOJC01.CheckedChanged, chkChargeOJC02.CheckedChanged, chkChargeOJC03.CheckedChanged, _
    chkChargeOJC04.CheckedChanged, chkChargeOJC05.CheckedChanged, chkChargeOJC06.CheckedChanged, _
    chkChargeOJC07.CheckedChanged, chkChargeOJC08.CheckedChanged, chkChargeOJC09.CheckedChanged, _
    chkChargeOJC10.CheckedChanged, chkChargeOJC11.CheckedChanged, chkChargeOJC12.CheckedChanged, _
    chkChargeOJC13.CheckedChanged, chkChargeOJC14.CheckedChanged, chkChargeOJC15.CheckedChanged, _
    chkChargeOJC16.CheckedChanged, chkChargeOJC17.CheckedChanged, chkChargeOJC18.CheckedChanged, _
    chkChargeOJC19.CheckedChanged, chkChargeOJC20.CheckedChanged, chkChargeOJC21.CheckedChanged, _
    chkChargeOJC22.CheckedChanged, chkChargeOJC23.CheckedChanged, chkChargeOJC24.CheckedChanged, _
    chkChargeOJC25.CheckedChanged, chkChargeOJC26.CheckedChanged, chkChargeOJC27.CheckedChanged, _
    chkChargeOJC28.CheckedChanged, chkChargeOJC29.CheckedChanged, chkChargeOJC30.CheckedChanged, _
    chkChargeOJC31.CheckedChanged, chkChargeOJC32.CheckedChanged
        ' Any nonzero m_shoOnShow stops this handler, while the other change handlers test for
        ' exactly 1.
        If m_shoOnShow <> 0 Then Exit Sub
        m_shoExpensesChanged = 1
        UpdatePayments()
    End Sub

#End Region

    ''' <summary>
    ''' Restores the default cursor and the shared default back color when the pointer leaves any
    ''' listed button. Sender is late-bound, so every control wired here needs a BackColor property.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(Sender As Object, e As System.EventArgs) Handles CmdCancel.MouseLeave, CmdAddNew.MouseLeave, CmdRecordPayment.MouseLeave, CmdLockUnlock.MouseLeave, CmdLockUnlockDebtor.MouseLeave, cmdRemove.MouseLeave, cmdResetDates.MouseLeave, cmdResetDates2.MouseLeave, cmdResetDates1.MouseLeave, cmdPayAsYouGo1.MouseLeave, cmdMonthlyStatement1.MouseLeave, cmdStatementOfAccount1.MouseLeave, cmdJDStatementOfAccount.MouseLeave, cmdLetterSave1.MouseLeave, cmdNew1.MouseLeave, cmdDelete1.MouseLeave, CmdNamePath1.MouseLeave, cmdAddNewCreditor1.MouseLeave, cmdLockUnlockCreditor1.MouseLeave, cmdLockUnlockCreditor2.MouseLeave, cmdOpenLetter3.MouseLeave, cmdOpenLetter1.MouseLeave, cmdPrint.MouseLeave, cmdNext.MouseLeave, cmdPrevious.MouseLeave, cmdNote2Debtor1.MouseLeave, cmdScore1.MouseLeave, cmdScore2.MouseLeave, cmdNewGarnishees.MouseLeave, cmdDeleteAccount.MouseLeave, cmdNewEmployOrBank2.MouseLeave, cmdNewEmployOrBank1.MouseLeave, cmdViewAllPayments.MouseLeave, cmdRemoveCreditor1.MouseLeave, cmdCourtsSheriffs.MouseLeave, cmdOtherAddresses.MouseLeave, cmdNote2Debtor2.MouseLeave, CmdSave.MouseLeave, cmdSpellCheck1.MouseLeave, cmdSpellCheck2.MouseLeave, cmdSpellCheck3.MouseLeave, cmdSpellCheck.MouseLeave, cmdSubmit.MouseLeave, cmdSubmit1.MouseLeave, cmdSubmit2.MouseLeave, CmdAddGarnishment.MouseLeave, CmdDeleteGarn.MouseLeave, CmdSwap1.MouseLeave, CmdSwap2.MouseLeave, cmdPopRestore.MouseLeave, cmdCopy1.MouseLeave, cmdCopy2.MouseLeave, cmdSaveGarnishment.MouseLeave, cmdDial12.MouseLeave, cmdDial11.MouseLeave, cmdDial21.MouseLeave, cmdDial22.MouseLeave, cmdSend2.MouseLeave, cmdSend1.MouseLeave, cmdReset.MouseLeave, cmdViewUsers.MouseLeave, cmdShowAllAccounts.MouseLeave, cmdPaths.MouseLeave, cmdAttDocsPath.MouseLeave, cmdMergeDocsPath.MouseLeave, cmdNonSchDocsPath.MouseLeave, cmdEditOtherCreditors.MouseLeave, cmdClearOtherCreditors.MouseLeave, cmdRemoveOtherCreditors.MouseLeave, cmdSaveOtherCreditors.MouseLeave, cmdEditCreditorsPaid.MouseLeave, cmdClearCreditorsPaid.MouseLeave, cmdRemoveCreditorsPaid.MouseLeave, cmdSaveCreditorsPaid.MouseLeave, cmdMotionNew.MouseLeave, cmdMotionSave.MouseLeave, cmdSaveCheck.MouseLeave, cmdChecksIssued.MouseLeave, cmdDeleteCheck.MouseLeave, cmdCombine.MouseLeave, cmdMotionRemove.MouseLeave, CmdSubmitG.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = RecoveryModule.p_clrBackColorDefault
    End Sub


End Class
