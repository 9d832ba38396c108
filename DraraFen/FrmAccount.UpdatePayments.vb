' Recalculates an account's payments, interest, fees and creditor shares from the form's fields
' each time it is called. It fills blank inputs with zero amounts, splits each expense slot into a
' charged or an uncharged total, and adds the five visible payment rows to the stored saved
' totals. It then walks the payment rows from the oldest (row 5, taken from the principal,
' interest date, court cost and APR inputs) up to today. On each interval it accrues simple or
' 30-day-compounded interest, and applies each net payment first to interest and then to
' principal. Owed amounts, creditor shares, settlement and per-diem figures are written to labels.
' Module-level m_ arrays and flags are shared with the rest of the form, and creditor amounts that
' have changed are written through WriteData after the recorded creditor-1 payments are read
' through ReadData.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports IWshRuntimeLibrary

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads most inputs and writes them back in currency format, so every field it touches must
    ''' hold text that converts to Decimal or Date. For indexes 1 to m_shoCPCount it uses
    ''' m_decPercentPrincipal, m_decPercentCreditorFees, m_decPercentCourtCosts, m_decCPPayments,
    ''' m_decCPOweTotal and m_strCPRecordID.
    ''' </summary>
    Private Sub UpdatePayments()
        Dim strSelect As String, shoCount As Short, lngIndex As Long, lngCount As Long, decPercentPrincipal As Decimal, decPercentCreditorFees As Decimal
        Dim decPercentCourtCosts As Decimal, shoOJC As Short, strCreditorFees As String
        Dim decCPPercentPrincipal As Decimal, decCPPercentCreditorFees As Decimal, decCPPercentCourtCosts As Decimal
        Dim decDaysCalc As Decimal, decDaysInterest As Decimal, lngDaysInterest As Long, decInterestPer As Decimal
        ' decDate holds dates despite its prefix. Only indexes 1 to 5 of decAPR and decDate are
        ' filled: row 1 is the most recent and row 5 is the starting row.
        Dim decAPR(5) As Decimal, decDate(5) As Date, strSQL As String, strErrorLine As String
        ' Slots 1 to 18 and 1 to 14 match the expense and non-expense text boxes; index 0 is left
        ' at zero.
        Dim decExpenses(18) As Decimal, decNonExpenses(14) As Decimal
        Dim decChargeExpenses(18) As Decimal, decChargeNonExpenses(14) As Decimal
        Dim decPaidPreAssignment As Decimal, decTotalExpenses As Decimal, decTotalNonExpenses As Decimal
        Dim decSavedPayments As Decimal, decSavedRebates As Decimal, decSavedRecoveryFees As Decimal, decSavedCreditorFees As Decimal
        Dim decSavedCourtCosts As Decimal, decSavedInterest As Decimal, decPrincipal As Decimal, decCreditorFees As Decimal
        Dim decCourtCosts As Decimal, decInterest As Decimal, decAppRebate As Decimal, lngMonths As Long
        Dim decChargeTotalExpenses As Decimal, decChargeTotalNonExpenses As Decimal, decCreditorTotals As Decimal
        Dim decOwedTotals As Decimal, decOtherCreditorsOwed As Decimal, decTotalOwedChargeExpenses As Decimal
        Dim decTotalChargeExpensesTemp As Decimal, decTotalChargeExpensesPaidTemp As Decimal
        Dim decTotalPaidOJC As Decimal, decTotalOwedOJC As Decimal, decPaidOJC As Decimal, decPaymentAmount As Decimal

        ' If either flag is 1, the method returns before any field is touched, and every label
        ' keeps its previous value.
        If m_shoSkipPaymentUpdate = 1 Then Exit Sub
        If m_shoGotError = 1 Then Exit Sub

        ' Percents are typed as whole numbers, so 30 becomes 0.30. Val reads the leading digits
        ' and gives 0 for blank or non-numeric text.
        decPercentPrincipal = Val(txtPrincipalPerC1.Text) / 100
        decPercentCreditorFees = Val(txtOJCFeesPerC1.Text) / 100
        decPercentCourtCosts = Val(txtCostsPerC1.Text) / 100
        txtCurrentDate.Text = Today
        ' Blank amounts get zero defaults first, so the FormatCurrency calls and implicit Decimal
        ' conversions below always have text to parse.
        If txtAmount.Text = "" Then txtAmount.Text = "0"
        If txtInterestDate.Text = "" Then txtInterestDate.Text = Today
        If txtAPR.Text = "" Then txtAPR.Text = "0"
        If txtCollected.Text = "" Then txtCollected.Text = "0"
        If txtOJCFees.Text = "" Then txtOJCFees.Text = "0"
        If txtCreditorFees.Text = "" Then txtCreditorFees.Text = "$0.00"
        If txtAttorneyFees.Text = "" Then txtAttorneyFees.Text = "$0.00"
        If txtPreJudgmentInterest.Text = "" Then txtPreJudgmentInterest.Text = "$0.00"
        If txtCourtCost.Text = "" Then txtCourtCost.Text = "0"
        ' Non-empty amounts are rewritten as currency, so later string comparisons and conversions
        ' see a single format.
        If txtAmount.Text > "" Then txtAmount.Text = FormatCurrency(txtAmount.Text)
        If txtCollected.Text > "" Then txtCollected.Text = FormatCurrency(txtCollected.Text)
        If txtOJCFees.Text > "" Then txtOJCFees.Text = FormatCurrency(txtOJCFees.Text)
        If txtCourtCost.Text > "" Then txtCourtCost.Text = FormatCurrency(txtCourtCost.Text)

        ' Adds up the shares of creditors 1 to m_shoCPCount, so the combined percentages shown and
        ' used later include every listed creditor as well as the txt...PerC1 share.
        If m_shoCPCount > 0 Then
            For lngIndex = 1 To m_shoCPCount
                decCPPercentPrincipal += m_decPercentPrincipal(lngIndex)
                decCPPercentCreditorFees += m_decPercentCreditorFees(lngIndex)
                decCPPercentCourtCosts += m_decPercentCourtCosts(lngIndex)
            Next
        End If

        ' Shows the combined share as a whole-number percent. With txtPrincipalPerC1 at 30 and two
        ' creditors at 0.10 and 0.05, the label shows 45.
        lblPercentPrincipal.Text = Val(txtPrincipalPerC1.Text) + (decCPPercentPrincipal * 100)
        lblPercentCreditorFees.Text = Val(txtOJCFeesPerC1.Text) + (decCPPercentCreditorFees * 100)
        lblPercentCourtCosts.Text = Val(txtCostsPerC1.Text) + (decCPPercentCourtCosts * 100)

        If txtPayment5.Text = "" Then txtPayment5.Text = "$0.00"
        strCreditorFees = FormatCurrency(txtPayment5.Text)
        ' Once the row-5 payment is non-zero or its rate-change box is checked, the starting
        ' inputs are disabled. This keeps the base of the interest calculation from changing under
        ' existing payments.
        If strCreditorFees <> "$0.00" Or chkChangeRate5.Checked = True Then
            txtInterestDate.Enabled = False
            txtAmount.Enabled = False
            txtAPR.Enabled = False
            txtCreditorFees.Enabled = False
            txtAttorneyFees.Enabled = False
            txtPreJudgmentInterest.Enabled = False
            If chkCourtCostInterest.Checked = True Then txtCourtCost.Enabled = False
            chkCourtCostInterest.Enabled = False
            chkCompoundAPR.Enabled = False
        End If
        ' Row 5 is reloaded from the starting inputs only while those inputs are still enabled or
        ' a payment is being inserted. Otherwise m_decPrincipalOwed(5), m_decCourtOwed(5) and
        ' m_decInterestOwed(5) keep the values they already hold. When the row is reloaded, its
        ' interest owed is reset to zero.
        If m_shoInsertPayment = 1 Or txtInterestDate.Enabled = True Then
            ' Relies on implicit conversion of the currency-formatted text to Decimal.
            m_decPrincipalOwed(5) = txtAmount.Text
            txtDate5.Text = txtInterestDate.Text
            m_decInterestOwed(5) = 0
            m_decCourtOwed(5) = txtCourtCost.Text
            txtAPR5.Text = txtAPR.Text
        End If

        ' Row 5's date falls back to the interest start date and row 1's to today, so the chain of
        ' dates below always ends in a value.
        If txtDate5.Text = "" Then txtDate5.Text = txtInterestDate.Text
        If txtDate1.Text = "" Then txtDate1.Text = Today
        ' Working copies leave the visible date boxes untouched. Each blank date takes the next
        ' older row's date, so an unused row spans zero days. For example, if date 4 is blank it
        ' equals date 5, and m_lngDays(4) becomes 0.
        txtTempDate1.Text = txtDate1.Text
        txtTempDate2.Text = txtDate2.Text
        txtTempDate3.Text = txtDate3.Text
        txtTempDate4.Text = txtDate4.Text
        txtTempDate5.Text = txtDate5.Text
        If txtTempDate4.Text = "" Then txtTempDate4.Text = txtTempDate5.Text
        If txtTempDate3.Text = "" Then txtTempDate3.Text = txtTempDate4.Text
        If txtTempDate2.Text = "" Then txtTempDate2.Text = txtTempDate3.Text
        If txtTempDate1.Text = "" Then txtTempDate1.Text = txtTempDate2.Text
        ' CDate rewrites the text in the current culture's date format and throws
        ' InvalidCastException on text that is not a date. The rewritten text is then converted
        ' into decDate.
        txtTempDate1.Text = CDate(txtTempDate1.Text)
        decDate(1) = txtTempDate1.Text
        txtTempDate2.Text = CDate(txtTempDate2.Text)
        decDate(2) = txtTempDate2.Text
        txtTempDate3.Text = CDate(txtTempDate3.Text)
        decDate(3) = txtTempDate3.Text
        txtTempDate4.Text = CDate(txtTempDate4.Text)
        decDate(4) = txtTempDate4.Text
        txtTempDate5.Text = CDate(txtTempDate5.Text)
        decDate(5) = txtTempDate5.Text

        ' A bare "0" becomes "$0.00" because later checks compare payment text with the literal
        ' "$0.00", such as the review-date rule and the locking of the starting inputs.
        If txtPayment1.Text = "" Or txtPayment1.Text = "0" Then txtPayment1.Text = "$0.00"
        If txtPayment2.Text = "" Or txtPayment2.Text = "0" Then txtPayment2.Text = "$0.00"
        If txtPayment3.Text = "" Or txtPayment3.Text = "0" Then txtPayment3.Text = "$0.00"
        If txtPayment4.Text = "" Or txtPayment4.Text = "0" Then txtPayment4.Text = "$0.00"
        If txtPayment5.Text = "" Or txtPayment5.Text = "0" Then txtPayment5.Text = "$0.00"
        If txtRebate1.Text = "" Then txtRebate1.Text = "$0.00"
        If txtRebate2.Text = "" Then txtRebate2.Text = "$0.00"
        If txtRebate3.Text = "" Then txtRebate3.Text = "$0.00"
        If txtRebate4.Text = "" Then txtRebate4.Text = "$0.00"
        If txtRebate5.Text = "" Then txtRebate5.Text = "$0.00"
        If txtRecoveryFees1.Text = "" Then txtRecoveryFees1.Text = "$0.00"
        If txtRecoveryFees2.Text = "" Then txtRecoveryFees2.Text = "$0.00"
        If txtRecoveryFees3.Text = "" Then txtRecoveryFees3.Text = "$0.00"
        If txtRecoveryFees4.Text = "" Then txtRecoveryFees4.Text = "$0.00"
        If txtRecoveryFees5.Text = "" Then txtRecoveryFees5.Text = "$0.00"
        If txtCreditorFees1.Text = "" Then txtCreditorFees1.Text = "$0.00"
        If txtCreditorFees2.Text = "" Then txtCreditorFees2.Text = "$0.00"
        If txtCreditorFees3.Text = "" Then txtCreditorFees3.Text = "$0.00"
        If txtCreditorFees4.Text = "" Then txtCreditorFees4.Text = "$0.00"
        If txtCreditorFees5.Text = "" Then txtCreditorFees5.Text = "$0.00"
        If txtCourtCosts1.Text = "" Then txtCourtCosts1.Text = "$0.00"
        If txtCourtCosts2.Text = "" Then txtCourtCosts2.Text = "$0.00"
        If txtCourtCosts3.Text = "" Then txtCourtCosts3.Text = "$0.00"
        If txtCourtCosts4.Text = "" Then txtCourtCosts4.Text = "$0.00"
        If txtCourtCosts5.Text = "" Then txtCourtCosts5.Text = "$0.00"
        ' APRs cascade from the oldest row toward the newest. A row keeps its own rate only when
        ' it is not blank and its change-rate box is checked; otherwise it copies the next older
        ' row. With APR5 at 12 and only row 2 checked at 9, rows 5, 4 and 3 use 12, and rows 2 and
        ' 1 use 9.
        If txtAPR4.Text = "" Then txtAPR4.Text = txtAPR5.Text
        If chkChangeRate4.Checked = False Then txtAPR4.Text = txtAPR5.Text
        If txtAPR3.Text = "" Then txtAPR3.Text = txtAPR4.Text
        If chkChangeRate3.Checked = False Then txtAPR3.Text = txtAPR4.Text
        If txtAPR2.Text = "" Then txtAPR2.Text = txtAPR3.Text
        If chkChangeRate2.Checked = False Then txtAPR2.Text = txtAPR3.Text
        If txtAPR1.Text = "" Then txtAPR1.Text = txtAPR2.Text
        If chkChangeRate1.Checked = False Then txtAPR1.Text = txtAPR2.Text
        ' decAPR(i) is the rate for the interval that starts at row i's date and ends at row i-1's
        ' date. For row 1, that interval ends today.
        decAPR(1) = Val(txtAPR1.Text)
        decAPR(2) = Val(txtAPR2.Text)
        decAPR(3) = Val(txtAPR3.Text)
        decAPR(4) = Val(txtAPR4.Text)
        decAPR(5) = Val(txtAPR5.Text)

        ' Blank expense amounts and saved totals default to "$0.00", so each converts to a zero
        ' Decimal below.
        If txtExpenseAmount1.Text = "" Then txtExpenseAmount1.Text = "$0.00"
        If txtExpenseAmount2.Text = "" Then txtExpenseAmount2.Text = "$0.00"
        If txtExpenseAmount3.Text = "" Then txtExpenseAmount3.Text = "$0.00"
        If txtExpenseAmount4.Text = "" Then txtExpenseAmount4.Text = "$0.00"
        If txtExpenseAmount5.Text = "" Then txtExpenseAmount5.Text = "$0.00"
        If txtExpenseAmount6.Text = "" Then txtExpenseAmount6.Text = "$0.00"
        If txtExpenseAmount7.Text = "" Then txtExpenseAmount7.Text = "$0.00"
        If txtExpenseAmount8.Text = "" Then txtExpenseAmount8.Text = "$0.00"
        If txtExpenseAmount9.Text = "" Then txtExpenseAmount9.Text = "$0.00"
        If txtExpenseAmount10.Text = "" Then txtExpenseAmount10.Text = "$0.00"
        If txtExpenseAmount11.Text = "" Then txtExpenseAmount11.Text = "$0.00"
        If txtExpenseAmount12.Text = "" Then txtExpenseAmount12.Text = "$0.00"
        If txtExpenseAmount13.Text = "" Then txtExpenseAmount13.Text = "$0.00"
        If txtExpenseAmount14.Text = "" Then txtExpenseAmount14.Text = "$0.00"
        If txtExpenseAmount15.Text = "" Then txtExpenseAmount15.Text = "$0.00"
        If txtExpenseAmount16.Text = "" Then txtExpenseAmount16.Text = "$0.00"
        If txtExpenseAmount17.Text = "" Then txtExpenseAmount17.Text = "$0.00"
        If txtExpenseAmount18.Text = "" Then txtExpenseAmount18.Text = "$0.00"
        If txtNonExpenseAmount1.Text = "" Then txtNonExpenseAmount1.Text = "$0.00"
        If txtNonExpenseAmount2.Text = "" Then txtNonExpenseAmount2.Text = "$0.00"
        If txtNonExpenseAmount3.Text = "" Then txtNonExpenseAmount3.Text = "$0.00"
        If txtNonExpenseAmount4.Text = "" Then txtNonExpenseAmount4.Text = "$0.00"
        If txtNonExpenseAmount5.Text = "" Then txtNonExpenseAmount5.Text = "$0.00"
        If txtNonExpenseAmount6.Text = "" Then txtNonExpenseAmount6.Text = "$0.00"
        If txtNonExpenseAmount7.Text = "" Then txtNonExpenseAmount7.Text = "$0.00"
        If txtNonExpenseAmount8.Text = "" Then txtNonExpenseAmount8.Text = "$0.00"
        If txtNonExpenseAmount9.Text = "" Then txtNonExpenseAmount9.Text = "$0.00"
        If txtNonExpenseAmount10.Text = "" Then txtNonExpenseAmount10.Text = "$0.00"
        If txtNonExpenseAmount11.Text = "" Then txtNonExpenseAmount11.Text = "$0.00"
        If txtNonExpenseAmount12.Text = "" Then txtNonExpenseAmount12.Text = "$0.00"
        If txtNonExpenseAmount13.Text = "" Then txtNonExpenseAmount13.Text = "$0.00"
        If txtNonExpenseAmount14.Text = "" Then txtNonExpenseAmount14.Text = "$0.00"
        If txtPaidPreAssignment.Text = "" Then txtPaidPreAssignment.Text = "$0.00"
        If txtSavedPayments.Text = "" Then txtSavedPayments.Text = "$0.00"
        If txtSavedRebates.Text = "" Then txtSavedRebates.Text = "$0.00"
        If txtSavedRecoveryFees.Text = "" Then txtSavedRecoveryFees.Text = "$0.00"
        If txtSavedCreditorFees.Text = "" Then txtSavedCreditorFees.Text = "$0.00"
        If txtSavedCourtCosts.Text = "" Then txtSavedCourtCosts.Text = "$0.00"
        If txtSavedInterest.Text = "" Then txtSavedInterest.Text = "$0.00"

        ' Totals are reset before they are accumulated; the local arrays already start at zero.
        decTotalExpenses = 0
        decTotalNonExpenses = 0
        decChargeTotalExpenses = 0
        decChargeTotalNonExpenses = 0
        ' Each expense amount lands in exactly one of two arrays: the charged array when its
        ' chkChargeOJC box is checked, the plain array otherwise. No slot is counted in both
        ' totals.
        txtExpenseAmount1.Text = FormatCurrency(txtExpenseAmount1.Text)
        If chkChargeOJC01.Checked = True Then
            decChargeExpenses(1) = txtExpenseAmount1.Text
        Else
            decExpenses(1) = txtExpenseAmount1.Text
        End If
        txtExpenseAmount2.Text = FormatCurrency(txtExpenseAmount2.Text)
        If chkChargeOJC02.Checked = True Then
            decChargeExpenses(2) = txtExpenseAmount2.Text
        Else
            decExpenses(2) = txtExpenseAmount2.Text
        End If
        txtExpenseAmount3.Text = FormatCurrency(txtExpenseAmount3.Text)
        If chkChargeOJC03.Checked = True Then
            decChargeExpenses(3) = txtExpenseAmount3.Text
        Else
            decExpenses(3) = txtExpenseAmount3.Text
        End If
        txtExpenseAmount4.Text = FormatCurrency(txtExpenseAmount4.Text)
        If chkChargeOJC04.Checked = True Then
            decChargeExpenses(4) = txtExpenseAmount4.Text
        Else
            decExpenses(4) = txtExpenseAmount4.Text
        End If
        txtExpenseAmount5.Text = FormatCurrency(txtExpenseAmount5.Text)
        If chkChargeOJC05.Checked = True Then
            decChargeExpenses(5) = txtExpenseAmount5.Text
        Else
            decExpenses(5) = txtExpenseAmount5.Text
        End If
        txtExpenseAmount6.Text = FormatCurrency(txtExpenseAmount6.Text)
        If chkChargeOJC06.Checked = True Then
            decChargeExpenses(6) = txtExpenseAmount6.Text
        Else
            decExpenses(6) = txtExpenseAmount6.Text
        End If
        txtExpenseAmount7.Text = FormatCurrency(txtExpenseAmount7.Text)
        If chkChargeOJC07.Checked = True Then
            decChargeExpenses(7) = txtExpenseAmount7.Text
        Else
            decExpenses(7) = txtExpenseAmount7.Text
        End If
        txtExpenseAmount8.Text = FormatCurrency(txtExpenseAmount8.Text)
        If chkChargeOJC08.Checked = True Then
            decChargeExpenses(8) = txtExpenseAmount8.Text
        Else
            decExpenses(8) = txtExpenseAmount8.Text
        End If
        txtExpenseAmount9.Text = FormatCurrency(txtExpenseAmount9.Text)
        If chkChargeOJC09.Checked = True Then
            decChargeExpenses(9) = txtExpenseAmount9.Text
        Else
            decExpenses(9) = txtExpenseAmount9.Text
        End If
        txtExpenseAmount10.Text = FormatCurrency(txtExpenseAmount10.Text)
        If chkChargeOJC10.Checked = True Then
            decChargeExpenses(10) = txtExpenseAmount10.Text
        Else
            decExpenses(10) = txtExpenseAmount10.Text
        End If
        txtExpenseAmount11.Text = FormatCurrency(txtExpenseAmount11.Text)
        If chkChargeOJC11.Checked = True Then
            decChargeExpenses(11) = txtExpenseAmount11.Text
        Else
            decExpenses(11) = txtExpenseAmount11.Text
        End If
        txtExpenseAmount12.Text = FormatCurrency(txtExpenseAmount12.Text)
        If chkChargeOJC12.Checked = True Then
            decChargeExpenses(12) = txtExpenseAmount12.Text
        Else
            decExpenses(12) = txtExpenseAmount12.Text
        End If
        txtExpenseAmount13.Text = FormatCurrency(txtExpenseAmount13.Text)
        If chkChargeOJC13.Checked = True Then
            decChargeExpenses(13) = txtExpenseAmount13.Text
        Else
            decExpenses(13) = txtExpenseAmount13.Text
        End If
        txtExpenseAmount14.Text = FormatCurrency(txtExpenseAmount14.Text)
        If chkChargeOJC14.Checked = True Then
            decChargeExpenses(14) = txtExpenseAmount14.Text
        Else
            decExpenses(14) = txtExpenseAmount14.Text
        End If
        txtExpenseAmount15.Text = FormatCurrency(txtExpenseAmount15.Text)
        If chkChargeOJC15.Checked = True Then
            decChargeExpenses(15) = txtExpenseAmount15.Text
        Else
            decExpenses(15) = txtExpenseAmount15.Text
        End If
        txtExpenseAmount16.Text = FormatCurrency(txtExpenseAmount16.Text)
        If chkChargeOJC16.Checked = True Then
            decChargeExpenses(16) = txtExpenseAmount16.Text
        Else
            decExpenses(16) = txtExpenseAmount16.Text
        End If
        txtExpenseAmount17.Text = FormatCurrency(txtExpenseAmount17.Text)
        If chkChargeOJC17.Checked = True Then
            decChargeExpenses(17) = txtExpenseAmount17.Text
        Else
            decExpenses(17) = txtExpenseAmount17.Text
        End If
        txtExpenseAmount18.Text = FormatCurrency(txtExpenseAmount18.Text)
        If chkChargeOJC18.Checked = True Then
            decChargeExpenses(18) = txtExpenseAmount18.Text
        Else
            decExpenses(18) = txtExpenseAmount18.Text
        End If

        ' Non-expense slots 1 to 14 pair with the boxes chkChargeOJC19 to chkChargeOJC32, an
        ' offset of 18 from the expense slots.
        txtNonExpenseAmount1.Text = FormatCurrency(txtNonExpenseAmount1.Text)
        If chkChargeOJC19.Checked = True Then
            decChargeNonExpenses(1) = txtNonExpenseAmount1.Text
        Else
            decNonExpenses(1) = txtNonExpenseAmount1.Text
        End If
        txtNonExpenseAmount2.Text = FormatCurrency(txtNonExpenseAmount2.Text)
        If chkChargeOJC20.Checked = True Then
            decChargeNonExpenses(2) = txtNonExpenseAmount2.Text
        Else
            decNonExpenses(2) = txtNonExpenseAmount2.Text
        End If
        txtNonExpenseAmount3.Text = FormatCurrency(txtNonExpenseAmount3.Text)
        If chkChargeOJC21.Checked = True Then
            decChargeNonExpenses(3) = txtNonExpenseAmount3.Text
        Else
            decNonExpenses(3) = txtNonExpenseAmount3.Text
        End If
        txtNonExpenseAmount4.Text = FormatCurrency(txtNonExpenseAmount4.Text)
        If chkChargeOJC22.Checked = True Then
            decChargeNonExpenses(4) = txtNonExpenseAmount4.Text
        Else
            decNonExpenses(4) = txtNonExpenseAmount4.Text
        End If
        txtNonExpenseAmount5.Text = FormatCurrency(txtNonExpenseAmount5.Text)
        If chkChargeOJC23.Checked = True Then
            decChargeNonExpenses(5) = txtNonExpenseAmount5.Text
        Else
            decNonExpenses(5) = txtNonExpenseAmount5.Text
        End If
        txtNonExpenseAmount6.Text = FormatCurrency(txtNonExpenseAmount6.Text)
        If chkChargeOJC24.Checked = True Then
            decChargeNonExpenses(6) = txtNonExpenseAmount6.Text
        Else
            decNonExpenses(6) = txtNonExpenseAmount6.Text
        End If
        txtNonExpenseAmount7.Text = FormatCurrency(txtNonExpenseAmount7.Text)
        If chkChargeOJC25.Checked = True Then
            decChargeNonExpenses(7) = txtNonExpenseAmount7.Text
        Else
            decNonExpenses(7) = txtNonExpenseAmount7.Text
        End If
        txtNonExpenseAmount8.Text = FormatCurrency(txtNonExpenseAmount8.Text)
        If chkChargeOJC26.Checked = True Then
            decChargeNonExpenses(8) = txtNonExpenseAmount8.Text
        Else
            decNonExpenses(8) = txtNonExpenseAmount8.Text
        End If
        txtNonExpenseAmount9.Text = FormatCurrency(txtNonExpenseAmount9.Text)
        If chkChargeOJC27.Checked = True Then
            decChargeNonExpenses(9) = txtNonExpenseAmount9.Text
        Else
            decNonExpenses(9) = txtNonExpenseAmount9.Text
        End If
        txtNonExpenseAmount10.Text = FormatCurrency(txtNonExpenseAmount10.Text)
        If chkChargeOJC28.Checked = True Then
            decChargeNonExpenses(10) = txtNonExpenseAmount10.Text
        Else
            decNonExpenses(10) = txtNonExpenseAmount10.Text
        End If
        txtNonExpenseAmount11.Text = FormatCurrency(txtNonExpenseAmount11.Text)
        If chkChargeOJC29.Checked = True Then
            decChargeNonExpenses(11) = txtNonExpenseAmount11.Text
        Else
            decNonExpenses(11) = txtNonExpenseAmount11.Text
        End If
        txtNonExpenseAmount12.Text = FormatCurrency(txtNonExpenseAmount12.Text)
        If chkChargeOJC30.Checked = True Then
            decChargeNonExpenses(12) = txtNonExpenseAmount12.Text
        Else
            decNonExpenses(12) = txtNonExpenseAmount12.Text
        End If
        txtNonExpenseAmount13.Text = FormatCurrency(txtNonExpenseAmount13.Text)
        If chkChargeOJC31.Checked = True Then
            decChargeNonExpenses(13) = txtNonExpenseAmount13.Text
        Else
            decNonExpenses(13) = txtNonExpenseAmount13.Text
        End If
        txtNonExpenseAmount14.Text = FormatCurrency(txtNonExpenseAmount14.Text)
        If chkChargeOJC32.Checked = True Then
            decChargeNonExpenses(14) = txtNonExpenseAmount14.Text
        Else
            decNonExpenses(14) = txtNonExpenseAmount14.Text
        End If
        ' Payments made before assignment are subtracted later when working out what was paid
        ' toward charged expenses and toward creditor shares.
        txtPaidPreAssignment.Text = FormatCurrency(txtPaidPreAssignment.Text)
        decPaidPreAssignment = txtPaidPreAssignment.Text

        ' Each sum starts at index 1, matching the slots that were filled.
        For lngIndex = 1 To 18
            decTotalExpenses += decExpenses(lngIndex)
        Next
        For lngIndex = 1 To 14
            decTotalNonExpenses += decNonExpenses(lngIndex)
        Next
        For lngIndex = 1 To 18
            decChargeTotalExpenses += decChargeExpenses(lngIndex)
        Next
        For lngIndex = 1 To 14
            decChargeTotalNonExpenses += decChargeNonExpenses(lngIndex)
        Next
        ' Charged expenses and charged non-expenses are always shown together, whatever chkAddFees
        ' says.
        lblTotalChargeExpenses.Text = FormatCurrency(decChargeTotalExpenses + decChargeTotalNonExpenses)
        lblTotalChargeExpenses1.Text = lblTotalChargeExpenses.Text
        lblTotalNonExpenses.Text = FormatCurrency(decTotalNonExpenses)
        ' With chkAddFees checked, non-expenses join the plain expense total after their own label
        ' is shown. lblTotalExpenses, the recovery fees owed and the collection-fee adjustments
        ' below then include them.
        If chkAddFees.Checked = True Then decTotalExpenses += decTotalNonExpenses
        lblTotalExpenses.Text = FormatCurrency(decTotalExpenses)

        ' When chkCollectionFee is checked, expense slot 1 is left out of the adjusted figure.
        ' Plain expenses of 150 with 100 in slot 1, plus 40 charged, give 90. If all 100 of plain
        ' expenses sit in slot 1, the label shows $0.00 even when charged expenses exist.
        lblAdjustedTotalExpenses.Text = FormatCurrency(decTotalExpenses + decChargeTotalExpenses)
        If chkCollectionFee.Checked = True Then
            lblAdjustedTotalExpenses.Text = "$0.00"
            If decTotalExpenses - decExpenses(1) > 0 Then lblAdjustedTotalExpenses.Text = FormatCurrency(decTotalExpenses + decChargeTotalExpenses - decExpenses(1))
        End If

        ' Saved totals start from the stored txtSaved figures, and the loop below adds the five
        ' visible rows on top.
        decSavedPayments = txtSavedPayments.Text
        decSavedRebates = txtSavedRebates.Text
        decSavedRecoveryFees = txtSavedRecoveryFees.Text
        decSavedCreditorFees = txtSavedCreditorFees.Text
        decSavedCourtCosts = txtSavedCourtCosts.Text
        decSavedInterest = txtSavedInterest.Text
        ' Each visible row value is formatted and copied into the shared m_ arrays, which the
        ' interest loop reads by row index.
        txtPayment1.Text = FormatCurrency(txtPayment1.Text)
        m_decPayment(1) = txtPayment1.Text
        txtPayment2.Text = FormatCurrency(txtPayment2.Text)
        m_decPayment(2) = txtPayment2.Text
        txtPayment3.Text = FormatCurrency(txtPayment3.Text)
        m_decPayment(3) = txtPayment3.Text
        txtPayment4.Text = FormatCurrency(txtPayment4.Text)
        m_decPayment(4) = txtPayment4.Text
        txtPayment5.Text = FormatCurrency(txtPayment5.Text)
        m_decPayment(5) = txtPayment5.Text
        txtRebate1.Text = FormatCurrency(txtRebate1.Text)
        m_decRebate(1) = txtRebate1.Text
        txtRebate2.Text = FormatCurrency(txtRebate2.Text)
        m_decRebate(2) = txtRebate2.Text
        txtRebate3.Text = FormatCurrency(txtRebate3.Text)
        m_decRebate(3) = txtRebate3.Text
        txtRebate4.Text = FormatCurrency(txtRebate4.Text)
        m_decRebate(4) = txtRebate4.Text
        txtRebate5.Text = FormatCurrency(txtRebate5.Text)
        m_decRebate(5) = txtRebate5.Text
        txtRecoveryFees1.Text = FormatCurrency(txtRecoveryFees1.Text)
        m_decAppRecovery(1) = txtRecoveryFees1.Text
        txtRecoveryFees2.Text = FormatCurrency(txtRecoveryFees2.Text)
        m_decAppRecovery(2) = txtRecoveryFees2.Text
        txtRecoveryFees3.Text = FormatCurrency(txtRecoveryFees3.Text)
        m_decAppRecovery(3) = txtRecoveryFees3.Text
        txtRecoveryFees4.Text = FormatCurrency(txtRecoveryFees4.Text)
        m_decAppRecovery(4) = txtRecoveryFees4.Text
        txtRecoveryFees5.Text = FormatCurrency(txtRecoveryFees5.Text)
        m_decAppRecovery(5) = txtRecoveryFees5.Text
        txtCreditorFees1.Text = FormatCurrency(txtCreditorFees1.Text)
        m_decAppOJC(1) = txtCreditorFees1.Text
        txtCreditorFees2.Text = FormatCurrency(txtCreditorFees2.Text)
        m_decAppOJC(2) = txtCreditorFees2.Text
        txtCreditorFees3.Text = FormatCurrency(txtCreditorFees3.Text)
        m_decAppOJC(3) = txtCreditorFees3.Text
        txtCreditorFees4.Text = FormatCurrency(txtCreditorFees4.Text)
        m_decAppOJC(4) = txtCreditorFees4.Text
        txtCreditorFees5.Text = FormatCurrency(txtCreditorFees5.Text)
        m_decAppOJC(5) = txtCreditorFees5.Text
        txtCourtCosts1.Text = FormatCurrency(txtCourtCosts1.Text)
        m_decAppCourt(1) = txtCourtCosts1.Text
        txtCourtCosts2.Text = FormatCurrency(txtCourtCosts2.Text)
        m_decAppCourt(2) = txtCourtCosts2.Text
        txtCourtCosts3.Text = FormatCurrency(txtCourtCosts3.Text)
        m_decAppCourt(3) = txtCourtCosts3.Text
        txtCourtCosts4.Text = FormatCurrency(txtCourtCosts4.Text)
        m_decAppCourt(4) = txtCourtCosts4.Text
        txtCourtCosts5.Text = FormatCurrency(txtCourtCosts5.Text)
        m_decAppCourt(5) = txtCourtCosts5.Text
        For lngIndex = 1 To 5
            decSavedPayments += m_decPayment(lngIndex)
            decSavedRebates += m_decRebate(lngIndex)
            decSavedRecoveryFees += m_decAppRecovery(lngIndex)
            decSavedCreditorFees += m_decAppOJC(lngIndex)
            decSavedCourtCosts += m_decAppCourt(lngIndex)
        Next

        ' Net amount of all payments left for principal and interest: payments plus rebates, less
        ' recovery fees, creditor fees and court costs. For example, 500 paid, with 100 recovery,
        ' 20 fees and 30 court, leaves 350.
        decAppRebate = decSavedPayments + decSavedRebates - decSavedRecoveryFees - decSavedCreditorFees - decSavedCourtCosts
        lblTotalPayments.Text = FormatCurrency(decSavedPayments)
        lblTotalRebates.Text = FormatCurrency(decSavedRebates)
        lblTotalRecoveryFees.Text = FormatCurrency(decSavedRecoveryFees)
        lblTotalJCFees.Text = FormatCurrency(decSavedCreditorFees)
        lblTotalCourtCosts.Text = FormatCurrency(decSavedCourtCosts)
        lblTotalPrinInt.Text = FormatCurrency(decAppRebate)

        ' decCreditorFees is scratch space, reused for each owed category in turn. Creditor fees
        ' owed are the fee total less fees already applied, scaled by the combined creditor-fee
        ' percent. A total of 200 less 50 applied shows 150 owed, and at 45 percent adds 67.50 to
        ' the creditor totals.
        decCreditorFees = txtOJCFees.Text
        decCreditorFees = decCreditorFees - decSavedCreditorFees
        lblOwedCreditorFees1.Text = FormatCurrency(decCreditorFees)
        lblOwedCreditorFees2.Text = FormatCurrency(decCreditorFees)
        decOwedTotals = decCreditorFees
        ' The combined percent is held in a string and converted back implicitly by the arithmetic
        ' on the next line.
        strCreditorFees = Val(txtOJCFeesPerC1.Text) + (decCPPercentCreditorFees * 100)
        decCreditorFees = decCreditorFees * strCreditorFees / 100
        lblCreditorTotals2.Text = FormatCurrency(decCreditorFees)
        decCreditorTotals += decCreditorFees

        ' The previous charged-expense totals are kept, so a change can be detected once the new
        ' values are known, which sets m_shoExpensesChanged.
        decTotalChargeExpensesTemp = m_decTotalChargeExpenses
        decTotalChargeExpensesPaidTemp = m_decTotalChargeExpensesPaid
        m_decTotalChargeExpenses = decChargeTotalExpenses
        ' Court costs owed also include charged expenses, plus charged non-expenses when
        ' chkAddFees is checked, less court costs already applied. m_decTotalChargeExpenses
        ' receives the same charged parts.
        decCreditorFees = CDec(txtCourtCost.Text) + decChargeTotalExpenses
        If chkAddFees.Checked = True Then
            decCreditorFees += decChargeTotalNonExpenses
            m_decTotalChargeExpenses += decChargeTotalNonExpenses
        End If
        decCreditorFees = decCreditorFees - decSavedCourtCosts
        lblOwedCourtCosts1.Text = FormatCurrency(decCreditorFees)
        lblOwedCourtCosts2.Text = lblOwedCourtCosts1.Text
        decOwedTotals += decCreditorFees
        strCreditorFees = Val(txtCostsPerC1.Text) + (decCPPercentCourtCosts * 100)
        decCreditorFees = decCreditorFees * strCreditorFees / 100
        lblCreditorTotals3.Text = FormatCurrency(decCreditorFees)
        decCreditorTotals += decCreditorFees

        ' Recovery fees owed are the plain expense total (non-expenses included when chkAddFees is
        ' checked), less recovery fees already applied. Under chkCollectionFee, the adjusted
        ' figure drops expense slot 1 and falls to $0.00 when nothing is left.
        decCreditorFees = decTotalExpenses - decSavedRecoveryFees
        lblOwedRecoveryFees1.Text = FormatCurrency(decCreditorFees)
        lblOwedRecoveryFees2.Text = lblOwedRecoveryFees1.Text
        lblStillOwedRecoveryFees.Text = lblOwedRecoveryFees1.Text
        lblAdjustedOwed.Text = lblStillOwedRecoveryFees.Text
        If chkCollectionFee.Checked = True Then
            lblAdjustedOwed.Text = "$0.00"
            If decCreditorFees - decExpenses(1) > 0 Then lblAdjustedOwed.Text = FormatCurrency(decCreditorFees - decExpenses(1))
        End If
        ' decOwedTotals now holds the fees, court costs and recovery fees still owed. It is added
        ' to today's balance after the interest loop.
        decOwedTotals += decCreditorFees

        ' The labels just written are read back as text, with blank text taken as 0, and combined
        ' into the summary rows. In this block the four Decimal variables only hold those parsed
        ' figures.
        strErrorLine = txtOJCFees.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCreditorFees = strErrorLine
        strErrorLine = txtCourtCost.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decPrincipal = strErrorLine
        strErrorLine = lblTotalExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCourtCosts = strErrorLine
        strErrorLine = lblAdjustedTotalExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decInterest = strErrorLine
        ' The costs-fees-expenses total is the creditor fee total plus court cost plus total
        ' expenses. The Adj rows use the collection-fee adjusted expenses instead.
        lblCostsFeesExpenses.Text = FormatCurrency(decCreditorFees + decPrincipal + decCourtCosts)
        lblAdjCostsFeesExpenses.Text = FormatCurrency(decCreditorFees + decPrincipal + decInterest)
        lblCostsExpenses.Text = FormatCurrency(decPrincipal + decCourtCosts)
        lblAdjCostsExpenses.Text = FormatCurrency(decPrincipal + decInterest)
        ' Owed counterparts: recovery fees owed (or the adjusted owed) plus creditor fees owed
        ' plus court costs owed. The costs-expenses rows leave creditor fees out.
        strErrorLine = lblStillOwedRecoveryFees.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCreditorFees = strErrorLine
        strErrorLine = lblAdjustedOwed.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decPrincipal = strErrorLine
        strErrorLine = lblOwedCreditorFees1.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCourtCosts = strErrorLine
        strErrorLine = lblOwedCourtCosts1.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decInterest = strErrorLine
        lblOwedCostsFeesExpenses.Text = FormatCurrency(decCreditorFees + decCourtCosts + decInterest)
        lblAdjOwedCostsFeesExpenses.Text = FormatCurrency(decPrincipal + decCourtCosts + decInterest)
        lblOwedCostsExpenses.Text = FormatCurrency(decCreditorFees + decInterest)
        lblAdjOwedCostsExpenses.Text = FormatCurrency(decPrincipal + decInterest)
        ' Paid figures are totals minus owed, read back from the labels just set. A total of 900
        ' with 250 still owed shows 650 paid.
        strErrorLine = lblCostsFeesExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCreditorFees = strErrorLine
        strErrorLine = lblAdjCostsFeesExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decPrincipal = strErrorLine
        strErrorLine = lblOwedCostsFeesExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCourtCosts = strErrorLine
        strErrorLine = lblAdjOwedCostsFeesExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decInterest = strErrorLine
        lblPaidCostsFeesExpenses.Text = FormatCurrency(decCreditorFees - decCourtCosts)
        lblAdjPaidCostsFeesExpenses.Text = FormatCurrency(decPrincipal - decInterest)
        strErrorLine = lblCostsExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCreditorFees = strErrorLine
        strErrorLine = lblAdjCostsExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decPrincipal = strErrorLine
        strErrorLine = lblOwedCostsExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decCourtCosts = strErrorLine
        strErrorLine = lblAdjOwedCostsExpenses.Text
        If strErrorLine = "" Then strErrorLine = "0"
        decInterest = strErrorLine
        lblPaidCostsExpenses.Text = FormatCurrency(decCreditorFees - decCourtCosts)
        lblAdjPaidCostsExpenses.Text = FormatCurrency(decPrincipal - decInterest)
        ' m_lngDays(i) counts the days from row i+1's date to row i's date, and m_lngDays(0) runs
        ' from row 1's date to today. A newer date that falls before an older one gives a negative
        ' count.
        For lngIndex = 1 To 4
            m_lngDays(lngIndex) = DateDiff(DateInterval.Day, decDate(lngIndex + 1), decDate(lngIndex))
        Next
        m_lngDays(0) = DateDiff(DateInterval.Day, decDate(1), Today)
        ' Walks from the oldest interval to the newest, because each step starts from the balances
        ' the previous step left at index i+1. Index 0 ends up holding the position as of today.
        For lngIndex = 4 To 0 Step -1
            ' Simple interest is principal owed, plus court costs when chkCourtCostInterest is
            ' checked, times APR/365 per day. For 1000 at 12 percent over 30 days, that is 1000 ×
            ' 12/365 × 30 / 100 ≈ 9.86. Unpaid interest is not added to the base.
            If chkCompoundAPR.Checked = False Then
                decDaysCalc = m_decPrincipalOwed(lngIndex + 1)
                If chkCourtCostInterest.Checked = True Then decDaysCalc += m_decCourtOwed(lngIndex + 1)
                m_decInterestSince(lngIndex) = decDaysCalc * (decAPR(lngIndex + 1) / 365) * m_lngDays(lngIndex) / 100
            End If
            ' Compound mode adds unpaid interest to the base. It splits the span into 30-day
            ' months plus leftover days, and adds each month's interest to the base before the
            ' next month. For 1000 at 12 percent over 65 days (2 months and 5 days), month 1 gives
            ' 9.86, month 2 gives 9.96 on 1009.86, and 5 days on 1019.82 give 1.68, about 21.50 in
            ' all.
            If chkCompoundAPR.Checked = True Then
                lngMonths = Int(m_lngDays(lngIndex) / 30)
                lngDaysInterest = m_lngDays(lngIndex) - (lngMonths * 30)
                decDaysCalc = m_decPrincipalOwed(lngIndex + 1) + m_decInterestOwed(lngIndex + 1)
                If chkCourtCostInterest.Checked = True Then decDaysCalc += m_decCourtOwed(lngIndex + 1)
                m_decInterestSince(lngIndex) = 0
                If lngMonths > 0 Then
                    For lngCount = 1 To lngMonths
                        decInterestPer = decDaysCalc * (Val(decAPR(lngIndex + 1)) / 365) * 30 / 100
                        m_decInterestSince(lngIndex) += decInterestPer
                        decDaysCalc += decInterestPer
                    Next
                End If
                decInterestPer = decDaysCalc * (Val(decAPR(lngIndex + 1)) / 365) * lngDaysInterest / 100
                m_decInterestSince(lngIndex) += decInterestPer
                ' The review date is today plus 31 less the leftover days. It is taken from
                ' interval 1 and also, when row 1 holds a payment, from interval 0, which runs
                ' later and overwrites it. With 5 leftover days, the date is 26 days from today.
                If lngIndex = 1 Then txtReviewInterest.Text = DateAdd(DateInterval.Day, 31 - lngDaysInterest, Today)
                If txtPayment1.Text <> "$0.00" And lngIndex = 0 Then txtReviewInterest.Text = DateAdd(DateInterval.Day, 31 - lngDaysInterest, Today)
            End If
            ' Only intervals 1 to 4 have labels; interval 0's interest appears in the owed totals
            ' below.
            If lngIndex > 0 Then
                Select Case lngIndex
                    Case 1
                        lblInterestSince1.Text = FormatCurrency(Str(m_decInterestSince(lngIndex)))
                    Case 2
                        lblInterestSince2.Text = FormatCurrency(Str(m_decInterestSince(lngIndex)))
                    Case 3
                        lblInterestSince3.Text = FormatCurrency(Str(m_decInterestSince(lngIndex)))
                    Case 4
                        lblInterestSince4.Text = FormatCurrency(Str(m_decInterestSince(lngIndex)))
                End Select
            End If
            ' A row's net payment goes to interest first, capped at the interest owed before the
            ' row plus the interest accrued since; the rest goes to principal. With 100 paid, 20
            ' recovery and 5 court, 75 is net. If 19.86 of interest is due, 19.86 goes to interest
            ' and 55.14 to principal, leaving no interest owed.
            m_decAppInterest(lngIndex) = m_decPayment(lngIndex) + m_decRebate(lngIndex) - m_decAppRecovery(lngIndex) - m_decAppOJC(lngIndex) - m_decAppCourt(lngIndex)
            If m_decAppInterest(lngIndex) > m_decInterestOwed(lngIndex + 1) + m_decInterestSince(lngIndex) Then m_decAppInterest(lngIndex) = m_decInterestOwed(lngIndex + 1) + m_decInterestSince(lngIndex)
            m_decAppPrincipal(lngIndex) = m_decPayment(lngIndex) + m_decRebate(lngIndex) - m_decAppRecovery(lngIndex)
            m_decAppPrincipal(lngIndex) = m_decAppPrincipal(lngIndex) - m_decAppOJC(lngIndex) - m_decAppCourt(lngIndex)
            m_decAppPrincipal(lngIndex) -= m_decAppInterest(lngIndex)
            ' Balances carry forward from row i+1 to row i. Court costs owed drop by the court
            ' costs applied, and at this stage m_decBalance counts only principal and interest.
            m_decInterestOwed(lngIndex) = m_decInterestOwed(lngIndex + 1) + m_decInterestSince(lngIndex) - m_decAppInterest(lngIndex)
            m_decPrincipalOwed(lngIndex) = m_decPrincipalOwed(lngIndex + 1) - m_decAppPrincipal(lngIndex)
            m_decCourtOwed(lngIndex) = m_decCourtOwed(lngIndex + 1) - m_decAppCourt(lngIndex)
            m_decBalance(lngIndex) = m_decPrincipalOwed(lngIndex) + m_decInterestOwed(lngIndex)
        Next

        ' The sum is stored as plain number text and then reformatted as currency.
        lblTotalIntPrin1.Text = m_decAppPrincipal(1) + m_decAppInterest(1)
        lblTotalIntPrin1.Text = FormatCurrency(lblTotalIntPrin1.Text)
        lblTotalIntPrin2.Text = m_decAppPrincipal(2) + m_decAppInterest(2)
        lblTotalIntPrin2.Text = FormatCurrency(lblTotalIntPrin2.Text)
        lblTotalIntPrin3.Text = m_decAppPrincipal(3) + m_decAppInterest(3)
        lblTotalIntPrin3.Text = FormatCurrency(lblTotalIntPrin3.Text)
        lblTotalIntPrin4.Text = m_decAppPrincipal(4) + m_decAppInterest(4)
        lblTotalIntPrin4.Text = FormatCurrency(lblTotalIntPrin4.Text)
        ' Only today's balance receives the fees, court costs and recovery fees still owed.
        m_decBalance(0) += decOwedTotals

        ' Creditor totals add the combined principal percent of today's principal and interest
        ' owed. For 1000 owed at 45 percent, that is 450.
        strCreditorFees = Val(txtPrincipalPerC1.Text) + (decCPPercentPrincipal * 100)
        decPrincipal = m_decInterestOwed(0) + m_decPrincipalOwed(0)
        decPrincipal = decPrincipal * strCreditorFees / 100
        decCreditorTotals += decPrincipal
        lblCreditorTotals1.Text = FormatCurrency(Str(decPrincipal))
        ' Payments beyond those made before assignment count as paid toward charged expenses,
        ' clamped between zero and the charged-expense total.
        m_decTotalChargeExpensesPaid = decSavedPayments - decPaidPreAssignment
        If m_decTotalChargeExpensesPaid > decChargeTotalExpenses Then m_decTotalChargeExpensesPaid = decChargeTotalExpenses
        If m_decTotalChargeExpensesPaid < 0 Then m_decTotalChargeExpensesPaid = 0
        If m_decTotalChargeExpenses < 0 Then m_decTotalChargeExpenses = 0
        ' A change is flagged only while m_shoOnShow is 0.
        If decTotalChargeExpensesTemp <> m_decTotalChargeExpenses And m_shoOnShow = 0 Then m_shoExpensesChanged = 1
        If decTotalChargeExpensesPaidTemp <> m_decTotalChargeExpensesPaid And m_shoOnShow = 0 Then m_shoExpensesChanged = 1

        lblInterestOwed.Text = FormatCurrency(Str(m_decInterestOwed(0)))
        lblPrincipalOwed.Text = FormatCurrency(Str(m_decPrincipalOwed(0)))
        lblBalance.Text = FormatCurrency(Str(m_decBalance(0)))
        lblCurrentBalance.Text = FormatCurrency(Str(m_decBalance(0)))
        lblCreditorTotals4.Text = FormatCurrency(Str(decCreditorTotals))
        ' A figure that formats as ($0.01) is shown as $0.00; the underlying m_ values are left as
        ' they are.
        If lblInterestOwed.Text = "($0.01)" Then lblInterestOwed.Text = "$0.00"
        If lblPrincipalOwed.Text = "($0.01)" Then lblPrincipalOwed.Text = "$0.00"
        If lblBalance.Text = "($0.01)" Then lblBalance.Text = "$0.00"
        If lblCurrentBalance.Text = "($0.01)" Then lblCurrentBalance.Text = "$0.00"
        If lblCreditorTotals4.Text = "($0.01)" Then lblCreditorTotals4.Text = "$0.00"
        ' A settlement value of exactly "1" shows a flat $1.00. Any other value is a percent of
        ' today's balance, floored at $0.00; 40 on a 1,500 balance gives $600.00.
        If txtSettlement.Text = "1" Then
            lblSettle.Text = "$1.00"
        Else
            If (m_decBalance(0) * (Val(txtSettlement.Text) / 100)) <= 0 Then
                lblSettle.Text = "$0.00"
            Else
                lblSettle.Text = FormatCurrency(Str(m_decBalance(0) * (Val(txtSettlement.Text) / 100)))
            End If
        End If

        ' Per diem is one day of interest at row 1's rate on principal alone, shown to eight
        ' decimals. 1000 at 12 percent gives about 0.32876712.
        decDaysInterest = ((decAPR(1) / 365) * m_decPrincipalOwed(0)) / 100
        lblPerDiem.Text = FormatCurrency(decDaysInterest, 8)
        If decDaysInterest > 0 Then
            Try
                ' Interest owed divided by the per diem gives the whole days of interest
                ' outstanding, and the paid-through date is today minus that many days. 9.86 owed
                ' at 0.32876712 a day goes back 29 days. If the date arithmetic throws, the
                ' interest start date is shown instead.
                lngDaysInterest = Int(m_decInterestOwed(0) / decDaysInterest)
                lblInterestPaidThrough.Text = Date.FromOADate(Today.ToOADate - Date.FromOADate(lngDaysInterest).ToOADate)
            Catch ex As Exception
                lblInterestPaidThrough.Text = txtInterestDate.Text
            End Try
        End If
        ' With no positive per diem, such as a zero APR or no principal, interest counts as paid
        ' through today.
        If decDaysInterest <= 0 Then lblInterestPaidThrough.Text = Today

        ' Creditor 1's share is net payments (after recovery fees, creditor fees, court costs and
        ' pre-assignment payments) times its principal percent, plus its percents of the creditor
        ' fees and court costs collected. Net 400 at 30 percent plus fees of 50 at 50 percent
        ' gives 145. These are the txt...PerC1 percents alone, not the combined ones.
        decTotalOwedChargeExpenses = decSavedPayments - decSavedRecoveryFees - decSavedCreditorFees - decSavedCourtCosts - decPaidPreAssignment
        decTotalOwedOJC = decTotalOwedChargeExpenses * decPercentPrincipal
        decTotalOwedOJC += decSavedCreditorFees * decPercentCreditorFees
        decTotalOwedOJC += decSavedCourtCosts * decPercentCourtCosts

        ' Payments already recorded in CreditorsPaid for this account and m_strCreditor1ID,
        ' leaving out rows marked NeedDelete, are summed and subtracted from the share. Single
        ' quotes in each value are doubled so the value stays inside its SQL string literal.
        strSelect = "SELECT PaymentAmount FROM CreditorsPaid WHERE"
        strSelect = strSelect & " AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSelect = strSelect & " AND CreditorID = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
        strSelect = strSelect & " AND (NeedDelete = False or NeedDelete IS NULL)"
        strSelect = strSelect & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSelect
        ' m_strErrorLine records the current source line from a StackTrace before each data call;
        ' GetFileLineNumber returns 0 when debug symbols are unavailable.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' m_strWhichRead selects which result ReadData fills; the rows are then read from
        ' m_recSelectOC.
        m_strWhichRead = "OC"
        ReadData()
        decPaidOJC = 0
        If m_recSelectOC.Rows.Count > 0 Then
            For lngIndex = 0 To m_recSelectOC.Rows.Count - 1
                ' Each PaymentAmount is converted from its trimmed text to Decimal.
                decPaymentAmount = Trim(m_recSelectOC.Rows.Item(lngIndex).Item("PaymentAmount").ToString)
                decPaidOJC += decPaymentAmount
            Next
        End If
        decTotalOwedOJC -= decPaidOJC

        ' Unless chkBillOJCSeperate is checked, creditor 1's principal percent of the charged
        ' expenses and charged non-expenses is taken off what it is owed.
        If chkBillOJCSeperate.Checked = False Then decTotalOwedOJC -= (decChargeTotalExpenses * decPercentPrincipal) + (decChargeTotalNonExpenses * decPercentPrincipal)
        ' Amounts within two cents of zero become zero, and a negative amount is cleared when
        ' chkNoBillOJC is checked.
        If Math.Abs(decTotalOwedOJC) < 0.02 Then decTotalOwedOJC = 0
        If decTotalOwedOJC < 0 And chkNoBillOJC.Checked = True Then decTotalOwedOJC = 0
        lblOwedCreditor1.Text = FormatCurrency(Str(decTotalOwedOJC))
        ' Each listed creditor's amount uses the same formula with its own percents, less its
        ' recorded payments in m_decCPPayments. Charged expenses are deducted whenever there are
        ' any, whatever chkBillOJCSeperate says.
        If m_shoCPCount > 0 Then
            shoOJC = 0
            For lngIndex = 1 To m_shoCPCount
                m_decCPOweTotalNew(lngIndex) = decTotalOwedChargeExpenses * m_decPercentPrincipal(lngIndex)
                m_decCPOweTotalNew(lngIndex) += decSavedCreditorFees * m_decPercentCreditorFees(lngIndex)
                m_decCPOweTotalNew(lngIndex) += decSavedCourtCosts * m_decPercentCourtCosts(lngIndex)
                m_decCPOweTotalNew(lngIndex) -= m_decCPPayments(lngIndex)
                If decChargeTotalExpenses > 0 Or decChargeTotalNonExpenses > 0 Then m_decCPOweTotalNew(lngIndex) -= (decChargeTotalExpenses * m_decPercentPrincipal(lngIndex)) + (decChargeTotalNonExpenses * m_decPercentPrincipal(lngIndex))
                If Math.Abs(m_decCPOweTotalNew(lngIndex)) < 0.02 Then m_decCPOweTotalNew(lngIndex) = 0
                If m_decCPOweTotalNew(lngIndex) < 0 And chkNoBillOJC2.Checked = True Then m_decCPOweTotalNew(lngIndex) = 0
                ' decOtherCreditorsOwed sums every creditor except the one at
                ' m_shoCreditor1Number.
                If lngIndex <> m_shoCreditor1Number Then decOtherCreditorsOwed += m_decCPOweTotalNew(lngIndex)
                ' Only amounts that differ from the stored m_decCPOweTotal are written.
                ' m_shoPaymentChanged is set for any difference, even when m_shoIsLockedJ blocks
                ' the write.
                If m_decCPOweTotalNew(lngIndex) <> m_decCPOweTotal(lngIndex) Then
                    If m_shoIsLockedJ = 0 Then
                        shoOJC = 1
                        ' Updates OweTotal and sets DateOwed to the date box, or to NULL when the
                        ' box is blank. The Decimal is concatenated in its default string form.
                        strSelect = "UPDATE OtherCreditors SET OweTotal = '" & m_decCPOweTotalNew(lngIndex) & "'"
                        If txtDateOwed.Text > "" Then strSelect = strSelect & ", DateOwed = '" & Replace(txtDateOwed.Text, "'", "''") & "'"
                        If txtDateOwed.Text = "" Then strSelect = strSelect & ", DateOwed = NULL"
                        strSelect = strSelect & " WHERE RecordID = '" & Replace(m_strCPRecordID(lngIndex), "'", "''") & "'"
                        strSelect = strSelect & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSelect
                        WriteData()
                        ' After the update, untagged DranoRenRI rows for this record and table are
                        ' deleted. Then one row is inserted for each of p_strOnlineUsers 1 to
                        ' p_shoOnlineUsers(p_shoDataBase) for the current database.
                        strSQL = "OtherCreditors"
                        strSelect = "DELETE FROM DranoRenRI"
                        strSelect = strSelect & " WHERE RecordID = '" & Replace(m_strCPRecordID(lngIndex), "'", "''") & "'"
                        strSelect = strSelect & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSelect = strSelect & " AND WhichTable = '" & strSQL & "'"
                        strSelect = strSelect & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSelect
                        WriteData()
                        For shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSelect = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSelect = strSelect & ") VALUES ("
                            strSelect = strSelect & "'" & Replace(m_strCPRecordID(lngIndex), "'", "''") & "'"
                            strSelect = strSelect & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                            strSelect = strSelect & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoCount), "'", "''") & "'"
                            strSelect = strSelect & ", '" & strSQL & "'"
                            strSelect = strSelect & ");"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSelect
                            WriteData()
                        Next
                    End If
                    m_shoPaymentChanged = 1
                End If
            Next
            ' PopulateCreditor2 runs once after the loop, and only if at least one row was
            ' written.
            If shoOJC = 1 Then PopulateCreditor2()
        End If
        ' Creditor 1's figures are read back from their formatted labels, so the sums below use
        ' values rounded to cents.
        lblTotalPaidOJC.Text = FormatCurrency(Str(m_decCPPayments(m_shoCreditor1Number)))
        decTotalPaidOJC = lblTotalPaidOJC.Text
        decTotalOwedOJC = lblOwedCreditor1.Text
        lblOwedCreditor2.Text = FormatCurrency(Str(decOtherCreditorsOwed))
        lblOwedCreditor3.Text = FormatCurrency(Str(decTotalOwedOJC + decOtherCreditorsOwed))
        If lblOwedCreditor1.Text = "($0.01)" Then lblOwedCreditor1.Text = "$0.00"
        If lblOwedCreditor2.Text = "($0.01)" Then lblOwedCreditor2.Text = "$0.00"
        If lblOwedCreditor3.Text = "($0.01)" Then lblOwedCreditor3.Text = "$0.00"
        ' When neither creditor 1 nor the other creditors are owed anything, the owed date is set
        ' to today.
        If lblOwedCreditor1.Text = "$0.00" And lblOwedCreditor2.Text = "$0.00" Then txtDateOwed.Text = Today
        ' The grand total is recomputed from the two labels after their ($0.01) cleanup, so it
        ' matches what is displayed.
        lblOwedCreditor3.Text = FormatCurrency(Str(CDec(lblOwedCreditor1.Text) + CDec(lblOwedCreditor2.Text)))
        If lblOwedCreditor3.Text = "($0.01)" Then lblOwedCreditor3.Text = "$0.00"
        If lblOwedCreditor1.Text = "$0.00" And lblOwedCreditor2.Text = "$0.00" Then txtDateOwed.Text = Today

        ' The account value defaults to the current balance when it is blank or zero; a typed
        ' value is only reformatted.
        If txtAccountValue.Text > "" Then txtAccountValue.Text = FormatCurrency(txtAccountValue.Text)
        If txtAccountValue.Text = "" Then txtAccountValue.Text = lblCurrentBalance.Text
        If txtAccountValue.Text = "$0.00" Then txtAccountValue.Text = lblCurrentBalance.Text
        If lblInterestSince1.Text = "" Then lblInterestSince1.Text = "$0.00"
        If lblInterestSince2.Text = "" Then lblInterestSince2.Text = "$0.00"
        If lblInterestSince3.Text = "" Then lblInterestSince3.Text = "$0.00"
        If lblInterestSince4.Text = "" Then lblInterestSince4.Text = "$0.00"
        If lblInterestSince5.Text = "" Then lblInterestSince5.Text = "$0.00"

        ' Interest paid to date is the stored saved interest plus the interest applied on the
        ' payment rows.
        For lngIndex = 1 To 6
            decSavedInterest += m_decAppInterest(lngIndex)
        Next
        ' decTotalOwedChargeExpenses is reused as scratch. Total interest is the interest still
        ' owed plus the interest paid.
        decTotalOwedChargeExpenses = lblInterestOwed.Text
        lblTotalInterest.Text = FormatCurrency(decTotalOwedChargeExpenses + decSavedInterest)
        lblInterestPaid2Date.Text = FormatCurrency(decSavedInterest)
        ' Principal paid to date is payments plus rebates, less interest, recovery fees, creditor
        ' fees and court costs, read from the total labels and floored at zero.
        decTotalOwedChargeExpenses = CDec(lblTotalPayments.Text) + CDec(lblTotalRebates.Text)
        decTotalOwedChargeExpenses = decTotalOwedChargeExpenses - decSavedInterest - CDec(lblTotalRecoveryFees.Text) - CDec(lblTotalJCFees.Text) - CDec(lblTotalCourtCosts.Text)
        If decTotalOwedChargeExpenses < 0 Then decTotalOwedChargeExpenses = 0
        lblPrincipalPaid2Date.Text = FormatCurrency(decTotalOwedChargeExpenses)
        ' The principal is compared after rounding to cents. Once m_shoNegPrin is 1, later calls
        ' skip the warning.
        If CDec(FormatCurrency(m_decPrincipalOwed(0))) < 0 And m_shoNegPrin = 0 Then
            MsgBox("This account has negitive principal owed! Principal = " & FormatCurrency(m_decPrincipalOwed(0)), MsgBoxStyle.Critical)
            m_shoNegPrin = 1
        End If
    End Sub

End Class
