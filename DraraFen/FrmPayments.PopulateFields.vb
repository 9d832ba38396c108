' Loads one account's payment history into numbered rows of controls, reworks interest, principal
' and balances, and writes edited rows back through OLE DB. PopulateFields fills the original
' terms from Judgment, then the Payment2 rows in date order, then Payment1's slot 5 in the next
' row. Along the way it records each row's RecordID and the slot 5 row number in form fields.
' UpdatePayments reads the rows back and chains each kept row from the one before it to show the
' results. When saving, it uses those same RecordIDs and the slot 5 row to decide where each row
' goes. Every query goes through CommandFor, which takes its text from m_strSQL, so m_strSQL must
' be set just before each ReadWith or WriteWith; the payer combos and cboPaidID are filled at
' matching indexes so a chosen name can become an ID.
Imports System.Data.OleDb

Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row that shows Payment1's slot 5, the oldest payment still on the account screen. The
    ''' rows above it are the Payment2 rows. 0 when the account has no slot 5 payment.
    ''' </summary>
    Private m_shoSlot5Row As Short

    ''' <summary>
    ''' The command that ReadData and WriteData would use for the current database, with m_strSQL
    ''' and the given values as its ? parameters.
    ''' </summary>
    Private Function CommandFor(ByVal ParamArray objValues() As Object) As OleDbCommand
        ' Picks the command for p_shoDataBase. When m_shoUseLO for that database is 1, it uses the
        ' shared m_command after GetConnection. Otherwise it calls OnlineSQL and takes the command
        ' for databases 1 to 4 by number, and any other number takes DB5.
        Dim cmdUse As OleDbCommand
        m_shoUseDatabase = p_shoDataBase
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            GetConnection()
            cmdUse = m_command
        Else
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1 : GetConnectionDB1() : cmdUse = m_commandDB1
                Case 2 : GetConnectionDB2() : cmdUse = m_commandDB2
                Case 3 : GetConnectionDB3() : cmdUse = m_commandDB3
                Case 4 : GetConnectionDB4() : cmdUse = m_commandDB4
                Case Else : GetConnectionDB5() : cmdUse = m_commandDB5
            End Select
        End If
        ' m_shoUseDatabase holds the database number only while the connection is picked, and is
        ' back to 0 before the command is handed out.
        m_shoUseDatabase = 0
        ' The command objects are reused across calls, so their text and parameters are replaced
        ' here each time.
        cmdUse.CommandText = m_strSQL
        cmdUse.Parameters.Clear()
        ' OLE DB binds ? placeholders by position, not name, so objValues must come in the same
        ' order as the ?s in m_strSQL. An empty list leaves the command with no parameters.
        For Each objValue As Object In objValues
            cmdUse.Parameters.AddWithValue("?", objValue)
        Next
        Return cmdUse
    End Function

    ''' <summary>
    ''' Runs m_strSQL as a query into tblInto, replacing whatever the table held.
    ''' </summary>
    Private Sub ReadWith(ByVal tblInto As DataTable, ByVal ParamArray objValues() As Object)
        Dim cmdRead As OleDbCommand = CommandFor(objValues)
        ' Fill adds rows, so clearing first keeps rows from an earlier query on the same table out
        ' of the result.
        tblInto.Clear()
        Call New OleDbDataAdapter(cmdRead).Fill(tblInto)
        ' Parameters are cleared afterward so the reused command carries no values into a later
        ' call.
        cmdRead.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a statement with no result set; m_lngReturn gets the number of rows it
    ''' changed.
    ''' </summary>
    Private Sub WriteWith(ByVal ParamArray objValues() As Object)
        Dim cmdWrite As OleDbCommand = CommandFor(objValues)
        m_lngReturn = cmdWrite.ExecuteNonQuery()
        cmdWrite.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Loads the account's original terms from Judgment, then one row per payment: every Payment2
    ''' row, oldest first, followed by Payment1's slot 5. Each payer's ID goes to txtPaidBy and the
    ''' name to cboDebtorPay, as on the account screen.
    ''' </summary>
    Private Sub PopulateFields()
        ' Each array holds one control per row, with index 0 for the row numbered 1, as the
        ' name-to-index arithmetic in the selection handler shows.
        Dim txtDate() As TextBox = getControlArray(Me, "txtDate")
        Dim txtPayment() As TextBox = getControlArray(Me, "txtPayment")
        Dim txtRebate() As TextBox = getControlArray(Me, "txtRebate")
        Dim txtRecoveryFees() As TextBox = getControlArray(Me, "txtRecoveryFees")
        Dim txtCreditorFees() As TextBox = getControlArray(Me, "txtCreditorFees")
        Dim txtCourtCosts() As TextBox = getControlArray(Me, "txtCourtCosts")
        Dim txtAPR() As TextBox = getControlArray(Me, "txtAPR")
        Dim txtAccountType() As TextBox = getControlArray(Me, "txtAccountType")
        Dim txtPaidBy() As TextBox = getControlArray(Me, "txtPaidBy")
        Dim cboDebtorPay() As ComboBox = getControlArray(Me, "cboDebtorPay")
        Dim chkChangeRate() As CheckBox = getControlArray(Me, "chkChangeRate")
        Dim chkDelete() As CheckBox = getControlArray(Me, "chkDelete")
        Dim rowP As DataRow
        Dim intRow As Short
        Dim strTemp As String

        m_strSQL = "SELECT AMOUNT, INTERESTDATE, APR, CompoundAPR, COURTCOST, CourtCostInterest, OJCFees," &
            " CreditorFees, AttorneyFees, PreJudgmentInterest FROM Judgment WHERE AccountNumber = ? AND OnlineID = ?;"
        ' Only the first Judgment row is used. With none, the original-terms boxes keep whatever
        ' they showed before.
        ReadWith(m_recSelect, p_strAccountNumber, p_strOnlineID(p_shoDataBase))
        If m_recSelect.Rows.Count > 0 Then
            rowP = m_recSelect.Rows(0)
            ' Val turns a blank or non-numeric field into 0, so such amounts show as zero
            ' currency.
            txtAmountOriginal.Text = FormatCurrency(Val(rowP("AMOUNT").ToString))
            strTemp = Trim(rowP("INTERESTDATE").ToString)
            ' An unreadable interest date leaves the box as it was; UpdatePayments later puts
            ' today's date in it if it is still not a date.
            If IsDate(strTemp) Then txtInterestDateOriginal.Text = CDate(strTemp)
            txtAPROriginal.Text = Trim(rowP("APR").ToString)
            ' A Boolean column reads back as True or False, so the upper-cased compare ticks the
            ' box only for a true value. A null gives an empty string and leaves the box clear.
            chkCompoundAPR.Checked = UCase(Trim(rowP("CompoundAPR").ToString)) = "TRUE"
            txtCourtCostOriginal.Text = FormatCurrency(Val(rowP("COURTCOST").ToString))
            chkCourtCostInterest.Checked = UCase(Trim(rowP("CourtCostInterest").ToString)) = "TRUE"
            txtOJCFees.Text = FormatCurrency(Val(rowP("OJCFees").ToString))
            txtCreditorFeesOriginal.Text = FormatCurrency(Val(rowP("CreditorFees").ToString))
            txtAttorneyFeesOriginal.Text = FormatCurrency(Val(rowP("AttorneyFees").ToString))
            txtPreJudgmentInterestOriginal.Text = FormatCurrency(Val(rowP("PreJudgmentInterest").ToString))
        End If

        ' Every row is blanked and its RecordID emptied first, so rows left from an earlier load
        ' or edit are not taken for saved payments.
        For intRow = 0 To m_shoTotalFields - 1
            txtDate(intRow).Text = "" : txtPayment(intRow).Text = "" : txtRebate(intRow).Text = ""
            txtRecoveryFees(intRow).Text = "" : txtCreditorFees(intRow).Text = "" : txtCourtCosts(intRow).Text = ""
            txtAPR(intRow).Text = "" : txtAccountType(intRow).Text = "" : txtPaidBy(intRow).Text = ""
            cboDebtorPay(intRow).Text = "" : chkChangeRate(intRow).Checked = False : chkDelete(intRow).Checked = False
            m_strRecordID(intRow) = ""
        Next

        ' intRow counts the filled rows and is also the 0-based index of the next row to fill.
        intRow = 0
        ' Rows marked NeedDelete are left out, so a payment flagged by an earlier save does not
        ' come back.
        m_strSQL = "SELECT * FROM Payment2 WHERE AccountNumber = ? AND OnlineID = ?" &
            " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        ReadWith(m_recSelect, p_strAccountNumber, p_strOnlineID(p_shoDataBase))
        ' Rows are sorted by payment date in memory. A row whose PaymentDate is not a date sorts
        ' first as Date.MinValue, and the next lines then show it with today's date.
        For Each rowP In m_recSelect.Rows.Cast(Of DataRow).OrderBy(Function(r) If(IsDate(r("PaymentDate").ToString), CDate(r("PaymentDate").ToString), Date.MinValue))
            ' At most m_shoTotalFields - 1 Payment2 rows load, which keeps the last row free for
            ' slot 5. With 10 rows, Payment2 fills at most indexes 0 to 8.
            If intRow >= m_shoTotalFields - 1 Then Exit For
            strTemp = Trim(rowP("PaymentDate").ToString)
            If IsDate(strTemp) Then txtDate(intRow).Text = CDate(strTemp) Else txtDate(intRow).Text = Today
            txtPayment(intRow).Text = Trim(rowP("Payment").ToString)
            txtRebate(intRow).Text = Trim(rowP("Rebate").ToString)
            txtRecoveryFees(intRow).Text = Trim(rowP("Recovery_Fees").ToString)
            txtCreditorFees(intRow).Text = Trim(rowP("OJC_Fees").ToString)
            txtCourtCosts(intRow).Text = Trim(rowP("Court_Costs").ToString)
            txtAPR(intRow).Text = Trim(rowP("APR").ToString)
            chkChangeRate(intRow).Checked = UCase(Trim(rowP("ChangeRate").ToString)) = "TRUE"
            txtAccountType(intRow).Text = Trim(rowP("AccountType").ToString)
            txtPaidBy(intRow).Text = Trim(rowP("IDNumber").ToString)
            ' m_strRecordID is indexed from 0 like the controls, while UpdatePayments keeps its
            ' other per-row arrays from 1, hence its intI - 1 for this array.
            m_strRecordID(intRow) = Trim(rowP("RecordID").ToString)
            ' The first Payment2 row's state is kept only when none is set yet. A non-blank state
            ' in Payment1 below replaces it, and a blank one leaves it.
            If m_strStateName = "" Then m_strStateName = Trim(rowP("StateName").ToString)
            intRow += 1S
        Next

        ' Reset first so a slot 5 row from an earlier load is not kept when this account has none.
        m_shoSlot5Row = 0
        m_strSQL = "SELECT * FROM Payment1 WHERE AccountNumber = ? AND OnlineID = ?;"
        ReadWith(m_recSelect1, p_strAccountNumber, p_strOnlineID(p_shoDataBase))
        If m_recSelect1.Rows.Count > 0 Then
            ' Only the account's first Payment1 row is read.
            rowP = m_recSelect1.Rows(0)
            strTemp = Trim(rowP("StateName").ToString)
            If strTemp > "" Then m_strStateName = strTemp
            strTemp = Trim(rowP("LastDate5").ToString)
            ' Slot 5 takes a row only when LastDate5 holds a date. Otherwise nothing is added and
            ' m_shoSlot5Row stays 0.
            If IsDate(strTemp) Then
                txtDate(intRow).Text = CDate(strTemp)
                txtPayment(intRow).Text = Trim(rowP("LastPayment5").ToString)
                txtRebate(intRow).Text = Trim(rowP("LastRebate5").ToString)
                txtRecoveryFees(intRow).Text = Trim(rowP("LastRecoveryFees5").ToString)
                txtCreditorFees(intRow).Text = Trim(rowP("LastCreditorFees5").ToString)
                txtCourtCosts(intRow).Text = Trim(rowP("LastCourtCosts5").ToString)
                txtAPR(intRow).Text = Trim(rowP("LastAPR5").ToString)
                chkChangeRate(intRow).Checked = UCase(Trim(rowP("Lastchangerate5").ToString)) = "TRUE"
                txtAccountType(intRow).Text = Trim(rowP("LastAccountType5").ToString)
                txtPaidBy(intRow).Text = Trim(rowP("DebtorPay5").ToString)
                m_strRecordID(intRow) = Trim(rowP("RecordID5").ToString)
                intRow += 1S
                ' Stored after the increment, so it is the 1-based row number UpdatePayments
                ' compares with intI. With 3 Payment2 rows, slot 5 fills index 3 and m_shoSlot5Row
                ' is 4.
                m_shoSlot5Row = intRow
            End If
        End If
        ' m_shoTotalRecords is the count of filled rows, Payment2 plus slot 5, and it bounds the
        ' name lookup below.
        m_shoTotalRecords = intRow

        ' The payers the combos offer: a blank, then the account's debtors, each with his ID at the
        ' same index in cboPaidID, as on the account screen.
        m_strSQL = "SELECT Debtors.IDNumber, D_FIRST_NAME, D_LAST_NAME FROM DebtorIndex INNER JOIN Debtors ON DebtorIndex.IDNumber = Debtors.IDNumber" &
            " WHERE DebtorIndex.AccountNumber = ? AND DebtorIndex.OnlineID = ? AND Debtors.OnlineID = ? AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL);"
        ' The online ID is passed twice because the query has one ? for DebtorIndex and one for
        ' Debtors.
        ReadWith(m_recSelect2, p_strAccountNumber, p_strOnlineID(p_shoDataBase), p_strOnlineID(p_shoDataBase))
        ' Both lists start with a blank, so item n of every payer combo and item n of cboPaidID
        ' belong to the same debtor.
        cboPaidID.Items.Clear() : cboPaidID.Items.Add("")
        For intRow = 0 To m_shoTotalFields - 1
            cboDebtorPay(intRow).Items.Clear() : cboDebtorPay(intRow).Items.Add("")
        Next
        For Each rowP In m_recSelect2.Rows
            strTemp = Trim(rowP("D_LAST_NAME").ToString)
            ' Names read as last name, comma, first name, or just the last name when the first is
            ' blank.
            If Trim(rowP("D_FIRST_NAME").ToString) > "" Then strTemp = strTemp & ", " & Trim(rowP("D_FIRST_NAME").ToString)
            cboPaidID.Items.Add(Trim(rowP("IDNumber").ToString))
            For intRow = 0 To m_shoTotalFields - 1
                cboDebtorPay(intRow).Items.Add(strTemp)
            Next
        Next

        ' The payer's name, from Debtors first and from Garnishees when no debtor has the ID.
        For intRow = 0 To m_shoTotalRecords - 1
            ' Rows without a payer ID keep a blank combo.
            If txtPaidBy(intRow).Text > "" Then
                m_strSQL = "SELECT D_FIRST_NAME, D_LAST_NAME FROM Debtors WHERE IDNumber = ? AND OnlineID = ?;"
                ' m_recSelect1 is reused here, since the Payment1 row has already been read from
                ' it.
                ReadWith(m_recSelect1, txtPaidBy(intRow).Text, p_strOnlineID(p_shoDataBase))
                If m_recSelect1.Rows.Count > 0 Then
                    strTemp = Trim(m_recSelect1.Rows(0)("D_LAST_NAME").ToString)
                    If Trim(m_recSelect1.Rows(0)("D_FIRST_NAME").ToString) > "" Then strTemp = strTemp & ", " & Trim(m_recSelect1.Rows(0)("D_FIRST_NAME").ToString)
                Else
                    m_strSQL = "SELECT FullName FROM Garnishees WHERE IDNumber = ? AND OnlineID = ?;"
                    ReadWith(m_recSelect1, txtPaidBy(intRow).Text, p_strOnlineID(p_shoDataBase))
                    ' When neither table has the ID, the ID itself is shown as the name.
                    strTemp = txtPaidBy(intRow).Text
                    If m_recSelect1.Rows.Count > 0 Then strTemp = Trim(m_recSelect1.Rows(0)("FullName").ToString)
                End If
                cboDebtorPay(intRow).Text = strTemp
            End If
        Next

    End Sub

    ''' <summary>
    ''' Picking a payer puts his ID, from cboPaidID at the same index, in the row's paid-by box.
    ''' </summary>
    Private Sub CboDebtorPay_SelectedIndexChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles cboDebtorPay1.SelectedIndexChanged, cboDebtorPay2.SelectedIndexChanged, cboDebtorPay3.SelectedIndexChanged, cboDebtorPay4.SelectedIndexChanged, cboDebtorPay5.SelectedIndexChanged, cboDebtorPay6.SelectedIndexChanged,
            cboDebtorPay7.SelectedIndexChanged, cboDebtorPay8.SelectedIndexChanged, cboDebtorPay9.SelectedIndexChanged, cboDebtorPay10.SelectedIndexChanged, cboDebtorPay11.SelectedIndexChanged, cboDebtorPay12.SelectedIndexChanged,
            cboDebtorPay13.SelectedIndexChanged, cboDebtorPay14.SelectedIndexChanged, cboDebtorPay15.SelectedIndexChanged, cboDebtorPay16.SelectedIndexChanged, cboDebtorPay17.SelectedIndexChanged, cboDebtorPay18.SelectedIndexChanged,
            cboDebtorPay19.SelectedIndexChanged, cboDebtorPay20.SelectedIndexChanged, cboDebtorPay21.SelectedIndexChanged, cboDebtorPay22.SelectedIndexChanged, cboDebtorPay23.SelectedIndexChanged, cboDebtorPay24.SelectedIndexChanged,
            cboDebtorPay25.SelectedIndexChanged, cboDebtorPay26.SelectedIndexChanged, cboDebtorPay27.SelectedIndexChanged, cboDebtorPay28.SelectedIndexChanged, cboDebtorPay29.SelectedIndexChanged, cboDebtorPay30.SelectedIndexChanged,
            cboDebtorPay31.SelectedIndexChanged, cboDebtorPay32.SelectedIndexChanged, cboDebtorPay33.SelectedIndexChanged, cboDebtorPay34.SelectedIndexChanged, cboDebtorPay35.SelectedIndexChanged, cboDebtorPay36.SelectedIndexChanged,
            cboDebtorPay37.SelectedIndexChanged, cboDebtorPay38.SelectedIndexChanged, cboDebtorPay39.SelectedIndexChanged, cboDebtorPay40.SelectedIndexChanged, cboDebtorPay41.SelectedIndexChanged, cboDebtorPay42.SelectedIndexChanged,
            cboDebtorPay43.SelectedIndexChanged, cboDebtorPay44.SelectedIndexChanged, cboDebtorPay45.SelectedIndexChanged, cboDebtorPay46.SelectedIndexChanged, cboDebtorPay47.SelectedIndexChanged, cboDebtorPay48.SelectedIndexChanged,
            cboDebtorPay49.SelectedIndexChanged, cboDebtorPay50.SelectedIndexChanged, cboDebtorPay51.SelectedIndexChanged, cboDebtorPay52.SelectedIndexChanged, cboDebtorPay53.SelectedIndexChanged, cboDebtorPay54.SelectedIndexChanged,
            cboDebtorPay55.SelectedIndexChanged, cboDebtorPay56.SelectedIndexChanged, cboDebtorPay57.SelectedIndexChanged, cboDebtorPay58.SelectedIndexChanged, cboDebtorPay59.SelectedIndexChanged, cboDebtorPay60.SelectedIndexChanged,
            cboDebtorPay61.SelectedIndexChanged, cboDebtorPay62.SelectedIndexChanged, cboDebtorPay63.SelectedIndexChanged, cboDebtorPay64.SelectedIndexChanged, cboDebtorPay65.SelectedIndexChanged, cboDebtorPay66.SelectedIndexChanged,
            cboDebtorPay67.SelectedIndexChanged, cboDebtorPay68.SelectedIndexChanged, cboDebtorPay69.SelectedIndexChanged, cboDebtorPay70.SelectedIndexChanged, cboDebtorPay71.SelectedIndexChanged, cboDebtorPay72.SelectedIndexChanged,
            cboDebtorPay73.SelectedIndexChanged, cboDebtorPay74.SelectedIndexChanged, cboDebtorPay75.SelectedIndexChanged, cboDebtorPay76.SelectedIndexChanged, cboDebtorPay77.SelectedIndexChanged, cboDebtorPay78.SelectedIndexChanged,
            cboDebtorPay79.SelectedIndexChanged, cboDebtorPay80.SelectedIndexChanged, cboDebtorPay81.SelectedIndexChanged, cboDebtorPay82.SelectedIndexChanged, cboDebtorPay83.SelectedIndexChanged, cboDebtorPay84.SelectedIndexChanged,
            cboDebtorPay85.SelectedIndexChanged, cboDebtorPay86.SelectedIndexChanged, cboDebtorPay87.SelectedIndexChanged, cboDebtorPay88.SelectedIndexChanged, cboDebtorPay89.SelectedIndexChanged, cboDebtorPay90.SelectedIndexChanged,
            cboDebtorPay91.SelectedIndexChanged, cboDebtorPay92.SelectedIndexChanged, cboDebtorPay93.SelectedIndexChanged, cboDebtorPay94.SelectedIndexChanged, cboDebtorPay95.SelectedIndexChanged, cboDebtorPay96.SelectedIndexChanged,
            cboDebtorPay97.SelectedIndexChanged, cboDebtorPay98.SelectedIndexChanged, cboDebtorPay99.SelectedIndexChanged, cboDebtorPay100.SelectedIndexChanged, cboDebtorPay101.SelectedIndexChanged, cboDebtorPay102.SelectedIndexChanged,
            cboDebtorPay103.SelectedIndexChanged, cboDebtorPay104.SelectedIndexChanged, cboDebtorPay105.SelectedIndexChanged, cboDebtorPay106.SelectedIndexChanged, cboDebtorPay107.SelectedIndexChanged, cboDebtorPay108.SelectedIndexChanged,
            cboDebtorPay109.SelectedIndexChanged, cboDebtorPay110.SelectedIndexChanged, cboDebtorPay111.SelectedIndexChanged, cboDebtorPay112.SelectedIndexChanged, cboDebtorPay113.SelectedIndexChanged, cboDebtorPay114.SelectedIndexChanged,
            cboDebtorPay115.SelectedIndexChanged, cboDebtorPay116.SelectedIndexChanged, cboDebtorPay117.SelectedIndexChanged, cboDebtorPay118.SelectedIndexChanged, cboDebtorPay119.SelectedIndexChanged, cboDebtorPay120.SelectedIndexChanged,
            cboDebtorPay121.SelectedIndexChanged, cboDebtorPay122.SelectedIndexChanged, cboDebtorPay123.SelectedIndexChanged, cboDebtorPay124.SelectedIndexChanged, cboDebtorPay125.SelectedIndexChanged, cboDebtorPay126.SelectedIndexChanged,
            cboDebtorPay127.SelectedIndexChanged, cboDebtorPay128.SelectedIndexChanged, cboDebtorPay129.SelectedIndexChanged, cboDebtorPay130.SelectedIndexChanged, cboDebtorPay131.SelectedIndexChanged, cboDebtorPay132.SelectedIndexChanged,
            cboDebtorPay133.SelectedIndexChanged, cboDebtorPay134.SelectedIndexChanged, cboDebtorPay135.SelectedIndexChanged, cboDebtorPay136.SelectedIndexChanged, cboDebtorPay137.SelectedIndexChanged, cboDebtorPay138.SelectedIndexChanged,
            cboDebtorPay139.SelectedIndexChanged, cboDebtorPay140.SelectedIndexChanged, cboDebtorPay141.SelectedIndexChanged, cboDebtorPay142.SelectedIndexChanged, cboDebtorPay143.SelectedIndexChanged, cboDebtorPay144.SelectedIndexChanged,
            cboDebtorPay145.SelectedIndexChanged, cboDebtorPay146.SelectedIndexChanged, cboDebtorPay147.SelectedIndexChanged, cboDebtorPay148.SelectedIndexChanged, cboDebtorPay149.SelectedIndexChanged, cboDebtorPay150.SelectedIndexChanged,
            cboDebtorPay151.SelectedIndexChanged, cboDebtorPay152.SelectedIndexChanged, cboDebtorPay153.SelectedIndexChanged, cboDebtorPay154.SelectedIndexChanged, cboDebtorPay155.SelectedIndexChanged, cboDebtorPay156.SelectedIndexChanged,
            cboDebtorPay157.SelectedIndexChanged, cboDebtorPay158.SelectedIndexChanged, cboDebtorPay159.SelectedIndexChanged, cboDebtorPay160.SelectedIndexChanged

        ' Setting m_shoSkipCombo to 1 turns this handler off. A SelectedIndex below 0 means no
        ' item is selected, as after the lists are cleared.
        If m_shoSkipCombo = 1 Or Sender.SelectedIndex < 0 Then Exit Sub
        Dim txtPaidBy() As TextBox = getControlArray(Me, "txtPaidBy")
        ' The row comes from the control name: cboDebtorPay12 gives 12 after the prefix, so index
        ' 11. Choosing the blank first item puts an empty ID in the box.
        txtPaidBy(CInt(Val(Mid(Sender.Name, Len("cboDebtorPay") + 1))) - 1).Text = cboPaidID.Items(Sender.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Works every payment through from the original terms, the way the account screen works its
    ''' five slots: interest since the row before at that row's rate (simple, or by 30-day months
    ''' when compounded), the payment less fees and court costs to interest first and the rest to
    ''' principal. With m_shoSave = 1 the rows are written back: Payment2 rows (a ticked delete
    ''' marks the row NeedDelete), slot 5 and the saved totals in Payment1.
    ''' </summary>
    Private Sub UpdatePayments()
        Dim txtDate() As TextBox = getControlArray(Me, "txtDate")
        Dim txtPayment() As TextBox = getControlArray(Me, "txtPayment")
        Dim txtRebate() As TextBox = getControlArray(Me, "txtRebate")
        Dim txtRecoveryFees() As TextBox = getControlArray(Me, "txtRecoveryFees")
        Dim txtCreditorFees() As TextBox = getControlArray(Me, "txtCreditorFees")
        Dim txtCourtCosts() As TextBox = getControlArray(Me, "txtCourtCosts")
        Dim txtAPR() As TextBox = getControlArray(Me, "txtAPR")
        Dim txtAccountType() As TextBox = getControlArray(Me, "txtAccountType")
        Dim txtPaidBy() As TextBox = getControlArray(Me, "txtPaidBy")
        Dim chkChangeRate() As CheckBox = getControlArray(Me, "chkChangeRate")
        Dim chkDelete() As CheckBox = getControlArray(Me, "chkDelete")
        Dim lblInterestSince() As Label = getControlArray(Me, "lblInterestSince")
        Dim lblTotalIntPrin() As Label = getControlArray(Me, "lblTotalIntPrin")
        Dim intI As Short, intLast As Short, intPrev As Short, lngMonths As Long, lngDays As Long
        Dim decAPR As Decimal, decBase As Decimal, decPer As Decimal, decNet As Decimal
        Dim decSaved(5) As Decimal, decPaidCreditorFees As Decimal, decPaidCourtCosts As Decimal

        ' When m_shoGotError is 1, nothing is worked out, shown or saved.
        If m_shoGotError = 1 Then Exit Sub

        ' Blank original amounts become zero so the CDec calls below get a value.
        If txtAmountOriginal.Text = "" Then txtAmountOriginal.Text = "$0.00"
        If txtCourtCostOriginal.Text = "" Then txtCourtCostOriginal.Text = "$0.00"
        If txtOJCFees.Text = "" Then txtOJCFees.Text = "$0.00"
        If Not IsDate(txtInterestDateOriginal.Text) Then txtInterestDateOriginal.Text = Today
        ' Index 0 of the per-row arrays holds the original terms, which the first kept row chains
        ' from; interest owed starts at 0.
        m_dteDate(0) = CDate(txtInterestDateOriginal.Text)
        m_decPrincipalOwed(0) = CDec(txtAmountOriginal.Text)
        m_decCourtOwed(0) = CDec(txtCourtCostOriginal.Text)
        m_decInterestOwed(0) = 0
        decAPR = Val(txtAPROriginal.Text)

        ' intLast is the last row with any date text. Blank rows before it are still worked, and
        ' they get the previous kept row's date.
        intLast = 0
        For intI = 1 To m_shoTotalFields
            If txtDate(intI - 1).Text > "" Then intLast = intI
        Next

        ' intPrev is the last row not ticked for delete, or 0 for the original terms. Each kept
        ' row's days and balances run from it.
        intPrev = 0
        For intI = 1 To intLast
            m_shoDelete(intI) = If(chkDelete(intI - 1).Checked, 1S, 0S)
            ' A row with no valid date takes the date of the row it chains from. That makes its
            ' day count 0, so it adds no interest.
            If Not IsDate(txtDate(intI - 1).Text) Then txtDate(intI - 1).Text = m_dteDate(intPrev)
            ' The round trip through CDate rewrites the box in the usual date form.
            txtDate(intI - 1).Text = CDate(txtDate(intI - 1).Text)
            m_dteDate(intI) = CDate(txtDate(intI - 1).Text)
            ' Any non-numeric amount becomes zero before formatting, so the CDec reads below get a
            ' number.
            If Not IsNumeric(txtPayment(intI - 1).Text) Then txtPayment(intI - 1).Text = "$0.00"
            If Not IsNumeric(txtRebate(intI - 1).Text) Then txtRebate(intI - 1).Text = "$0.00"
            If Not IsNumeric(txtRecoveryFees(intI - 1).Text) Then txtRecoveryFees(intI - 1).Text = "$0.00"
            If Not IsNumeric(txtCreditorFees(intI - 1).Text) Then txtCreditorFees(intI - 1).Text = "$0.00"
            If Not IsNumeric(txtCourtCosts(intI - 1).Text) Then txtCourtCosts(intI - 1).Text = "$0.00"
            txtPayment(intI - 1).Text = FormatCurrency(txtPayment(intI - 1).Text)
            txtRebate(intI - 1).Text = FormatCurrency(txtRebate(intI - 1).Text)
            txtRecoveryFees(intI - 1).Text = FormatCurrency(txtRecoveryFees(intI - 1).Text)
            txtCreditorFees(intI - 1).Text = FormatCurrency(txtCreditorFees(intI - 1).Text)
            txtCourtCosts(intI - 1).Text = FormatCurrency(txtCourtCosts(intI - 1).Text)
            m_decPayment(intI) = CDec(txtPayment(intI - 1).Text)
            m_decRebate(intI) = CDec(txtRebate(intI - 1).Text)
            m_decRecoveryFees(intI) = CDec(txtRecoveryFees(intI - 1).Text)
            m_decOJCFees(intI) = CDec(txtCreditorFees(intI - 1).Text)
            m_decCourtCosts(intI) = CDec(txtCourtCosts(intI - 1).Text)
            m_blnChangeRate(intI) = chkChangeRate(intI - 1).Checked
            ' The rate carries down the rows until a row with its change-rate box ticked.
            If m_blnChangeRate(intI) = False Then txtAPR(intI - 1).Text = decAPR
            ' The rate text saved for the row is the rate shown, which is the carried rate unless
            ' the row's box is ticked.
            m_strAPR(intI) = txtAPR(intI - 1).Text
            m_strAccountType(intI) = txtAccountType(intI - 1).Text
            m_strIDNumber(intI) = txtPaidBy(intI - 1).Text

            ' A row ticked for delete is skipped in the chain: intPrev does not move, so the next
            ' kept row counts days and balances from the row before it. The deleted row's labels
            ' are left as they were.
            If m_shoDelete(intI) = 0 Then
                ' DateDiff counts calendar days from the previous kept row's date to this row's
                ' date.
                m_lngDays(intI) = DateDiff(DateInterval.Day, m_dteDate(intPrev), m_dteDate(intI))
                decBase = m_decPrincipalOwed(intPrev)
                If chkCourtCostInterest.Checked = True Then decBase += m_decCourtOwed(intPrev)
                If chkCompoundAPR.Checked = False Then
                    ' Simple interest by day on a 365-day year, with APR in percent: 1000 at 10
                    ' over 73 days gives 1000 * (10 / 365) * 73 / 100 = 20.
                    m_decInterestSince(intI) = decBase * (decAPR / 365) * m_lngDays(intI) / 100
                Else
                    ' Compounding adds unpaid interest to the base. Each whole 30-day month's
                    ' interest is then added to the base before the next month and before the
                    ' leftover days.
                    decBase += m_decInterestOwed(intPrev)
                    ' For example, 75 days is 2 months and 15 days. At APR 36.5 on 1000, the
                    ' months give 30 and 30.90 and the days 15.91, for 76.81 in all.
                    lngMonths = Int(m_lngDays(intI) / 30)
                    lngDays = m_lngDays(intI) - (lngMonths * 30)
                    m_decInterestSince(intI) = 0
                    For lngMonth As Long = 1 To lngMonths
                        decPer = decBase * (decAPR / 365) * 30 / 100
                        m_decInterestSince(intI) += decPer
                        decBase += decPer
                    Next
                    m_decInterestSince(intI) += decBase * (decAPR / 365) * lngDays / 100
                End If
                ' This is what the payment leaves after recovery fees, creditor fees and court
                ' costs, with the rebate counted as paid.
                decNet = m_decPayment(intI) + m_decRebate(intI) - m_decRecoveryFees(intI) - m_decOJCFees(intI) - m_decCourtCosts(intI)
                m_decAppInterest(intI) = decNet
                ' Interest is paid first, up to what was owed plus what accrued, and the rest of
                ' decNet goes to principal. With 20 of interest and a net of 90, 20 goes to
                ' interest and 70 to principal. A net below the interest all goes to interest and
                ' leaves principal as it was.
                If m_decAppInterest(intI) > m_decInterestOwed(intPrev) + m_decInterestSince(intI) Then m_decAppInterest(intI) = m_decInterestOwed(intPrev) + m_decInterestSince(intI)
                m_decAppPrincipal(intI) = decNet - m_decAppInterest(intI)
                m_decInterestOwed(intI) = m_decInterestOwed(intPrev) + m_decInterestSince(intI) - m_decAppInterest(intI)
                m_decPrincipalOwed(intI) = m_decPrincipalOwed(intPrev) - m_decAppPrincipal(intI)
                ' Court costs paid come off the court balance, not the principal.
                m_decCourtOwed(intI) = m_decCourtOwed(intPrev) - m_decCourtCosts(intI)
                m_decBalance(intI) = m_decPrincipalOwed(intI) + m_decInterestOwed(intI)
                decPaidCreditorFees += m_decOJCFees(intI)
                decPaidCourtCosts += m_decCourtCosts(intI)
                lblInterestSince(intI - 1).Text = FormatCurrency(m_decInterestSince(intI))
                lblTotalIntPrin(intI - 1).Text = FormatCurrency(m_decAppPrincipal(intI) + m_decAppInterest(intI))
                ' The slot 5 row is kept out of these totals because its figures are saved in
                ' Payment1's own slot 5 columns.
                If intI <> m_shoSlot5Row Then
                    decSaved(0) += m_decPayment(intI) : decSaved(1) += m_decRebate(intI)
                    decSaved(2) += m_decRecoveryFees(intI) : decSaved(3) += m_decOJCFees(intI)
                    decSaved(4) += m_decCourtCosts(intI) : decSaved(5) += m_decAppInterest(intI)
                End If
                intPrev = intI
            End If
            ' A ticked row's own rate takes effect from the next row on, because this row's
            ' interest was already worked at the rate before it. This test sits outside the delete
            ' test, so a row ticked for delete can still change the rate.
            If m_blnChangeRate(intI) = True Then decAPR = Val(txtAPR(intI - 1).Text)
        Next

        ' Today's balance: what the last row left owing plus the interest since.
        decBase = m_decPrincipalOwed(intPrev)
        If chkCourtCostInterest.Checked = True Then decBase += m_decCourtOwed(intPrev)
        If chkCompoundAPR.Checked = True Then decBase += m_decInterestOwed(intPrev)
        ' Interest to today is a single simple-rate step, with no 30-day months, over the days
        ' since the last kept row's date. Its base takes in court costs and unpaid interest as the
        ' two boxes say.
        decPer = decBase * (decAPR / 365) * DateDiff(DateInterval.Day, m_dteDate(intPrev), Today) / 100
        ' With no kept rows intPrev is 0, so the balance is the original amount plus interest from
        ' the original interest date.
        m_decBalance(0) = m_decPrincipalOwed(intPrev) + m_decInterestOwed(intPrev) + decPer
        lblCurrentBalance.Text = FormatCurrency(m_decBalance(0))
        lblCreditorFees.Text = txtOJCFees.Text
        Dim lblOwedCreditorFees() As Label = getControlArray(Me, "lblOwedCreditorFees")
        Dim lblOwedCourtCosts() As Label = getControlArray(Me, "lblOwedCourtCosts")
        ' Up to eight labels of each kind are set; the Nothing checks skip any entry that holds no
        ' label.
        For intI = 0 To 7
            ' Creditor fees owed are the original OJC fees less the creditor fees in kept rows.
            ' Court costs owed come from the last kept row.
            If lblOwedCreditorFees(intI) IsNot Nothing Then lblOwedCreditorFees(intI).Text = FormatCurrency(CDec(txtOJCFees.Text) - decPaidCreditorFees)
            If lblOwedCourtCosts(intI) IsNot Nothing Then lblOwedCourtCosts(intI).Text = FormatCurrency(m_decCourtOwed(intPrev))
        Next

        ' With m_shoSave at 0 the work ends with the display, and nothing is written.
        If m_shoSave = 0 Then Exit Sub

        ' Only the slot 5 row and rows loaded with a RecordID are written. A payment typed into a
        ' blank row has neither, so it is not saved here.
        For intI = 1 To intLast
            ' The slot 5 test comes first, so that row always goes to Payment1's columns whether
            ' or not its delete box is ticked. Its owed figures become the saved last-owed values.
            If intI = m_shoSlot5Row Then
                m_strSQL = "UPDATE Payment1 SET LastDate5 = ?, LastPayment5 = ?, LastRebate5 = ?, LastRecoveryFees5 = ?," &
                    " LastCreditorFees5 = ?, LastCourtCosts5 = ?, LastAPR5 = ?, Lastchangerate5 = ?, LastAccountType5 = ?," &
                    " DebtorPay5 = ?, AppInterest5 = ?, LastPrincipalOwed = ?, LastInterestOwed = ?, LastCourtOwed = ?" &
                    " WHERE AccountNumber = ? AND OnlineID = ?;"
                ' Sixteen values in the order of the ?s: the fourteen SET columns, then the
                ' account number and online ID.
                WriteWith(txtDate(intI - 1).Text, m_decPayment(intI), m_decRebate(intI), m_decRecoveryFees(intI),
                          m_decOJCFees(intI), m_decCourtCosts(intI), m_strAPR(intI), m_blnChangeRate(intI), m_strAccountType(intI),
                          m_strIDNumber(intI), m_decAppInterest(intI), m_decPrincipalOwed(intI), m_decInterestOwed(intI),
                          m_decCourtOwed(intI), p_strAccountNumber, p_strOnlineID(p_shoDataBase))
            ElseIf m_strRecordID(intI - 1) > "" Then
                If m_shoDelete(intI) = 1 Then
                    m_strSQL = "UPDATE Payment2 SET NeedDelete = ? WHERE RecordID = ? AND OnlineID = ?;"
                    ' A deleted row is only flagged, and PopulateFields leaves flagged rows out on
                    ' the next load.
                    WriteWith(True, m_strRecordID(intI - 1), p_strOnlineID(p_shoDataBase))
                Else
                    m_strSQL = "UPDATE Payment2 SET PaymentDate = ?, Payment = ?, Rebate = ?, Recovery_Fees = ?, OJC_Fees = ?," &
                        " Court_Costs = ?, APR = ?, ChangeRate = ?, AccountType = ?, IDNumber = ?, AppInterest = ?, RecordStamp = ?" &
                        " WHERE RecordID = ? AND OnlineID = ?;"
                    ' RecordStamp gets the current time in UTC, as text.
                    WriteWith(txtDate(intI - 1).Text, m_decPayment(intI), m_decRebate(intI), m_decRecoveryFees(intI),
                              m_decOJCFees(intI), m_decCourtCosts(intI), m_strAPR(intI), m_blnChangeRate(intI), m_strAccountType(intI),
                              m_strIDNumber(intI), m_decAppInterest(intI), CStr(Now.ToUniversalTime), m_strRecordID(intI - 1),
                              p_strOnlineID(p_shoDataBase))
                End If
                ' One untagged sync row per online user, as for the new rows.
                m_strSQL = "DELETE FROM DranoRenRI WHERE RecordID = ? AND OnlineID = ? AND WhichTable = ? AND (Tagged = '' OR Tagged IS NULL);"
                ' Untagged sync rows for this record are removed before new ones go in, so saving
                ' twice still leaves one per user. Tagged rows stay.
                WriteWith(m_strRecordID(intI - 1), p_strOnlineID(p_shoDataBase), "Payment2")
                ' Users are numbered from 1 in p_strOnlineUsers for the current database.
                For intUser As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable) VALUES (?, ?, ?, ?);"
                    WriteWith(m_strRecordID(intI - 1), p_strOnlineID(p_shoDataBase), p_strOnlineUsers(p_shoDataBase, intUser), "Payment2")
                Next
            End If
        Next

        ' The saved totals are the Payment2 rows, which the account screen adds to its five slots.
        m_strSQL = "UPDATE Payment1 SET SavedPayments = ?, SavedRebates = ?, SavedRecoveryFees = ?, SavedCreditorFees = ?," &
            " SavedCourtCosts = ?, SavedInterest = ? WHERE AccountNumber = ? AND OnlineID = ?;"
        ' The totals are written on every save, zeros included, from the kept rows other than slot
        ' 5 worked out above.
        WriteWith(decSaved(0), decSaved(1), decSaved(2), decSaved(3), decSaved(4), decSaved(5),
                  p_strAccountNumber, p_strOnlineID(p_shoDataBase))

    End Sub

End Class
