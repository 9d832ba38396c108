' Rewrites one account's stored rows in three passes: Payment1, then Judgment, then the Creditors
' row whose IDNumber comes from the Judgment row. Each pass reads the row, copies its values into
' locals or m_str fields, deletes the stored row and inserts a rebuilt copy from those values.
' Every read and write uses the same handoff: the SQL text goes in m_strSQL, m_strWhichRead
' selects the result table for ReadData, m_strErrorLine takes the current source line, and
' WriteDataW runs on m_ConnectionW, which is reopened through GetConnectionW when closed or
' broken. Money text is reformatted with CDec and FormatCurrency, and CheckAccount and
' CheckCreditor run on the copied fields before those fields are written back.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Populate Payment1 DB for Accounts"


    ''' <summary>
    ''' Takes no arguments. It works on the account in m_strAccountNumber under the online ID
    ''' p_strOnlineID(p_shoDataBase), and its effects are database writes plus the m_str fields it
    ''' fills from Judgment and Creditors. A pass whose SELECT returns no rows is skipped, but the
    ''' later passes still run. There is no error handling here. In each pass the DELETE runs before
    ''' the CDec, CDate and FormatCurrency calls that build the INSERT, so if one of those calls
    ''' throws on text it cannot convert, that pass's row stays deleted.
    ''' </summary>
    Private Sub Populate4Query2()
        'Purpose:
        '--------
        'Used to update UR DB Payment1 table.

        Dim strCreditors_ID As String = ""

        ' Row index for the Judgment and Creditors reads. It never changes from 0, so only the
        ' first returned row is used in either pass.
        Dim intU As Long = 0
        'Narrow Payment1 of all existing Account(s) Records
        Dim strSQL As String = "SELECT Payment1.* FROM Payment1 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        ' Every SELECT, DELETE and INSERT for Payment1 and Judgment uses this same pair of keys,
        ' so the delete removes exactly the rows the read matched. Quotes in the account number
        ' are doubled, so AB'12 becomes AB''12 and stays one literal.
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' ReadData takes its query from m_strSQL rather than from a parameter, so this assignment
        ' must come before the call.
        m_strSQL = strSQL

        ' Builds a frame for the current method with file information and stores the line number
        ' of this statement as text. GetFileLineNumber returns 0 when no symbol file is available,
        ' giving "0". The same statement is repeated before every later ReadData and WriteDataW,
        ' so the value always refers to the most recent step.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
        ' With "P", the rows read below are taken from m_recSelectP. The Judgment and Creditors
        ' reads use "Print" and m_recSelectPrint instead.
        m_strWhichRead = "P"
        ReadData()
        ' If no Payment1 row matches, nothing is deleted or inserted in Payment1, and control goes
        ' straight to the Judgment read.
        If m_recSelectP.Rows.Count > 0 Then
            ' uR stays 0, so only the first matching row is copied. The DELETE below removes every
            ' row for the account and online ID, so if several rows existed, only this one is
            ' written back.
            Dim uR As Long = 0
            'Get the Records Information
            Dim strCurrentPrincipal As String = Trim(m_recSelectP.Rows(uR)("CurrentPrincipal").ToString)
            Dim strCurrentInterest As String = Trim(m_recSelectP.Rows(uR)("CurrentInterest").ToString)
            Dim strCurrentRecoveryFees As String = Trim(m_recSelectP.Rows(uR)("CurrentRecoveryFees").ToString)
            Dim strCurrentOJCFees As String = Trim(m_recSelectP.Rows(uR)("CurrentOJCFees").ToString)
            Dim strCurrentCourtCosts As String = Trim(m_recSelectP.Rows(uR)("CurrentCourtCosts").ToString)
            Dim strCurrentBalance As String = Trim(m_recSelectP.Rows(uR)("CurrentBalance").ToString)
            Dim strPerDiem As String = Trim(m_recSelectP.Rows(uR)("PerDiem").ToString)
            Dim strInterestStartDate As String = Trim(m_recSelectP.Rows(uR)("InterestStartDate").ToString)
            Dim strLastDate1 As String = Trim(m_recSelectP.Rows(uR)("LastDate1").ToString)
            Dim strLastDate2 As String = Trim(m_recSelectP.Rows(uR)("LastDate2").ToString)
            Dim strLastDate3 As String = Trim(m_recSelectP.Rows(uR)("LastDate3").ToString)
            Dim strLastDate4 As String = Trim(m_recSelectP.Rows(uR)("LastDate4").ToString)
            Dim strLastDate5 As String = Trim(m_recSelectP.Rows(uR)("LastDate5").ToString)
            Dim strLastPayment1 As String = Trim(m_recSelectP.Rows(uR)("LastPayment1").ToString)
            Dim strLastPayment2 As String = Trim(m_recSelectP.Rows(uR)("LastPayment2").ToString)
            Dim strLastPayment3 As String = Trim(m_recSelectP.Rows(uR)("LastPayment3").ToString)
            Dim strLastPayment4 As String = Trim(m_recSelectP.Rows(uR)("LastPayment4").ToString)
            Dim strLastPayment5 As String = Trim(m_recSelectP.Rows(uR)("LastPayment5").ToString)
            Dim strLastRebate1 As String = Trim(m_recSelectP.Rows(uR)("LastRebate1").ToString)
            Dim strLastRebate2 As String = Trim(m_recSelectP.Rows(uR)("LastRebate2").ToString)
            Dim strLastRebate3 As String = Trim(m_recSelectP.Rows(uR)("LastRebate3").ToString)
            Dim strLastRebate4 As String = Trim(m_recSelectP.Rows(uR)("LastRebate4").ToString)
            Dim strLastRebate5 As String = Trim(m_recSelectP.Rows(uR)("LastRebate5").ToString)
            Dim strLastRecoveryFees1 As String = Trim(m_recSelectP.Rows(uR)("LastRecoveryFees1").ToString)
            Dim strLastRecoveryFees2 As String = Trim(m_recSelectP.Rows(uR)("LastRecoveryFees2").ToString)
            Dim strLastRecoveryFees3 As String = Trim(m_recSelectP.Rows(uR)("LastRecoveryFees3").ToString)
            Dim strLastRecoveryFees4 As String = Trim(m_recSelectP.Rows(uR)("LastRecoveryFees4").ToString)
            Dim strLastRecoveryFees5 As String = Trim(m_recSelectP.Rows(uR)("LastRecoveryFees5").ToString)
            Dim strLastCreditorFees1 As String = Trim(m_recSelectP.Rows(uR)("LastCreditorFees1").ToString)
            Dim strLastCreditorFees2 As String = Trim(m_recSelectP.Rows(uR)("LastCreditorFees2").ToString)
            Dim strLastCreditorFees3 As String = Trim(m_recSelectP.Rows(uR)("LastCreditorFees3").ToString)
            Dim strLastCreditorFees4 As String = Trim(m_recSelectP.Rows(uR)("LastCreditorFees4").ToString)
            Dim strLastCreditorFees5 As String = Trim(m_recSelectP.Rows(uR)("LastCreditorFees5").ToString)
            Dim strLastCourtCosts1 As String = Trim(m_recSelectP.Rows(uR)("LastCourtCosts1").ToString)
            Dim strLastCourtCosts2 As String = Trim(m_recSelectP.Rows(uR)("LastCourtCosts2").ToString)
            Dim strLastCourtCosts3 As String = Trim(m_recSelectP.Rows(uR)("LastCourtCosts3").ToString)
            Dim strLastCourtCosts4 As String = Trim(m_recSelectP.Rows(uR)("LastCourtCosts4").ToString)
            Dim strLastCourtCosts5 As String = Trim(m_recSelectP.Rows(uR)("LastCourtCosts5").ToString)
            Dim strLastInterestOwed As String = Trim(m_recSelectP.Rows(uR)("LastInterestOwed").ToString)
            Dim strLastPrincipalOwed As String = Trim(m_recSelectP.Rows(uR)("LastPrincipalOwed").ToString)
            Dim strLastCourtOwed As String = Trim(m_recSelectP.Rows(uR)("LastCourtOwed").ToString)
            Dim strSavedPayments As String = Trim(m_recSelectP.Rows(uR)("SavedPayments").ToString)
            Dim strSavedRebates As String = Trim(m_recSelectP.Rows(uR)("SavedRebates").ToString)
            Dim strSavedRecoveryFees As String = Trim(m_recSelectP.Rows(uR)("SavedRecoveryFees").ToString)
            Dim strSavedCreditorFees As String = Trim(m_recSelectP.Rows(uR)("SavedCreditorFees").ToString)
            Dim strSavedCourtCosts As String = Trim(m_recSelectP.Rows(uR)("SavedCourtCosts").ToString)
            Dim strSavedInterest As String = Trim(m_recSelectP.Rows(uR)("SavedInterest").ToString)
            ' Despite the dbl prefix, these two are strings like the rest. They get the same
            ' empty-to-"$0.00" default and the same CDec and FormatCurrency treatment.
            Dim dblOweTotal As String = Trim(m_recSelectP.Rows(uR)("OweTotal").ToString)
            Dim dblPaidTotal As String = Trim(m_recSelectP.Rows(uR)("PaidTotal").ToString)
            ' An empty money value becomes "$0.00", so each one reaches CDec with text instead of
            ' an empty string, which CDec cannot convert. PerDiem, InterestStartDate and the five
            ' LastDate values are not defaulted. The first two are written as empty text, and
            ' empty dates are written as NULL.
            If strCurrentPrincipal = "" Then strCurrentPrincipal = "$0.00"
            If strCurrentInterest = "" Then strCurrentInterest = "$0.00"
            If strCurrentRecoveryFees = "" Then strCurrentRecoveryFees = "$0.00"
            If strCurrentOJCFees = "" Then strCurrentOJCFees = "$0.00"
            If strCurrentCourtCosts = "" Then strCurrentCourtCosts = "$0.00"
            If strCurrentBalance = "" Then strCurrentBalance = "$0.00"
            If strLastPayment1 = "" Then strLastPayment1 = "$0.00"
            If strLastPayment2 = "" Then strLastPayment2 = "$0.00"
            If strLastPayment3 = "" Then strLastPayment3 = "$0.00"
            If strLastPayment4 = "" Then strLastPayment4 = "$0.00"
            If strLastPayment5 = "" Then strLastPayment5 = "$0.00"
            If strLastRebate1 = "" Then strLastRebate1 = "$0.00"
            If strLastRebate2 = "" Then strLastRebate2 = "$0.00"
            If strLastRebate3 = "" Then strLastRebate3 = "$0.00"
            If strLastRebate4 = "" Then strLastRebate4 = "$0.00"
            If strLastRebate5 = "" Then strLastRebate5 = "$0.00"
            If strLastRecoveryFees1 = "" Then strLastRecoveryFees1 = "$0.00"
            If strLastRecoveryFees2 = "" Then strLastRecoveryFees2 = "$0.00"
            If strLastRecoveryFees3 = "" Then strLastRecoveryFees3 = "$0.00"
            If strLastRecoveryFees4 = "" Then strLastRecoveryFees4 = "$0.00"
            If strLastRecoveryFees5 = "" Then strLastRecoveryFees5 = "$0.00"
            If strLastCreditorFees1 = "" Then strLastCreditorFees1 = "$0.00"
            If strLastCreditorFees2 = "" Then strLastCreditorFees2 = "$0.00"
            If strLastCreditorFees3 = "" Then strLastCreditorFees3 = "$0.00"
            If strLastCreditorFees4 = "" Then strLastCreditorFees4 = "$0.00"
            If strLastCreditorFees5 = "" Then strLastCreditorFees5 = "$0.00"
            If strLastCourtCosts1 = "" Then strLastCourtCosts1 = "$0.00"
            If strLastCourtCosts2 = "" Then strLastCourtCosts2 = "$0.00"
            If strLastCourtCosts3 = "" Then strLastCourtCosts3 = "$0.00"
            If strLastCourtCosts4 = "" Then strLastCourtCosts4 = "$0.00"
            If strLastCourtCosts5 = "" Then strLastCourtCosts5 = "$0.00"
            If strLastInterestOwed = "" Then strLastInterestOwed = "$0.00"
            If strLastPrincipalOwed = "" Then strLastPrincipalOwed = "$0.00"
            If strLastCourtOwed = "" Then strLastCourtOwed = "$0.00"
            If strSavedPayments = "" Then strSavedPayments = "$0.00"
            If strSavedRebates = "" Then strSavedRebates = "$0.00"
            If strSavedRecoveryFees = "" Then strSavedRecoveryFees = "$0.00"
            If strSavedCreditorFees = "" Then strSavedCreditorFees = "$0.00"
            If strSavedCourtCosts = "" Then strSavedCourtCosts = "$0.00"
            If strSavedInterest = "" Then strSavedInterest = "$0.00"
            If dblOweTotal = "" Then dblOweTotal = "$0.00"
            If dblPaidTotal = "" Then dblPaidTotal = "$0.00"
            '-----------------------
            'Account Exists In Payment1 so delete it and replace it.
            strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' Runs before any INSERT value is converted, so the rows for this account and online
            ' ID are gone by the time the replacement is built.
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' Only the Closed and Broken states trigger a reconnect. Open, connecting and
            ' executing connections are used as they are, and Or evaluates both comparisons.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            ' The delete must come before the insert. Otherwise the new row would sit beside the
            ' old one, and the next call's DELETE would remove both.
            WriteDataW()

            ' The column list and the VALUES list are built in the same order, 67 entries each. A
            ' column added here needs its value at the same position further down, or every later
            ' value lands in the wrong column.
            strSQL = "INSERT INTO Payment1 ("
            strSQL = strSQL & "AccountNumber, CurrentPrincipal,"
            strSQL = strSQL & " CurrentInterest, CurrentRecoveryFees,"
            strSQL = strSQL & " CurrentOJCFees, CurrentCourtCosts,"
            strSQL = strSQL & " CurrentBalance, PerDiem, InterestStartDate,"
            strSQL = strSQL & " LastDate1, LastDate2, LastDate3, LastDate4,"
            strSQL = strSQL & " LastDate5, LastPayment1, LastPayment2,"
            strSQL = strSQL & " LastPayment3, LastPayment4, LastPayment5,"
            strSQL = strSQL & " LastRebate1, LastRebate2, LastRebate3,"
            strSQL = strSQL & " LastRebate4, LastRebate5, LastRecoveryFees1,"
            strSQL = strSQL & " LastRecoveryFees2, LastRecoveryFees3, LastRecoveryFees4,"
            strSQL = strSQL & " LastRecoveryFees5, LastCreditorFees1, LastCreditorFees2,"
            strSQL = strSQL & " LastCreditorFees3, LastCreditorFees4, LastCreditorFees5,"
            strSQL = strSQL & " LastCourtCosts1, LastCourtCosts2, LastCourtCosts3,"
            strSQL = strSQL & " LastCourtCosts4, LastCourtCosts5, LastInterestOwed,"
            strSQL = strSQL & " LastPrincipalOwed, LastCourtOwed, SavedPayments,"
            strSQL = strSQL & " SavedRebates, SavedRecoveryFees, SavedCreditorFees,"
            strSQL = strSQL & " SavedCourtCosts, SavedInterest,"
            strSQL = strSQL & " OweTotal, PaidTotal,"
            'Missing Fields
            strSQL = strSQL & " OnlineID, GrossInterest,"
            strSQL = strSQL & " InterestPaid2Date, PrincipalPaid2Date, TotalPayments,"
            strSQL = strSQL & " CostsFeesExpenses, AdjCostsFeesExpenses,"
            strSQL = strSQL & " CostsExpenses, AdjCostsExpenses,"
            strSQL = strSQL & " OwedCostsFeesExpenses, AdjOwedCostsFeesExpenses,"
            strSQL = strSQL & " OwedCostsExpenses, AdjOwedCostsExpenses,"
            strSQL = strSQL & " PaidCostsFeesExpenses, AdjPaidCostsFeesExpenses,"
            strSQL = strSQL & " PaidCostsExpenses, AdjPaidCostsExpenses"
            ' Except for NULL dates, every value is wrapped in single quotes and sent as text,
            ' leaving the conversion to the column type to the database.
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' FormatCurrency with -1 digits and the UseDefault flags follows the regional
            ' settings. For example, "1234.5" becomes CDec 1234.5, which under US settings becomes
            ' "$1,234.50". Whether a negative shows a minus sign or parentheses also follows those
            ' settings.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentPrincipal), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentInterest), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentRecoveryFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentOJCFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentCourtCosts), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCurrentBalance), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            ' PerDiem and InterestStartDate are written exactly as read, without conversion, so an
            ' empty value is stored as '' rather than NULL.
            strSQL = strSQL & ", '" & strPerDiem & "'"
            strSQL = strSQL & ", '" & strInterestStartDate & "'"
            ' Any non-empty string compares greater than "", so this tests for a non-empty value.
            ' A present date is parsed by CDate and turned back into text in the current culture's
            ' date format. An empty one becomes unquoted NULL, and text CDate cannot parse throws.
            If strLastDate1 > "" Then
                strSQL = strSQL & ", '" & CDate(strLastDate1) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If strLastDate2 > "" Then
                strSQL = strSQL & ", '" & CDate(strLastDate2) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If strLastDate3 > "" Then
                strSQL = strSQL & ", '" & CDate(strLastDate3) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If strLastDate4 > "" Then
                strSQL = strSQL & ", '" & CDate(strLastDate4) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            If strLastDate5 > "" Then
                strSQL = strSQL & ", '" & CDate(strLastDate5) & "'"
            Else
                strSQL = strSQL & ", NULL"
            End If
            ' The Last payment, rebate, fee and court-cost columns, and the Saved columns, go
            ' through CDec only. They are written as plain decimal text with no currency symbol or
            ' group separators, so "$1,250.00" is stored without "$" or the comma.
            strSQL = strSQL & ", '" & CDec(strLastPayment1) & "'"
            strSQL = strSQL & ", '" & CDec(strLastPayment2) & "'"
            strSQL = strSQL & ", '" & CDec(strLastPayment3) & "'"
            strSQL = strSQL & ", '" & CDec(strLastPayment4) & "'"
            strSQL = strSQL & ", '" & CDec(strLastPayment5) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRebate1) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRebate2) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRebate3) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRebate4) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRebate5) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRecoveryFees1) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRecoveryFees2) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRecoveryFees3) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRecoveryFees4) & "'"
            strSQL = strSQL & ", '" & CDec(strLastRecoveryFees5) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCreditorFees1) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCreditorFees2) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCreditorFees3) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCreditorFees4) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCreditorFees5) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCourtCosts1) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCourtCosts2) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCourtCosts3) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCourtCosts4) & "'"
            strSQL = strSQL & ", '" & CDec(strLastCourtCosts5) & "'"
            ' Unlike the other Last columns, the three Owed columns are reformatted as currency
            ' text, the same as the Current columns.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastInterestOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastPrincipalOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strLastCourtOwed), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedPayments) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedRebates) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedRecoveryFees) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedCreditorFees) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedCourtCosts) & "'"
            strSQL = strSQL & ", '" & CDec(strSavedInterest) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(dblOweTotal), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(dblPaidTotal), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            'Missing Fields
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' Label text is not defaulted, so each label must hold text CDec can convert; an empty
            ' label throws here, after the Payment1 DELETE has run. lblTotalInterest supplies the
            ' GrossInterest column, and the remaining labels follow the column order above.
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalInterest.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblInterestPaid2Date.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPrincipalPaid2Date.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblTotalPayments.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblOwedCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjOwedCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblOwedCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjOwedCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPaidCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjPaidCostsFeesExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblPaidCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(lblAdjPaidCostsExpenses.Text), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"

            ' Closes the VALUES list. The statement is complete only if every branch above added
            ' exactly one value.
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            ' This insert becomes the only Payment1 row for the account and online ID.
            WriteDataW()
        End If

        'Narrow Judgment of all existing Account(s) Records
        strSQL = "SELECT Judgment.* FROM Judgment"
        ' Runs whether or not a Payment1 row existed, with the same account and online ID pair.
        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
        ' "Print" fills m_recSelectPrint, which the Creditors read below reuses. The creditor ID
        ' and all other Judgment values must therefore be copied out before that second read
        ' replaces the table.
        m_strWhichRead = "Print"
        ReadData()
        ' If no Judgment row exists, strCreditors_ID keeps its initial empty value and the
        ' Creditors SELECT still runs with that value. The m_str fields also keep whatever they
        ' held before this call.
        If m_recSelectPrint.Rows.Count > 0 Then
            ' CreditorID is the key for the Creditors pass. It is stored in a local declared at
            ' the top of the method so that it is still available after this If block ends.
            strCreditors_ID = Trim(m_recSelectPrint.Rows(intU)("CreditorID").ToString)
            ' These values go into form-level fields, not locals, and are filled before
            ' CheckAccount runs. The INSERT reads them after CheckAccount returns, so anything
            ' that method leaves in these fields is what gets written.
            m_strCaseNumber = Trim(m_recSelectPrint.Rows(intU)("Casenumber").ToString)
            m_strJC_Agreement_Name = Trim(m_recSelectPrint.Rows(intU)("JC_Agreement_Name").ToString)
            m_strJD_Agreement_Name = Trim(m_recSelectPrint.Rows(intU)("JD_Agreement_Name").ToString)
            m_strPNAMELINE1 = Trim(m_recSelectPrint.Rows(intU)("PNameLine1").ToString)
            m_strPNAMELINE2 = Trim(m_recSelectPrint.Rows(intU)("PNameLine2").ToString)
            m_strPNAMELINE3 = Trim(m_recSelectPrint.Rows(intU)("PNameLine3").ToString)
            m_strPLAIN1ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Plain1Address").ToString)
            m_strPLAIN2ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Plain2Address").ToString)
            m_strPLAIN3ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Plain3Address").ToString)
            m_strDNAMELINE1 = Trim(m_recSelectPrint.Rows(intU)("DNameLine1").ToString)
            m_strDNAMELINE2 = Trim(m_recSelectPrint.Rows(intU)("DNameLine2").ToString)
            m_strDNAMELINE3 = Trim(m_recSelectPrint.Rows(intU)("DNameLine3").ToString)
            m_strDEF1ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Def1Address").ToString)
            m_strDEF2ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Def2Address").ToString)
            m_strDEF3ADDRESS = Trim(m_recSelectPrint.Rows(intU)("Def3Address").ToString)
            m_strCOURT = Trim(m_recSelectPrint.Rows(intU)("Court").ToString)
            m_strCourtAddress = Trim(m_recSelectPrint.Rows(intU)("CourtAddress").ToString)
            m_strCOUNTY_PREFIX = Trim(m_recSelectPrint.Rows(intU)("County_Prefix").ToString)
            m_strCOUNTY_POSTFIX = Trim(m_recSelectPrint.Rows(intU)("County_Postfix").ToString)
            m_strCOUNTY = Trim(m_recSelectPrint.Rows(intU)("County").ToString)
            m_strSTATE = Trim(m_recSelectPrint.Rows(intU)("State").ToString)
            ' Amounts, dates and flags stay in locals. CheckAccount cannot reach them, so apart
            ' from defaulting and currency formatting they are written back exactly as read.
            Dim strAmount As String = Trim(m_recSelectPrint.Rows(intU)("Amount").ToString)
            Dim strAwardDate As String = Trim(m_recSelectPrint.Rows(intU)("AwardDate").ToString)
            Dim strInterestDate As String = Trim(m_recSelectPrint.Rows(intU)("InterestDate").ToString)
            Dim strAPR As String = Trim(m_recSelectPrint.Rows(intU)("APR").ToString)
            Dim strCourtCost As String = Trim(m_recSelectPrint.Rows(intU)("CourtCost").ToString)
            Dim strOJCFees As String = Trim(m_recSelectPrint.Rows(intU)("OJCFees").ToString)
            Dim strJC_Fee As String = Trim(m_recSelectPrint.Rows(intU)("JC_Fee").ToString)
            Dim strMy_Fee As String = Trim(m_recSelectPrint.Rows(intU)("My_Fee").ToString)
            Dim strClosedDate As String = Trim(m_recSelectPrint.Rows(intU)("ClosedDate").ToString)
            Dim strSatisfiedDate As String = Trim(m_recSelectPrint.Rows(intU)("SatisfiedDate").ToString)
            m_strReasonForClose = Trim(m_recSelectPrint.Rows(intU)("ReasonForClose").ToString)
            Dim strPurged As String = Trim(m_recSelectPrint.Rows(intU)("Purged").ToString)
            Dim strSolicitation As String = Trim(m_recSelectPrint.Rows(intU)("Solicitation").ToString)
            Dim strAccountStatus As String = Trim(m_recSelectPrint.Rows(intU)("AccountStatus").ToString)
            Dim strCollected As String = Trim(m_recSelectPrint.Rows(intU)("Collected").ToString)
            Dim strCourtOrderedPayments As String = Trim(m_recSelectPrint.Rows(intU)("CourtOrderedPayment").ToString)
            ' Only the five values passed to CDec below are defaulted. APR, JC_Fee, My_Fee,
            ' AccountStatus and the dates are written as read, and empty ones go in as '' or Null.
            If strAmount = "" Then strAmount = "$0.00"
            If strCourtCost = "" Then strCourtCost = "$0.00"
            If strOJCFees = "" Then strOJCFees = "$0.00"
            If strCollected = "" Then strCollected = "$0.00"
            If strCourtOrderedPayments = "" Then strCourtOrderedPayments = "$0.00"
            ' Called after every Judgment value has been copied and before the DELETE, so it sees
            ' the stored values while the row still exists.
            CheckAccount()

            '-----------------------
            'Account Exists In Judgment so delete it and replace it.
            strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' Removes every Judgment row for the pair, and only the first row read is reinserted.
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            WriteDataW()

            ' 43 columns, built in the same order as the VALUES list below.
            strSQL = "INSERT INTO Judgment ("
            strSQL = strSQL & "AccountNumber, Casenumber, JC_Agreement_Name,"
            strSQL = strSQL & " JD_Agreement_Name, PNameLine1, PNameLine2,"
            strSQL = strSQL & " PNameLine3, Plain1Address, Plain2Address,"
            strSQL = strSQL & " Plain3Address, DNameLine1, DNameLine2,"
            strSQL = strSQL & " DNameLine3, Def1Address, Def2Address,"
            strSQL = strSQL & " Def3Address, Court, CourtUpperCase, CourtAddress,"
            strSQL = strSQL & " County_Prefix, County_Postfix,"
            strSQL = strSQL & " County, CountyUpperCase, State, StateUpperCase, Amount,"
            strSQL = strSQL & " AwardDate, InterestDate, APR, CourtCost,"
            strSQL = strSQL & " OJCFees, JC_Fee, My_Fee, CreditorID,"
            strSQL = strSQL & " ClosedDate, SatisfiedDate, ReasonForClose,"
            strSQL = strSQL & " Purged, Solicitation, AccountStatus,"
            strSQL = strSQL & " Collected, CourtOrderedPayment,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            ' Only the account number and, further down, the court address have their quotes
            ' doubled. The other text values are placed between quotes as read.
            strSQL = strSQL & "'" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & ", '" & m_strCaseNumber & "'"
            strSQL = strSQL & ", '" & m_strJC_Agreement_Name & "'"
            strSQL = strSQL & ", '" & m_strJD_Agreement_Name & "'"
            strSQL = strSQL & ", '" & m_strPNAMELINE1 & "'"
            strSQL = strSQL & ", '" & m_strPNAMELINE2 & "'"
            strSQL = strSQL & ", '" & m_strPNAMELINE3 & "'"
            strSQL = strSQL & ", '" & m_strPLAIN1ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strPLAIN2ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strPLAIN3ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strDNAMELINE1 & "'"
            strSQL = strSQL & ", '" & m_strDNAMELINE2 & "'"
            strSQL = strSQL & ", '" & m_strDNAMELINE3 & "'"
            strSQL = strSQL & ", '" & m_strDEF1ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strDEF2ADDRESS & "'"
            strSQL = strSQL & ", '" & m_strDEF3ADDRESS & "'"
            ' Court, County and State are each written twice: once as read, and once as UCase of
            ' the same text in the matching UpperCase column. For example, "Lake" is also stored
            ' as "LAKE".
            strSQL = strSQL & ", '" & m_strCOURT & "'" 'Add Court Name
            strSQL = strSQL & ", '" & UCase(m_strCOURT) & "'"
            ' Doubles any single quote in the address, so A'B becomes A''B inside the literal.
            strSQL = strSQL & ", '" & Replace(m_strCourtAddress, "'", "''") & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY_PREFIX & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY_POSTFIX & "'"
            strSQL = strSQL & ", '" & m_strCOUNTY & "'"
            strSQL = strSQL & ", '" & UCase(m_strCOUNTY) & "'"
            strSQL = strSQL & ", '" & m_strSTATE & "'"
            strSQL = strSQL & ", '" & UCase(m_strSTATE) & "'"
            ' An Amount of "" was defaulted to "$0.00", so CDec gives 0 and FormatCurrency gives
            ' "$0.00" under US settings. Any stored value is reformatted the same way, so "250"
            ' becomes "$250.00".
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strAmount), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & strAwardDate & "'"
            strSQL = strSQL & ", '" & strInterestDate & "'"
            strSQL = strSQL & ", '" & strAPR & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCourtCost), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strOJCFees), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & strJC_Fee & "'"
            strSQL = strSQL & ", '" & strMy_Fee & "'"
            strSQL = strSQL & ", '" & strCreditors_ID & "'"
            ' Closed and Satisfied dates are written as read, with no CDate, unlike the LastDate
            ' columns in Payment1. Empty values become unquoted Null.
            If strClosedDate > "" Then
                strSQL = strSQL & ", '" & strClosedDate & "'"
            Else
                strSQL = strSQL & ", Null"
            End If
            If strSatisfiedDate > "" Then
                strSQL = strSQL & ", '" & strSatisfiedDate & "'"
            Else
                strSQL = strSQL & ", Null"
            End If
            strSQL = strSQL & ", '" & m_strReasonForClose & "'"
            ' A Boolean column read through ToString gives "True" or "False". Only text equal to
            ' "true" in any letter case writes True; empty (from DBNull), "False" or anything else
            ' writes False. Both literals are unquoted.
            If UCase(strPurged) = "TRUE" Then
                strSQL = strSQL & ", True"
            Else
                strSQL = strSQL & ", False"
            End If
            If UCase(strSolicitation) = "TRUE" Then
                strSQL = strSQL & ", True"
            Else
                strSQL = strSQL & ", False"
            End If
            strSQL = strSQL & ", '" & strAccountStatus & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCollected), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            strSQL = strSQL & ", '" & FormatCurrency(CDec(strCourtOrderedPayments), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "'"
            ' OnlineID is the last value and closes both the VALUES list and the statement.
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            WriteDataW()
        End If
        'Narrow Creditors of all existing Account(s) Records
        strSQL = "SELECT Creditors.* FROM Creditors WHERE IDNumber = '" & strCreditors_ID & "'"
        ' Rows with NeedDelete set to TRUE are skipped; FALSE and NULL both count as live rows.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
        ' Overwrites m_recSelectPrint. The Judgment values were already copied, so nothing from
        ' that read is needed any more.
        m_strWhichRead = "Print"
        ReadData()
        ' If no creditor matches, no Creditors row is deleted or inserted, and the method ends.
        If m_recSelectPrint.Rows.Count > 0 Then
            intU = 0
            ' IDNumber is taken from the row found and used as the key for both the DELETE and the
            ' INSERT, so the rewritten row keeps the same ID.
            Dim strIDNumber As String = Trim(m_recSelectPrint.Rows(intU)("IDNumber").ToString)
            m_strC_CreditorsIDName = Trim(m_recSelectPrint.Rows(intU)("C_CreditorsIDName").ToString)
            m_strC_PrimaryLastName = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryLastName").ToString)
            m_strC_PrimaryFirstName = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryFirstName").ToString)
            m_strC_PrimaryMailname = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryMailname").ToString)
            m_strC_PrimaryMailname2 = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryMailname2").ToString)
            m_strC_PrimaryEmail = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryEmail").ToString)
            m_strC_PrimaryPhone1 = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryPhone1").ToString)
            m_strC_PrimaryPhone2 = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryPhone2").ToString)
            m_strC_PrimaryAddress1 = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryAddress1").ToString)
            m_strC_PrimaryAddress2 = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryAddress2").ToString)
            m_strC_PrimaryCity = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryCity").ToString)
            m_strC_PrimaryState = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryState").ToString)
            m_strC_PrimaryZip = Trim(m_recSelectPrint.Rows(intU)("C_PrimaryZip").ToString)
            ' Runs after the C_ fields are filled and before the DELETE. The INSERT reads those
            ' fields after it returns, so its changes to them are what get written.
            CheckCreditor()

            '-----------------------
            'Creditor Exists So Delete It And Replace It.
            strSQL = "DELETE FROM Creditors WHERE IDNumber = '" & strIDNumber & "'"
            ' Matches only on IDNumber and online ID. The NeedDelete filter from the SELECT is not
            ' repeated here, so rows flagged NeedDelete with the same ID are removed as well.
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            WriteDataW()

            ' 15 columns in the same order as the VALUES below. NeedDelete is not in the list, so
            ' the new row gets whatever the table gives a column left out of an insert.
            strSQL = "INSERT INTO Creditors ("
            strSQL = strSQL & "IDNumber, C_CreditorsIDName, C_PrimaryLastName,"
            strSQL = strSQL & " C_PrimaryFirstName, C_PrimaryMailname,"
            strSQL = strSQL & " C_PrimaryMailname2, C_PrimaryEmail,"
            strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2,"
            strSQL = strSQL & " C_PrimaryAddress1, C_PrimaryAddress2,"
            strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
            strSQL = strSQL & " OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strIDNumber & "'"
            strSQL = strSQL & ", '" & m_strC_CreditorsIDName & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryLastName & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryFirstName & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryMailname & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryMailname2 & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryEmail & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryPhone1 & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryPhone2 & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryAddress1 & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryAddress2 & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryCity & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryState & "'"
            strSQL = strSQL & ", '" & m_strC_PrimaryZip & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            ' Last write of the method. After it, the creditor row exists once for this ID and
            ' online ID, rebuilt from the fields as CheckCreditor left them.
            WriteDataW()
        End If

    End Sub

#End Region

End Class
