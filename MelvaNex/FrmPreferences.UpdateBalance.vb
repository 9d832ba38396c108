' Recomputes one account's judgment balance from its payment history and writes it back.
' UpdateBalance gathers the Judgment terms, the payment2 rows and the five payment slots on the
' payment1 row as '#'-joined records in lstPayments, then parses them into parallel arrays: index
' 0 is today, the last index the interest start date, and each index between one entry. Walking
' from the oldest interval to today, it accrues simple or 30-day compounded interest and splits
' each net payment between interest and principal. It then rewrites the payment1 slots and
' payment2 rows, stores totals, per diem and balance, and refreshes the DranoRenRI and DranoRenMA
' rows.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only through form state: m_strAccountNumber and p_strOnlineID(p_shoDataBase) pick the
    ''' account, m_strStateName goes into new payment2 rows, lstPayments and txtTemp serve as
    ''' scratch space, and every query reaches ReadData, WriteData or WriteDataW through m_strSQL.
    ''' Reads set m_strWhichRead to "2" and take their rows from m_recSelect2, which each read
    ''' replaces. The order matters: payment1's slots and payment2 are emptied before being refilled
    ''' from the arrays, so the arrays must be complete before the first write.
    ''' </summary>
    Private Sub UpdateBalance()
        Dim strSQL As String
        Dim X As Long
        Dim Y As Long
        Dim strWhere As String
        Dim Z As Short
        Dim Counter As Short
        Dim strData As String
        Dim Counter1 As Short
        Dim curBalance As Decimal
        Dim curPayment As Decimal
        ' Despite its name, strPayment holds the Judgment apr text; it is the rate every entry
        ' starts with and the one in force until a change-rate entry replaces it.
        Dim strPayment As String = "0"
        ' curInterestBalance takes the Judgment amount column and becomes the starting principal;
        ' curInterestOwed takes courtcost and becomes the starting court-cost balance.
        Dim curInterestBalance As Decimal = 0.0
        Dim strInterestDate As String
        Dim blnCourtCostInterest As Boolean
        Dim blnCompoundAPR As Boolean
        Dim curInterestOwed As Decimal = 0.0
        Dim curExpenses As Decimal = 0.0
        ' Increment holds the Judgment ojcfees value, used at the end as fees still owed once the
        ' entries' creditor fees are subtracted.
        Dim Increment As Decimal = 0.0
        Dim LineItemAPR As String
        Dim ChangeRate As Boolean
        Dim LineItemIRS3971 As String
        Dim LineItemAccountType As String
        Dim pos As Long
        Dim DateString As String
        Dim strDay As String
        Dim strMonth As String
        Dim TempPayment As String
        Dim TempRebate As String
        Dim TempRecoveryFees As String
        Dim TempCreditorFees As String
        Dim TempCourtCosts As String
        ' The arrays below run in parallel from index 0 to Counter1 + 1: index 0 is today, 1 to
        ' Counter1 are the entries, and Counter1 + 1 is the interest start date with the opening
        ' balances.
        Dim DateArray() As Date
        Dim PaymentArray() As Decimal
        Dim RebateArray() As Decimal
        Dim RecoveryFeesArray() As Decimal
        Dim CreditorFeesArray() As Decimal
        Dim CourtCostsArray() As Decimal
        Dim APRArray() As String
        Dim ChangeRateArray() As Boolean
        Dim IDNumberArray() As String
        Dim AccountTypeArray() As String
        Dim PrincipalBalArray() As Decimal
        Dim CourtCostBalArray() As Decimal
        Dim InterestBalArray() As Decimal
        Dim DaysArray() As Short
        Dim InterestOwedArray() As Decimal
        Dim TotalArray() As Decimal
        Dim InterestPaymentArray() As Decimal
        Dim BalanceArray() As Decimal
        ' ErrorArray2 marks with 1 the entries that are not stored again: those with no rate
        ' change and a zero payment.
        Dim ErrorArray2() As Short
        Dim FeeAmount As Decimal
        Dim Years As Long
        Dim Days As Short
        Dim FeeInterest As Decimal
        Dim nmonths As Long
        Dim SavedPayments As Decimal
        Dim SavedRecoveryFees As Decimal
        Dim SavedCreditorFees As Decimal
        Dim SavedCourtCosts As Decimal
        Dim intCounter As Int16
        Dim PerDiem As Decimal
        Dim InterestStartDate As Date
        ' always set the hourglass pointer
        Cursor.Current = Cursors.WaitCursor
        ' lstPayments holds every entry as one text record until the arrays are built, so it must
        ' start empty.
        lstPayments.Items.Clear()
        ' get the interest information
        strSQL = "SELECT courtcost, ojcfees, apr, amount, interestdate,"
        strSQL = strSQL & " CourtCostInterest, CompoundAPR FROM Judgment"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()
        strData = Trim(m_recSelect2.Rows(0).Item("courtcost").ToString)
        If strData = "" Then
            strData = "0"
        End If
        curInterestOwed = CType(strData, Decimal)
        strData = Trim(m_recSelect2.Rows(0).Item("ojcfees").ToString)
        If strData = "" Then
            strData = "0"
        End If
        Increment = CType(strData, Decimal)
        strPayment = Trim(m_recSelect2.Rows(0).Item("apr").ToString)
        If strPayment = "" Then
            strPayment = "0"
        End If
        strData = Trim(m_recSelect2.Rows(0).Item("amount").ToString)
        If strData = "" Then
            strData = "0"
        End If
        curInterestBalance = CType(strData, Decimal)
        ' A blank interest date falls back to today, held as text and converted back to Date for
        ' the base slot and for the slot 1 date filter.
        strInterestDate = Trim(m_recSelect2.Rows(0).Item("interestdate").ToString)
        If strInterestDate = "" Then
            strInterestDate = Today
        End If
        blnCourtCostInterest = False
        strData = Trim(m_recSelect2.Rows(0).Item("CourtCostInterest").ToString)
        ' Only the text "True" in any letter case, after trimming, turns a flag on; blank, NULL or
        ' anything else leaves it False.
        If UCase(strData) = "TRUE" Then
            blnCourtCostInterest = True
        End If
        blnCompoundAPR = False
        strData = Trim(m_recSelect2.Rows(0).Item("CompoundAPR").ToString)
        If UCase(strData) = "TRUE" Then
            blnCompoundAPR = True
        End If
        ' now get the first line information
        strSQL = "SELECT Totalexpenses From payment1"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()
        strData = Trim(m_recSelect2.Rows(0).Item("totalexpenses").ToString)
        If strData = "" Then
            strData = "0"
        End If
        curExpenses = CType(strData, Decimal)
        ' Rows flagged NeedDelete are left out, NULL counting as not flagged; the ORDER BY fixes
        ' the order in which they are appended to lstPayments.
        strSQL = "SELECT payment2.* From payment2"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " ORDER BY PaymentDate;"
        m_strSQL = strSQL
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            For X = 0 To m_recSelect2.Rows.Count - 1
                ' A non-blank date is converted to Date and back to text, so the date text in
                ' every record takes the same format whatever the column held.
                DateString = Trim(m_recSelect2.Rows(X).Item("paymentdate").ToString)
                If DateString > "" Then
                    DateString = CType(DateString, Date)
                End If
                TempPayment = Trim(m_recSelect2.Rows(X).Item("payment").ToString)
                TempRebate = Trim(m_recSelect2.Rows(X).Item("rebate").ToString)
                TempRecoveryFees = Trim(m_recSelect2.Rows(X).Item("recovery_fees").ToString)
                TempCreditorFees = Trim(m_recSelect2.Rows(X).Item("ojc_fees").ToString)
                TempCourtCosts = Trim(m_recSelect2.Rows(X).Item("court_costs").ToString)
                LineItemAPR = Trim(m_recSelect2.Rows(X).Item("apr").ToString)
                ChangeRate = False
                strData = Trim(m_recSelect2.Rows(X).Item("changerate").ToString)
                If UCase(strData) = "TRUE" Then
                    ChangeRate = True
                End If
                ' An empty IDNumber is stored as "0" so the field is never empty inside the
                ' record; the writes turn "0" back into an empty value.
                LineItemIRS3971 = Trim(m_recSelect2.Rows(X).Item("IDNumber").ToString)
                If LineItemIRS3971 = "" Then
                    LineItemIRS3971 = "0"
                End If
                LineItemAccountType = Trim(m_recSelect2.Rows(X).Item("AccountType").ToString)
                ' Builds a sort key from text such as "3/7/2021": dropping the last five
                ' characters leaves "3/7", the part before "/" becomes "03" and the part after
                ' becomes "07", giving "20210307". The slicing expects the text to end in "/" and
                ' a four-digit year, with one "/" before that.
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                ' The record is the key, the date text, payment, rebate, recovery fees, ojc fees,
                ' court costs, apr, ChangeRate as "True" or "False", IDNumber and AccountType, in
                ' that order; the parse loop reads the fields back in exactly this order, so no
                ' field may contain "#".
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                lstPayments.Items.Add(strData)
            Next X
        End If
        ' now get the other established payments after the judgment change rate
        strSQL = "SELECT payment1.* From payment1"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            DateString = Trim(m_recSelect2.Rows(0).Item("LastDate1").ToString)
            TempPayment = Trim(m_recSelect2.Rows(0).Item("LastPayment1").ToString)
            TempRebate = Trim(m_recSelect2.Rows(0).Item("LastRebate1").ToString)
            TempRecoveryFees = Trim(m_recSelect2.Rows(0).Item("LastRecoveryFees1").ToString)
            TempCreditorFees = Trim(m_recSelect2.Rows(0).Item("LastCreditorFees1").ToString)
            TempCourtCosts = Trim(m_recSelect2.Rows(0).Item("LastCourtCosts1").ToString)
            LineItemAPR = Trim(m_recSelect2.Rows(0).Item("LastApr1").ToString)
            ChangeRate = False
            strData = Trim(m_recSelect2.Rows(0).Item("LastChangeRate1").ToString)
            If UCase(strData) = "TRUE" Then ChangeRate = True
            LineItemIRS3971 = Trim(m_recSelect2.Rows(0).Item("DebtorPay1").ToString)
            If LineItemIRS3971 = "" Then
                LineItemIRS3971 = "0"
            End If
            LineItemAccountType = Trim(m_recSelect2.Rows(0).Item("LastAccountType1").ToString)
            ' A blank slot date means the slot is empty and no record is added.
            If DateString > "" Then
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                ' Slot 1 is kept only when its date is on or after the interest date; slots 2 to 5
                ' go through the same steps without this filter and are added whenever their date
                ' is filled.
                If CType(DateString, Date) >= CType(strInterestDate, Date) Then
                    lstPayments.Items.Add(strData)
                End If
            End If
            DateString = Trim(m_recSelect2.Rows(0).Item("LastDate2").ToString)
            TempPayment = Trim(m_recSelect2.Rows(0).Item("LastPayment2").ToString)
            TempRebate = Trim(m_recSelect2.Rows(0).Item("LastRebate2").ToString)
            TempRecoveryFees = Trim(m_recSelect2.Rows(0).Item("LastRecoveryFees2").ToString)
            TempCreditorFees = Trim(m_recSelect2.Rows(0).Item("LastCreditorFees2").ToString)
            TempCourtCosts = Trim(m_recSelect2.Rows(0).Item("LastCourtCosts2").ToString)
            LineItemAPR = Trim(m_recSelect2.Rows(0).Item("LastApr2").ToString)
            ChangeRate = False
            strData = Trim(m_recSelect2.Rows(0).Item("LastChangeRate2").ToString)
            If UCase(strData) = "TRUE" Then ChangeRate = True
            LineItemIRS3971 = Trim(m_recSelect2.Rows(0).Item("DebtorPay2").ToString)
            If LineItemIRS3971 = "" Then
                LineItemIRS3971 = "0"
            End If
            LineItemAccountType = Trim(m_recSelect2.Rows(0).Item("LastAccountType2").ToString)
            If DateString > "" Then
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                lstPayments.Items.Add(strData)
            End If
            DateString = Trim(m_recSelect2.Rows(0).Item("LastDate3").ToString)
            TempPayment = Trim(m_recSelect2.Rows(0).Item("LastPayment3").ToString)
            TempRebate = Trim(m_recSelect2.Rows(0).Item("LastRebate3").ToString)
            TempRecoveryFees = Trim(m_recSelect2.Rows(0).Item("LastRecoveryFees3").ToString)
            TempCreditorFees = Trim(m_recSelect2.Rows(0).Item("LastCreditorFees3").ToString)
            TempCourtCosts = Trim(m_recSelect2.Rows(0).Item("LastCourtCosts3").ToString)
            LineItemAPR = Trim(m_recSelect2.Rows(0).Item("LastApr3").ToString)
            ChangeRate = False
            strData = Trim(m_recSelect2.Rows(0).Item("LastChangeRate3").ToString)
            If UCase(strData) = "TRUE" Then ChangeRate = True
            LineItemIRS3971 = Trim(m_recSelect2.Rows(0).Item("DebtorPay3").ToString)
            If LineItemIRS3971 = "" Then
                LineItemIRS3971 = "0"
            End If
            LineItemAccountType = Trim(m_recSelect2.Rows(0).Item("LastAccountType3").ToString)
            If DateString > "" Then
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                lstPayments.Items.Add(strData)
            End If
            DateString = Trim(m_recSelect2.Rows(0).Item("LastDate4").ToString)
            TempPayment = Trim(m_recSelect2.Rows(0).Item("LastPayment4").ToString)
            TempRebate = Trim(m_recSelect2.Rows(0).Item("LastRebate4").ToString)
            TempRecoveryFees = Trim(m_recSelect2.Rows(0).Item("LastRecoveryFees4").ToString)
            TempCreditorFees = Trim(m_recSelect2.Rows(0).Item("LastCreditorFees4").ToString)
            TempCourtCosts = Trim(m_recSelect2.Rows(0).Item("LastCourtCosts4").ToString)
            LineItemAPR = Trim(m_recSelect2.Rows(0).Item("LastApr4").ToString)
            ChangeRate = False
            strData = Trim(m_recSelect2.Rows(0).Item("LastChangeRate4").ToString)
            If UCase(strData) = "TRUE" Then ChangeRate = True
            LineItemIRS3971 = Trim(m_recSelect2.Rows(0).Item("DebtorPay4").ToString)
            If LineItemIRS3971 = "" Then
                LineItemIRS3971 = "0"
            End If
            LineItemAccountType = Trim(m_recSelect2.Rows(0).Item("LastAccountType4").ToString)
            If DateString > "" Then
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                lstPayments.Items.Add(strData)
            End If
            DateString = Trim(m_recSelect2.Rows(0).Item("LastDate5").ToString)
            TempPayment = Trim(m_recSelect2.Rows(0).Item("LastPayment5").ToString)
            TempRebate = Trim(m_recSelect2.Rows(0).Item("LastRebate5").ToString)
            TempRecoveryFees = Trim(m_recSelect2.Rows(0).Item("LastRecoveryFees5").ToString)
            TempCreditorFees = Trim(m_recSelect2.Rows(0).Item("LastCreditorFees5").ToString)
            TempCourtCosts = Trim(m_recSelect2.Rows(0).Item("LastCourtCosts5").ToString)
            LineItemAPR = Trim(m_recSelect2.Rows(0).Item("LastApr5").ToString)
            ChangeRate = False
            strData = Trim(m_recSelect2.Rows(0).Item("LastChangeRate5").ToString)
            If UCase(strData) = "TRUE" Then ChangeRate = True
            LineItemIRS3971 = Trim(m_recSelect2.Rows(0).Item("DebtorPay5").ToString)
            If LineItemIRS3971 = "" Then
                LineItemIRS3971 = "0"
            End If
            LineItemAccountType = Trim(m_recSelect2.Rows(0).Item("LastAccountType5").ToString)
            If DateString > "" Then
                strData = Strings.Left(DateString, Len(DateString) - 5)
                pos = InStr(strData, "/")
                strDay = "0" + Strings.Left(strData, pos - 1)
                strDay = Strings.Right(strDay, 2)
                strMonth = "0" + Strings.Right(strData, Len(strData) - pos)
                strMonth = Strings.Right(strMonth, 2)
                strData = Strings.Right(DateString, 4) + strDay + strMonth
                strData = strData + "#" + DateString
                strData = strData + "#" + TempPayment
                strData = strData + "#" + TempRebate
                strData = strData + "#" + TempRecoveryFees
                strData = strData + "#" + TempCreditorFees
                strData = strData + "#" + TempCourtCosts
                strData = strData + "#" + LineItemAPR
                strData = strData + "#" + CStr(ChangeRate)
                strData = strData + "#" + LineItemIRS3971
                strData = strData + "#" + LineItemAccountType
                lstPayments.Items.Add(strData)
            End If
        End If
        ' Counter1 is the number of entries; every array gets Counter1 + 2 elements so index 0 and
        ' index Counter1 + 1 can hold today and the interest start on either side of the entries.
        ' With no entries only those two remain.
        Counter1 = lstPayments.Items.Count
        ReDim DateArray(Counter1 + 1)
        ReDim PaymentArray(Counter1 + 1)
        ReDim RebateArray(Counter1 + 1)
        ReDim RecoveryFeesArray(Counter1 + 1)
        ReDim CreditorFeesArray(Counter1 + 1)
        ReDim CourtCostsArray(Counter1 + 1)
        ReDim APRArray(Counter1 + 1)
        ReDim ChangeRateArray(Counter1 + 1)
        ReDim IDNumberArray(Counter1 + 1)
        ReDim AccountTypeArray(Counter1 + 1)
        ReDim PrincipalBalArray(Counter1 + 1)
        ReDim CourtCostBalArray(Counter1 + 1)
        ReDim InterestBalArray(Counter1 + 1)
        ReDim DaysArray(Counter1 + 1)
        ReDim InterestOwedArray(Counter1 + 1)
        ReDim TotalArray(Counter1 + 1)
        ReDim InterestPaymentArray(Counter1 + 1)
        ReDim BalanceArray(Counter1 + 1)
        ReDim ErrorArray2(Counter1 + 1)
        ' Every slot starts at the interest date, zero amounts, the Judgment apr and no rate
        ' change, so the base and today slots keep these values; balances start at zero.
        For X = 0 To Counter1 + 1
            DateArray(X) = CType(strInterestDate, Date)
            PaymentArray(X) = 0.0
            RebateArray(X) = 0.0
            RecoveryFeesArray(X) = 0.0
            CreditorFeesArray(X) = 0.0
            CourtCostsArray(X) = 0.0
            APRArray(X) = strPayment
            ChangeRateArray(X) = False
        Next X
        Z = 0
        ' Reads the list from its last item to its first while Z counts up, so with three items
        ' item 2 becomes index 1, item 1 index 2 and item 0 index 3. The later loops treat index 1
        ' as the latest date and each higher index as an earlier one. When the loop ends Z equals
        ' Counter1.
        For Counter = Counter1 To 1 Step -1
            Z = Z + 1
            ' process the current line
            strData = lstPayments.Items(Counter - 1).ToString
            ' get the date
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strData = Strings.Right(strData, Len(strData) - X)
            ' Each field is taken the same way: X finds the next "#", the text before it, minus
            ' the "#", is the field, and strData keeps only what follows. Example: "500#0#..."
            ' yields "500" and leaves "0#...".
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            DateArray(Z) = CType(strWhere, Date)
            ' get the payment
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            ' The amount fields must hold numeric text for these Decimal conversions.
            PaymentArray(Z) = CType(strWhere, Decimal)
            ' get the rebate
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            RebateArray(Z) = CType(strWhere, Decimal)
            ' get the recovery fees
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            RecoveryFeesArray(Z) = CType(strWhere, Decimal)
            ' get the creditor fees
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            CreditorFeesArray(Z) = CType(strWhere, Decimal)
            ' get the court costs
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            CourtCostsArray(Z) = CType(strWhere, Decimal)
            ' get the apr
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            APRArray(Z) = strWhere
            ' get the change rate
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            ' ChangeRate was written by CStr as "True" or "False", so CBool reads it back
            ' unchanged.
            ChangeRateArray(Z) = CBool(strWhere)
            ' get the IDNumber3971
            X = InStr(strData, "#")
            strWhere = Strings.Left(strData, X)
            strWhere = Strings.Left(strWhere, Len(strWhere) - 1)
            strData = Strings.Right(strData, Len(strData) - X)
            IDNumberArray(Z) = strWhere
            ' get the AccountType
            AccountTypeArray(Z) = strData
        Next Counter
        ' add the line variables to the saved variables
        APRArray(Counter1 + 1) = strPayment
        DateArray(Counter1 + 1) = CType(strInterestDate, Date)
        PrincipalBalArray(Counter1 + 1) = curInterestBalance
        CourtCostBalArray(Counter1 + 1) = curInterestOwed
        InterestBalArray(Counter1 + 1) = 0.0
        DaysArray(Counter1 + 1) = 0
        ' go through the dates
        For Counter = Counter1 To 1 Step -1
            ' A date equal to the value of "12:00:00 AM", a time with no date part, takes the
            ' older neighbour's date, so its interval counts zero days.
            If DateArray(Counter) = CType("12:00:00 AM", Date) Then
                DateArray(Counter) = DateArray(Counter + 1)
            End If
            ' A blank apr takes the older neighbour's rate.
            If APRArray(Counter) = "" Then
                APRArray(Counter) = APRArray(Counter + 1)
            End If
            ' Without the ChangeRate flag an entry's own apr is overwritten too, so the rate only
            ' changes at a change-rate entry. Example: Judgment apr 9, an older entry flagged with
            ' 12 and a newer unflagged one with 15: the older keeps 12 and the newer also becomes
            ' 12.
            If ChangeRateArray(Counter) = False Then
                APRArray(Counter) = APRArray(Counter + 1)
            End If
        Next Counter
        ' calculate the days applied interest has been owed
        For Counter = 1 To Z
            DaysArray(Counter) = DateDiff(DateInterval.Day, DateArray(Counter + 1), DateArray(Counter))
        Next Counter
        ' Index 0 measures from the newest entry to today, so interest accrues up to the day this
        ' runs.
        DaysArray(0) = DateDiff(DateInterval.Day, DateArray(1), Today)
        ' Runs from the oldest interval to today because each step starts from the balances left
        ' at Counter + 1; index 0 ends with today's balances. Interest for an interval uses the
        ' rate in force at its start, APRArray(Counter + 1).
        For Counter = Z To 0 Step -1
            ' if this is not compounded
            If blnCompoundAPR = False Then
                ' Simple interest on the principal, plus the court-cost balance when
                ' CourtCostInterest is set: amount × apr / 365 × days / 100. Example: 10000 at apr
                ' "9" over 30 days gives 73.97. Val reads the leading number of the apr text, so a
                ' blank rate accrues nothing.
                FeeAmount = PrincipalBalArray(Counter + 1)
                If blnCourtCostInterest = True Then
                    FeeAmount = FeeAmount + CourtCostBalArray(Counter + 1)
                End If
                InterestOwedArray(Counter) = CType(FeeAmount * (Val(APRArray(Counter + 1)) / 365) * DaysArray(Counter) / 100, Decimal)
            End If
            ' if this is compounded
            If blnCompoundAPR = True Then
                ' Compounding splits the days into whole 30-day periods, held in Years, and a
                ' remainder, held in Days; each period's interest joins the base before the next,
                ' and the remainder accrues on the grown base. Example: 1000 at 12 over 65 days
                ' gives 9.86, then 9.96 on 1009.86, then 1.68 over 5 days on 1019.82, about 21.50
                ' in all. Unlike the simple case, this base includes interest already owed.
                Years = CLng(Int(DaysArray(Counter) / 30))
                Days = CShort(DaysArray(Counter) - (Years * 30))
                FeeAmount = PrincipalBalArray(Counter + 1) + InterestBalArray(Counter + 1)
                If blnCourtCostInterest = True Then
                    FeeAmount = FeeAmount + CourtCostBalArray(Counter + 1)
                End If
                InterestOwedArray(Counter) = 0
                If Years > 0 Then
                    For nmonths = 1 To Years
                        FeeInterest = CType(FeeAmount * (Val(APRArray(Counter + 1)) / 365) * 30 / 100, Decimal)
                        InterestOwedArray(Counter) = InterestOwedArray(Counter) + FeeInterest
                        FeeAmount = FeeAmount + FeeInterest
                    Next nmonths
                End If
                FeeInterest = CType(FeeAmount * (Val(APRArray(Counter + 1)) / 365) * Days / 100, Decimal)
                InterestOwedArray(Counter) = InterestOwedArray(Counter) + FeeInterest
            End If
            ' The entry's net amount is payment plus rebate less recovery fees, creditor fees and
            ' court costs; this value is first treated as the part paying interest.
            TotalArray(Counter) = PaymentArray(Counter) + RebateArray(Counter) - RecoveryFeesArray(Counter) - CreditorFeesArray(Counter) - CourtCostsArray(Counter)
            ' if the amount applied is more than the interest, just apply the interest
            If TotalArray(Counter) > InterestBalArray(Counter + 1) + InterestOwedArray(Counter) Then
                TotalArray(Counter) = InterestBalArray(Counter + 1) + InterestOwedArray(Counter)
            End If
            ' The same net amount is rebuilt and the part applied to interest taken off, leaving
            ' the principal share; it is zero whenever the cap did not apply.
            InterestPaymentArray(Counter) = PaymentArray(Counter) + RebateArray(Counter) - RecoveryFeesArray(Counter)
            InterestPaymentArray(Counter) = InterestPaymentArray(Counter) - CreditorFeesArray(Counter) - CourtCostsArray(Counter)
            ' calculate the amount applied to principal
            InterestPaymentArray(Counter) = InterestPaymentArray(Counter) - TotalArray(Counter)
            ' Example: carried interest 0, accrual 73.97 and a net payment of 500 put 73.97 on
            ' interest and 426.03 on principal, so principal falls from 10000 to 9573.97 and the
            ' interest balance ends at 0. Court costs lower their own balance whatever the split.
            InterestBalArray(Counter) = InterestBalArray(Counter + 1) + InterestOwedArray(Counter) - TotalArray(Counter)
            PrincipalBalArray(Counter) = PrincipalBalArray(Counter + 1) - InterestPaymentArray(Counter)
            CourtCostBalArray(Counter) = CourtCostBalArray(Counter + 1) - CourtCostsArray(Counter)
            BalanceArray(Counter) = PrincipalBalArray(Counter) + InterestBalArray(Counter)
        Next Counter
        ' once we have calculated the amounts applied during establishment,
        ' set the current variables
        For Counter = 1 To Z
            SavedPayments = SavedPayments + PaymentArray(Counter)
            SavedRecoveryFees = SavedRecoveryFees + RecoveryFeesArray(Counter)
            SavedCreditorFees = SavedCreditorFees + CreditorFeesArray(Counter)
            SavedCourtCosts = SavedCourtCosts + CourtCostsArray(Counter)
        Next Counter
        ' now get the saved totals
        curPayment = Increment
        curPayment = curPayment - SavedCreditorFees
        curBalance = curPayment
        curPayment = curInterestOwed
        curPayment = curPayment - SavedCourtCosts
        curBalance = curBalance + curPayment
        curPayment = curExpenses - SavedRecoveryFees
        curBalance = curBalance + curPayment
        BalanceArray(0) = BalanceArray(0) + curBalance
        ' calculate the per diem interest amount
        txtTemp.Text = FormatCurrency(Str(InterestBalArray(0)))
        InterestBalArray(0) = CType(txtTemp.Text, Decimal)
        txtTemp.Text = FormatCurrency(Str(PrincipalBalArray(0)))
        PrincipalBalArray(0) = CType(txtTemp.Text, Decimal)
        ' Per diem is one day's interest on today's principal at APRArray(1), the rate after the
        ' newest entry; with no entries index 1 is the base slot holding the Judgment apr.
        ' Example: 9573.97 at 9 gives 9 / 365 × 9573.97 / 100 ≈ 2.3607, kept to eight decimals.
        PerDiem = CType(Val(APRArray(1)) / 365 * PrincipalBalArray(0) / 100, Decimal)
        txtTemp.Text = FormatCurrency(PerDiem, 8)
        PerDiem = CType(txtTemp.Text, Decimal)
        If PerDiem > 0.0 Then
            ' Days is how many whole days of per diem today's interest balance equals, and the
            ' start date lies that many days before today. Example: 73.97 / 2.3607 gives 31,
            ' dating interest 31 days back. OLE date values count days, so subtracting the value
            ' built from Days steps back that many days.
            Days = CShort(Int(InterestBalArray(0) / PerDiem))
            txtTemp.Text = CType(Date.FromOADate(Today.ToOADate - Date.FromOADate(CType(Days, Double)).ToOADate), String)
        End If
        ' With no per diem, as with a zero rate or zero principal, the start date is today.
        If PerDiem = 0.0 Then txtTemp.Text = CStr(Today)
        ' Either branch leaves the start date as text in txtTemp, converted back to Date here.
        InterestStartDate = CType(txtTemp.Text, Date)
        ' update the balance in the payment1 file
        strSQL = "UPDATE payment1 SET"
        strSQL = strSQL + " lastdate1 = NULL"
        strSQL = strSQL + ", lastpayment1 = 0"
        strSQL = strSQL + ", AppInterest1 = 0"
        strSQL = strSQL + ", lastrebate1 = 0"
        strSQL = strSQL + ", lastrecoveryfees1 = 0"
        strSQL = strSQL + ", lastcreditorfees1 = 0"
        strSQL = strSQL + ", lastcourtcosts1 = 0"
        strSQL = strSQL + ", lastapr1 = ''"
        strSQL = strSQL + ", lastchangerate1 = FALSE"
        strSQL = strSQL + ", debtorpay1 = ''"
        strSQL = strSQL + ", lastaccounttype1 = ''"
        strSQL = strSQL + ", lastdate2 = Null"
        strSQL = strSQL + ", lastpayment2 = 0"
        strSQL = strSQL + ", AppInterest2 = 0"
        strSQL = strSQL + ", lastrebate2 = 0"
        strSQL = strSQL + ", lastrecoveryfees2 = 0"
        strSQL = strSQL + ", lastcreditorfees2 = 0"
        strSQL = strSQL + ", lastcourtcosts2 = 0"
        strSQL = strSQL + ", lastapr2 = ''"
        strSQL = strSQL + ", lastchangerate2 = FALSE"
        strSQL = strSQL + ", debtorpay2 = ''"
        strSQL = strSQL + ", lastaccounttype2 = ''"
        strSQL = strSQL + ", lastdate3 = Null"
        strSQL = strSQL + ", lastpayment3 = 0"
        strSQL = strSQL + ", AppInterest3 = 0"
        strSQL = strSQL + ", lastrebate3 = 0"
        strSQL = strSQL + ", lastrecoveryfees3 = 0"
        strSQL = strSQL + ", lastcreditorfees3 = 0"
        strSQL = strSQL + ", lastcourtcosts3 = 0"
        strSQL = strSQL + ", lastapr3 = ''"
        strSQL = strSQL + ", lastchangerate3 = FALSE"
        strSQL = strSQL + ", debtorpay3 = ''"
        strSQL = strSQL + ", lastaccounttype3 = ''"
        strSQL = strSQL + ", lastdate4 = Null"
        strSQL = strSQL + ", lastpayment4 = 0"
        strSQL = strSQL + ", AppInterest4 = 0"
        strSQL = strSQL + ", lastrebate4 = 0"
        strSQL = strSQL + ", lastrecoveryfees4 = 0"
        strSQL = strSQL + ", lastcreditorfees4 = 0"
        strSQL = strSQL + ", lastcourtcosts4 = 0"
        strSQL = strSQL + ", lastapr4 = ''"
        strSQL = strSQL + ", lastchangerate4 = FALSE"
        strSQL = strSQL + ", debtorpay4 = ''"
        strSQL = strSQL + ", lastaccounttype4 = ''"
        strSQL = strSQL + ", lastdate5 = Null"
        strSQL = strSQL + ", lastpayment5 = 0"
        strSQL = strSQL + ", AppInterest5 = 0"
        strSQL = strSQL + ", lastrebate5 = 0"
        strSQL = strSQL + ", lastrecoveryfees5 = 0"
        strSQL = strSQL + ", lastcreditorfees5 = 0"
        strSQL = strSQL + ", lastcourtcosts5 = 0"
        strSQL = strSQL + ", lastapr5 = ''"
        strSQL = strSQL + ", lastchangerate5 = FALSE"
        strSQL = strSQL + ", debtorpay5 = ''"
        strSQL = strSQL + ", lastaccounttype5 = ''"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL + " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' The same statement goes through WriteData and then WriteDataW, the second after
        ' GetConnectionW reopens m_ConnectionW when it is closed or broken; each later payment1
        ' slot write does the same.
        WriteData()
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' Untagged DranoRenRI rows for this account, OnlineID and table are deleted, then one row
        ' per online user is added, so the set is rebuilt after each payment1 change.
        Dim MysyncTable As String = "Payment1"
        Dim MysyncRecordID As String = m_strAccountNumber
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & MysyncRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
            strSQL = strSQL & ", '" & MysyncTable & "'"
            strSQL = strSQL & ");"
            ' set where this is called from
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next intCounter
        ' now just reset the payment 2 file
        strSQL = "DELETE FROM Payment2 WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        ' now add in the new lines
        Z = 0
        Y = 0
        Do
            Z = Z + 1
            If Z <= Counter1 Then
                ' An entry is skipped when ChangeRate is False and its payment is exactly zero; a
                ' change-rate entry is kept even with no payment.
                If ChangeRateArray(Z) = False And PaymentArray(Z) = 0.0 Then
                    ErrorArray2(Z) = 1
                End If
                If ErrorArray2(Z) = 0 Then Y = 1
            End If
            ' Past the last entry the loop ends without a write, and each later slot loop then
            ' ends at once as well.
            If Z >= Counter1 + 1 Then Y = 1
            If Y = 1 Then
                If Z <= Counter1 Then
                    strSQL = "UPDATE payment1 SET"
                    ' Values are quoted text built with CType to String, so dates and amounts are
                    ' written in the current culture's format; lastchangerate goes in unquoted as
                    ' True or False.
                    strSQL = strSQL + " lastdate2 = '" & CType(DateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastpayment2 = '" & CType(PaymentArray(Z), String) & "'"
                    strSQL = strSQL & ", AppInterest2 = '" & CType(TotalArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrebate2 = '" & CType(RebateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrecoveryfees2 = '" & CType(RecoveryFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcreditorfees2 = '" & CType(CreditorFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcourtcosts2 = '" & CType(CourtCostsArray(Z), String) & "'"
                    strSQL = strSQL & ", lastapr2 = '" & Replace(CType(APRArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastchangerate2 = " & CType(ChangeRateArray(Z), String)
                    ' The "0" placeholder set for an empty IDNumber is turned back into an empty
                    ' value before storing.
                    If CType(IDNumberArray(Z), String) = "0" Then IDNumberArray(Z) = ""
                    strSQL = strSQL & ", DebtorPay2 = '" & Replace(CType(IDNumberArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastaccounttype2 = '" & Replace(CType(AccountTypeArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                    MysyncTable = "Payment1"
                    MysyncRecordID = m_strAccountNumber
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & MysyncRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
                        strSQL = strSQL & ", '" & MysyncTable & "'"
                        strSQL = strSQL & ");"
                        ' set where this is called from
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()
                    Next intCounter
                End If
            End If
        Loop Until Y = 1
        ' Same as the slot 2 loop for slot 3, continuing from the Z where that loop stopped.
        Y = 0
        Do
            Z = Z + 1
            If Z <= Counter1 Then
                If ChangeRateArray(Z) = False And PaymentArray(Z) = 0.0 Then
                    ErrorArray2(Z) = 1
                End If
                If ErrorArray2(Z) = 0 Then Y = 1
            End If
            If Z >= Counter1 + 1 Then Y = 1
            If Y = 1 Then
                If Z <= Counter1 Then
                    strSQL = "UPDATE payment1 SET"
                    strSQL = strSQL + " lastdate3 = '" & CType(DateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastpayment3 = '" & CType(PaymentArray(Z), String) & "'"
                    strSQL = strSQL & ", AppInterest3 = '" & CType(TotalArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrebate3 = '" & CType(RebateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrecoveryfees3 = '" & CType(RecoveryFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcreditorfees3 = '" & CType(CreditorFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcourtcosts3 = '" & CType(CourtCostsArray(Z), String) & "'"
                    strSQL = strSQL & ", lastapr3 = '" & Replace(CType(APRArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastchangerate3 = " & CType(ChangeRateArray(Z), String)
                    If CType(IDNumberArray(Z), String) = "0" Then IDNumberArray(Z) = ""
                    strSQL = strSQL & ", DebtorPay3 = '" & Replace(CType(IDNumberArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastaccounttype3 = '" & Replace(CType(AccountTypeArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                    MysyncTable = "Payment1"
                    MysyncRecordID = m_strAccountNumber
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & MysyncRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
                        strSQL = strSQL & ", '" & MysyncTable & "'"
                        strSQL = strSQL & ");"
                        ' set where this is called from
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()
                    Next intCounter
                End If
            End If
        Loop Until Y = 1
        ' Same as the slot 2 loop, for slot 4.
        Y = 0
        Do
            Z = Z + 1
            If Z <= Counter1 Then
                If ChangeRateArray(Z) = False And PaymentArray(Z) = 0.0 Then
                    ErrorArray2(Z) = 1
                End If
                If ErrorArray2(Z) = 0 Then Y = 1
            End If
            If Z >= Counter1 + 1 Then Y = 1
            If Y = 1 Then
                If Z <= Counter1 Then
                    strSQL = "UPDATE payment1 SET"
                    strSQL = strSQL + " lastdate4 = '" & CType(DateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastpayment4 = '" & CType(PaymentArray(Z), String) & "'"
                    strSQL = strSQL & ", AppInterest4 = '" & CType(TotalArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrebate4 = '" & CType(RebateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrecoveryfees4 = '" & CType(RecoveryFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcreditorfees4 = '" & CType(CreditorFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcourtcosts4 = '" & CType(CourtCostsArray(Z), String) & "'"
                    strSQL = strSQL & ", lastapr4 = '" & Replace(CType(APRArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastchangerate4 = " & CType(ChangeRateArray(Z), String)
                    If CType(IDNumberArray(Z), String) = "0" Then IDNumberArray(Z) = ""
                    strSQL = strSQL & ", DebtorPay4 = '" & Replace(CType(IDNumberArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastaccounttype4 = '" & Replace(CType(AccountTypeArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                    MysyncTable = "Payment1"
                    MysyncRecordID = m_strAccountNumber
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & MysyncRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
                        strSQL = strSQL & ", '" & MysyncTable & "'"
                        strSQL = strSQL & ");"
                        ' set where this is called from
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()
                    Next intCounter
                End If
            End If
        Loop Until Y = 1
        ' Same as the slot 2 loop, for slot 5, which also carries the account's running figures.
        Y = 0
        Do
            Z = Z + 1
            If Z <= Counter1 Then
                If ChangeRateArray(Z) = False And PaymentArray(Z) = 0.0 Then
                    ErrorArray2(Z) = 1
                End If
                If ErrorArray2(Z) = 0 Then Y = 1
            End If
            If Z >= Counter1 + 1 Then Y = 1
            If Y = 1 Then
                If Z <= Counter1 Then
                    strSQL = "UPDATE payment1 SET"
                    strSQL = strSQL + " lastdate5 = '" & CType(DateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastpayment5 = '" & CType(PaymentArray(Z), String) & "'"
                    strSQL = strSQL & ", AppInterest5 = '" & CType(TotalArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrebate5 = '" & CType(RebateArray(Z), String) & "'"
                    strSQL = strSQL & ", lastrecoveryfees5 = '" & CType(RecoveryFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcreditorfees5 = '" & CType(CreditorFeesArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcourtcosts5 = '" & CType(CourtCostsArray(Z), String) & "'"
                    strSQL = strSQL & ", lastapr5 = '" & Replace(CType(APRArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastchangerate5 = " & CType(ChangeRateArray(Z), String)
                    If CType(IDNumberArray(Z), String) = "0" Then IDNumberArray(Z) = ""
                    strSQL = strSQL & ", DebtorPay5 = '" & Replace(CType(IDNumberArray(Z), String), "'", "''") & "'"
                    strSQL = strSQL & ", lastaccounttype5 = '" & Replace(CType(AccountTypeArray(Z), String), "'", "''") & "'"
                    ' Slot 5 also stores this entry's rounded principal and interest balances and
                    ' its court-cost balance, plus today's per diem, interest start date, interest
                    ' and principal; these fields are written only when a fifth kept entry exists.
                    txtTemp.Text = FormatCurrency(Str(PrincipalBalArray(Z)))
                    PrincipalBalArray(Z) = CType(txtTemp.Text, Decimal)
                    strSQL = strSQL & ", lastprincipalowed = '" & CType(PrincipalBalArray(Z), String) & "'"
                    txtTemp.Text = FormatCurrency(Str(InterestBalArray(Z)))
                    InterestBalArray(Z) = CType(txtTemp.Text, Decimal)
                    strSQL = strSQL & ", lastinterestowed = '" & CType(InterestBalArray(Z), String) & "'"
                    strSQL = strSQL & ", lastcourtowed = '" & CType(CourtCostBalArray(Z), String) & "'"
                    ' PerDiem is written unquoted as a number.
                    strSQL = strSQL & ", PerDiem = " & CType(PerDiem, String)
                    strSQL = strSQL & ", InterestStartDate = '" & CType(InterestStartDate, String) & "'"
                    strSQL = strSQL & ", CurrentInterest = '" & CType(InterestBalArray(0), String) & "'"
                    strSQL = strSQL & ", CurrentPrincipal = '" & CType(PrincipalBalArray(0), String) & "'"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteDataW()
                    MysyncTable = "Payment1"
                    MysyncRecordID = m_strAccountNumber
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & MysyncRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
                        strSQL = strSQL & ", '" & MysyncTable & "'"
                        strSQL = strSQL & ");"
                        ' set where this is called from
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()
                    Next intCounter
                End If
            End If
        Loop Until Y = 1
        ' The totals are cleared and summed again, this time only over the entries stored as
        ' payment2 rows.
        SavedPayments = 0.0
        SavedRecoveryFees = 0.0
        SavedCreditorFees = 0.0
        SavedCourtCosts = 0.0
        ' now save the lines
        Z = Z + 1
        If Z <= Counter1 Then
            For Counter = Z To Counter1
                If ChangeRateArray(Counter) = False And PaymentArray(Counter) = 0.0 Then
                    ErrorArray2(Counter) = 1
                End If
                ' Skipped entries still took part in the balance computation; they are only left
                ' out of storage.
                If ErrorArray2(Counter) = 0 Then
                    ' get the next id number
                    Call NewIDNumber()
                    ' if the entry is ok, record it
                    strSQL = "INSERT INTO payment2 (AccountNumber, paymentdate,"
                    strSQL = strSQL & " payment, AppInterest, rebate, recovery_fees, OJC_fees,"
                    strSQL = strSQL & " Court_Costs, Apr, Changerate, IDNumber, StateName"
                    strSQL = strSQL & ", AccountType, OnlineID, RecordStamp, RecordID)"
                    strSQL = strSQL & " VALUES ('" & m_strAccountNumber & "',"
                    strSQL = strSQL & " '" & CType(DateArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(PaymentArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(TotalArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(RebateArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(RecoveryFeesArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(CreditorFeesArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & CType(CourtCostsArray(Counter), String) & "',"
                    strSQL = strSQL & " '" & Replace(CType(APRArray(Counter), String), "'", "''") & "',"
                    strSQL = strSQL & " " & CType(ChangeRateArray(Counter), String) & ","
                    If CType(IDNumberArray(Counter), String) = "0" Then
                        IDNumberArray(Counter) = ""
                    End If
                    strSQL = strSQL & " '" & Replace(CType(IDNumberArray(Counter), String), "'", "''") & "',"
                    ' The state name comes from m_strStateName, with apostrophes doubled like the
                    ' other text fields.
                    strSQL = strSQL & " '" & Replace(m_strStateName, "'", "''") & "',"
                    strSQL = strSQL & " '" & Replace(CType(AccountTypeArray(Counter), String), "'", "''") & "',"
                    strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "',"
                    strSQL = strSQL & " '" & Now.ToUniversalTime & "',"
                    strSQL = strSQL & " '" & m_strNewIDNumber & "'"
                    strSQL = strSQL & ");"
                    ' set where this is called from
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    ' These sums match exactly the payment2 rows just written.
                    SavedPayments = SavedPayments + PaymentArray(Counter)
                    SavedRecoveryFees = SavedRecoveryFees + RecoveryFeesArray(Counter)
                    SavedCreditorFees = SavedCreditorFees + CreditorFeesArray(Counter)
                    SavedCourtCosts = SavedCourtCosts + CourtCostsArray(Counter)
                End If
            Next Counter
        End If
        ' Rounded to currency decimals before storing, like the balances.
        txtTemp.Text = FormatCurrency(Str(SavedPayments))
        SavedPayments = CType(txtTemp.Text, Decimal)
        txtTemp.Text = FormatCurrency(Str(SavedRecoveryFees))
        SavedRecoveryFees = CType(txtTemp.Text, Decimal)
        txtTemp.Text = FormatCurrency(Str(SavedCreditorFees))
        SavedCreditorFees = CType(txtTemp.Text, Decimal)
        txtTemp.Text = FormatCurrency(Str(SavedCourtCosts))
        SavedCourtCosts = CType(txtTemp.Text, Decimal)
        ' save the first pass info
        strSQL = "UPDATE payment1 SET"
        strSQL = strSQL + " savedpayments = '" & CType(SavedPayments, String) & "'"
        strSQL = strSQL + ", savedrecoveryfees = '" & CType(SavedRecoveryFees, String) & "'"
        strSQL = strSQL + ", savedcreditorfees = '" & CType(SavedCreditorFees, String) & "'"
        strSQL = strSQL + ", savedcourtcosts = '" & CType(SavedCourtCosts, String) & "'"
        strSQL = strSQL + ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL + " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL + " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        MysyncTable = "Payment1"
        MysyncRecordID = m_strAccountNumber
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & MysyncRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
            strSQL = strSQL & ", '" & MysyncTable & "'"
            strSQL = strSQL & ");"
            ' set where this is called from
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next intCounter
        ' Today's full balance, rounded, goes to LetterTable as BalanceDue and to payment1 as
        ' CurrentBalance.
        txtTemp.Text = FormatCurrency(Str(BalanceArray(0)))
        BalanceArray(0) = CType(txtTemp.Text, Decimal)
        ' BalanceDue is written unquoted as a number.
        strSQL = "UPDATE LetterTable SET BalanceDue = " & CType(BalanceArray(0), String)
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        ' Rebuilds the untagged DranoRenMA rows for the account, one per online user, in the same
        ' way as the DranoRenRI rows but keyed by AccountNumber.
        strSQL = "DELETE FROM DranoRenMA"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenMA (AccountNumber, OnlineID, WhoFor"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & m_strAccountNumber & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
            strSQL = strSQL & ");"
            ' set where this is called from
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next intCounter
        ' CurrentBalance goes through both WriteData and WriteDataW, like the slot writes.
        strSQL = "UPDATE Payment1 SET CurrentBalance = " & CType(BalanceArray(0), String)
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        ' DranoRenRI rows are rebuilt once more after the last payment1 change.
        MysyncTable = "Payment1"
        MysyncRecordID = m_strAccountNumber
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & MysyncRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & MysyncTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        ' set where this is called from
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & MysyncRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCounter) & "'"
            strSQL = strSQL & ", '" & MysyncTable & "'"
            strSQL = strSQL & ");"
            ' set where this is called from
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next intCounter
        ' Restores the normal pointer set to the wait cursor at the start.
        Cursor.Current = Cursors.Default
    End Sub
End Class
